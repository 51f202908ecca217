' Event handlers behind the form's account, sound, navigation, drag-and-drop and help pages, all
' working on the same Form1 instance. POP and Exchange accounts are stored only as rows in popList
' and exchangeList, where each setting is text at a fixed sub-item index. The New buttons add rows
' with defaults, SelectedIndexChanged copies the selected row into the editor controls and enables
' them, Save copies the controls back, and Remove deletes the row. Drop-down choices such as "Full
' Message" are stored as the strings "-1" and "0" and turned back into labels when a row is shown,
' so the new, show and save handlers must agree on every index and label. The navigation list
' switches the active child page, and closing the form can save settings and deletes leftover temp
' folders.
Imports System.IO
Imports System.IO.Path
Imports System.Diagnostics
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every close. Settings are saved first, and only while the menu option is checked;
    ''' temp folders are removed after that.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.AlwaysSaveSettingsOnExitToolStripMenuItem.Checked = True Then
            Call saveSettings()
        End If
        Dim dir As String
        Dim ex As Exception
        ' Scans only the immediate subdirectories of the application's own folder and deletes,
        ' with all their contents, those whose path ends in "_temp". Each deletion has its own
        ' Try, so one failure shows a message and the loop still tries the remaining folders, and
        ' the form still closes.
        For Each dir In Directory.GetDirectories(My.Application.Info.DirectoryPath)
            If dir.EndsWith("_temp") Then
                Try
                    Directory.Delete(dir, True)
                Catch ex
                    MsgBox("Couldn't remove temp folders." & vbCrLf & ex.Message)
                End Try
            End If
        Next
    End Sub
    ''' <summary>
    ''' Fires on both check and uncheck, so every toggle replaces OEM_Guid with a new value from
    ''' GenerateGUID and shows it in guidBox. The checkbox's state itself is never read.
    ''' </summary>
    Private Sub useFFF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles useFFF.CheckedChanged
        OEM_Guid = GenerateGUID()
        guidBox.Text = OEM_Guid
    End Sub
    ''' <summary>
    ''' Replaces OwnerAddress with the bin2hex result for the current owner name. This happens only
    ''' on the click, so editing ownerName alone leaves OwnerAddress unchanged.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        'Sub Routine adds the name to the hidden field;
        OwnerAddress.Text = bin2hex(ownerName.Text)
    End Sub
    Private Sub AboutOEMizerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutOEMizerToolStripMenuItem.Click
        'Display the About box
        AboutBox1.ShowDialog()
    End Sub
    ''' <summary>
    ''' Sub-items must stay in this exact order because popList_SelectedIndexChanged and
    ''' popSave_Click address them by index, from 1 (username) to 17 (attachments). The last two
    ''' defaults are display text rather than the "-1" codes; the show handler passes unknown values
    ''' through, so they still display correctly, and the first Save converts them.
    ''' </summary>
    Private Sub popNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles popNew.Click
        'This Creates a New POP Account on the Account List
        Dim li As New ListViewItem
        li.Text = "New Account"
        li.SubItems.Add("SomePerson") 'Default Username
        li.SubItems.Add("POP3") 'Default Service Type
        li.SubItems.Add("") 'Incoming Server
        li.SubItems.Add("") 'Outgoing Server
        li.SubItems.Add("") 'Domain
        li.SubItems.Add("") 'Full Name
        li.SubItems.Add("") 'Password
        li.SubItems.Add("") 'Reply To Address
        li.SubItems.Add("") 'SMTP Auth Required
        ' The check interval is kept as text and shown in popCheckEvery unchanged.
        li.SubItems.Add("30") 'SMTP Check Every
        ' Only "1" means SSL on when the row is shown; any other value reads as off.
        li.SubItems.Add("0") 'SMTP SSL
        ' Kept as "True"/"False" text because the show handler assigns it straight to the Boolean
        ' Checked property.
        li.SubItems.Add("False") 'Use Different Credentials
        li.SubItems.Add("") 'Alternate Username
        li.SubItems.Add("") 'Alternate Password
        li.SubItems.Add("") 'Alternate Domain
        li.SubItems.Add("Full Message") 'Server Storage
        li.SubItems.Add("All Attachments") 'Download Attachments
        Me.popList.Items.Add(li)
    End Sub
    ''' <summary>
    ''' Also fires when the selection moves from one row to another, so each branch overwrites every
    ''' editor control rather than relying on earlier state.
    ''' </summary>
    Private Sub popList_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles popList.SelectedIndexChanged
        'This Function Triggers when a listview item is chosen
        If popList.SelectedIndices.Count > 0 Then
            'The username row is getting data from the selected list item.
            Dim li As ListViewItem = popList.SelectedItems.Item(0)
            PopName.Text = li.Text 'This populates the account description
            popUsername.Text = li.SubItems.Item(1).Text 'This populates the Username in the main menu
            popServiceType.Text = li.SubItems.Item(2).Text
            popInServer.Text = li.SubItems.Item(3).Text
            popOutServer.Text = li.SubItems.Item(4).Text
            popDomain.Text = li.SubItems.Item(5).Text
            popPW.Text = li.SubItems.Item(7).Text
            popReplyTo.Text = li.SubItems.Item(8).Text
            ' The auth column counts as on for any text other than empty or "False". Save writes
            ' Checked.ToString, which is "True" or "False", so a saved row shows the same state
            ' again.
            If li.SubItems.Item(9).Text <> "" And li.SubItems.Item(9).Text <> "False" Then
                ' Changing Checked raises popAuthRequired_CheckedChanged, and that handler is what
                ' enables or disables popSSL. This handler never sets popSSL.Enabled itself.
                popAuthRequired.Checked = 1
            Else
                popAuthRequired.Checked = 0
            End If
            popCheckEvery.Text = li.SubItems.Item(10).Text
            If li.SubItems.Item(11).Text = "1" Then
                popSSL.Checked = 1
            Else
                popSSL.Checked = 0
            End If
            ' The stored "True"/"False" text is converted to Boolean. A real change of value also
            ' raises popAltSMTP_CheckedChanged.
            popAltSMTP.Checked = li.SubItems(12).Text
            popSMTPAltUsername.Text = li.SubItems.Item(13).Text
            popSMTPAltPassword.Text = li.SubItems.Item(14).Text
            popSMTPAltDomain.Text = li.SubItems.Item(15).Text
            popFullName.Text = li.SubItems.Item(6).Text
            'Enable All of the Items
            PopName.Enabled = True
            popUsername.Enabled = True
            popServiceType.Enabled = True
            popInServer.Enabled = True
            popOutServer.Enabled = True
            popDomain.Enabled = True
            popUsername.Enabled = True
            popPW.Enabled = True
            popReplyTo.Enabled = True
            popCheckEvery.Enabled = True
            popFullName.Enabled = True
            ' Set explicitly because popAltSMTP_CheckedChanged runs only when Checked actually
            ' changes. Selecting another row with the same alternate-SMTP value would otherwise
            ' leave these fields as they were.
            If popAltSMTP.Checked = True Then
                popSMTPAltUsername.Enabled = True
                popSMTPAltPassword.Enabled = True
                popSMTPAltDomain.Enabled = True
            Else
                popSMTPAltUsername.Enabled = False
                popSMTPAltPassword.Enabled = False
                popSMTPAltDomain.Enabled = False
            End If
            popAltSMTP.Enabled = True
            popAuthRequired.Enabled = True
            popRemove.Enabled = True
            popSave.Enabled = True

            popAttachments.Enabled = True
            popRetrieve.Enabled = True
            ' "-1" shows as "Full Message" and "0" as "Headers Only"; any other value, for example
            ' "5", is shown verbatim. This is the reverse of the mapping in popSave_Click.
            If li.SubItems(16).Text = "-1" Then
                popRetrieve.Text = "Full Message"
            ElseIf li.SubItems(16).Text = "0" Then
                popRetrieve.Text = "Headers Only"
            Else
                popRetrieve.Text = li.SubItems(16).Text
            End If
            ' Same translation for attachments: "-1" is "All Attachments" and "0" is "No
            ' Attachments".
            If li.SubItems(17).Text = "-1" Then
                popAttachments.Text = "All Attachments"
            ElseIf li.SubItems(17).Text = "0" Then
                popAttachments.Text = "No Attachments"
            Else
                popAttachments.Text = li.SubItems(17).Text
            End If

        Else 'This branch happens if popList.SelectedIndices.Count <= 0
            'The list has been deselected. We can just clear everything and disable it
            PopName.Text = ""
            popUsername.Text = ""
            popServiceType.Text = ""
            popInServer.Text = ""
            popOutServer.Text = ""
            popDomain.Text = ""
            popUsername.Text = ""
            popPW.Text = ""
            popReplyTo.Text = ""
            popFullName.Text = ""
            popFullName.Enabled = False
            PopName.Enabled = False
            popUsername.Enabled = False
            popServiceType.Enabled = False
            popInServer.Enabled = False
            popOutServer.Enabled = False
            popDomain.Enabled = False
            popUsername.Enabled = False
            popPW.Enabled = False
            popCheckEvery.Enabled = False
            popReplyTo.Enabled = False
            popSMTPAltUsername.Enabled = False
            popSMTPAltPassword.Enabled = False
            popSMTPAltDomain.Enabled = False
            popAltSMTP.Enabled = False
            ' If auth was checked, unchecking it here raises popAuthRequired_CheckedChanged, which
            ' disables popSSL. popSSL's own Checked value is left as it was.
            popAuthRequired.Checked = 0
            popAuthRequired.Enabled = False
            ' Unchecking also runs popAltSMTP_CheckedChanged, although the credential fields were
            ' already disabled above.
            popAltSMTP.Checked = 0
            popSMTPAltUsername.Text = ""
            popSMTPAltPassword.Text = ""
            popSMTPAltDomain.Text = ""
            popCheckEvery.Text = ""
            popRemove.Enabled = False
            popSave.Enabled = False
            popAttachments.Enabled = False
            popRetrieve.Enabled = False
            ' The drop-downs reset to the labels for the "-1" defaults rather than to blank.
            popAttachments.Text = "All Attachments"
            popRetrieve.Text = "Full Message"
        End If
    End Sub
    ''' <summary>
    ''' Writes every editor control back into the selected row at the same indices the show handler
    ''' reads. With no selection nothing happens; the deselect branch also disables this button.
    ''' </summary>
    Private Sub popSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles popSave.Click
        'This function saves changes to the selected popitem
        If popList.SelectedIndices.Count > 0 Then
            Dim li As ListViewItem = popList.SelectedItems.Item(0)
            ' Sub-item 0 is the row's own Text, so this renames the row in the list.
            li.SubItems(0).Text = PopName.Text ' This sets the name of the account descriptor 
            li.SubItems(1).Text = popUsername.Text
            li.SubItems(2).Text = popServiceType.Text
            li.SubItems(3).Text = popInServer.Text
            li.SubItems(4).Text = popOutServer.Text
            li.SubItems(5).Text = popDomain.Text
            li.SubItems(6).Text = popFullName.Text
            li.SubItems(7).Text = popPW.Text
            li.SubItems(8).Text = popReplyTo.Text
            li.SubItems(9).Text = popAuthRequired.Checked.ToString
            li.SubItems(10).Text = popCheckEvery.Text
            ' SSL is saved as "1" only when popSSL is both checked and enabled, and popSSL is
            ' enabled only while auth is required. A ticked SSL box with auth unticked therefore
            ' saves "0".
            If popSSL.Checked = True And popSSL.Enabled = True Then
                li.SubItems(11).Text = "1"
            Else
                li.SubItems(11).Text = "0"
            End If
            ' With alternate SMTP off, the three credential columns are blanked, so turning it
            ' back on later shows empty fields.
            If popAltSMTP.Checked = True Then
                li.SubItems(12).Text = "True"
                li.SubItems(13).Text = popSMTPAltUsername.Text
                li.SubItems(14).Text = popSMTPAltPassword.Text
                li.SubItems(15).Text = popSMTPAltDomain.Text
            Else
                li.SubItems(12).Text = "False"
                li.SubItems(13).Text = ""
                li.SubItems(14).Text = ""
                li.SubItems(15).Text = ""
            End If
            ' "Full Message" becomes "-1", "Headers Only" becomes "0", and any other text is
            ' stored as typed; for example, "5" stays "5".
            If popRetrieve.Text = "Full Message" Then
                li.SubItems(16).Text = "-1"
            ElseIf popRetrieve.Text = "Headers Only" Then
                li.SubItems(16).Text = "0"
            Else
                li.SubItems(16).Text = popRetrieve.Text
            End If

            ' "All Attachments" becomes "-1" and "No Attachments" becomes "0".
            If popAttachments.Text = "All Attachments" Then
                li.SubItems(17).Text = "-1"
            ElseIf popAttachments.Text = "No Attachments" Then
                li.SubItems(17).Text = "0"
            Else
                li.SubItems(17).Text = popAttachments.Text
            End If
        End If
    End Sub
    ''' <summary>
    ''' Removes only the first selected row.
    ''' </summary>
    Private Sub popRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles popRemove.Click
        'This function removes a pop account from the account list
        If popList.SelectedIndices.Count > 0 Then
            Dim li As ListViewItem = popList.SelectedItems.Item(0)
            popList.Items.Remove(li)
        End If
    End Sub
    ''' <summary>
    ''' popSave_Click checks this Enabled state when it decides the SSL flag, so SSL counts only
    ''' while auth is required.
    ''' </summary>
    Private Sub popAuthRequired_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles popAuthRequired.CheckedChanged
        'This switch the enabled state of the SMTP SSL checkbox
        popSSL.Enabled = popAuthRequired.Checked
    End Sub
    ''' <summary>
    ''' The show handler also sets these same three Enabled values directly, for the case where
    ''' Checked does not change.
    ''' </summary>
    Private Sub popAltSMTP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles popAltSMTP.CheckedChanged
        'This switch the enabled state of the SMTP Credentials fields
        popSMTPAltUsername.Enabled = popAltSMTP.Checked
        popSMTPAltPassword.Enabled = popAltSMTP.Checked
        popSMTPAltDomain.Enabled = popAltSMTP.Checked
    End Sub
    ''' <summary>
    ''' Indices 1 to 11 must match exchangeList_SelectedIndexChanged and exchangeSave_Click. The
    ''' four checkbox columns use "True"/"False" text, and the last four start at the "-1" code.
    ''' </summary>
    Private Sub newExchange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles newExchange.Click
        'Add a new user to the exchange users list
        Dim inserted As New ListViewItem
        inserted.Text = "NewUser" 'username
        inserted.SubItems.Add("mobile.exchange.mail2web.com") 'Server Name
        inserted.SubItems.Add("ad2") 'Domain Name
        inserted.SubItems.Add("") 'Password
        ' These are assigned directly to Checked properties when the row is shown, so they must
        ' stay Boolean text such as "False".
        inserted.SubItems.Add("False") 'SSL
        inserted.SubItems.Add("False") 'mail
        inserted.SubItems.Add("False") 'Calendar
        inserted.SubItems.Add("False") 'Contacts
        inserted.SubItems.Add("-1") 'Body Truncation
        inserted.SubItems.Add("-1") 'Mail Body Truncation
        inserted.SubItems.Add("-1") 'Mail Attachments
        inserted.SubItems.Add("-1") 'Peak Frequency
        exchangeList.Items.Add(inserted)
    End Sub
    ''' <summary>
    ''' Same pattern as the POP list. It fills and enables the Exchange editor from the first
    ''' selected row, or clears and disables it when nothing is selected.
    ''' </summary>
    Private Sub exchangeList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exchangeList.SelectedIndexChanged
        'This Function occurs when a new User account is selected in the Exchange Server Box
        If exchangeList.SelectedIndices.Count > 0 Then
            'The username row is getting data from the selected list item.
            Dim li As ListViewItem = exchangeList.SelectedItems.Item(0)
            exchangeUser.Text = li.Text
            exchangeServer.Text = li.SubItems.Item(1).Text
            exchangeDomain.Text = li.SubItems.Item(2).Text
            exchangePass.Text = li.SubItems.Item(3).Text
            ' The stored "True"/"False" text is converted to Boolean for each of the four
            ' checkboxes.
            exchangeSSL.Checked = li.SubItems(4).Text
            exchangeMail.Checked = li.SubItems(5).Text
            exchangeCalendar.Checked = li.SubItems(6).Text
            exchangeContacts.Checked = li.SubItems(7).Text
            ' Each of the four drop-downs maps "-1" and "0" to fixed labels and shows any other
            ' value unchanged; for example, peak frequency "0" displays as "Never".
            If li.SubItems(8).Text = "-1" Then
                exBodyTruncation.Text = "Full Message"
            ElseIf li.SubItems(8).Text = "0" Then
                exBodyTruncation.Text = "Headers Only"
            Else
                exBodyTruncation.Text = li.SubItems(8).Text
            End If
            If li.SubItems(9).Text = "-1" Then
                exMailBodyTruncation.Text = "Full Message"
            ElseIf li.SubItems(9).Text = "0" Then
                exMailBodyTruncation.Text = "Headers Only"
            Else
                exMailBodyTruncation.Text = li.SubItems(9).Text
            End If
            If li.SubItems(10).Text = "-1" Then
                exMailAttachments.Text = "All Attachments"
            ElseIf li.SubItems(10).Text = "0" Then
                exMailAttachments.Text = "No Attachments"
            Else
                exMailAttachments.Text = li.SubItems(10).Text
            End If
            If li.SubItems(11).Text = "-1" Then
                exPeakFrequency.Text = "As new items arrive (if server supports it)"
            ElseIf li.SubItems(11).Text = "0" Then
                exPeakFrequency.Text = "Never"
            Else
                exPeakFrequency.Text = li.SubItems(11).Text
            End If
            exPeakFrequency.Enabled = True
            exMailAttachments.Enabled = True
            exMailBodyTruncation.Enabled = True
            exBodyTruncation.Enabled = True
            'Enable the Stuff
            exchangeContacts.Enabled = True
            exchangeCalendar.Enabled = True
            exchangeMail.Enabled = True
            exchangeSSL.Enabled = True
            exchangeUser.Enabled = True
            exchangeServer.Enabled = True
            exchangeDomain.Enabled = True
            exchangePass.Enabled = True
            exchangeRemove.Enabled = True
            exchangeSave.Enabled = True
        Else 'This branch happens if item selection is cleared.
            'The list has been deselected. We can just clear everything and disable it
            exchangeUser.Text = ""
            exchangeServer.Text = ""
            exchangeDomain.Text = ""
            exchangePass.Text = ""
            exchangeSSL.Checked = 0
            exchangeMail.Checked = 0
            exchangeCalendar.Checked = 0
            exchangeContacts.Checked = 0
            exchangeContacts.Enabled = False
            exchangeCalendar.Enabled = False
            exchangeMail.Enabled = False
            exchangeSSL.Enabled = False
            exchangeUser.Enabled = False
            exchangeServer.Enabled = False
            exchangeDomain.Enabled = False
            exchangePass.Enabled = False
            exchangeRemove.Enabled = False
            exchangeSave.Enabled = False
            exPeakFrequency.Enabled = False
            exMailAttachments.Enabled = False
            exMailBodyTruncation.Enabled = False
            exBodyTruncation.Enabled = False
        End If
    End Sub
    Private Sub exchangeRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exchangeRemove.Click
        'Stuff gets removed from the listview
        If exchangeList.SelectedIndices.Count > 0 Then
            Dim li As ListViewItem = exchangeList.SelectedItems.Item(0)
            exchangeList.Items.Remove(li)
        End If
    End Sub
    ''' <summary>
    ''' The checkbox columns become "True"/"False", and each drop-down label is turned back into its
    ''' code. A row that is shown and saved without edits therefore keeps its values.
    ''' </summary>
    Private Sub exchangeSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exchangeSave.Click
        'Save Stuff from the fields to the list box
        If exchangeList.SelectedIndices.Count > 0 Then
            'The Username is set from the accountusername field
            Dim li As ListViewItem = exchangeList.SelectedItems.Item(0)
            li.Text = exchangeUser.Text
            li.SubItems(1).Text = exchangeServer.Text 'SMTP Incoming Server
            li.SubItems(2).Text = exchangeDomain.Text 'SMTP Incoming Domain
            li.SubItems(3).Text = exchangePass.Text 'SMTP Password
            li.SubItems(4).Text = exchangeSSL.Checked.ToString 'Incoming SMTP SSL use checkbox setting
            li.SubItems(5).Text = exchangeMail.Checked.ToString 'SMTP Synchronize Mail
            li.SubItems(6).Text = exchangeCalendar.Checked.ToString 'SMTP Synchronize Calendar
            li.SubItems(7).Text = exchangeContacts.Checked.ToString 'SMTP Synchronize Contact
            ' Any text other than the two labels is stored as typed; for example, "4" stays "4".
            If exBodyTruncation.Text = "Full Message" Then
                li.SubItems(8).Text = "-1"
            ElseIf exBodyTruncation.Text = "Headers Only" Then
                li.SubItems(8).Text = "0"
            Else
                li.SubItems(8).Text = exBodyTruncation.Text
            End If
            If exMailBodyTruncation.Text = "Full Message" Then
                li.SubItems(9).Text = "-1"
            ElseIf exMailBodyTruncation.Text = "Headers Only" Then
                li.SubItems(9).Text = "0"
            Else
                li.SubItems(9).Text = exMailBodyTruncation.Text
            End If
            If exMailAttachments.Text = "All Attachments" Then
                li.SubItems(10).Text = "-1"
            ElseIf exMailAttachments.Text = "No Attachments" Then
                li.SubItems(10).Text = "0"
            Else
                li.SubItems(10).Text = exMailAttachments.Text
            End If
            ' The label must match the show handler's text exactly to be stored as "-1".
            If exPeakFrequency.Text = "As new items arrive (if server supports it)" Then
                li.SubItems(11).Text = "-1"
            ElseIf exPeakFrequency.Text = "Never" Then
                li.SubItems(11).Text = "0"
            Else
                li.SubItems(11).Text = exPeakFrequency.Text
            End If
        End If
    End Sub
    ''' <summary>
    ''' Unchecking first clears the selection, which runs soundList_SelectedIndexChanged and
    ''' disables the event editor. Then it disables the list, so no new selection can be made.
    ''' </summary>
    Private Sub setIndividualSounds_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles setIndividualSounds.CheckedChanged
        If setIndividualSounds.Checked = True Then
            soundList.Enabled = True
        Else
            soundList.SelectedItems.Clear()
            soundList.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' With one item selected, the editor shows that event's name and its sound from sub-item 1.
    ''' With several, the sound box is blanked so Save applies whatever is typed to all of them.
    ''' With none, the editor is disabled but its text is left.
    ''' </summary>
    Private Sub soundList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soundList.SelectedIndexChanged
        'Switch states for the individual sound editor
        If soundList.SelectedItems.Count > 0 Then
            If soundList.SelectedItems.Count = 1 Then
                eventLabel.Text = "Event: " & soundList.SelectedItems(0).Text
                setSound.Text = soundList.SelectedItems(0).SubItems(1).Text
                eventLabel.Enabled = True
                setSound.Enabled = True
                saveSound.Enabled = True
            ElseIf soundList.SelectedItems.Count > 1 Then
                eventLabel.Text = "Event: (Multiple items selected)"
                setSound.Text = ""
                eventLabel.Enabled = True
                saveSound.Enabled = True
                setSound.Enabled = True
            End If
        Else
            eventLabel.Enabled = False
            setSound.Enabled = False
            saveSound.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Writes the same sound text into sub-item 1 of every selected event; an empty box blanks them
    ''' all.
    ''' </summary>
    Private Sub saveSound_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveSound.Click
        If soundList.SelectedItems.Count > 0 Then
            'This saves the chosen sound to every selected event when the save individual sound button is clicked
            Dim sli As ListViewItem
            For Each sli In soundList.SelectedItems
                sli.SubItems(1).Text = setSound.Text
            Next

        End If
    End Sub
    ''' <summary>
    ''' Makes the panel named by the selected item's Tag the active page. Deselection is ignored
    ''' because a selection change raises this event for the old item as well as the new one, and
    ''' only the newly selected item names the target.
    ''' </summary>
    Private Sub navPanel_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles navPanel.ItemSelectionChanged
        If e.IsSelected = False Then
            Exit Sub
            'This branch occurs if an item is deselected. We don't want to do anything in that case due to redundancy.
        End If
        If e.Item.Tag Is Nothing Then
            Exit Sub
            'Exit Sub if there is no data in the Tag field.
        End If
        'Loop through all of the controls in the control group (Panel, Tabcontrol.. wherever the tabs should show up..
        For Each ctl As Control In Me.SplitContainer2.Panel2.Controls
            If ctl.Name = e.Item.Tag Then 'If a match for the relevant name is found
                ctl.Enabled = e.Item.Checked
                ctl.BringToFront()
                ' Fill docking plus BringToFront places this page over the others that share the
                ' panel.
                ctl.Dock = DockStyle.Fill
            Else 'Disable the rest of them.
                ctl.Enabled = False
            End If
        Next
    End Sub
    Private Sub provWM5_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles provWM6.LinkClicked, provWM5.LinkClicked
        ' Both links share this handler, so each link's Tag must hold something Process.Start can
        ' open.
        Process.Start(sender.Tag)
    End Sub
    ''' <summary>
    ''' Each dropped file with the .provxml extension is read, passed through cleanProvxml and
    ''' appended to provBox on a new line; other files are ignored. The empty Catch discards any
    ''' failure, which also ends the loop and skips the remaining dropped files.
    ''' </summary>
    Private Sub provBox_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles provBox.DragDrop
        Try
            ' FileDrop data is an array of the dropped files' full paths.
            Dim files() As String = e.Data.GetData(DataFormats.FileDrop)
            For Each pr As String In files
                Dim extension As String = GetExtension(pr)
                If extension = ".provxml" Then
                    'We've found a provisioning file.
                    Dim provSR As New StreamReader(pr)
                    Dim provData As String = provSR.ReadToEnd
                    provSR.Close()
                    provBox.AppendText(vbCrLf & cleanProvxml(provData))
                    provBox.ScrollToCaret()
                End If
            Next
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Accepts any file drop as a copy. Filtering by extension happens only at drop time.
    ''' </summary>
    Private Sub provBox_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles provBox.DragOver
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    ''' <summary>
    ''' Works like provBox_DragDrop, but accepts .reg and .rgu files and cleans them with cleanReg.
    ''' </summary>
    Private Sub regBox_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles regBox.DragDrop
        Try
            Dim files() As String = e.Data.GetData(DataFormats.FileDrop)
            For Each pr As String In files
                Dim extension As String = GetExtension(pr)
                If extension = ".reg" Or extension = ".rgu" Then
                    'We've found a registry file.
                    Dim regSR As New StreamReader(pr)
                    Dim regData As String = regSR.ReadToEnd
                    regSR.Close()
                    regBox.AppendText(vbCrLf & cleanReg(regData))
                    regBox.ScrollToCaret()
                End If
            Next
        Catch
        End Try
    End Sub
    Private Sub regBox_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles regBox.DragOver
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    ''' <summary>
    ''' Unchecks every navigation item outside the "OEM Settings" group and sets mode to "Basic".
    ''' Items inside that group keep their state.
    ''' </summary>
    Private Sub basicOEM()
        'This Sub routine removes messy stuff like wm6 settings from the basic settings list.
        'This is only called when Basic OEM box is checked.
        For Each sbs As ListViewItem In navPanel.Items
            If sbs.Group.Header <> "OEM Settings" And sbs.Checked = True Then
                sbs.Checked = False
            End If
        Next
        mode = "Basic"
    End Sub
    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click
        ' Looks for the help file in appDir and opens it with Process.Start; otherwise it tells
        ' the user the file is missing.
        If IO.File.Exists(appDir & "\OEMizerHelp.chm") = True Then
            Process.Start(appDir & "\OEMizerHelp.chm")
        Else
            MsgBox("The help file is missing.")
        End If
    End Sub
End Class
