''' <summary>Jobs O3 and O4: Create OEM and Text Only, and the rules of the sections they write.</summary>
Public Class CreateOemTests
    <Fact>
    Public Sub CreateOemWritesThePackageFolderFromEveryCheckedPage()
        Gui.Run(Sub()
                    Dim f As Form1 = Gui.StartInWorkingFolder()
                    ' Every page index from 0 to 16 is checked except 6 and 11, so each section
                    ' the package writes has its page turned on before Create OEM runs.
                    For Each page As Integer In New Integer() {0, 1, 2, 3, 4, 5, 7, 8, 9, 10, 12, 13, 14, 15, 16}
                        f.navPanel.Items(page).Checked = True
                    Next
                    ' The zone fixes the bias checked below. 2C,01,00,00 read low byte first is
                    ' 0x012C, which is 300, or five hours in minutes.
                    f.setTZone.Text = "(GMT-05:00) Eastern Standard Time"
                    f.ownerName.Text = "Ann"
                    f.setIndividualSounds.Checked = True
                    f.buttonList.Items(2).Checked = True
                    f.setDisableData.Checked = True
                    f.ConfigTxt.Text = "CFG:1"
                    ' "20 days" and "10" reach the .rgu as dword:00000014 and dword:0000000A, the
                    ' hex of 20 and 10, so only the number in each text is written.
                    f.setHistoryDays.Text = "20 days"
                    f.setPIEConnections.Text = "10"
                    File.WriteAllText("app.exe", "binary")
                    ' The dropped app.exe becomes row 0 and the new shortcut becomes row 1. The
                    ' shortcut's Tag is its target. Clearing row 0's destination keeps app.exe out
                    ' of initflashfiles.txt, while the file is still copied into the package
                    ' folder.
                    Gui.DropFiles(f.filesList, Path.GetFullPath("app.exe"))
                    f.newShortcut.PerformClick()
                    f.filesList.Items(1).Tag = "\Windows\app.exe"
                    f.filesList.Items(0).SubItems(2).Text = ""
                    f.regBox.Text = "[HKEY_CURRENT_USER\Mine]" & vbCrLf & """A""=""1"""
                    ' popNew and newExchange each add one default account, and their entries
                    ' appear in the provxml next to the user's own provBox text.
                    f.popNew.PerformClick()
                    f.newExchange.PerformClick()
                    f.provBox.Text = "<characteristic type=""Mine""/>"

                    f.createOEM.PerformButtonClick()

                    Dim folder As String = Gui.PackageFolder(f)
                    Dim rgu As String = File.ReadAllText(Path.Combine(folder, Module1.OEM_Guid & ".rgu"))
                    ' The first two bytes FF FE are the UTF-16 little-endian byte order mark, so
                    ' the .rgu is written in that encoding.
                    Assert.Equal(New Byte() {&HFF, &HFE}, File.ReadAllBytes(Path.Combine(folder, Module1.OEM_Guid & ".rgu")).Take(2).ToArray)
                    ' Each section of the .rgu opens with a marker line of the form ;<<<<<-----
                    ' name ----->>>>>.
                    For Each section As String In New String() {"AutoRun (Customizations)", "First Boot Settings", "Owner Info", "Today & Appearance", "Sounds and Notifications", "Button Mapping", "Phone & Data", "Messaging", "Internet & PIE", "Power and Screen", "Your Additional Entries"}
                        Assert.Contains(";<<<<<----- " & section & " ----->>>>>", rgu)
                    Next
                    Assert.Contains("""TimeZoneInformation""=hex:2C,01,00,00", rgu)
                    Assert.Contains("[HKEY_CURRENT_USER\Mine]", rgu)
                    Assert.Contains("""MaxConnectionsPerServer""=dword:0000000A", rgu)
                    Assert.Contains("""DaysToKeep""=dword:00000014", rgu)
                    ' The .dsm is written with zero length. The batch file checked below calls
                    ' buildDSM.exe with the package folder's name.
                    Assert.Equal(0, New FileInfo(Path.Combine(folder, Module1.OEM_Guid & ".dsm")).Length)
                    Assert.Contains("<Guid type=""p"">" & Module1.OEM_Guid & "</Guid>", File.ReadAllText(Path.Combine(folder, "option.xml")))
                    Assert.Equal("binary", File.ReadAllText(Path.Combine(folder, "app.exe")))
                    ' The shortcut file carries the target taken from the row's Tag, in quotes.
                    Assert.Equal("23#""\Windows\app.exe""", File.ReadAllText(Path.Combine(folder, "New Shortcut.lnk")).Trim)
                    Dim initFiles As String = File.ReadAllText(Path.Combine(folder, "initflashfiles.txt"))
                    Assert.Contains("Directory(""\Windows\Start Menu\Programs\""):-File(""New Shortcut.lnk"",""\Windows\New Shortcut.lnk"")", initFiles)
                    Assert.DoesNotContain("app.exe", initFiles)
                    Dim prov As String = File.ReadAllText(Path.Combine(folder, "mxip_myProv_100.provxml"))
                    Assert.StartsWith("<wap-provisioningdoc>", prov)
                    Assert.Contains("type=""EMAIL2""", prov)
                    Assert.Contains("type=""Alltel Axcess Link""", prov)
                    Assert.Contains("value=""mobile.exchange.mail2web.com""", prov)
                    Assert.Contains("<characteristic type=""Mine""/>", prov)
                    Assert.Contains("CFG:1", File.ReadAllText(Path.Combine(folder, "Config.txt")))
                    Assert.Contains("buildDSM.exe " & f.projectFolder.Text, File.ReadAllText("OEMizer-BuildDSM.bat"))
                    ' The status text ends with this banner and a blank line, and Create OEM is
                    ' enabled again once the work is done.
                    Assert.EndsWith("++++ Work Complete! ++++" & vbCrLf & vbCrLf, f.oemstatus.Text)
                    Assert.True(f.createOEM.Enabled)
                End Sub)
    End Sub

    <Fact>
    Public Sub CreateOemRefusesAnEmptyNameOrFolderAndDeletesAnOldFolderOnlyAfterOk()
        Gui.Run(Sub()
                    Dim f As Form1 = Gui.StartInWorkingFolder()
                    f.projectName.Text = ""
                    ' Each refusal shows exactly one message box, which the answer closes. The two
                    ' checks after the second refusal show that neither the OEM folder nor the
                    ' batch file was written.
                    Dim shown = Gui.Answering(Sub(d) d.Close(), Sub() f.createOEM.PerformButtonClick())
                    Assert.Equal("You must name your project.", Gui.MessageText(shown.Single))
                    f.projectName.Text = "Mine"
                    Dim folder As String = Gui.PackageFolder(f)
                    Dim name As String = f.projectFolder.Text
                    f.projectFolder.Text = ""
                    shown = Gui.Answering(Sub(d) d.Close(), Sub() f.createOEM.PerformButtonClick())
                    Assert.Equal("You must provide an OEM folder.", Gui.MessageText(shown.Single))
                    Assert.False(Directory.Exists("OEM"))
                    Assert.False(File.Exists("OEMizer-BuildDSM.bat"))

                    f.projectFolder.Text = name
                    ' A package folder that already exists, holding a stray file, brings a prompt
                    ' that begins with the folder name. Cancel keeps old.txt and writes no
                    ' option.xml.
                    Directory.CreateDirectory(folder)
                    File.WriteAllText(Path.Combine(folder, "old.txt"), "")
                    shown = Gui.Answering(Sub(d) d.DialogResult = DialogResult.Cancel, Sub() f.createOEM.PerformButtonClick())
                    Assert.StartsWith("The directory " & name & " allready exists", Gui.MessageText(shown.Single))
                    Assert.True(File.Exists(Path.Combine(folder, "old.txt")))
                    Assert.False(File.Exists(Path.Combine(folder, "option.xml")))
                    ' Answering OK removes the old folder's content before writing, so old.txt is
                    ' gone and option.xml exists.
                    Gui.Answering(Sub(d) d.DialogResult = DialogResult.OK, Sub() f.createOEM.PerformButtonClick())
                    Assert.False(File.Exists(Path.Combine(folder, "old.txt")))
                    Assert.True(File.Exists(Path.Combine(folder, "option.xml")))
                End Sub)
    End Sub

    <Fact>
    Public Sub CreateOemUsesUserOemBesideTheAppWhenItExists()
        ' user_OEM is looked for in the parent of the app's own folder.
        Dim userOem As String = Path.Combine(Directory.GetParent(OEMizer.My.MyProject.Application.Info.DirectoryPath).FullName, "user_OEM")
        Directory.CreateDirectory(userOem)
        Try
            Gui.Run(Sub() Assert.EndsWith("\user_OEM\", StartAndReadFolder()))
        Finally
            ' Nothing is written into user_OEM, so the non-recursive delete finds it empty.
            Directory.Delete(userOem)
        End Try
        ' With user_OEM gone, the chosen folder falls back to one ending in \OEM\.
        Gui.Run(Sub() Assert.EndsWith("\OEM\", StartAndReadFolder()))
    End Sub

    ''' <summary>
    ''' OEM_FOLDER is read straight after Form1 starts, so the folder choice is made during startup,
    ''' before any Create OEM click.
    ''' </summary>
    Private Shared Function StartAndReadFolder() As String
        Gui.StartForm1()
        Return Module1.OEM_FOLDER
    End Function

    <Fact>
    Public Sub TextOnlyWritesTheThreePersonalOemFiles()
        Gui.Run(Sub()
                    Dim f As Form1 = Gui.StartInWorkingFolder()
                    f.navPanel.Items(0).Checked = True
                    f.navPanel.Items(12).Checked = True
                    f.navPanel.Items(13).Checked = True
                    f.navPanel.Items(14).Checked = True
                    f.regBox.Text = "REGEDIT4" & vbCrLf & "[HKEY_CURRENT_USER\Mine]"
                    f.TextOnlyToolStripMenuItem.PerformClick()
                    ' Text Only writes PersonalOEM-RGU.txt, PersonalOEM-Config.txt and
                    ' PersonalOEM-initflashfiles.txt into the working folder instead of a package
                    ' folder, so no OEM folder appears.
                    Dim rgu As String = File.ReadAllText("PersonalOEM-RGU.txt")
                    Assert.StartsWith("REGEDIT4", rgu)
                    ' The file opens with its own REGEDIT4 header. The user's REGEDIT4 line is
                    ' kept but turned into a comment by a leading semicolon.
                    Assert.Contains(";REGEDIT4" & vbCrLf & "[HKEY_CURRENT_USER\Mine]", rgu)
                    Assert.True(File.Exists("PersonalOEM-Config.txt"))
                    Assert.True(File.Exists("PersonalOEM-initflashfiles.txt"))
                    Assert.False(Directory.Exists("OEM"))
                    Assert.EndsWith("++++ Work Complete! ++++" & vbCrLf & vbCrLf, f.oemstatus.Text)
                End Sub)
    End Sub
End Class
