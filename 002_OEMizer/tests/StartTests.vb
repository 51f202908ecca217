''' <summary>Jobs O1, O2, O5, O6 and O15: the main window as the program starts it.</summary>
Public Class StartTests
    ''' <summary>A machine zone whose standard name is given.</summary>
    Private Class NamedZone
        Inherits TimeZone
        ''' <summary>
        ''' This zone reports one given name as both its standard and daylight name, with a zero
        ''' offset and no daylight changes. StartForm1 takes it as the machine zone.
        ''' </summary>
        Private ReadOnly name As String
        Public Sub New(ByVal name As String)
            Me.name = name
        End Sub
        Public Overrides ReadOnly Property StandardName As String
            Get
                Return name
            End Get
        End Property
        Public Overrides ReadOnly Property DaylightName As String
            Get
                Return name
            End Get
        End Property
        Public Overrides Function GetDaylightChanges(ByVal year As Integer) As Globalization.DaylightTime
            Return Nothing
        End Function
        Public Overrides Function GetUtcOffset(ByVal time As Date) As TimeSpan
            Return TimeSpan.Zero
        End Function
    End Class

    <Fact>
    Public Sub StartShowsTheOemInfoPageWithItsDefaults()
        Gui.Run(Sub()
                    Dim f As Form1 = Gui.StartForm1()
                    Assert.Equal("Personal OEMizer " & OEMizer.My.MyProject.Application.Info.Version.ToString, f.Text)
                    ' Child index 0 is the front of Panel2's z-order, so the OEM info page is the
                    ' one shown at start.
                    Assert.Equal(0, f.SplitContainer2.Panel2.Controls.GetChildIndex(f.oemInfoPanel))
                    ' guidBox is kept equal to Module1.OEM_Guid and holds a GUID that parses.
                    Assert.Equal(Module1.OEM_Guid, f.guidBox.Text)
                    Assert.True(Guid.TryParse(f.guidBox.Text, Nothing))
                    Assert.Equal(CStr(Today.Date), f.projectDate.Text)
                    ' The history list runs from "0 days" to "99 days", with 30 selected.
                    Assert.Equal(100, f.setHistoryDays.Items.Count)
                    Assert.Equal("0 days", f.setHistoryDays.Items(0))
                    Assert.Equal("99 days", f.setHistoryDays.Items(99))
                    Assert.Equal("30 days", f.setHistoryDays.Text)
                    Assert.Equal("4", f.setPIEConnections.Text)
                    Assert.Equal("4", f.setPIERequests.Text)
                    Assert.Equal("3", f.setAutoAnswerRings.Text)
                    Assert.Equal("Do Not Turn Off", f.setACPowerOut.Text)
                    Assert.Equal("30 secs", f.setBatteryScreenOut.Text)
                    Assert.Equal("Hide", f.setTBClock.Text)
                End Sub)
    End Sub

    <Fact>
    Public Sub StartPreselectsTheZoneThatHoldsTheMachinesNameOnly()
        Gui.Run(Sub()
                    ' The zone entry whose text holds the machine's standard name is preselected.
                    ' An unknown name leaves the same default in both runs, and that default is an
                    ' entry not containing "Nowhere".
                    Dim f As Form1 = Gui.StartForm1(New NamedZone("Central Standard Time"))
                    Assert.Equal("(GMT-06:00) Central Standard Time", f.setTZone.Text)
                    Dim before As String = Gui.StartForm1(New NamedZone("Nowhere Time")).setTZone.Text
                    Assert.Equal(Gui.StartForm1(New NamedZone("Other Nowhere Time")).setTZone.Text, before)
                    Assert.DoesNotContain("Nowhere", before)
                End Sub)
    End Sub

    <Fact>
    Public Sub ClickingAPageBringsItForwardAndCheckingEnablesIt()
        Gui.Run(Sub()
                    Dim f As Form1 = Gui.StartForm1()
                    ' Selecting an item only brings its panel forward. The panel stays disabled
                    ' until the item is checked, and unchecking disables it again.
                    Gui.SelectOnly(f.navPanel, 3)
                    Assert.Equal(0, f.SplitContainer2.Panel2.Controls.GetChildIndex(f.TodayPanel))
                    Assert.False(f.TodayPanel.Enabled)
                    f.navPanel.Items(3).Checked = True
                    Assert.True(f.TodayPanel.Enabled, "enabled")
                    f.navPanel.Items(3).Checked = False
                    Assert.False(f.TodayPanel.Enabled)
                    ' Item 11 cannot stay unchecked: it is checked again once pending messages
                    ' run, hence DoEvents.
                    f.navPanel.Items(11).Checked = False
                    Application.DoEvents()
                    Assert.True(f.navPanel.Items(11).Checked)
                End Sub)
    End Sub

    <Fact>
    Public Sub NewGuidAndTheFfffffffBoxEachGiveANewGuid()
        Gui.Run(Sub()
                    Dim f As Form1 = Gui.StartForm1()
                    Dim first As String = f.guidBox.Text
                    ' The button makes a new GUID, and OEM_Guid follows the box.
                    f.guidButton.PerformClick()
                    Assert.NotEqual(first, f.guidBox.Text)
                    Assert.Equal(Module1.OEM_Guid, f.guidBox.Text)
                    ' Toggling the box also makes a new GUID, and OEM_Guid must follow the box
                    ' after each toggle.
                    f.useFFF.Checked = Not f.useFFF.Checked
                    Assert.Equal(f.useFFF.Checked, f.guidBox.Text.StartsWith("ffffffff-"))
                    f.useFFF.Checked = Not f.useFFF.Checked
                    Assert.StartsWith("ffffffff-", f.guidBox.Text)
                    Assert.Equal(Module1.OEM_Guid, f.guidBox.Text)
                End Sub)
    End Sub

    <Fact>
    Public Sub SavedSettingsComeBackAtTheNextStart()
        Gui.Run(Sub()
                    Dim f As Form1 = Gui.StartForm1()
                    f.navPanel.Items(1).Checked = True
                    f.setSkipWelcome.Checked = Not f.setSkipWelcome.Checked
                    Dim skip As Boolean = f.setSkipWelcome.Checked
                    f.setTZone.Text = "(GMT-07:00) Mountain Standard Time"
                    f.regBox.Text = "[HKEY_CURRENT_USER\A]" & vbCrLf & """B""=""C"""
                    f.soundList.Items(2).SubItems(1).Text = "Alarm1.wma"
                    ' OEMizer.ini is written in the working folder. The next StartForm1 reads it
                    ' back, restoring checked pages, boxes, the zone, the multi-line reg text with
                    ' its CRLF and quotes, and sound list subitems.
                    f.SaveSettingsAsDefaultToolStripMenuItem.PerformClick()
                    Assert.True(File.Exists("OEMizer.ini"))

                    f = Gui.StartForm1()
                    Assert.True(f.navPanel.Items(1).Checked)
                    Assert.Equal(skip, f.setSkipWelcome.Checked)
                    Assert.Equal("(GMT-07:00) Mountain Standard Time", f.setTZone.Text)
                    Assert.Equal("[HKEY_CURRENT_USER\A]" & vbCrLf & """B""=""C""", f.regBox.Text)
                    Assert.Equal("Alarm1.wma", f.soundList.Items(2).SubItems(1).Text)
                End Sub)
    End Sub

    <Fact>
    Public Sub AlwaysSaveOnExitSavesAndClosingRemovesTheTempFolders()
        Gui.Run(Sub()
                    ' A folder made in the program's directory before start must be gone after the
                    ' form closes.
                    Dim temp As String = Path.Combine(OEMizer.My.MyProject.Application.Info.DirectoryPath, "some_temp")
                    Directory.CreateDirectory(temp)
                    Dim f As Form1 = Gui.StartForm1()
                    f.AlwaysSaveSettingsOnExitToolStripMenuItem.PerformClick()
                    f.Close()
                    Assert.False(Directory.Exists(temp))
                    ' The ini stores the option as AlwaysSave = "True", and the next start
                    ' restores the menu check from it.
                    Assert.Contains("AlwaysSave = ""True""", File.ReadAllText("OEMizer.ini"))
                    Assert.True(Gui.StartForm1().AlwaysSaveSettingsOnExitToolStripMenuItem.Checked)
                End Sub)
    End Sub

    <Fact>
    Public Sub HelpAboutAndHoverTips()
        Gui.Run(Sub()
                    Dim f As Form1 = Gui.StartForm1()
                    ' Gui.Answering closes each window shown while the click runs and returns
                    ' those windows. With no help file present, the only one is a message box.
                    Dim shown = Gui.Answering(Sub(d) d.Close(), Sub() f.HelpToolStripMenuItem.PerformClick())
                    Assert.Equal("The help file is missing.", Gui.MessageText(shown.Single))
                    shown = Gui.Answering(Sub(d) CType(d, AboutBox1).OKButton.PerformClick(), Sub() f.AboutOEMizerToolStripMenuItem.PerformClick())
                    Assert.IsType(Of AboutBox1)(shown.Single)
                    Assert.Contains(OEMizer.My.MyProject.Application.Info.Version.ToString, CType(shown.Single, AboutBox1).infoLabel.Text)
                    ' Hovering over a control shows its Tag text in infoLabel, and leaving clears
                    ' the label.
                    Gui.Raise(f.projectFolder, "OnMouseHover", EventArgs.Empty)
                    Assert.Equal(f.projectFolder.Tag, f.infoLabel.Text)
                    Gui.Raise(f.projectFolder, "OnMouseLeave", EventArgs.Empty)
                    Assert.Equal("", f.infoLabel.Text)
                End Sub)
    End Sub
End Class
