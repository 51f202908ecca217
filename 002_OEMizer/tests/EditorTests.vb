''' <summary>Jobs O7, O10, O11, O12, O13 and O14: the page editors, through Form1's own handlers.</summary>
Public Class EditorTests
    <Fact>
    Public Sub FilesAndShortcutsAreAddedEditedAndDeleted()
        Gui.Run(Sub()
                    Dim f As Form1 = Gui.StartForm1()
                    ' Page 12 holds the files list and its editor.
                    f.navPanel.Items(12).Checked = True
                    File.WriteAllText("chosen.dll", "")
                    File.WriteAllText("dropped.txt", "")
                    f.OpenFileDialog1.InitialDirectory = Environment.CurrentDirectory
                    ' newFile opens the open dialog, which is answered with chosen.dll. A dropped
                    ' file and a new shortcut follow, so the rows appear in that order.
                    Gui.Answering(Sub(d) Gui.ChooseFile(f.OpenFileDialog1, Path.GetFullPath("chosen.dll")), Sub() f.newFile.PerformClick())
                    Gui.DropFiles(f.filesList, Path.GetFullPath("dropped.txt"))
                    f.newShortcut.PerformClick()
                    Assert.Equal({"chosen.dll", "dropped.txt", "New Shortcut"}, f.filesList.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                    ' A file row's Tag holds the full source path, and a plain file's default
                    ' destination is \Windows\.
                    Assert.Equal(Path.GetFullPath("chosen.dll"), f.filesList.Items(0).Tag)
                    Assert.Equal("\Windows\", f.filesList.Items(1).SubItems(2).Text)

                    ' Selecting the shortcut fills the editor and enables the link box. A
                    ' shortcut's default destination is \Windows\Start Menu\Programs\.
                    Gui.SelectOnly(f.filesList, 2)
                    Assert.True(f.sCutLink.Enabled)
                    Assert.Equal("\Windows\Start Menu\Programs\", f.fileDestination.Text)
                    f.filenamebox.Text = "Notes"
                    f.fileDestination.Text = "\Windows\Start Menu\"
                    f.sCutLink.Text = "\Windows\notes.exe"
                    ' editFile copies the name and destination back to the row and keeps the link
                    ' in the row's Tag.
                    f.editFile.PerformClick()
                    Assert.Equal("Notes", f.filesList.Items(2).Text)
                    Assert.Equal("\Windows\Start Menu\", f.filesList.Items(2).SubItems(2).Text)
                    Assert.Equal("\Windows\notes.exe", f.filesList.Items(2).Tag)

                    Gui.SelectOnly(f.filesList, 0)
                    ' An empty name and an empty destination leave the row's values as they were.
                    f.filenamebox.Text = ""
                    f.fileDestination.Text = ""
                    f.editFile.PerformClick()
                    Assert.Equal("chosen.dll", f.filesList.Items(0).Text)
                    Assert.Equal("\Windows\", f.filesList.Items(0).SubItems(2).Text)

                    ' With two rows selected, the name box shows (Multiple Items) and editFile
                    ' applies the new destination to the selected rows. deleteFile then removes
                    ' both, leaving only Notes.
                    Gui.SelectOnly(f.filesList, 0, 1)
                    Assert.Equal("(Multiple Items)", f.filenamebox.Text)
                    f.fileDestination.Text = "\Windows\Apps\"
                    f.editFile.PerformClick()
                    Assert.Equal("\Windows\Apps\", f.filesList.Items(1).SubItems(2).Text)
                    f.deleteFile.PerformClick()
                    Assert.Equal("Notes", f.filesList.Items.Cast(Of ListViewItem).Single.Text)
                End Sub)
    End Sub

    <Fact>
    Public Sub AButtonGetsTheAssignedFunctionAndCreateOemWritesIt()
        Gui.Run(Sub()
                    Dim f As Form1 = Gui.StartForm1()
                    f.navPanel.Items(5).Checked = True
                    ' Selecting row 2 enables assignment and shows its current function, Camera.
                    Gui.SelectOnly(f.buttonList, 2)
                    Assert.True(f.assignButton.Enabled)
                    Assert.Equal("Camera", f.assignText.Text)
                    f.assignText.Text = "\Windows\notes.exe"
                    ' The assigned path lands in the row's second column.
                    f.assignButton.PerformClick()
                    Assert.Equal("\Windows\notes.exe", f.buttonList.Items(2).SubItems(1).Text)
                    ' The row is checked before rguButtons is read. Its key 40C3 then holds the
                    ' path as the default value @.
                    f.buttonList.Items(2).Checked = True
                    Assert.Contains("[HKEY_LOCAL_MACHINE\Software\Microsoft\Shell\Keys\40C3]" & vbCrLf & "  @=""\Windows\notes.exe""", Module1.rguButtons())
                    ' With nothing selected, assignment is disabled again.
                    Gui.SelectOnly(f.buttonList)
                    Assert.False(f.assignButton.Enabled)
                End Sub)
    End Sub

    <Fact>
    Public Sub ASoundIsSavedOnEverySelectedEvent()
        Gui.Run(Sub()
                    Dim f As Form1 = Gui.StartForm1()
                    f.navPanel.Items(4).Checked = True
                    ' Checking individual sounds enables the sound list.
                    f.setIndividualSounds.Checked = True
                    Assert.True(f.soundList.Enabled)
                    ' A single selected event shows its name in the label and its current sound in
                    ' the box.
                    Gui.SelectOnly(f.soundList, 6)
                    Assert.Equal("Event: Phone: Missed Call", f.eventLabel.Text)
                    Assert.Equal("Default.wav", f.setSound.Text)
                    ' With several events selected, the label shows a placeholder and the sound
                    ' box is empty. saveSound writes the box to every selected row, so rows 0, 1
                    ' and 6 change while row 2 keeps Notify.
                    Gui.SelectOnly(f.soundList, 0, 1, 6)
                    Assert.Equal("Event: (Multiple items selected)", f.eventLabel.Text)
                    Assert.Equal("", f.setSound.Text)
                    f.setSound.Text = "Alarm2.wma"
                    f.saveSound.PerformClick()
                    Assert.Equal({"Alarm2.wma", "Alarm2.wma", "Notify", "Alarm2.wma"}, {0, 1, 2, 6}.Select(Function(i) f.soundList.Items(i).SubItems(1).Text))
                    ' Unchecking individual sounds clears the selection and disables saving.
                    f.setIndividualSounds.Checked = False
                    Assert.Equal(0, f.soundList.SelectedItems.Count)
                    Assert.False(f.saveSound.Enabled)
                End Sub)
    End Sub

    <Fact>
    Public Sub Pop3AccountsAreCreatedEditedSavedAndRemoved()
        Gui.Run(Sub()
                    Dim f As Form1 = Gui.StartForm1()
                    f.navPanel.Items(14).Checked = True
                    ' popNew adds one account, defaulting to New Account and Full Message.
                    f.popNew.PerformClick()
                    Gui.SelectOnly(f.popList, 0)
                    Assert.Equal("New Account", f.PopName.Text)
                    Assert.Equal("Full Message", f.popRetrieve.Text)
                    Assert.True(f.popSave.Enabled)
                    f.PopName.Text = "Work"
                    f.popUsername.Text = "ann"
                    f.popServiceType.Text = "IMAP4"
                    f.popInServer.Text = "in.host"
                    f.popOutServer.Text = "out.host"
                    f.popDomain.Text = "dom"
                    f.popFullName.Text = "Ann Smith"
                    f.popPW.Text = "pw"
                    f.popReplyTo.Text = "a@b"
                    f.popAuthRequired.Checked = True
                    f.popSSL.Checked = True
                    f.popCheckEvery.Text = "Never"
                    f.popAltSMTP.Checked = True
                    f.popSMTPAltUsername.Text = "alt"
                    f.popSMTPAltPassword.Text = "altpw"
                    f.popSMTPAltDomain.Text = "altdom"
                    f.popRetrieve.Text = "Headers Only"
                    f.popAttachments.Text = "2048"
                    ' The columns follow the editor fields in order. Retrieve "Headers Only" is
                    ' stored as 0 in column 16 and the attachment limit 2048 in column 17.
                    f.popSave.PerformClick()
                    Assert.Equal({"Work", "ann", "IMAP4", "in.host", "out.host", "dom", "Ann Smith", "pw", "a@b", "True", "Never", "1", "True", "alt", "altpw", "altdom", "0", "2048"},
                                 f.popList.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))

                    ' Clearing the selection empties the editor and disables Save. Reselecting the
                    ' row loads every field back, including enabling the alternate SMTP domain
                    ' box.
                    Gui.SelectOnly(f.popList)
                    Assert.Equal("", f.PopName.Text)
                    Assert.False(f.popSave.Enabled)
                    Gui.SelectOnly(f.popList, 0)
                    Assert.Equal("Work", f.PopName.Text)
                    Assert.Equal("Ann Smith", f.popFullName.Text)
                    Assert.True(f.popSSL.Checked)
                    Assert.True(f.popSMTPAltDomain.Enabled)
                    Assert.Equal("Headers Only", f.popRetrieve.Text)
                    Assert.Equal("2048", f.popAttachments.Text)

                    f.popAuthRequired.Checked = False
                    f.popAltSMTP.Checked = False
                    f.popSave.PerformClick()
                    ' These four columns are the ones that change once the two boxes are cleared.
                    ' Columns 9 and 12 hold the boxes, column 11 drops from 1 to 0, and the
                    ' alternate user name in column 13 is emptied.
                    Assert.Equal({"False", "0", "False", ""}, {9, 11, 12, 13}.Select(Function(i) f.popList.Items(0).SubItems(i).Text))
                    ' Remove deletes the selected account.
                    f.popRemove.PerformClick()
                    Assert.Equal(0, f.popList.Items.Count)
                End Sub)
    End Sub

    <Fact>
    Public Sub ExchangeAccountsAreCreatedEditedSavedAndRemoved()
        Gui.Run(Sub()
                    Dim f As Form1 = Gui.StartForm1()
                    f.navPanel.Items(15).Checked = True
                    ' newExchange adds one account, defaulting to NewUser, Full Message and the
                    ' arrival-driven frequency text.
                    f.newExchange.PerformClick()
                    Gui.SelectOnly(f.exchangeList, 0)
                    Assert.Equal("NewUser", f.exchangeUser.Text)
                    Assert.Equal("Full Message", f.exBodyTruncation.Text)
                    Assert.Equal("As new items arrive (if server supports it)", f.exPeakFrequency.Text)
                    f.exchangeUser.Text = "ann"
                    f.exchangeServer.Text = "ex.host"
                    f.exchangeDomain.Text = "exdom"
                    f.exchangePass.Text = "pw"
                    f.exchangeSSL.Checked = True
                    f.exchangeMail.Checked = True
                    f.exchangeCalendar.Checked = False
                    f.exchangeContacts.Checked = True
                    f.exBodyTruncation.Text = "512"
                    f.exMailBodyTruncation.Text = "Headers Only"
                    f.exMailAttachments.Text = "No Attachments"
                    f.exPeakFrequency.Text = "15"
                    ' Booleans are stored as True or False. Headers Only and No Attachments are
                    ' both stored as 0, while body truncation 512 and frequency 15 stay as typed.
                    f.exchangeSave.PerformClick()
                    Assert.Equal({"ann", "ex.host", "exdom", "pw", "True", "True", "False", "True", "512", "0", "0", "15"},
                                 f.exchangeList.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))

                    ' Clearing the selection empties the editor and disables Save. Reselecting the
                    ' row turns the stored zeros back into their display texts.
                    Gui.SelectOnly(f.exchangeList)
                    Assert.Equal("", f.exchangeUser.Text)
                    Assert.False(f.exchangeSave.Enabled)
                    Gui.SelectOnly(f.exchangeList, 0)
                    Assert.Equal("ex.host", f.exchangeServer.Text)
                    Assert.True(f.exchangeContacts.Checked)
                    Assert.Equal("Headers Only", f.exMailBodyTruncation.Text)
                    Assert.Equal("No Attachments", f.exMailAttachments.Text)
                    Assert.Equal("15", f.exPeakFrequency.Text)
                    f.exchangeRemove.PerformClick()
                    Assert.Equal(0, f.exchangeList.Items.Count)
                End Sub)
    End Sub

    <Fact>
    Public Sub DroppedProvxmlAndRegistryFilesAreAddedWithoutTheirWrappers()
        Gui.Run(Sub()
                    Dim f As Form1 = Gui.StartForm1()
                    ' Page 16 holds provBox and regBox.
                    f.navPanel.Items(16).Checked = True
                    File.WriteAllText("mine.provxml", "<wap-provisioningdoc><characteristic type=""A""/></wap-provisioningdoc>")
                    File.WriteAllText("other.txt", "ignored")
                    File.WriteAllText("mine.reg", "Windows Registry Editor Version 5.00" & vbCrLf & "[HKEY_CURRENT_USER\A]")
                    File.WriteAllText("mine.rgu", "REGEDIT4" & vbCrLf & "[HKEY_CURRENT_USER\B]")
                    f.provBox.Text = ""
                    ' other.txt is ignored. The provxml loses its wap-provisioningdoc wrapper, and
                    ' what remains is added after a line break.
                    Gui.DropFiles(f.provBox, Path.GetFullPath("other.txt"), Path.GetFullPath("mine.provxml"))
                    Assert.Equal(vbCrLf & "<characteristic type=""A""/>", f.provBox.Text)
                    f.regBox.Text = ""
                    ' Each .reg or .rgu file is added after a line break, in drop order, with its
                    ' header line kept as a comment starting with ;. other.txt adds nothing.
                    Gui.DropFiles(f.regBox, Path.GetFullPath("mine.reg"), Path.GetFullPath("other.txt"), Path.GetFullPath("mine.rgu"))
                    Assert.Equal(vbCrLf & ";Windows Registry Editor Version 5.00" & vbCrLf & "[HKEY_CURRENT_USER\A]" & vbCrLf & ";REGEDIT4" & vbCrLf & "[HKEY_CURRENT_USER\B]", f.regBox.Text)
                End Sub)
    End Sub
End Class
