Imports Renriren.Controls
Imports Renriren.Device

''' <summary>The main window's scan, device selection and the summary pages, as a user drives them.</summary>
Public Class SummaryTests

    ''' <summary>Shows the window and scans, as the Scan button does.</summary>
    Private Shared Function StartAndScan() As DetectorsPro.Main
        Dim main As New DetectorsPro.Main()
        main.Show()
        ' Starts the scan the way a user click would, since ScanOnStartup is off by default.
        main.pnlMenu.btnScan.PerformClick()
        Return main
    End Function

    Private Shared Function Listed(main As DetectorsPro.Main) As List(Of Device)
        Return main.pnlSideBar.Devices.ToList()
    End Function

    ''' <summary>The listed IQ transmitter and IR detector of the shipped data file.</summary>
    Private Shared Function IQUnit(main As DetectorsPro.Main) As IQ
        ' Single throws when the serial is missing or listed twice, so each lookup also checks
        ' that the device appears exactly once.
        Return Listed(main).OfType(Of IQ)().Single(Function(d) d.Serial = "IQ-100234")
    End Function

    Private Shared Function IRUnit(main As DetectorsPro.Main) As IRxx
        Return Listed(main).OfType(Of IRxx)().Single(Function(d) d.Serial = "IR-771502")
    End Function

    ''' <summary>Picks the device in the side bar's list, as a click does.</summary>
    Private Shared Sub Pick(main As DetectorsPro.Main, dev As Device)
        ' Setting SelectedItem raises the list's selection change, which is the path a mouse click
        ' takes.
        main.pnlSideBar.lstDevices.SelectedItem = dev
    End Sub

    Private Shared Function Shown(Of T As Control)(main As DetectorsPro.Main) As T
        ' Single also asserts that the active page holds exactly one control of type T.
        Return main.ActivePage.Controls.OfType(Of T)().Single()
    End Function

    ''' <summary>The value cell of a section's row, or Nothing when the section has no such row.</summary>
    Private Shared Function Cell(sect As DetectorsPro.sumSection, key As String) As Control
        ' A row's caption is a Label in column 0 whose Identifier equals key. The value sits in
        ' column 1 of the same row, so GetControlFromPosition(1, row) fetches it.
        Dim caption As Renriren.Controls.Label = sect.tlpData.Controls.OfType(Of Renriren.Controls.Label)().FirstOrDefault(Function(l) l.Identifier = key AndAlso sect.tlpData.GetColumn(l) = 0)
        If caption Is Nothing Then Return Nothing
        Return sect.tlpData.GetControlFromPosition(1, sect.tlpData.GetRow(caption))
    End Function

    Private Shared Function Row(sect As DetectorsPro.sumSection, key As String) As String
        ' The null-conditional gives Nothing when the section has no such row, which lets tests
        ' assert that a row is absent.
        Return Cell(sect, key)?.Text
    End Function


    <Fact>
    Public Sub ScanListsTheDetectorsTheSettingsCoverAndAcceptsTheFirst()
        TestEnvironment.Fresh()
        Dim s As Settings = Renriren.Controls.AppGlobals.AppSettings
        s.ScanOnStartup = True
        s.AutoAcceptFirst = True
        s.BaudRates.Remove("19200")
        Using main As New DetectorsPro.Main()
            ' Show alone starts the scan because ScanOnStartup is set. AutoAcceptFirst then makes
            ' the first found device the active one.
            main.Show()
            ' The IR detector answers at 19200 baud only.
            Assert.DoesNotContain(Listed(main), Function(d) d.Type = DeviceType.IR)
            ' Accepting the IQ also opens its summary page.
            Assert.Same(IQUnit(main), main.Device)
            Assert.IsType(Of DetectorsPro.pgSummary)(main.ActivePage)
        End Using
    End Sub

    <Fact>
    Public Sub ScanKeepsToThePortsAddressesAndFirstFoundAsked()
        TestEnvironment.Fresh()
        Dim s As Settings = Renriren.Controls.AppGlobals.AppSettings
        s.ScanAllPorts = False
        s.COMPorts.Add("COM2")
        Using main = StartAndScan()
            ' Only COM2 is scanned, so only the IR is found. AutoAcceptFirst is off, so no device
            ' is made active.
            Assert.Equal({"IR-771502"}, Listed(main).Select(Function(d) d.Serial))
            Assert.Null(main.Device)

            s.ScanAllPorts = True
            ' Changes to the global settings object apply to the next scan with no dialog. With
            ' minimum address 2 the IQ is gone and the IR remains, so the IQ answers only below
            ' address 2.
            s.MinModbusAddress = 2
            main.pnlMenu.btnScan.PerformClick()
            ' The IQ from the first scan is gone, so each scan replaces the list instead of adding
            ' to it.
            Assert.DoesNotContain("IQ-100234", Listed(main).Select(Function(d) d.Serial))
            Assert.Contains("IR-771502", Listed(main).Select(Function(d) d.Serial))

            s.MinModbusAddress = 1
            s.StopScanOnFirst = True
            main.pnlMenu.btnScan.PerformClick()
            ' StopScanOnFirst ends the scan after one reply, even with all ports and addresses
            ' allowed.
            Assert.Single(Listed(main))
        End Using
    End Sub

    <Fact>
    Public Sub PickingADeviceShowsItsSummaryAndNothingGoesHome()
        TestEnvironment.Fresh()
        Using main = StartAndScan()
            Dim iq As Device = IQUnit(main)
            Dim ir As Device = IRUnit(main)
            Pick(main, ir)
            ' Kept to show that picking the IR again reuses this page instead of building a new
            ' one.
            Dim irSummary As Page = main.ActivePage
            Dim page = Shown(Of DetectorsPro.sumIRxx)(main)
            Assert.Equal("IR-771502", page.lblDeviceSerial.Text)
            Assert.Equal("Tank farm 2", Row(page.sectHost, "Identification"))
            Assert.Equal("IM-30118", Row(page.sectSensor, "Serial"))
            ' The first row sits straight under the section's header.
            Assert.NotNull(page.sectHost.tlpData.GetControlFromPosition(0, 1))

            Pick(main, iq)
            Assert.Equal("IQ-100234", Shown(Of DetectorsPro.sumIQTransmitter)(main).lblDeviceSerial.Text)
            Pick(main, ir)
            Assert.Same(irSummary, main.ActivePage)

            ' Listing a device again leaves one entry.
            main.pnlSideBar.AddDevice(iq, False)
            Assert.Single(Listed(main), iq)

            ' Clearing the active device returns to the home page and disables the summary button.
            main.SetActiveDevice(Nothing)
            Assert.Same(main.HomePage, main.ActivePage)
            Assert.False(main.pnlSideBar.btnSummary.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub SubDevicesAppearOnlyFromTheirLicenceTier()
        TestEnvironment.Fresh()
        Using main = StartAndScan()
            Dim iq As IQ = IQUnit(main)
            Dim ir As IRxx = IRUnit(main)
            Pick(main, iq)
            ' Sub-devices are added to the list when their parent is picked. Picking the IR after
            ' the IQ shows that the blank licence added none.
            Pick(main, ir)
            Assert.DoesNotContain(iq.IQSensor, Listed(main))

            Renriren.Controls.AppGlobals.LicenseManager.Type = LicenseManager.LicenseType.LE
            ' A licence tier change takes effect only at the next pick, so each change is followed
            ' by picking the parent again.
            Pick(main, iq)
            Assert.Contains(iq.IQSensor, Listed(main))
            Assert.DoesNotContain(iq.IQDisplay, Listed(main))

            Renriren.Controls.AppGlobals.LicenseManager.Type = LicenseManager.LicenseType.Full
            Pick(main, ir)
            ' At Full the IQ display is listed but the IR module is not. The module appears only
            ' at Factory.
            Assert.DoesNotContain(ir.IRmaxIModule, Listed(main))
            Pick(main, iq)
            Pick(main, iq.IQDisplay)
            Dim display = Shown(Of DetectorsPro.sumIQDisplay)(main)
            Assert.Equal("D-20417", display.lblDeviceSerial.Text)
            Assert.True(display.lblDeviceSerial.Visible)

            Renriren.Controls.AppGlobals.LicenseManager.Type = LicenseManager.LicenseType.Factory
            Pick(main, ir)
            Pick(main, ir.IRmaxIModule)
            Assert.Equal("IM-30118", Shown(Of DetectorsPro.sumIRxxIModule)(main).lblDeviceSerial.Text)

            Pick(main, iq.IQSensor)
            Dim sensor = Shown(Of DetectorsPro.sumIQSensor)(main)
            Assert.Equal("S-55821", Row(sensor.sectSensor, "Serial"))
            ' Dates are shown as day, abbreviated month and four-digit year.
            Assert.Equal("20/Nov/2026", Row(sensor.sectCalBump, "LastZero"))
        End Using
    End Sub

    <Fact>
    Public Sub SideBarButtonsSwitchPagesAndLeavingTheSummaryStopsItsTimer()
        TestEnvironment.Fresh()
        Using main = StartAndScan()
            Pick(main, IQUnit(main))
            Dim summary = Shown(Of DetectorsPro.sumIQTransmitter)(main)
            ' The summary's update timer runs only while its page is shown.
            Assert.True(summary.tmrUpdate.Enabled)

            main.pnlSideBar.btnStatus.PerformClick()
            Assert.IsType(Of pgStatus)(main.ActivePage)
            Assert.False(summary.tmrUpdate.Enabled)
            main.pnlSideBar.btnReports.PerformClick()
            Assert.Same(main.ReportsPage, main.ActivePage)

            main.pnlSideBar.btnSummary.PerformClick()
            ' Returning to the summary restarts the timer of the same page instance.
            Assert.True(summary.tmrUpdate.Enabled)

            ' Picking another device leaves this summary too.
            Pick(main, IRUnit(main))
            Assert.False(summary.tmrUpdate.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub SummaryFollowsTheLiveReadingAndFlagsAnAlarm()
        TestEnvironment.Fresh()
        Using main = StartAndScan()
            Pick(main, IQUnit(main))
            Dim summary = Shown(Of DetectorsPro.sumIQTransmitter)(main)
            Assert.Equal("Clear", Row(summary.sectStatus, "AlarmOne"))

            ' Gas at 55 %LEL reaches the sensor; the reading follows it (the unit is a little off zero and span out of the box).
            SimulatedDevice.All(0).SetValue("GasLevel", 55)
            Assert.True(WaitFor(Function() Row(summary.sectStatus, "AlarmOne") = "On"))
            ' The reading is shown as a number followed by its unit. The first space-separated
            ' token is parsed with CSng.
            Dim reading As Single = CSng(Row(summary.sectOutput, "GasReading").Split(" "c)(0))
            ' The 50 to 60 range allows for the unit's zero and span offsets around the 55 set.
            Assert.InRange(reading, 50.0F, 60.0F)
            ' An active alarm is drawn in the theme's ErrorText colour.
            Assert.Equal(Renriren.Controls.AppGlobals.ActiveColourTheme.ErrorText, Cell(summary.sectStatus, "AlarmOne").ForeColor)
            Assert.Equal("S-55821", Row(summary.sectSensor, "Serial"))
        End Using
    End Sub

    <Fact>
    Public Sub IRSummaryRefreshReadsTheDeviceSectionAgain()
        TestEnvironment.Fresh()
        Using main = StartAndScan()
            Pick(main, IRUnit(main))
            Dim page = Shown(Of DetectorsPro.sumIRxx)(main)
            SimulatedDevice.All(1).SetValue("Identification", "Tank farm 3")
            ' Find with True searches nested controls, because the button is not a direct child of
            ' the page.
            Dim refresh As Control = page.Controls.Find("btnRefresh", True).Single()
            ' The button is disabled while a read is running. Waiting until it is enabled makes
            ' the click start a fresh read.
            Assert.True(WaitFor(Function() refresh.Enabled))
            DirectCast(refresh, System.Windows.Forms.Button).PerformClick()
            ' Waits up to 5 seconds for the read to finish and for the host section to show the
            ' new identification.
            Assert.True(WaitFor(Function() refresh.Enabled AndAlso Row(page.sectHost, "Identification") = "Tank farm 3", 5))
        End Using
    End Sub

    <Fact>
    Public Sub IRWithoutModuleShowsPlaceholdersUnderTheirOwnSections()
        TestEnvironment.Fresh()
        ' Removing the IR's children before the scan leaves it with no module to read.
        SimulatedDevice.All(1).Children.Clear()
        Using main = StartAndScan()
            Pick(main, IRUnit(main))
            Dim page = Shown(Of DetectorsPro.sumIRxx)(main)
            Assert.Equal("---", Row(page.sectSensor, "Serial"))
            Assert.Equal("---", Row(page.sectOutput, "Temperature"))
            ' Temperature is a row of the output section only, so the sensor section has none.
            Assert.Null(Row(page.sectSensor, "Temperature"))
        End Using
    End Sub

    <Fact>
    Public Sub VirtualDeviceOpensItsConfigurationAndItsSummaryShowsNoReadings()
        TestEnvironment.Fresh()
        Using main = StartAndScan()
            ' A device built in code and not found by a scan has no live connection.
            Dim virtualIQ As New IQ()
            main.SetActiveDevice(virtualIQ)
            ' Making such a device active opens its entry in ConfigurationPages, not its summary.
            Assert.Same(main.ConfigurationPages(virtualIQ), main.ActivePage)
            main.pnlSideBar.btnSummary.PerformClick()
            Dim summary = Shown(Of DetectorsPro.sumIQTransmitter)(main)
            ' The serial caption reads "Configuration", and the sensor rows show "---" because
            ' nothing was read.
            Assert.Equal("Configuration", summary.lblSerial.Text)
            Assert.Equal("---", Row(summary.sectSensor, "Serial"))
        End Using
    End Sub

End Class
