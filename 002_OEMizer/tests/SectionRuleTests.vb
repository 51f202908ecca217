''' <summary>The rules of the RGU and provisioning sections that Create OEM writes from the pages.</summary>
Public Class SectionRuleTests
    ''' <summary>The bytes of a hex: value in registry text, continuation lines joined.</summary>
    Private Shared Function HexBytes(ByVal text As String, ByVal valueName As String) As Byte()
        ' HexBytes skips past `"name"=hex:`, where 7 counts the two quotes, '=' and "hex:". It
        ' joins each CRLF line with spaces and a trailing backslash removed, and stops at the
        ' first line that does not end in a backslash. For example, `01,02,\` followed by `
        ' 03` joins to "01,02,03".
        Dim hex As String = ""
        For Each line As String In text.Substring(text.IndexOf("""" & valueName & """=hex:") + valueName.Length + 7).Split(New String() {vbCrLf}, StringSplitOptions.None)
            hex &= line.Trim.TrimEnd("\"c)
            If Not line.EndsWith("\") Then Exit For
        Next
        ' Each comma-separated piece is read as base-16 text, so the joined text must hold no
        ' empty piece.
        Return hex.Split(","c).Select(Function(b) Convert.ToByte(b, 16)).ToArray
    End Function

    <Fact>
    Public Sub TheZoneBlockWritesEachZonesOffsetIndexAndTimeZoneInformation()
        Gui.Run(Sub()
                    Dim f As Form1 = Gui.StartForm1()
                    ' Checking nav item 1 enables its page, as the StartTests page test shows,
                    ' before rguCalibration builds the text from it.
                    f.navPanel.Items(1).Checked = True
                    f.setTZone.Text = "(GMT-05:00) Eastern Standard Time"
                    f.syncTime.Checked = False
                    Dim eastern As String = Module1.rguCalibration()
                    ' GMT_OFFSET is written as positive minutes behind UTC. GMT−05:00 gives 300 =
                    ' 0x12C, and GMT−06:00 later gives 360 = 0x168.
                    Assert.Contains("""GMT_OFFSET""=dword:0000012C", eastern)
                    ' AppInfo begins with eight fixed bytes, and the next byte differs by zone: 23
                    ' for Eastern, 14 for Central.
                    Assert.Contains("""AppInfo""=hex:01,00,00,00,80,01,00,00,23,", eastern)
                    ' NITZEnable is only written while syncTime is checked, as the Central run
                    ' below shows.
                    Assert.DoesNotContain("NITZEnable", eastern)
                    Dim tzi As Byte() = HexBytes(eastern, "TimeZoneInformation")
                    ' The value follows the Windows TIME_ZONE_INFORMATION layout, 172 bytes in
                    ' all. The Bias is an Int32 at offset 0. StandardName is 32 UTF-16 characters
                    ' at offset 4, and StandardDate is a SYSTEMTIME at 68, so its month is at 70.
                    ' DaylightName is at 88, DaylightDate is at 152 with its month at 154, and
                    ' DaylightBias is an Int32 at 168. Here the standard month is 11 and the
                    ' daylight month is 3.
                    Assert.Equal(172, tzi.Length)
                    Assert.Equal(300, BitConverter.ToInt32(tzi, 0))
                    Assert.Equal("Eastern Standard Time", Text.Encoding.Unicode.GetString(tzi, 4, 64).TrimEnd(ChrW(0)))
                    Assert.Equal(11, BitConverter.ToInt16(tzi, 70))
                    Assert.Equal("Eastern Daylight Time", Text.Encoding.Unicode.GetString(tzi, 88, 64).TrimEnd(ChrW(0)))
                    Assert.Equal(3, BitConverter.ToInt16(tzi, 154))
                    Assert.Equal(-60, BitConverter.ToInt32(tzi, 168))

                    f.setTZone.Text = "(GMT-06:00) Central Standard Time"
                    f.syncTime.Checked = True
                    Dim central As String = Module1.rguCalibration()
                    Assert.Contains("""GMT_OFFSET""=dword:00000168", central)
                    Assert.Contains("""AppInfo""=hex:01,00,00,00,80,01,00,00,14,", central)
                    ' The Bias at offset 0 agrees with GMT_OFFSET, 360 minutes.
                    Assert.Equal(360, BitConverter.ToInt32(HexBytes(central, "TimeZoneInformation"), 0))
                    Assert.Contains("""NITZEnable""=dword:00000001", central)

                    ' Each zone resource must also hold a complete 172-byte TimeZoneInformation
                    ' value in the same registry text form.
                    For Each zone As String In New String() {"nst", "ast", "mst", "pst", "alk"}
                        Assert.Equal(172, HexBytes(f.readResource(zone & ".txt"), "TimeZoneInformation").Length)
                    Next
                    ' "Do Not Set" leaves every Clock key out of the section.
                    f.setTZone.Text = "Do Not Set"
                    Assert.DoesNotContain("Clock", Module1.rguCalibration())
                End Sub)
    End Sub

    <Fact>
    Public Sub TheOwnerBlobKeepsEveryFieldAtItsFixedOffset()
        Gui.Run(Sub()
                    Dim f As Form1 = Gui.StartForm1()
                    ' Nav item 2 is checked so that rguOwner reads the owner page.
                    f.navPanel.Items(2).Checked = True
                    f.ownerName.Text = "Ann"
                    f.ownercompany.Text = "Acme"
                    f.OwnerAddress.Text = ""
                    f.ownerPhone.Text = "555"
                    f.OwnerEmail.Text = "a@b"
                    f.ownerDeviceID.Text = ""
                    Dim owner As String = Module1.rguOwner()
                    Dim blob As Byte() = HexBytes(owner, "Owner")
                    ' The owner blob has fixed offsets: name at 0 for 72 bytes, company at 72 for
                    ' 72 bytes, phone at 516 for 50 bytes and e-mail at 566. The empty address and
                    ' device ID fields are still padded to full width, so no later field shifts.
                    ' Names are trimmed of the zero padding that fillHex adds.
                    Assert.Equal(639, blob.Length)
                    Assert.Equal("Ann", Text.Encoding.Unicode.GetString(blob, 0, 72).TrimEnd(ChrW(0)))
                    Assert.Equal("Acme", Text.Encoding.Unicode.GetString(blob, 72, 72).TrimEnd(ChrW(0)))
                    Assert.Equal("555", Text.Encoding.Unicode.GetString(blob, 516, 50).TrimEnd(ChrW(0)))
                    ' "a@b" is three characters, so exactly six bytes are read and no trim is
                    ' needed.
                    Assert.Equal("a@b", Text.Encoding.Unicode.GetString(blob, 566, 6))
                    ' The Ident key's Name is "Apache" even though the owner name is "Ann", so it
                    ' is not taken from these fields.
                    Assert.Contains("[HKEY_LOCAL_MACHINE\Ident]" & vbCrLf & "  ""Name""=""Apache""", owner)
                End Sub)
    End Sub

    <Fact>
    Public Sub SoundCheckBoxesMapToTheirMuteValues()
        Gui.Run(Sub()
                    Dim f As Form1 = Gui.StartForm1()
                    f.navPanel.Items(4).Checked = True
                    ' Each row holds the events, programs and alarms box states, then the expected
                    ' Mute constant.
                    Dim cases = New Object()() {
                        New Object() {True, True, True, Module1.AllOn},
                        New Object() {True, True, False, Module1.eventAndProgramOn},
                        New Object() {False, True, True, Module1.programAndNotifyOn},
                        New Object() {False, True, False, Module1.programOn},
                        New Object() {False, False, False, Module1.allmute},
                        New Object() {True, False, True, Module1.eventOn},
                        New Object() {True, False, False, Module1.eventOn}}
                    For Each c In cases
                        ' Programs is set before alarms because clearing programs clears alarms,
                        ' as checked at the end. The {True, False, True} row then leaves alarms
                        ' checked with programs off, and it still expects eventOn.
                        f.setSoundPrograms.Checked = c(1)
                        f.setSoundEvents.Checked = c(0)
                        f.setSoundAlarms.Checked = c(2)
                        Assert.Contains("""Mute""=dword:" & c(3), Module1.rguSounds())
                    Next
                    ' With individual sounds checked, the taps and hard buttons choices map to the
                    ' Screen and Key dwords.
                    f.setSoundTaps.Text = "Soft"
                    f.setSoundHardbuttons.Text = "Loud"
                    f.setIndividualSounds.Checked = True
                    Dim sounds As String = Module1.rguSounds()
                    Assert.Contains("""Screen""=dword:" & Module1.keyOnSoft, sounds)
                    Assert.Contains("""Key""=dword:" & Module1.keyOnLoud, sounds)
                    ' The default sound list writes each entry under its own key. The ring tone
                    ' key gets a Sound value, and the notification GUID key gets a Wave value.
                    Assert.Contains("[HKEY_CURRENT_USER\ControlPanel\Sounds\RingTone0]" & vbCrLf & "  ""Sound""=""Ring-Standard .wma""", sounds)
                    Assert.Contains("[HKEY_CURRENT_USER\ControlPanel\Notifications\{A877D65A-239C-47a7-9304-0D347F580408}]" & vbCrLf & "  ""Wave""=""Notify""", sounds)
                    f.setSoundPrograms.Checked = False
                    Assert.False(f.setSoundAlarms.Checked)
                End Sub)
    End Sub

    <Fact>
    Public Sub TodayItemsWriteTheirKeysWithTheirPositionAsOrder()
        Gui.Run(Sub()
                    Dim f As Form1 = Gui.StartForm1()
                    ' Nav item 3 is the Today page. Checking list item 1 makes Inbox written with
                    ' Order 1, so Order is the item's position in the list.
                    f.navPanel.Items(3).Checked = True
                    f.tdyItems.Items(1).Checked = True
                    ' An imported item's text, quotes included, becomes the key name. At position
                    ' 8 it is written with Order 8.
                    f.tdyItems.Items.Add(New ListViewItem("""Weather""") With {.Tag = "(Imported)", .Checked = True})
                    ' A plain added item that is left unchecked and untagged must produce no key.
                    f.tdyItems.Items.Add("Unknown")
                    Dim today As String = Module1.rguToday()
                    Assert.Contains("[HKEY_LOCAL_MACHINE\Software\Microsoft\Today]" & vbCrLf & "  ""Date""=dword:00000000" & vbCrLf & "  ""Order""=dword:00000000", today)
                    Assert.Contains("[HKEY_LOCAL_MACHINE\Software\Microsoft\Today\Items\""Inbox""]" & vbCrLf & "  ""Enabled""=dword:00000001" & vbCrLf & "  ""Order""=dword:00000001", today)
                    Assert.Contains("[HKEY_LOCAL_MACHINE\Software\Microsoft\Today\Items\""Weather""]" & vbCrLf & "  ""Enabled""=dword:00000001" & vbCrLf & "  ""Order""=dword:00000008", today)
                    Assert.DoesNotContain("Unknown", today)
                    ' ShowTitleBarClock is 0 with the default "Hide" taskbar clock choice.
                    Assert.Contains("""ShowTitleBarClock""=dword:00000000", today)
                End Sub)
    End Sub

    ''' <summary>Starts Form1 with its OEM folder in the working folder and its package folder made.</summary>
    Private Shared Function StartWithPackageFolder() As Form1
        ' The package folder is made first because rguPROVXML writes its file into that folder.
        Dim f As Form1 = Gui.StartInWorkingFolder()
        Directory.CreateDirectory(Gui.PackageFolder(f))
        Return f
    End Function

    Private Shared Function WrittenProvxml() As String
        ' rguPROVXML returns nothing used here; the test reads back the mxip_myProv_100.provxml it
        ' wrote to the package folder of the application's default Form1.
        Module1.rguPROVXML()
        Return File.ReadAllText(Path.Combine(Gui.PackageFolder(OEMizer.My.MyProject.Forms.Form1), "mxip_myProv_100.provxml"))
    End Function

    <Fact>
    Public Sub AccountRowsFillEveryPlaceholderOfTheirTemplates()
        Gui.Run(Sub()
                    Dim f As Form1 = StartWithPackageFolder()
                    ' Nav items 14 and 15 turn on the mail account and Exchange sections.
                    f.navPanel.Items(14).Checked = True
                    f.navPanel.Items(15).Checked = True
                    ' The row's columns are read by position. "True" becomes AUTHREQUIRED 1,
                    ' "Never" becomes LINGER 0, and the password contains & and < so that XML
                    ' escaping can be checked.
                    Dim pop As New ListViewItem(New String() {"Work", "user", "IMAP4", "in.host", "out.host", "dom", "Ann Smith", "p&w<1", "a@b", "True", "Never", "1", "True", "alt", "altpw", "altdom", "-1", "0"})
                    f.popList.Items.Add(pop)
                    ' The clone differs only in its name and in AUTHREQUIRED, which is "False" and
                    ' must become 0.
                    Dim home As ListViewItem = pop.Clone()
                    home.Text = "Home"
                    home.SubItems(9).Text = "False"
                    f.popList.Items.Add(home)
                    Gui.SelectOnly(f.popList, 1)
                    ' The body, mail body, attachment and peak columns are copied into their
                    ' parameters unchanged. The True/False columns become 1 and 0.
                    Dim exchange As New ListViewItem(New String() {"ann", "ex.host", "exdom", "ex&pw", "False", "True", "False", "True", "BODY", "MAILBODY", "ATTACH", "PEAK"})
                    f.exchangeList.Items.Add(exchange)
                    Dim prov As String = WrittenProvxml()
                    ' No %NAME% template placeholder may remain, and the text must parse as XML,
                    ' which only holds when values are escaped.
                    Assert.DoesNotMatch("%\w+%", prov)
                    Xml.Linq.XDocument.Parse(prov)
                    For Each pair As String() In {
                            ({"SERVICENAME", "Work"}), ({"SERVICETYPE", "IMAP4"}), ({"NAME", "Ann Smith"}), ({"INSERVER", "in.host"}), ({"OUTSERVER", "out.host"}),
                            ({"DOMAIN", "dom"}), ({"AUTHNAME", "user"}), ({"AUTHSECRET", "p&amp;w&lt;1"}), ({"REPLYADDR", "a@b"}), ({"LINGER", "0"}), ({"SMTPSSL", "1"}),
                            ({"SMTPALTENABLED", "1"}), ({"SMTPALTUSERNAME", "alt"}), ({"SMTPALTPASSWORD", "altpw"}), ({"SMTPALTDOMAIN", "altdom"}), ({"RETRIEVE", "-1"}), ({"KEEPMAX", "0"}),
                            ({"User", "ann"}), ({"Server", "ex.host"}), ({"Password", "ex&amp;pw"}), ({"AllowSSL", "0"}),
                            ({"PeakFrequency", "PEAK"}), ({"BodyTruncation", "BODY"}), ({"MailBodyTruncation", "MAILBODY"}), ({"MailFileAttachments", "ATTACH"})}
                        Assert.Contains("<parm name=""" & pair(0) & """ value=""" & pair(1) & """/>", prov)
                    Next
                    ' Splitting on the EMAIL2 characteristic leaves the text before the first
                    ' account at index 0, then the accounts in list order: Work at 1 and Home at
                    ' 2.
                    Dim accounts As String() = prov.Split(New String() {"<characteristic type=""EMAIL2"">"}, StringSplitOptions.None)
                    Assert.Contains("<parm name=""AUTHREQUIRED"" value=""1""/>", accounts(1))
                    Assert.Contains("<parm name=""SERVICENAME"" value=""Home""/>", accounts(2))
                    Assert.Contains("<parm name=""AUTHREQUIRED"" value=""0""/>", accounts(2))
                    Assert.Matches("<characteristic type=""Mail"">\s*<parm name=""Enabled"" value=""1""/>", prov)
                    Assert.Matches("<characteristic type=""Calendar"">\s*<parm name=""Enabled"" value=""0""/>", prov)
                End Sub)
    End Sub

    <Fact>
    Public Sub ExchangeSettingsSavedInTheEditorLandInTheirOwnPlaces()
        Gui.Run(Sub()
                    Dim f As Form1 = StartWithPackageFolder()
                    f.navPanel.Items(15).Checked = True
                    ' The new row is selected, edited in the form fields and saved back. The
                    ' provxml then maps "Headers Only" to 0, "Full Message" to −1 and "Never" to
                    ' 0, and keeps "2048" as it is.
                    f.newExchange.PerformClick()
                    Gui.SelectOnly(f.exchangeList, 0)
                    f.exBodyTruncation.Text = "Headers Only"
                    f.exMailBodyTruncation.Text = "Full Message"
                    f.exMailAttachments.Text = "2048"
                    f.exPeakFrequency.Text = "Never"
                    f.exchangeSave.PerformClick()
                    Dim prov As String = WrittenProvxml()
                    Assert.Contains("<parm name=""BodyTruncation"" value=""0""/>", prov)
                    Assert.Contains("<parm name=""MailBodyTruncation"" value=""-1""/>", prov)
                    Assert.Contains("<parm name=""MailFileAttachments"" value=""2048""/>", prov)
                    Assert.Contains("<parm name=""PeakFrequency"" value=""0""/>", prov)
                End Sub)
    End Sub
End Class
