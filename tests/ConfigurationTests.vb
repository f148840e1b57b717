Imports System.IO
Imports System.Threading
Imports Renriren.Controls
Imports Renriren.Device

''' <summary>The configuration page as the main window opens it for the simulated detectors.</summary>
Public Class ConfigurationTests


    ''' <summary>Shows the window, scans, selects the device with the serial and opens its configuration; waits for the read unless told it fails.</summary>
    Private Shared Function Open(main As DetectorsPro.Main, serial As String, Optional readable As Boolean = True) As DetectorsPro.pgConfiguration
        ' Installs a Windows Forms synchronization context on the test thread before the window is
        ' shown, so continuations of asynchronous work started by the window's controls are posted
        ' back to this thread instead of running on the thread pool.
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        main.Show()
        ' Scans only when no listed device has the serial, so later Open calls on the same window
        ' reuse the device list from the first scan rather than rebuilding it.
        If Not main.pnlSideBar.Devices.Any(Function(d) d.Serial = serial) Then main.Scan()
        ' First throws if the serial is still not listed after the scan, which fails the test here
        ' instead of at a later assertion.
        main.SetActiveDevice(main.pnlSideBar.Devices.First(Function(d) d.Serial = serial))
        main.pnlSideBar.btnConfiguration.PerformClick()
        ' DirectCast throws InvalidCastException if the Configuration button left any other kind
        ' of page active.
        Dim page As DetectorsPro.pgConfiguration = DirectCast(main.ActivePage, DetectorsPro.pgConfiguration)
        ' With readable False the panel is expected to stay disabled, so waiting here would fail;
        ' those callers wait for the failure message themselves.
        If readable Then Assert.True(WaitFor(Function() page.ActiveConfigPage.Enabled))
        Return page
    End Function

    ''' <summary>Clicks a page button and waits for the re-read the page starts after it.</summary>
    Private Shared Sub ClickAndWait(page As DetectorsPro.pgConfiguration, button As Button)
        button.PerformClick()
        ' The assertion makes this helper fail whenever the page does not end up enabled, so a
        ' test whose follow-up read is meant to fail calls PerformClick directly instead.
        Assert.True(WaitFor(Function() page.ActiveConfigPage.Enabled))
    End Sub

    ''' <summary>The simulated detector with the serial.</summary>
    Private Shared Function Unit(serial As String) As SimulatedDevice
        ' Only the top-level units in SimulatedDevice.All are searched, so parts such as a sensor
        ' or an I-Module are reached through Children; First throws when no unit has the serial.
        Return SimulatedDevice.All.First(Function(s) CStr(s.GetValue("Serial")) = serial)
    End Function

    <Fact>
    Public Sub OpenShowsWhatEachDeviceHolds()
        TestEnvironment.Fresh()
        ' Values are placed in the simulators before the window exists, so the read that Open
        ' waits for is the first to see them.
        Unit("IQ-100234").SetValue("Identification", "Tank 4")
        Unit("IQ-100234").SetValue("Alarm1OnThreshold", 15)
        Unit("IR-771502").SetValue("SensorAlarm1", 12)
        Unit("IR-771502").SetValue("MBDelay", 80)
        Using main As New DetectorsPro.Main()
            Dim page = Open(main, "IQ-100234")
            Dim iq = Assert.IsType(Of DetectorsPro.pgIQConfiguration)(page.ActiveConfigPage)
            Assert.Equal("Tank 4", iq.Misc.txtIdentification.Text)
            ' The gas names are never set in this test, so "Methane" and "Propane" come from the
            ' simulators' starting values.
            Assert.Equal("Methane", iq.Misc.txtName1.Text)
            Assert.Equal(15D, iq.Alarm.nudOnThresh1.Value)
            Assert.Equal("IQ-100234", iq.Prod.txtSerial.Text)
            ' The save-copy button shows for this unit's page; the sensor part's page hides it
            ' (see PartsOpenTheirOwnPanels).
            Assert.True(page.btnSaveCopy.Visible)

            ' The second Open reuses the same window: the serial is already listed, so there is no
            ' rescan and only the active device and page change.
            page = Open(main, "IR-771502")
            Dim ir = Assert.IsType(Of DetectorsPro.pgIRxxConfiguration)(page.ActiveConfigPage)
            Assert.Equal(12D, ir.Alarm.nudOnThresh1.Value)
            Assert.Equal(80D, ir.Comms.nudDelay.Value)
            Assert.Equal("Propane", ir.Misc.txtName1.Text)
            ' Or, unlike OrElse, evaluates all four flags; a freshly read panel must report no
            ' edit in any of its sections.
            Assert.False(ir.Misc.IsChanged Or ir.AOut.IsChanged Or ir.Alarm.IsChanged Or ir.Comms.IsChanged)
        End Using
    End Sub

    ''' <summary>A detector's parts (listed from the licence tiers up) open their own panels, without stored copies.</summary>
    <Fact>
    Public Sub PartsOpenTheirOwnPanels()
        TestEnvironment.Fresh()
        ' The licence tier is set before the window is built and scans, because the parts are
        ' listed only from some tier up.
        Renriren.Controls.AppGlobals.LicenseManager.Type = LicenseManager.LicenseType.Factory
        Using main As New DetectorsPro.Main()
            Open(main, "IQ-100234")
            Dim page = Open(main, "S-55821")
            Assert.Equal("S-55821", Assert.IsType(Of DetectorsPro.pgIQSensorConfiguration)(page.ActiveConfigPage).Prod.txtSerial.Text)
            ' Unlike the whole unit's page, the sensor part's page offers no stored copies.
            Assert.False(page.btnSaveCopy.Visible)
            page = Open(main, "D-20417")
            Assert.Equal("D-20417", Assert.IsType(Of DetectorsPro.pgIQDisplayConfiguration)(page.ActiveConfigPage).Prod.txtSerial.Text)

            Open(main, "IR-771502")
            page = Open(main, "IM-30118")
            Dim imod = Assert.IsType(Of DetectorsPro.pgIrmaxIModuleConfiguration)(page.ActiveConfigPage)
            Assert.Equal("IM-30118", imod.Prod.txtModuleSerial.Text)
            imod.Prod.txtSerial.Text = "SS-1"
            ClickAndWait(page, page.btnWrite)
            Assert.Equal("The configuration was written.", Renriren.Controls.AppGlobals.LastMessage)
            Assert.Equal("SS-1", Unit("IR-771502").Children(0).GetValue("SensorSerialNumber"))
        End Using
    End Sub

    ''' <summary>A read that fails says so and leaves the panel shut, rather than showing what it held before (IR, I-Module, IQ sensor and display).</summary>
    <Fact>
    Public Sub AFailedReadSaysSoAndKeepsThePanelShut()
        TestEnvironment.Fresh()
        Renriren.Controls.AppGlobals.LicenseManager.Type = LicenseManager.LicenseType.Factory
        Using main As New DetectorsPro.Main()
            Open(main, "IQ-100234")
            ' The loop covers the IR unit, its first child and each child of IQ-100234; every
            ' simulator is disconnected for its own pass and reconnected at the end of it.
            For Each sim In {Unit("IR-771502"), Unit("IR-771502").Children(0)}.Concat(Unit("IQ-100234").Children)
                Dim serial As String = CStr(sim.GetValue("Serial"))
                sim.Connected = False
                ' The message is cleared first so the wait below cannot be satisfied by the
                ' failure text left from the previous pass.
                Renriren.Controls.AppGlobals.LastMessage = ""
                Dim page = Open(main, serial, readable:=False)
                ' The serial is passed as the assertion's message, so a failure names the part
                ' whose read did not report the failure.
                Assert.True(WaitFor(Function() Renriren.Controls.AppGlobals.LastMessage = "Init read failure"), serial)
                ' The panel must stay disabled rather than show the values it held from an earlier
                ' read.
                Assert.False(page.ActiveConfigPage.Enabled)
                ' Reconnecting before the next pass keeps each later Open, including those for
                ' sibling parts, reading from connected simulators.
                sim.Connected = True
            Next
        End Using
    End Sub

    ''' <summary>Controls above the lowest tier are not usable there, and are once a test raises the licence.</summary>
    <Fact>
    Public Sub TieredControlsWaitForTheirLicence()
        ' The same checks run at the lowest and highest tiers; each pass resets the environment
        ' and builds its own window so the tier is in force when the panels are created.
        For Each tier In {LicenseManager.LicenseType.None, LicenseManager.LicenseType.All}
            TestEnvironment.Fresh()
            Renriren.Controls.AppGlobals.LicenseManager.Type = tier
            Using main As New DetectorsPro.Main()
                Dim iq = DirectCast(Open(main, "IQ-100234").ActiveConfigPage, DetectorsPro.pgIQConfiguration)
                Dim ir = DirectCast(Open(main, "IR-771502").ActiveConfigPage, DetectorsPro.pgIRxxConfiguration)
                For Each c As Control In {iq.Prod.txtSerial, iq.Prod.dtpManufacture, ir.Comms.cmbParity, ir.Comms.nudDelay, ir.AOut.nudImodObsWarning, ir.AOut.nudImodObsFault}
                    ' Each listed control must be enabled exactly when the tier is All and
                    ' disabled at None; the control's Name becomes the failure message.
                    Assert.True(c.Enabled = (tier = LicenseManager.LicenseType.All), c.Name)
                Next
                ' The identification box stays editable at both tiers, so it lies outside the
                ' tiered controls.
                Assert.True(iq.Misc.txtIdentification.Enabled)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub WriteSetsClockSectionsAndLanguageThenReadsBack()
        TestEnvironment.Fresh()
        ' A minimal language file is created so the language list can offer "French"; the Finally
        ' block deletes it even when an assertion fails, keeping other tests from seeing an extra
        ' language.
        Dim french As String = Path.Combine(Language.Folder, "French.xml")
        File.WriteAllText(french, "<Language />")
        Try
            Using main As New DetectorsPro.Main()
                Dim page = Open(main, "IQ-100234")
                Dim iq = DirectCast(page.ActiveConfigPage, DetectorsPro.pgIQConfiguration)
                iq.Misc.txtIdentification.Text = "Line 7"
                iq.Alarm.nudOnThresh1.Value = 30
                ' The clock is set one hour ahead; the write stores the difference as ClockOffset,
                ' expected near 3600 seconds, and 3590 to 3610 allows for the time that passes
                ' before the write.
                iq.Time.dtpTime.Value = Date.Now.AddHours(1)
                iq.Lang.cmbLanguage.SelectedItem = "French"
                ClickAndWait(page, page.btnWrite)

                Assert.Equal("The configuration was written.", Renriren.Controls.AppGlobals.LastMessage)
                Assert.Equal("Line 7", Unit("IQ-100234").GetValue("Identification"))
                ' CSng brings whatever numeric type the simulator stored to Single before
                ' comparing with 30.
                Assert.Equal(30.0F, CSng(Unit("IQ-100234").GetValue("Alarm1OnThreshold")))
                Assert.InRange(CDbl(Unit("IQ-100234").GetValue("ClockOffset")), 3590, 3610)
                ' The language is stored in the child whose DeviceClass is IQDisplay, not in the
                ' main unit's values.
                Assert.Equal("French", Unit("IQ-100234").Children.First(Function(c) c.DeviceClass Is GetType(IQDisplay)).GetValue("Language"))
                ' After the re-read that follows the write, both edited sections report no changes
                ' and still show the written identification.
                Assert.False(iq.Misc.IsChanged Or iq.Lang.IsChanged)
                Assert.Equal("Line 7", iq.Misc.txtIdentification.Text)
                ' A rescan and a direct ReadFromDevice on the rescanned device confirm that the
                ' identification is held by the device and not only by the open panel.
                main.Scan()
                Dim again As IQ = main.pnlSideBar.Devices.OfType(Of IQ)().First()
                Assert.True(again.IQConfiguration.ReadFromDevice())
                Assert.Equal("Line 7", again.IQConfiguration.Identification)
            End Using
        Finally
            File.Delete(french)
        End Try
    End Sub

    <Fact>
    Public Sub SavedCopyLoadsBackToBeWritten()
        TestEnvironment.Fresh()
        ' The relay flag starts at 1 so the copy saved below holds it checked; the next write
        ' clears it to 0, and loading the copy must bring back 1.
        Unit("IQ-100234").SetValue("FaultRelayWhenInhibit", 1)
        Using main As New DetectorsPro.Main()
            Dim page = Open(main, "IQ-100234")
            Dim iq = DirectCast(page.ActiveConfigPage, DetectorsPro.pgIQConfiguration)
            ' The copy is saved after a write, which the unit logs.
            iq.Misc.txtIdentification.Text = "Copy A"
            ClickAndWait(page, page.btnWrite)
            page.txtCopyName.Text = "Plant A"
            page.btnSaveCopy.PerformClick()
            ' The copy is stored as "<copy name>.xml" in the Configurations\IQ folder under the
            ' connection's storage folder.
            Assert.True(File.Exists(Path.Combine(ConfigurableConnection.Connection.StorageFolder, "Configurations", "IQ", "Plant A.xml")))

            iq.Misc.txtIdentification.Text = "Other"
            iq.Misc.chkFaultInhibit.Checked = False
            ClickAndWait(page, page.btnWrite)
            ' The device holds 0 at this point, so the 1 checked after the later write can only
            ' have come from the loaded copy.
            Assert.Equal(0US, CUShort(Unit("IQ-100234").GetValue("FaultRelayWhenInhibit")))

            page.cmbCopies.SelectedItem = "Plant A"
            page.btnLoad.PerformClick()
            ' Loading fills the panel only; the device keeps "Other" until the write on the next
            ' line.
            Assert.Equal("Copy A", iq.Misc.txtIdentification.Text)
            Assert.True(iq.Misc.chkFaultInhibit.Checked)
            ClickAndWait(page, page.btnWrite)
            Assert.Equal("Copy A", Unit("IQ-100234").GetValue("Identification"))
            Assert.Equal(1US, CUShort(Unit("IQ-100234").GetValue("FaultRelayWhenInhibit")))

            ' An IR copy keeps the unit's Modbus address and baud rate (5 at 19200), which the unit works out.
            page = Open(main, "IR-771502")
            Dim ir = DirectCast(page.ActiveConfigPage, DetectorsPro.pgIRxxConfiguration)
            page.txtCopyName.Text = "Tank B"
            page.btnSaveCopy.PerformClick()
            ' The address is changed on screen after the copy was saved; loading must put back 5
            ' rather than keep the edited 9.
            ir.Comms.nudMBAddress.Value = 9
            page.cmbCopies.SelectedItem = "Tank B"
            page.btnLoad.PerformClick()
            Assert.Equal(5D, ir.Comms.nudMBAddress.Value)
            Assert.Equal(2, ir.Comms.cmbBaudRate.SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub DefaultsFillTheIRPanelUntilWritten()
        TestEnvironment.Fresh()
        Unit("IR-771502").SetValue("MBDelay", 80)
        Using main As New DetectorsPro.Main()
            Dim page = Open(main, "IR-771502")
            Dim ir = DirectCast(page.ActiveConfigPage, DetectorsPro.pgIRxxConfiguration)
            Assert.True(page.btnDefaults.Visible)
            page.btnDefaults.PerformClick()
            ' Defaults replace the 80 read from the device with 50, and the gas name becomes
            ' "Methane".
            Assert.Equal(50D, ir.Comms.nudDelay.Value)
            Assert.Equal("Methane", ir.Misc.txtName1.Text)
            ' Defaults change only the panel; the simulator keeps 80 until the write.
            Assert.Equal(80.0, Unit("IR-771502").GetValue("MBDelay"))
            ClickAndWait(page, page.btnWrite)
            Assert.Equal("The configuration was written.", Renriren.Controls.AppGlobals.LastMessage)
            Assert.Equal(50US, CUShort(Unit("IR-771502").GetValue("MBDelay")))
            Assert.Equal("Methane", Unit("IR-771502").GetValue("GasName"))
        End Using
    End Sub

    <Fact>
    Public Sub UnchangedWriteTouchesNothingAndAFailedWriteSaysSo()
        TestEnvironment.Fresh()
        Using main As New DetectorsPro.Main()
            Dim page = Open(main, "IQ-100234")
            Dim iq = DirectCast(page.ActiveConfigPage, DetectorsPro.pgIQConfiguration)
            ' A copy of the simulator's values is taken before writing an unedited panel; equality
            ' afterwards shows the write changed nothing on the unit.
            Dim before As New Dictionary(Of String, Object)(Unit("IQ-100234").Values)
            ClickAndWait(page, page.btnWrite)
            Assert.Equal("The configuration was written.", Renriren.Controls.AppGlobals.LastMessage)
            Assert.Equal(before, Unit("IQ-100234").Values)

            iq.Misc.txtIdentification.Text = "Lost"
            ' Disconnecting after the edit makes the write fail; PerformClick is used instead of
            ' ClickAndWait because the read that follows also fails and the panel stays disabled.
            Unit("IQ-100234").Connected = False
            page.btnWrite.PerformClick()
            Assert.Equal("Failed: the configuration could not be written.", Renriren.Controls.AppGlobals.LastMessage)
            ' The key is absent, so the edited identification never reached the simulator.
            Assert.False(Unit("IQ-100234").Values.ContainsKey("Identification"))
            ' The read that follows fails too, so the page says so and stays shut.
            Assert.True(WaitFor(Function() Renriren.Controls.AppGlobals.LastMessage = "Init read failure"))
            Assert.False(iq.Enabled)

            ' A failed I-Module write leaves the keep-alive setting as it was.
            Renriren.Controls.AppGlobals.LicenseManager.Type = LicenseManager.LicenseType.All
            page = Open(main, "IR-771502")
            ' Lowering the value by one marks the section as changed, so the write has something
            ' to send to the I-Module.
            DirectCast(page.ActiveConfigPage, DetectorsPro.pgIRxxConfiguration).AOut.nudImodObsWarning.Value -= 1
            ' Only the I-Module child is disconnected; the unit's own read still succeeds, so
            ' ClickAndWait's wait for the enabled panel can pass.
            Unit("IR-771502").Children(0).Connected = False
            ClickAndWait(page, page.btnWrite)
            Assert.Equal("Failed: the gas characterisation could not be written.", Renriren.Controls.AppGlobals.LastMessage)
            Assert.True(Renriren.Controls.AppGlobals.AppSettings.KeepAlive)

            Unit("IR-771502").Children(0).Connected = True
            ' With the child reconnected, a second write reports success.
            ClickAndWait(page, page.btnWrite)
            Assert.Equal("The configuration was written.", Renriren.Controls.AppGlobals.LastMessage)
        End Using
    End Sub

    <Fact>
    Public Sub SensorSwapReadsThePageAgain()
        TestEnvironment.Fresh()
        Using main As New DetectorsPro.Main()
            Dim page = Open(main, "IQ-100234")
            Dim iq = DirectCast(page.ActiveConfigPage, DetectorsPro.pgIQConfiguration)
            ' The sensor child's serial and the unit's identification are changed in the
            ' simulator, then identification is read through the device object; no button on the
            ' page is used.
            Unit("IQ-100234").Children.First(Function(c) c.DeviceClass Is GetType(IQSensor)).SetValue("Serial", "S-60001")
            Unit("IQ-100234").SetValue("Identification", "New sensor")
            DirectCast(page.Device, IQ).IQIdentification.ReadFromDevice()
            ' The panel updates on its own, so the test polls until it shows the new
            ' identification.
            Assert.True(WaitFor(Function() iq.Misc.txtIdentification.Text = "New sensor"))
        End Using
    End Sub

    ''' <summary>Only the sections changed on screen reach the device; IR alarm levels go to the sensor.</summary>
    <Fact>
    Public Sub WriteSendsOnlyTheChangedSections()
        TestEnvironment.Fresh()
        Using main As New DetectorsPro.Main()
            Dim page = Open(main, "IQ-100234")
            Dim iq = DirectCast(page.ActiveConfigPage, DetectorsPro.pgIQConfiguration)
            ' SignalRange is changed behind the panel's back; because only the identification is
            ' edited, the later write must leave the unit's 50 in place instead of sending the
            ' panel's older value.
            Unit("IQ-100234").SetValue("SignalRange", 50.0F)
            iq.Misc.txtIdentification.Text = "Only this"
            ClickAndWait(page, page.btnWrite)
            Assert.Equal(50.0F, CSng(Unit("IQ-100234").GetValue("SignalRange")))
            Assert.Equal("Only this", Unit("IQ-100234").GetValue("Identification"))

            page = Open(main, "IR-771502")
            Dim ir = DirectCast(page.ActiveConfigPage, DetectorsPro.pgIRxxConfiguration)
            ir.Alarm.nudOnThresh1.Value = 18
            ClickAndWait(page, page.btnWrite)
            ' The IR alarm level is stored as SensorAlarm1; the absent MBDelay key shows the
            ' unedited comms section was not written.
            Assert.Equal(18.0F, CSng(Unit("IR-771502").GetValue("SensorAlarm1")))
            Assert.False(Unit("IR-771502").Values.ContainsKey("MBDelay"))
        End Using
    End Sub

    ''' <summary>A stored value the box cannot take shows the section's fallback and is not counted as an edit.</summary>
    <Fact>
    Public Sub OutOfRangeValuesShowTheFallback()
        TestEnvironment.Fresh()
        ' 1000 is too large for the bump-time box, which shows 30 instead without the section
        ' counting as edited.
        Unit("IQ-100234").SetValue("BumpTestTime", 1000)
        Unit("IR-771502").SetValue("FaultLevel", 9)
        Using main As New DetectorsPro.Main()
            Dim iq = DirectCast(Open(main, "IQ-100234").ActiveConfigPage, DetectorsPro.pgIQConfiguration)
            Assert.Equal(30D, iq.Cal.nudBumpTime.Value)
            Assert.False(iq.Cal.IsChanged)
            Dim ir = DirectCast(Open(main, "IR-771502").ActiveConfigPage, DetectorsPro.pgIRxxConfiguration)
            ' FaultLevel 9 is likewise shown as 1 on the IR output section.
            Assert.Equal(1D, ir.AOut.nudFault.Value)
        End Using
    End Sub

    ''' <summary>Several radio groups share one table: choosing in one leaves the others as they were.</summary>
    <Fact>
    Public Sub RadioGroupsInOneTableStayApart()
        TestEnvironment.Fresh()
        ' FaultLevel 2 loads as radFault3, and choosing radWarn2 writes WarningLevel 1, so these
        ' button numbers run one above the stored level.
        Unit("IQ-100234").SetValue("FaultLevel", 2)
        Using main As New DetectorsPro.Main()
            Dim page = Open(main, "IQ-100234")
            Dim iq = DirectCast(page.ActiveConfigPage, DetectorsPro.pgIQConfiguration)
            iq.AOut.radWarn2.PerformClick()
            Assert.True(iq.AOut.radWarn2.Checked)
            ' The click in the warning group leaves the fault group's choice in place.
            Assert.True(iq.AOut.radFault3.Checked)
            Assert.False(iq.AOut.radWarn1.Checked)
            ClickAndWait(page, page.btnWrite)
            Assert.Equal(1US, CUShort(Unit("IQ-100234").GetValue("WarningLevel")))
            Assert.Equal(2US, CUShort(Unit("IQ-100234").GetValue("FaultLevel")))
        End Using
    End Sub

End Class
