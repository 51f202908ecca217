Imports System.Diagnostics

''' <summary>Jobs O8 and O9: the Import Cab and Add Today item dialogs, on files the tests make.</summary>
Public Class DialogTests
    ''' <summary>
    ''' The setup document declares 2 files, 2 keys, 5 values and 1 shortcut, the counts the cab
    ''' dialog shows. Its %CE1%\Acme, %CE2%, %CE4% and %CE11% paths let the import checks see how
    ''' each one is rewritten to a device folder.
    ''' </summary>
    Private Const SetupXml As String =
        "<?xml version=""1.0"" encoding=""utf-8""?>" & vbCrLf &
        "<wap-provisioningdoc>" & vbCrLf &
        "  <characteristic type=""Install"">" & vbCrLf &
        "    <parm name=""InstallPhase"" value=""install"" />" & vbCrLf &
        "    <parm name=""AppName"" value=""Acme Notes"" />" & vbCrLf &
        "    <parm name=""InstallDir"" value=""%CE1%\Acme"" translation=""install"" />" & vbCrLf &
        "    <parm name=""NumFiles"" value=""2"" />" & vbCrLf &
        "    <parm name=""NumRegKeys"" value=""2"" />" & vbCrLf &
        "    <parm name=""NumRegVals"" value=""5"" />" & vbCrLf &
        "    <parm name=""NumShortcuts"" value=""1"" />" & vbCrLf &
        "  </characteristic>" & vbCrLf &
        "  <characteristic type=""FileOperation"">" & vbCrLf &
        "    <characteristic type=""%CE1%\Acme"" translation=""install"">" & vbCrLf &
        "      <characteristic type=""MakeDir"" />" & vbCrLf &
        "      <characteristic type=""notes.exe"" translation=""install"">" & vbCrLf &
        "        <characteristic type=""Extract""><parm name=""Source"" value=""NOTES~1.001"" /></characteristic>" & vbCrLf &
        "      </characteristic>" & vbCrLf &
        "    </characteristic>" & vbCrLf &
        "    <characteristic type=""%CE4%"" translation=""install"">" & vbCrLf &
        "      <characteristic type=""MakeDir"" />" & vbCrLf &
        "      <characteristic type=""notesd.exe"" translation=""install"">" & vbCrLf &
        "        <characteristic type=""Extract""><parm name=""Source"" value=""NOTESD~1.002"" /></characteristic>" & vbCrLf &
        "      </characteristic>" & vbCrLf &
        "    </characteristic>" & vbCrLf &
        "    <characteristic type=""%CE11%"" translation=""install"">" & vbCrLf &
        "      <characteristic type=""MakeDir"" />" & vbCrLf &
        "      <characteristic type=""Notes.lnk"" translation=""install"">" & vbCrLf &
        "        <characteristic type=""Shortcut""><parm name=""Source"" value=""%CE1%\Acme\notes.exe"" translation=""install"" /></characteristic>" & vbCrLf &
        "      </characteristic>" & vbCrLf &
        "    </characteristic>" & vbCrLf &
        "  </characteristic>" & vbCrLf &
        "  <characteristic type=""Registry"">" & vbCrLf &
        "    <characteristic type=""HKLM\Software\Acme"">" & vbCrLf &
        "      <parm name=""Daemon"" value=""%CE2%\notesd.exe"" datatype=""string"" />" & vbCrLf &
        "      <parm name=""Count"" value=""1A"" datatype=""integer"" />" & vbCrLf &
        "      <parm name=""Path"" value=""%CE1%\Acme\notes.exe"" datatype=""string"" />" & vbCrLf &
        "      <parm name=""Home"" value=""%CE1%"" datatype=""string"" />" & vbCrLf &
        "    </characteristic>" & vbCrLf &
        "    <characteristic type=""HKCU\Software\Acme"">" & vbCrLf &
        "      <parm name="""" value=""Notes"" datatype=""string"" />" & vbCrLf &
        "    </characteristic>" & vbCrLf &
        "  </characteristic>" & vbCrLf &
        "</wap-provisioningdoc>"

    ''' <summary>A real cabinet made by gcab from the given files, written in the working folder.</summary>
    Private Shared Function MakeCab(ByVal name As String, ByVal ParamArray files() As String) As String
        ' Each file is written with its own name as its content, except _setup.xml, which gets
        ' SetupXml. This is how the extracted NOTES~1.001 can be checked by content later.
        For Each f As String In files
            File.WriteAllText(f, If(f = "_setup.xml", SetupXml, f))
        Next
        ' gcab -c builds the named cabinet from the listed files. A nonzero exit code fails the
        ' test before any dialog opens.
        Using p As Process = Process.Start(New ProcessStartInfo("gcab", "-c " & name & " " & String.Join(" ", files)) With {.UseShellExecute = False})
            p.WaitForExit()
            Assert.Equal(0, p.ExitCode)
        End Using
        Return Path.GetFullPath(name)
    End Function

    ''' <summary>Clicks Import Cab, picks the cabinet and hands the cab dialog and its messages to answer.</summary>
    Private Shared Function ImportCab(ByVal f As Form1, ByVal cab As String, ByVal answer As Action(Of cabexploder)) As List(Of String)
        ' Message box texts are collected in the order the boxes appear while the import runs.
        Dim messages As New List(Of String)
        f.navPanel.Items(12).Checked = True
        ' The open dialog starts in the working folder, where MakeCab wrote the cabinet.
        f.OpenFileDialog1.InitialDirectory = Environment.CurrentDirectory
        Gui.Answering(Sub(d)
                          ' Three kinds of modal form are told apart: the cab dialog, message
                          ' boxes recognised by their class name, and, by elimination, the open
                          ' file dialog.
                          If TypeOf d Is cabexploder Then
                              ' BeginInvoke queues the answer on the dialog's message loop instead
                              ' of running it inside Answering's timer tick.
                              d.BeginInvoke(Sub() answer(d))
                          ElseIf d.GetType.Name = "MessageBoxForm" Then
                              messages.Add(Gui.MessageText(d))
                              d.Close()
                          Else
                              Gui.ChooseFile(f.OpenFileDialog1, cab)
                          End If
                      End Sub, Sub() f.Button4.PerformClick())
        Return messages
    End Function

    <Fact>
    Public Sub ImportCabListsTheCabinetAndImportAddsItsFilesAndEntries()
        Gui.Run(Sub()
                    Dim f As Form1 = Gui.StartForm1()
                    Dim cab As String = MakeCab("Acme.CAB", "_setup.xml", "NOTES~1.001", "NOTESD~1.002")
                    ' Extraction goes to a folder beside the app, named after the cabinet with
                    ' _temp added. Finally deletes it even when a check fails.
                    Dim temp As String = Path.Combine(OEMizer.My.MyProject.Application.Info.DirectoryPath, "acme_temp")
                    Dim dialog As cabexploder = Nothing
                    Try
                        ' The answer keeps the dialog so its labels can be read after the temp
                        ' folder is gone, then presses Import.
                        Dim messages = ImportCab(f, cab, Sub(d)
                                                             dialog = d
                                                             d.importButton.PerformClick()
                                                         End Sub)
                        ' A successful import ends with one message box whose text begins "Look
                        ' through the imported file list".
                        Assert.StartsWith("Look through the imported file list", messages.Single)
                        ' The extracted file still holds its own name, as MakeCab wrote it.
                        Assert.Equal("NOTES~1.001", File.ReadAllText(Path.Combine(temp, "NOTES~1.001")))
                    Finally
                        Directory.Delete(temp, True)
                    End Try
                    ' These labels come straight from the AppName and Num parms of the Install
                    ' characteristic.
                    Assert.Equal("Application Name: Acme Notes", dialog.appNameLabel.Text)
                    Assert.Equal("File Count: 2", dialog.fileCount.Text)
                    Assert.Equal("Reg Keys: 2", dialog.regKeys.Text)
                    Assert.Equal("Reg Values: 5", dialog.regValues.Text)
                    Assert.Equal("Shortcuts: 1", dialog.shortcuts.Text)
                    Dim rows = f.filesList.Items.Cast(Of ListViewItem).ToList
                    ' Each row joins name, type and destination. %CE1%\Acme maps to \Windows\,
                    ' %CE4% to \Windows\Startup\ and %CE11% to \Windows\Start Menu\Programs\. The
                    ' type follows whether the entry is an Extract or a Shortcut.
                    Assert.Equal({"notes.exe|File|\Windows\", "notesd.exe|File|\Windows\Startup\", "Notes.lnk|Shortcut|\Windows\Start Menu\Programs\"},
                                 rows.Select(Function(r) String.Join("|", r.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))))
                    ' A file row's Tag is the path of its extracted copy. The Replace turns a
                    ' forward slash before acme_temp into a backslash so the expected path matches
                    ' the form's.
                    Assert.Equal(temp.Replace("/acme_temp", "\acme_temp") & "\NOTES~1.001", rows(0).Tag)
                    ' The startup row is coloured yellow and the shortcut row is not.
                    Assert.Equal(Drawing.Color.Yellow, rows(1).BackColor)
                    Assert.NotEqual(Drawing.Color.Yellow, rows(2).BackColor)
                    ' A shortcut row's Tag is its target, with %CE1%\Acme rewritten to \Windows.
                    Assert.Equal("\Windows\notes.exe", rows(2).Tag)
                    ' Registry parms become indented .reg lines under their key. HKLM and HKCU are
                    ' spelled out in full, and %CE2%, %CE1%\Acme and %CE1% all become \Windows
                    ' with backslashes doubled. The integer 1A becomes dword:0000001A, and the
                    ' empty name becomes @.
                    Assert.Contains("[HKEY_LOCAL_MACHINE\Software\Acme]" & vbCrLf & "  ""Daemon""=""\\Windows\\notesd.exe""", f.regBox.Text)
                    Assert.Contains("[HKEY_LOCAL_MACHINE\Software\Acme]" & vbCrLf & "  ""Count""=dword:0000001A", f.regBox.Text)
                    Assert.Contains("[HKEY_CURRENT_USER\Software\Acme]" & vbCrLf & "  @=""Notes""", f.regBox.Text)
                    Assert.Contains("[HKEY_LOCAL_MACHINE\Software\Acme]" & vbCrLf & "  ""Path""=""\\Windows\\notes.exe""", f.regBox.Text)
                    Assert.Contains("[HKEY_LOCAL_MACHINE\Software\Acme]" & vbCrLf & "  ""Home""=""\\Windows""", f.regBox.Text)
                    ' Import turns page 13 on by itself; the cancel case shows this does not
                    ' happen when nothing is imported.
                    Assert.True(f.navPanel.Items(13).Checked)
                End Sub)
    End Sub

    <Fact>
    Public Sub CancelAddsNothingAndACabWithoutSetupXmlSaysSo()
        Gui.Run(Sub()
                    Dim f As Form1 = Gui.StartForm1()
                    Dim temp As String = Path.Combine(OEMizer.My.MyProject.Application.Info.DirectoryPath, "plain_temp")
                    Try
                        ' A cabinet holding only readme.txt brings exactly one message, naming the
                        ' missing _setup.xml.
                        Dim messages = ImportCab(f, MakeCab("plain.cab", "readme.txt"), Sub(d) d.importCancelButton.PerformClick())
                        Assert.Equal("The cab does not contain a _setup.xml", messages.Single)
                        ' The second cabinet reuses the name plain.cab and is complete. Cancel
                        ' then closes the dialog with no message and adds no rows, no registry
                        ' text and no page 13 check.
                        messages = ImportCab(f, MakeCab("plain.cab", "_setup.xml", "NOTES~1.001", "NOTESD~1.002"), Sub(d) d.importCancelButton.PerformClick())
                        Assert.Empty(messages)
                    Finally
                        ' Both imports extract into plain_temp, so one delete clears it.
                        Directory.Delete(temp, True)
                    End Try
                    Assert.Equal(0, f.filesList.Items.Count)
                    Assert.Equal("", f.regBox.Text)
                    Assert.False(f.navPanel.Items(13).Checked)
                End Sub)
    End Sub

    <Fact>
    Public Sub TodayItemsAreReorderedAndOthersPackagesItemsAdded()
        ' The kitchen folders go into OEM in the parent of the app's folder. The whole OEM tree is
        ' deleted in Finally.
        Dim oem As String = Path.Combine(Directory.GetParent(OEMizer.My.MyProject.Application.Info.DirectoryPath).FullName, "OEM")
        Directory.CreateDirectory(Path.Combine(oem, "weather"))
        Directory.CreateDirectory(Path.Combine(oem, "clock"))
        ' weather's file is UTF-16 with a REGEDIT4 header and a quoted item name. clock's file has
        ' leading spaces and a trailing line break. c.txt is not a .rgu file, so Other is never
        ' offered.
        File.WriteAllText(Path.Combine(oem, "weather", "a.rgu"), "REGEDIT4" & vbCrLf & "[HKEY_LOCAL_MACHINE\Software\Microsoft\Today\Items\""Weather""]" & vbCrLf & """Enabled""=dword:1", Text.Encoding.Unicode)
        File.WriteAllText(Path.Combine(oem, "clock", "b.rgu"), "  [HKEY_LOCAL_MACHINE\Software\Microsoft\Today\Items\Clock]" & vbCrLf)
        File.WriteAllText(Path.Combine(oem, "clock", "c.txt"), "[HKEY_LOCAL_MACHINE\Software\Microsoft\Today\Items\Other]")
        Try
            Gui.Run(Sub()
                        Dim f As Form1 = Gui.StartForm1()
                        f.navPanel.Items(3).Checked = True
                        ' Moving item 1 up, then moving the new item 1 down, leaves Inbox,
                        ' Messaging, Date at the top of the list.
                        Gui.SelectOnly(f.tdyItems, 1)
                        f.tdyUp.PerformClick()
                        Gui.SelectOnly(f.tdyItems, 1)
                        f.tdyDown.PerformClick()
                        Assert.Equal({"Inbox", "Messaging", "Date"}, f.tdyItems.Items.Cast(Of ListViewItem).Take(3).Select(Function(i) i.Text))
                        ' Item 7 is the last of the eight items listed before the add, so Down is
                        ' disabled there.
                        Gui.SelectOnly(f.tdyItems, 7)
                        Assert.False(f.tdyDown.Enabled)

                        ' The colour is set before the click so the dialog, answered OK, hands it
                        ' back. setTapDots has its OnClick raised as a user's click would raise
                        ' it.
                        f.ColorDialog1.Color = Drawing.Color.FromArgb(255, 0, 16)
                        Gui.Answering(Sub(d) d.DialogResult = DialogResult.OK, Sub() Gui.Raise(f.setTapDots, "OnClick", EventArgs.Empty))
                        Assert.Equal(Drawing.Color.FromArgb(255, 0, 16).ToArgb, f.setTapDots.BackColor.ToArgb)
                        ' 255, 0, 16 are written as hex:FF,00,10,00: red, green and blue in that
                        ' order, followed by a zero byte.
                        Assert.Contains("""40""=hex:FF,00,10,00", Module1.rguToday())

                        Dim offered As List(Of String) = Nothing
                        ' The Add Today dialog lists each Today\Items key found in the .rgu files.
                        ' The answer records the names, checks "Weather" with its quotes and
                        ' presses Add.
                        Gui.Answering(Sub(d)
                                          Dim add As todaykitchenadd = d
                                          offered = add.addTodayList.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToList
                                          add.addTodayList.Items.Cast(Of ListViewItem).First(Function(i) i.Text = """Weather""").Checked = True
                                          add.AddTodayAdd.PerformClick()
                                      End Sub, Sub() f.Button5.PerformClick())
                        ' The offered names are sorted ordinally before comparing, so the order
                        ' the dialog lists them in does not matter.
                        Assert.Equal({"""Weather""", "Clock"}, offered.OrderBy(Function(t) t, StringComparer.Ordinal))
                        ' The added item goes to the end, at index 8, and its Tag is marked
                        ' (Imported).
                        Dim added As ListViewItem = f.tdyItems.Items(8)
                        Assert.Equal("""Weather""", added.Text)
                        Assert.Equal("(Imported)", added.Tag)
                        Assert.Equal(9, f.tdyItems.Items.Count)
                        ' rguToday writes the imported key with its value indented by two spaces
                        ' and dword:1 widened to eight hex digits.
                        Assert.Contains("[HKEY_LOCAL_MACHINE\Software\Microsoft\Today\Items\""Weather""]" & vbCrLf & "  ""Enabled""=dword:00000001", Module1.rguToday())
                    End Sub)
        Finally
            Directory.Delete(oem, True)
        End Try
    End Sub
End Class
