' Extracts a CAB file into a working folder next to the executable and reads its _setup.xml twice.
' The first pass fills summary labels, and the second builds a list of files and shortcuts plus
' registry import text. Pressing Import copies the list items into Form1.filesList, appends the
' registry text to Form1.regBox and sets Success. Pressing Cancel leaves Success False. inCab must
' be set before the form loads, because Load extracts from it and then parses the result.
Imports System.Xml
Imports System.IO
Imports CabLib

Public Class cabexploder
    Public Success As Boolean
    ''' <summary>
    ''' Path of the CAB to open. The Load handler reads it, so it must be assigned before the form
    ''' is shown.
    ''' </summary>
    Public inCab As String = ""
    ''' <summary>
    ''' Folder the CAB was extracted to. Load sets it before parseCab runs, and addFile prefixes it
    ''' onto each source file name to build the item's Tag.
    ''' </summary>
    Public cabDir = ""
    Friend WithEvents clib As New CabLib.Extract
    Public files(1500) As String 'Max possible number of files

    Private Sub cabexploder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        filesList2.Items.Clear()
        importRegs.Text = ""
        ' Working folder is the lower-cased CAB file name with ".cab" replaced by "_temp", placed
        ' under the application folder. For example, "D:\in\MyApp.CAB" becomes
        ' "<appdir>\myapp_temp".
        clib.ExtractFile(inCab, My.Application.Info.DirectoryPath & "\" & Path.GetFileName(inCab.ToLower).Replace(".cab", "_temp"))
        cabDir = (My.Application.Info.DirectoryPath & "\" & Path.GetFileName(inCab.ToLower).Replace(".cab", "_temp")) 'Save cab path for later use when adding files
        If File.Exists((My.Application.Info.DirectoryPath & "\" & Path.GetFileName(inCab.ToLower).Replace(".cab", "_temp")) & "\_setup.xml") Then
            parseCab(My.Application.Info.DirectoryPath & "\" & Path.GetFileName(inCab.ToLower).Replace(".cab", "_temp"))
        Else
            MsgBox("The cab does not contain a _setup.xml")
        End If
    End Sub

    Public Sub parseCab(ByVal cab As String)
        Dim Xin As XmlTextReader
        ' The first Read below is wrapped in Try, so a failure there shows a message, sets Success
        ' False and closes the form before any list items are added.
        Xin = New XmlTextReader(cab & "\_setup.xml")
        Try
            With Xin
                .WhitespaceHandling = WhitespaceHandling.None
                .Read()
            End With
        Catch
            MsgBox("This cab has no '_setup.xml' file.")
            Xin.Close()
            Me.Success = False
            Me.Close()
            Exit Sub
        End Try
        ' First pass: the loop stops at the first node that is not a start element. Only the
        ' name/value elements before that point update the summary labels.
        Xin.Read()
        While Not Xin.EOF
            Xin.Read()
            If Not Xin.IsStartElement Then
                Exit While
            End If
            Dim parmName As String = Xin.GetAttribute("name")
            Dim parmValue As String = Xin.GetAttribute("value")
            Select Case parmName
                Case "AppName"
                    Me.appNameLabel.Text = "Application Name: " & parmValue
                Case "NumFiles"
                    Me.fileCount.Text = "File Count: " & parmValue
                Case "NumRegKeys"
                    Me.regKeys.Text = "Reg Keys: " & parmValue
                Case "NumRegVals"
                    Me.regValues.Text = "Reg Values: " & parmValue
                Case "NumShortcuts"
                    Me.shortcuts.Text = "Shortcuts: " & parmValue
            End Select
        End While
        Xin.Close()
        ' Second pass reopens the file from the start, because the first reader has already moved
        ' past the nodes needed here.
        Xin = New XmlTextReader(cab & "\_setup.xml")
        Xin.WhitespaceHandling = WhitespaceHandling.None
        Xin.Read()
        Xin.Read()
        Dim rowatt As String = ""
        Dim destatt As String = ""
        Dim regKey As String = ""
        Dim destPath As String = ""
        ' Every node is visited. GetAttribute gives Nothing when an attribute is absent, so a node
        ' without "type" reaches the registry-value branch below.
        While Not Xin.EOF
            Xin.Read()
            Dim datatype As String = Xin.GetAttribute("type")
            Dim trans As String = Xin.GetAttribute("translation")
            Dim nam As String = Xin.GetAttribute("name")
            Dim val As String = Xin.GetAttribute("value")
            Dim valType As String = Xin.GetAttribute("datatype")
            ' rowatt keeps the most recent non-empty install "type", which is the destination file
            ' name that later Source entries attach to. In VB, Nothing <> "" is False, so a
            ' missing attribute never overwrites it.
            If datatype <> "" And trans = "install" Then
                rowatt = datatype
            End If
            If datatype IsNot Nothing Then
                'In some very rare cases the path can be on 1 line and the file on the next, this corrects that
                If (datatype.Contains("%CE1%") Or datatype.Contains("Program Files")) And trans = "install" Then
                    ' "%CE1%\MyApp" keeps "MyApp" in destPath so later values under that folder
                    ' can be rewritten to \Windows. A deeper path such as "%CE1%\MyApp\Sub" sets
                    ' destatt to "\Windows" instead.
                    If datatype.Substring(0, datatype.LastIndexOf("\") + 1) = "%CE1%\" Then
                        destPath = datatype.Substring(datatype.LastIndexOf("\") + 1)
                        destatt = ""
                    Else
                        destatt = ("\Windows")
                    End If
                End If
                If datatype.Contains("%CE11") And trans = "install" Then
                    destatt = (datatype)
                End If
                If datatype.Contains("%CE2%") And trans = "install" Then
                    destatt = (datatype)
                End If
                If datatype.Contains("%CE17%") And trans = "install" Then
                    destatt = (datatype)
                End If
                If datatype.Contains("%CE4%") And trans = "install" Then
                    destatt = (datatype.Replace("%CE4%", "\Windows\Startup"))
                End If
            End If
            ' In this Select, MakeDir, Extract and Registry rows add nothing. A node with no type
            ' compares equal to "" and falls to Case Else.
            Select Case datatype
                Case "%InstallDir%"
                    destatt = (datatype)
                Case "MakeDir"
                Case "Extract"
                Case "Registry"
                Case Else
                    'Parses out the file list
                    If nam = "Source" And Not rowatt.Contains(".lnk") Then
                        Call addFile(origFile:=val, destFile:=rowatt, destPath:=destatt)
                    Else
                        If datatype Is Nothing Then
                            If valType <> "" Then
                                ' An unnamed value becomes "@". The type prefix is then chosen:
                                ' "(Default)" for an unnamed string, empty for a named string,
                                ' "dword:" for integers, otherwise the type plus a colon, e.g.
                                ' "binary:".
                                If nam = "" Then
                                    nam = "@"
                                End If
                                If valType = "string" And nam = "@" Then
                                    valType = "(Default)"
                                ElseIf valType = "string" And nam <> "@" Then
                                    valType = ""
                                ElseIf valType = "integer" Then
                                    valType = "dword:"
                                    val = fillDword(val)
                                Else
                                    valType = valType & ":"
                                End If
                                If val.Contains("%CE1%") Then
                                    ' With destPath "MyApp", "%CE1%\MyApp\a.exe" becomes
                                    ' "\Windows\a.exe". The second test handles the same path when
                                    ' it starts with a quote.
                                    If val.Substring(0, val.LastIndexOf("\") + 1) = "%CE1%\" & destPath & "\" Then
                                        val = ("\Windows\" & val.Substring(val.LastIndexOf("\") + 1))
                                    ElseIf val.Substring(0, val.LastIndexOf("\") + 1) = """%CE1%\" & destPath & "\" Then
                                        val = ("""\Windows\" & val.Substring(val.LastIndexOf("\") + 1))
                                    End If
                                End If
                                If val.Contains("%CE2%") Then
                                    val = val.Replace("%CE2%", "\Windows")
                                End If
                                If val.Contains("\Program Files\") Or (val.Contains("%CE1%") And val.Contains("\")) Then
                                    ' Everything before the last backslash becomes \Windows, e.g.
                                    ' "\Program Files\MyApp\a.exe" gives "\Windows\a.exe". A bare
                                    ' %CE1% is replaced below.
                                    val = (val.Replace(val.Substring(0, val.LastIndexOf("\")), "\Windows"))
                                End If
                                ' regKey is whichever key row came last, so values must follow
                                ' their key in the XML. Backslashes are doubled in the name and
                                ' value after the placeholders are replaced by \Windows.
                                importRegs.Text &= Module1.writeReg("[" & regKey & "]", nam.Replace("\", "\\"), val.Replace("%InstallDir%", "\Windows").Replace("%CE1%", "\Windows").Replace("\", "\\"), valType, "")
                            End If
                        Else
                            If datatype.Contains("%InstallDir%") Then
                                destatt = datatype
                            End If
                            ' Short hive names are expanded, e.g. "HKLM\Software\X" becomes
                            ' "HKEY_LOCAL_MACHINE\Software\X". The HKU check only runs when the
                            ' type is at least 5 characters long.
                            If datatype.Length >= 5 Then
                                Select Case datatype.Substring(0, 5)
                                    Case "HKLM\"
                                        regKey = datatype.Replace("HKLM", "HKEY_LOCAL_MACHINE")
                                    Case "HKCU\"
                                        regKey = datatype.Replace("HKCU", "HKEY_CURRENT_USER")
                                    Case "HKCR\"
                                        regKey = datatype.Replace("HKCR", "HKEY_CLASSES_ROOT")
                                End Select
                                If datatype.Substring(0, 4) = "HKU\" Then
                                    regKey = datatype.Replace("HKU", "HKEY_USERS")
                                End If
                            End If
                        End If
                        ' Shortcut rows are checked on both paths of the If above. A target under
                        ' %CE1%\destPath is moved to \Windows before the item is added.
                        If nam = "Source" And rowatt.Contains(".lnk") Then
                            If val.Contains("%CE1%\" & destPath) Then
                                val = (val.Replace("%CE1%\" & destPath, "\Windows"))
                            End If
                            Call addShortcut(origFile:=val, destFile:=rowatt, destPath:=destatt)
                        End If
                    End If
            End Select
        End While
        Xin.Close()
    End Sub

    Public Sub addFile(ByVal origFile As String, ByVal destFile As String, ByVal destPath As String)
        Dim newItem As New ListViewItem
        newItem.Text = destFile
        newItem.SubItems.Add("File")
        ' An empty destination defaults to \Windows and keeps the default item colours. Otherwise
        ' the item is yellow unless %InstallDir% or %CE2% resolves to exactly \Windows or
        ' \Windows\.
        If destPath Is Nothing Or destPath = "" Then
            destPath = "\Windows"
        Else
            'sets the color of the item
            If (Replace(destPath, "%InstallDir%", "\Windows").Replace("%CE2%", "\Windows") <> "\Windows" And Replace(destPath, "%InstallDir%", "\Windows").Replace("%CE2%", "\Windows") <> "\Windows\") Then
                newItem.BackColor = Color.Yellow
                newItem.ForeColor = Color.Black
            Else
                newItem.BackColor = Color.White
                newItem.ForeColor = Color.Black
            End If
        End If
        ' Third column is the destination folder with a trailing backslash, e.g. "%CE2%" becomes
        ' "\Windows\".
        newItem.SubItems.Add((Replace(destPath & "\", "%InstallDir%", "\Windows").Replace("%CE2%", "\Windows")))
        ' Tag holds the full path of the extracted source file. The copied items carry it into
        ' Form1.
        newItem.Tag = (cabDir & "\" & origFile)
        newItem.ToolTipText = (cabDir & "\" & origFile)
        filesList2.Items.Add(newItem)
    End Sub

    Public Sub addShortcut(ByVal origFile As String, ByVal destFile As String, ByVal destPath As String)
        Dim newItem As New ListViewItem
        newItem.Text = destFile
        newItem.SubItems.Add("Shortcut")
        ' Shortcuts are yellow unless the destination resolves to \Windows\Start Menu\Programs
        ' through %CE11%, or to \Windows\Start Menu (with or without a trailing slash) through
        ' %CE17%.
        If (Replace(destPath, "%CE11%", "\Windows\Start Menu\Programs") <> "\Windows\Start Menu\Programs" And Replace(destPath, "%CE17%", "\Windows\Start Menu") <> "\Windows\Start Menu" And Replace(destPath, "%CE17%", "\Windows\Start Menu") <> "\Windows\Start Menu\") Then
            newItem.BackColor = Color.Yellow
            newItem.ForeColor = Color.Black
        Else
            newItem.BackColor = Color.White
            newItem.ForeColor = Color.Black
        End If
        newItem.SubItems.Add((Replace(destPath & "\", "%CE11%", "\Windows\Start Menu\Programs").Replace("%CE17%", "\Windows\Start Menu").Replace("%CE2%", "\Windows")))
        ' Unlike addFile, Tag here is the shortcut's target path with %InstallDir% mapped to
        ' \Windows, not a path inside cabDir.
        newItem.Tag = origFile.Replace("%InstallDir%", "\Windows")
        newItem.ToolTipText = origFile.Replace("%InstallDir%", "\Windows")
        filesList2.Items.Add(newItem)
    End Sub

    Private Sub importCancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles importCancelButton.Click

        Me.Success = False
        Me.Close()
    End Sub

    Private Sub importButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles importButton.Click
        ' Items are cloned because a ListViewItem cannot belong to two ListViews at once.
        For Each item As ListViewItem In filesList2.Items
            Form1.filesList.Items.Add(item.Clone)
        Next
        ' Registry text is appended between CR/LF pairs, so repeated imports stay on separate
        ' lines in regBox.
        Form1.regBox.Text &= (Chr(13) & Chr(10) & Me.importRegs.Text & Chr(13) & Chr(10))
        Me.Success = True
        MsgBox("Look through the imported file list and registry entries carefully." & Chr(13) & Chr(10) & "Due to the vast ammount of variations in cab files it is likely you will still need to edit a few things manually.")
        Me.Close()
    End Sub
End Class
