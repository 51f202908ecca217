' Runs the settings pages of the main form. The Load handler fills in default values, hides the
' debug buttons and chooses the OEM output folder, and small CheckedChanged handlers enable the
' controls that depend on a checkbox. Each nav list checkbox enables or disables the panel named
' in that item's Tag, and the info panel always stays checked. In the files list, subitem 1 holds
' the kind ("File" or "Shortcut"), subitem 2 the destination folder and Tag the source path or
' shortcut target; the selection handler copies these into edit boxes and editFile writes them
' back. The build command checks the project name and folder, calls compileRGU and then runs a
' batch file, waiting until it finishes.
Imports System
Imports System.Reflection
Imports System.Drawing
Imports System.BitConverter
Imports Microsoft.VisualBasic
Imports System.IO
Imports CabLib
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub navPanel_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles navPanel.Resize
        ' Recomputed on every resize so the first column stays 15 pixels narrower than the left
        ' pane; for example, a 200-pixel pane gives a 185-pixel column.
        navPanel.Columns(0).Width = SplitContainer2.Panel1.Width - 15
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Shows the info panel filling the right pane and on top, so it is the first page seen.
        oemInfoPanel.Show()
        oemInfoPanel.Dock = DockStyle.Fill
        oemInfoPanel.BringToFront()
        ' Selects the first time-zone entry whose text contains tZn.StandardName. InStr returns 0
        ' when the name is not found, so if nothing matches, the current selection is left alone.
        For i As Integer = 0 To setTZone.Items.Count - 1
            If InStr(setTZone.Items.Item(i), tZn.StandardName) <> 0 Then
                setTZone.SelectedItem = setTZone.Items.Item(i)
                Exit For
            End If
        Next
        ' Adds 100 entries, "0 days" through "99 days", so the text set just below matches one of
        ' them.
        For i As Integer = 0 To 99
            setHistoryDays.Items.Add(i & " days")
        Next
        setHistoryDays.Text = "30 days"
        ' Default values for the settings pages. Visual Basic converts the numbers assigned to
        ' Text into strings.
        setPIEConnections.Text = 4
        setPIERequests.Text = 4
        setAutoAnswerRings.Text = 3
        setDataProvider.Text = "Alltel"
        setACScreenOut.Text = "Do Not Turn Off"
        setACPowerOut.Text = "Do Not Turn Off"
        setBatteryPowerOut.Text = "1 min"
        setBatteryScreenOut.Text = "30 secs"
        setTBClock.Text = "Hide"
        ' The swatch starts with the colour the dialog currently holds, and setTapDots_Click keeps
        ' the two in step afterwards.
        setTapDots.BackColor = ColorDialog1.Color
        setSoundTaps.Text = "Off"
        setSoundHardbuttons.Text = "Off"
        guidBox.Text = OEM_Guid
        setBTbitPool.Text = "30"

        ' These buttons and the debug label are hidden and disabled, so their click handlers below
        ' can't be used from the form.
        Button1.Visible = False
        Button1.Enabled = False
        Button2.Enabled = False
        Button2.Visible = False
        Button3.Enabled = False
        Button3.Visible = False
        debugLabel.Visible = False
        Button6.Visible = False
        Button6.Enabled = False
        Me.Text = Me.Text + " " + version
        parseIni()

        ' Visual Basic turns the date into text in the current culture's short date format.
        projectDate.Text = Today.Date
        If Directory.Exists(Directory.GetParent(My.Application.Info.DirectoryPath).ToString & "\user_OEM\") Then
            OEM_FOLDER = Directory.GetParent(My.Application.Info.DirectoryPath).ToString & "\user_OEM\"
        Else
            OEM_FOLDER = (Directory.GetParent(My.Application.Info.DirectoryPath).ToString & "\OEM\")
            Button5.Visible = True
        End If

    End Sub
    ''' <summary>
    ''' Returns the whole text of a resource embedded in this assembly. The resource name is the
    ''' assembly name, a dot and fname, and it must match exactly, letter case included.
    ''' </summary>
    Function readResource(ByVal fname As String) As String
        Dim sr As IO.StreamReader
        Dim t_base = Assembly.GetExecutingAssembly.GetName.Name
        sr = New IO.StreamReader(Assembly.GetExecutingAssembly.GetManifestResourceStream(t_base & "." & fname))
        ' Assigning to the function name sets the value returned to the caller.
        readResource = sr.ReadToEnd
        sr.Close()
        sr = Nothing

    End Function
    Private Sub setBTHardReset_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles setBTHardReset.CheckedChanged
        ' The visibility option can only be changed while hard reset is checked.
        setBTVisible.Enabled = setBTHardReset.Checked
    End Sub

    Private Sub navPanel_ItemCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles navPanel.ItemCheck
        ' Items without a Tag have no panel behind them and are ignored.
        If navPanel.Items(e.Index).Tag Is Nothing = True Then Exit Sub
        Dim panelID As String = navPanel.Items(e.Index).Tag

        ' The info panel can't be switched off: an attempt to uncheck it is set back to checked.
        If panelID = "oemInfoPanel" Then
            e.NewValue = True
            ' Mono's ListView takes no notice of NewValue, so the item is checked again once the
            ' change is done; where NewValue is honoured, the item is still checked and this does nothing.
            BeginInvoke(Sub() navPanel.Items(e.Index).Checked = True)
            Exit Sub
        End If
        ' Looks up the panel whose Name equals the Tag among Panel2's direct children and enables
        ' it to match the new state. Unchecked converts to 0 and so to False; Checked converts to
        ' 1 and so to True.
        SplitContainer2.Panel2.Controls.Find(panelID, False)(0).Enabled = Convert.ToBoolean(Convert.ToInt32(e.NewValue))
    End Sub

    Private Sub pieWarning_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pieWarning.CheckedChanged
        ' The cache, cookies and history options can only be used while pieWarning is checked.
        pieCache.Enabled = pieWarning.Checked
        pieCookies.Enabled = pieWarning.Checked
        pieHistory.Enabled = pieWarning.Checked

    End Sub

    Private Sub setAutoAnswer_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles setAutoAnswer.CheckedChanged
        setAutoAnswerRings.Enabled = setAutoAnswer.Checked
    End Sub

    Private Sub setDisableData_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles setDisableData.CheckedChanged
        setDataProvider.Enabled = setDisableData.Checked
    End Sub

    Private Sub buttonList_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles buttonList.SelectedIndexChanged
        ' With nothing selected, both controls are disabled. Otherwise the first selected item's
        ' second-column text, if it has one, is loaded into assignText for editing.
        If buttonList.SelectedIndices.Count <= 0 Then
            assignText.Enabled = False
            assignButton.Enabled = False
        Else
            assignText.Enabled = True
            assignButton.Enabled = True

        If buttonList.SelectedItems.Item(0).SubItems.Count >= 2 Then assignText.Text = buttonList.SelectedItems.Item(0).SubItems.Item(1).Text


        End If
    End Sub

    Private Sub assignButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles assignButton.Click
        ' Writes back only to the first selected item. The button is enabled only while something
        ' is selected.
        buttonList.SelectedItems.Item(0).SubItems.Item(1).Text = assignText.Text
    End Sub

    Private Sub setTapDots_Click(ByVal sender As Object, ByVal e As EventArgs) Handles setTapDots.Click
        ' The dialog result is not checked; after Cancel, Color keeps its earlier value, so the
        ' swatch simply shows that value again.
        ColorDialog1.ShowDialog()
        setTapDots.BackColor = ColorDialog1.Color
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Treats the box as hex tokens separated by commas or spaces, and replaces its text with
        ' each token passed through HexToString, joined with no separator.
        Dim tmpstr As String = OwnerAddress.Text.Replace(",", " ")
        OwnerAddress.Text = ""
        For Each r As String In Split(tmpstr, " ")
            OwnerAddress.Text = OwnerAddress.Text + HexToString(r)
        Next
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        OwnerAddress.Text = splitHex(fillHex(StringToHex(OwnerAddress.Text), 185), 22, 26)
    End Sub


    Private Sub OwnerAddress_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles OwnerAddress.TextChanged
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Joins the five owner fields with commas in this order: name, company, address, phone,
        ' email. Each field goes through StringToHex and then fillHex with its own maximum.
        ' splitHex formats the whole string, and the result overwrites the address box.
        Dim tmpstr As String = fillHex(StringToHex(ownerName.Text), OwnerMax) + ","
        tmpstr = tmpstr & fillHex(StringToHex(ownercompany.Text), companymax) + ","
        tmpstr = tmpstr & fillHex(StringToHex(OwnerAddress.Text), AddressMax) + ","
        tmpstr = tmpstr & fillHex(StringToHex(ownerPhone.Text), phoneMax) + ","
        tmpstr = tmpstr + fillHex(StringToHex(OwnerEmail.Text), emailMax)
        tmpstr = splitHex(tmpstr, 23, 25)
        OwnerAddress.Text = tmpstr
    End Sub

    Private Sub guidButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles guidButton.Click
        ' Replaces the shared OEM_Guid, which Form1_Load also shows, and updates guidBox to match.
        OEM_Guid = GenerateGUID()
        guidBox.Text = OEM_Guid
    End Sub

    Private Sub filesList_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles filesList.DragDrop
        ' Each dropped path becomes a "File" entry headed for \Windows\, labelled with its file
        ' name and keeping the full source path in Tag and the tooltip. Duplicates are not
        ' checked, so dropping the same file twice adds two entries.
        Dim drop() As String = e.Data.GetData(DataFormats.FileDrop)
        Dim i As String
        Dim litem As ListViewItem
        For Each i In drop
            litem = New ListViewItem
            litem.Text = Path.GetFileName(i)

            litem.ToolTipText = "Source: " + i
            litem.Tag = i
            litem.SubItems.Add("File")
            litem.SubItems.Add("\Windows\")
            filesList.Items.Add(litem)
        Next

    End Sub

    Private Sub filesList_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles filesList.DragEnter
        ' Only file drops are accepted, and only as copies; for anything else the no-drop cursor
        ' shows and DragDrop does not fire.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub newFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles newFile.Click
        Dim litem As ListViewItem
        OpenFileDialog1.Filter = "All Files|*.*"
        ' Cancel does nothing; OK adds the chosen file the same way a dropped file is added.
        Select Case OpenFileDialog1.ShowDialog()

            'hit cancel button
            Case DialogResult.Cancel

                'hit ok button
            Case DialogResult.OK
                litem = New ListViewItem
                litem.Text = Path.GetFileName(OpenFileDialog1.FileName)

                litem.ToolTipText = "Source: " + OpenFileDialog1.FileName
                litem.Tag = OpenFileDialog1.FileName
                litem.SubItems.Add("File")
                litem.SubItems.Add("\Windows\")
                filesList.Items.Add(litem)

        End Select

    End Sub

    Private Sub filesList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles filesList.SelectedIndexChanged
        ' With no selection, every edit control is disabled. A single item loads its name and
        ' destination, and the shortcut target box appears only for a "Shortcut" item. With
        ' several items selected, only a shared destination can be edited.
        If filesList.SelectedIndices.Count <= 0 Then
            filenamebox.Enabled = False
            fileDestination.Enabled = False
            sCutLink.Enabled = False
            editFile.Enabled = False
            deleteFile.Enabled = False
        Else
            filenamebox.Enabled = True
            fileDestination.Enabled = True
            editFile.Enabled = True
            deleteFile.Enabled = True
            If filesList.SelectedItems.Count = 1 Then
                filenamebox.Text = filesList.SelectedItems.Item(0).SubItems(0).Text
                fileDestination.Text = filesList.SelectedItems.Item(0).SubItems(2).Text
                If filesList.SelectedItems.Item(0).SubItems(1).Text = "Shortcut" Then
                    sCutLabel.Show()
                    sCutLink.Enabled = True
                    sCutLink.Text = filesList.SelectedItems.Item(0).Tag
                    sCutLink.Show()
                Else
                    sCutLink.Hide()
                    sCutLabel.Hide()
                End If
            ElseIf filesList.SelectedItems.Count > 1 Then
                ' The name box is locked because each item keeps its own name, and the destination
                ' box is cleared so one value can be typed for all of them.
                filenamebox.Text = "(Multiple Items)"
                filenamebox.Enabled = False
                fileDestination.Text = ""
            End If


        End If


    End Sub

    Private Sub editFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles editFile.Click
        ' An empty destination falls back to \Windows\, the same folder new files get.
        If fileDestination.Text = "" Then
            fileDestination.Text = "\Windows\"
        End If
        If filesList.SelectedItems.Count = 1 Then
            filesList.SelectedItems.Item(0).SubItems(2).Text = fileDestination.Text
            If filesList.SelectedItems.Item(0).SubItems(1).Text = "Shortcut" Then
                ' Only a shortcut takes its target from the box; a file's Tag keeps its source
                ' path.
                filesList.SelectedItems.Item(0).Tag = sCutLink.Text

            End If
            If filenamebox.Text = "" Then
                ' For a shortcut, Tag holds the link target just stored rather than a source
                ' path, so the fallback name comes from that.
                filenamebox.Text = Path.GetFileName(filesList.SelectedItems.Item(0).Tag)
            End If
            filesList.SelectedItems.Item(0).Text = filenamebox.Text
        ElseIf filesList.SelectedItems.Count > 1 Then
            ' With several items selected, only the destination is written, to each of them.
            For Each item As ListViewItem In filesList.SelectedItems
                item.SubItems.Item(2).Text = fileDestination.Text
            Next

        End If

    End Sub

    Private Sub newShortcut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles newShortcut.Click
        ' A new shortcut starts with an empty target in Tag and the Start Menu Programs folder as
        ' its destination; the target is filled in later through sCutLink and editFile.
        Dim litem As ListViewItem = New ListViewItem
        litem.Text = "New Shortcut"
        litem.Tag = ""
        litem.SubItems.Add("Shortcut")
        litem.SubItems.Add("\Windows\Start Menu\Programs\")
        filesList.Items.Add(litem)
    End Sub

    Private Sub deleteFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles deleteFile.Click
        For Each item As ListViewItem In filesList.SelectedItems
            item.Remove()
        Next
    End Sub
    Private Sub setSoundPrograms_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles setSoundPrograms.CheckedChanged
        ' Turning program sounds off also clears alarms; turning program sounds back on leaves
        ' alarms unchecked.
        If setSoundPrograms.Checked = False Then setSoundAlarms.Checked = False
    End Sub

    Private Sub tdyUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tdyUp.Click
        ' Moves the first selected item up one place by removing it and inserting it at nn - 1.
        ' tdyUp is only enabled when that item's index is above 0.
        Dim nn As Integer = tdyItems.SelectedItems.Item(0).Index
        Dim curitem As ListViewItem
        Dim toitem As ListViewItem = tdyItems.Items(nn - 1)
        curitem = tdyItems.Items(nn)
        tdyItems.Items(nn).Remove()
        tdyItems.Items.Insert(nn - 1, curitem)
    End Sub

    Private Sub tdyItems_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tdyItems.SelectedIndexChanged
        ' Up is enabled only when the first selected item is not at the top, and down only when it
        ' is not at the bottom. In a list of three, index 0 enables only down and index 2 enables
        ' only up.
        If tdyItems.SelectedIndices.Count <= 0 Then
            tdyUp.Enabled = False
            tdyDown.Enabled = False
            Exit Sub
        End If
        If tdyItems.SelectedItems.Item(0).Index > 0 Then
            tdyUp.Enabled = True
        Else
            tdyUp.Enabled = False
        End If
        If tdyItems.SelectedItems.Item(0).Index < (tdyItems.Items.Count - 1) Then
            tdyDown.Enabled = True
        Else
            tdyDown.Enabled = False
        End If


    End Sub

    Private Sub tdyDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tdyDown.Click
        Dim curitem As ListViewItem
        ' Removes the item and inserts it at ii + 1. For index 1 of 3, the removal leaves two
        ' items, and inserting at 2 makes the item last.
        Dim ii As Integer = tdyItems.SelectedItems.Item(0).Index
        curitem = tdyItems.Items(ii)
        tdyItems.Items(ii).Remove()
        tdyItems.Items.Insert(ii + 1, curitem)
    End Sub

    Private Sub lkey_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lkey.CheckedChanged
        setSKLeftName.Enabled = lkey.Checked
        setSKLeftFunction.Enabled = lkey.Checked
    End Sub

    Private Sub rkey_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rkey.CheckedChanged

        setSKRightName.Enabled = rkey.Checked
        setSKRightFunction.Enabled = rkey.Checked

    End Sub

    ''' <summary>
    ''' One handler serves several controls: each shows its own Tag text in infoLabel while the
    ''' pointer is over it, and the MouseLeave handler below clears it.
    ''' </summary>
    Private Sub projectFolder_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles setDisableData.MouseHover, guidBox.MouseHover, projectName.MouseHover, projectFolder.MouseHover, oemstatus.MouseHover, projectTip.MouseHover, projectGroup.MouseHover
        ' sender is typed as Object, so Tag is read through late binding.
        infoLabel.Text = sender.tag
    End Sub

    Private Sub projectFolder_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles setDisableData.MouseLeave, guidBox.MouseLeave, projectName.MouseLeave, projectFolder.MouseLeave, oemstatus.MouseLeave, projectTip.MouseLeave, projectGroup.MouseLeave
        infoLabel.Text = ""
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' On OK, the chosen cab path is handed to cabexploder, whose dialog runs modally. If it
        ' reports Success, nav item 13 is checked, and navPanel_ItemCheck then enables the panel
        ' named in that item's Tag.
        OpenFileDialog1.Filter = "Cab Files|*.cab"
        Select Case OpenFileDialog1.ShowDialog()

            'hit cancel button
            Case DialogResult.Cancel

                'hit ok button
            Case DialogResult.OK
                cabexploder.inCab = OpenFileDialog1.FileName
                cabexploder.ShowDialog()
                If cabexploder.Success = True Then
                    navPanel.Items.Item(13).Checked = True
                End If
        End Select


    End Sub


    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Button5 is only made visible when the OEM folder fallback was chosen at load.
        todaykitchenadd.ShowDialog()

    End Sub


    Private Sub createOEM_ButtonClick(ByVal sender As Object, ByVal e As EventArgs) Handles createOEM.ButtonClick

        ' A project name and a folder are both required. If either is missing, the info panel is
        ' brought to the front so the user can fill it in, and nothing is built.
        If projectName.Text = "" Then
            MsgBox("You must name your project.")
            oemInfoPanel.Dock = DockStyle.Fill
            oemInfoPanel.Show()
            oemInfoPanel.BringToFront()
            Exit Sub
        End If
        If projectFolder.Text = "" Then
            MsgBox("You must provide an OEM folder.")
            oemInfoPanel.Dock = DockStyle.Fill
            oemInfoPanel.Show()
            oemInfoPanel.BringToFront()
            Exit Sub
        End If
        ' An existing project folder under OEM_FOLDER is deleted with all its contents only after
        ' the user presses OK; Cancel stops the build.
        If Directory.Exists(OEM_FOLDER & projectFolder.Text) Then
            Select Case MsgBox("The directory " + projectFolder.Text + " allready exists" & Chr(13) & Chr(10) & "in your ..\OEM\ folder." & Chr(13) & Chr(10) & "Press Ok to Delete or Cancel to go back.", MsgBoxStyle.OkCancel)
                Case MsgBoxResult.Ok
                    Directory.Delete(OEM_FOLDER & projectFolder.Text, True)
                Case MsgBoxResult.Cancel
                    Exit Sub
            End Select
        End If
        ' compileRGU gets False here, while the text-only menu item passes True. DoEvents lets the
        ' form repaint before the batch file starts.
        compileRGU(False)
        System.Windows.Forms.Application.DoEvents()
        ' Waiting is on, so this call blocks until the batch process exits, and the status
        ' messages only follow once it has finished.
        Microsoft.VisualBasic.Shell("OEMizer-BuildDSM.bat", AppWinStyle.NormalFocus, True)
        writeToStatus("Ran BuildDSM")

        writeToStatus("++++ Work Complete! ++++" + Chr(13) + Chr(10))
        ' createOEM and the info panel are enabled at the end, whatever state the earlier steps
        ' left them in.
        createOEM.Enabled = True
        oemInfoPanel.Enabled = True
    End Sub

    Private Sub TextOnlyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextOnlyToolStripMenuItem.Click
        ' Runs compileRGU with True only and does not start the batch file.
        compileRGU(True)
        writeToStatus("++++ Work Complete! ++++" + Chr(13) + Chr(10))
        createOEM.Enabled = True
    End Sub

    Private Sub AlwaysSaveSettingsOnExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlwaysSaveSettingsOnExitToolStripMenuItem.Click
        ' The check mark is toggled by hand on each click.
        If AlwaysSaveSettingsOnExitToolStripMenuItem.Checked = True Then
            AlwaysSaveSettingsOnExitToolStripMenuItem.Checked = False
        Else
            AlwaysSaveSettingsOnExitToolStripMenuItem.Checked = True
        End If
    End Sub

    Private Sub SaveSettingsAsDefaultToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveSettingsAsDefaultToolStripMenuItem.Click
        saveSettings()

    End Sub

End Class
