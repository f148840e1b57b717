Imports System.IO
Imports System.Threading
Imports System.Windows.Forms.DataVisualization.Charting
Imports Renriren.Controls
Imports Renriren.Device
Imports SWF = System.Windows.Forms

''' <summary>The calibration page as main.vb builds it, and its tools run on the simulated detectors.</summary>
Public Class CalibrationTests

#Region "Helpers"

    ''' <summary>Shows the main window, scans, selects the device of type and clicks Calibration.</summary>
    Private Shared Function Open(main As DetectorsPro.Main, type As DeviceType) As DetectorsPro.pgCalibrate
        ' Worker completions come back to this thread, as they do to the program's.
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        ' Order matters: Scan must fill the sidebar's device list before SetActiveDevice picks
        ' from it, and the Calibration button is pressed only once a device is active. First
        ' throws if no scanned device has the wanted type, so a missing simulated unit fails here
        ' rather than later.
        main.Show()
        main.Scan()
        main.SetActiveDevice(main.pnlSideBar.Devices.First(Function(d) d.Type = type))
        main.pnlSideBar.btnCalibration.PerformClick()
        ' DirectCast throws if pressing Calibration left some other page active, so each test
        ' stops at once instead of searching the wrong page for its controls.
        Return DirectCast(main.ActivePage, DetectorsPro.pgCalibrate)
    End Function

    ''' <summary>
    ''' Controls.Find with True searches every descendant, and First takes the first match in that
    ''' order. A name that matches nothing makes First throw, and a match of another type makes
    ''' DirectCast throw, so a renamed control fails at the lookup.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(root As Control, name As String) As T
        Return DirectCast(root.Controls.Find(name, True).First(), T)
    End Function

    ''' <summary>
    ''' PerformClick raises Click only when the button can be selected, so clicking a disabled or
    ''' hidden button does nothing and the failure shows up in a later assertion.
    ''' </summary>
    Private Shared Sub Click(root As Control, name As String)
        Find(Of SWF.Button)(root, name).PerformClick()
    End Sub


    ''' <summary>Picks the tool's tab and presses its Start.</summary>
    Private Shared Function StartTool(page As Control, tabName As String) As SWF.TabPage
        ' The tab is selected before Start is pressed, so the tool being started is also the
        ' visible one. Start is looked up inside that tab because each tool tab has its own button
        ' named btnStart.
        Dim tab As SWF.TabPage = Find(Of SWF.TabPage)(page, tabName)
        Find(Of SWF.TabControl)(page, "tcTools").SelectedTab = tab
        Click(tab, "btnStart")
        Return tab
    End Function

    ''' <summary>
    ''' Each tool tab holds one page control at index 0, and that control is replaced as the tool
    ''' moves on. The wait ends when it is of type T, and the failure message names that type.
    ''' </summary>
    Private Shared Function WaitPage(Of T)(tab As SWF.TabPage) As Control
        Assert.True(WaitFor(Function() TypeOf tab.Controls(0) Is T), "page " & GetType(T).Name & " not reached")
        Return tab.Controls(0)
    End Function

    ''' <summary>
    ''' Strings come from the active language, so the tests compare against the text the user sees
    ''' rather than fixed English.
    ''' </summary>
    Private Shared Function Text(id As String) As String
        Return Renriren.Controls.AppGlobals.ActiveLanguage.LoadString(id)
    End Function

    ''' <summary>
    ''' The wait's result is not checked here. If the result never arrives, the label's current
    ''' text, perhaps the placeholder, is returned, and the caller's Assert.Equal reports that text.
    ''' </summary>
    Private Shared Function Result(tab As SWF.TabPage) As String
        Dim lbl As SWF.Label = Find(Of SWF.Label)(tab, "lblResult")
        ' Until the result comes, the label shows the text of its own identifier.
        Dim placeholder As String = Text(TryCast(lbl, Label)?.Identifier)
        WaitFor(Function() lbl.Text <> "" AndAlso lbl.Text <> placeholder)
        Return lbl.Text
    End Function

    ''' <summary>
    ''' Records are stored in a folder keyed by the device serial, and each file's whole text is
    ''' returned. A missing folder gives an empty array, so a caller's Single fails both when no
    ''' record was written and when more than one was.
    ''' </summary>
    Private Shared Function Records(dev As Device) As String()
        Dim folder As String = ToolContainer.RecordFolder(dev.Serial)
        Return If(Directory.Exists(folder), Directory.GetFiles(folder).Select(Function(f) File.ReadAllText(f)).ToArray(), New String() {})
    End Function

    ''' <summary>
    ''' The read runs right before Value is returned, so the result is the unit's value now and not
    ''' the page's last poll. The simulated value drifts with time.
    ''' </summary>
    Private Shared Function Reading(dev As Device) As Single
        dev.Operational.ReadFromDevice()
        Return dev.Operational.Value
    End Function

#End Region

#Region "Jobs"

    ''' <summary>
    ''' Nothing changes the window length here, so the 60 to 62 second span checked on each axis is
    ''' the page's starting window.
    ''' </summary>
    <Fact>
    Public Sub LivePageChartsTheReadingsOverTheHistory()
        TestEnvironment.Fresh()
        Using main As New DetectorsPro.Main()
            Dim page As DetectorsPro.pgCalibrate = Open(main, DeviceType.IQ)
            Dim gas As Chart = Find(Of Chart)(page, "chrtGas")
            ' Only the gas chart is waited on, so the other three charts must already hold four
            ' points by the time the gas chart does.
            Assert.True(WaitFor(Function() gas.Series(0).Points.Count >= 4))
            ' Rectangle.Empty has Right 0, so the first chart only needs Left >= 0. Each later
            ' chart must start at or past the right edge of the one before it.
            Dim shown As Rectangle = Rectangle.Empty
            For Each name As String In {"chrtGas", "chrtAOut", "chrtRaw", "chrtRawAvg"}
                Dim c As Chart = Find(Of Chart)(page, name)
                ' Side by side: each chart gets its own width, left of the next.
                Assert.True(c.Visible AndAlso c.Width > 50 AndAlso c.Left >= shown.Right, name & " not shown")
                shown = c.Bounds
                Assert.True(c.Series(0).Points.Count >= 4, name & " has no points")
                ' Axis Maximum and Minimum are OLE dates, so their difference is the charted time
                ' span. A 60-second window passes with up to 2 seconds of slack.
                Assert.InRange(Date.FromOADate(c.ChartAreas(0).AxisX.Maximum) - Date.FromOADate(c.ChartAreas(0).AxisX.Minimum), TimeSpan.FromSeconds(60), TimeSpan.FromSeconds(62))
            Next
            ' The reading moves with time and reads the device's gas.
            Dim values As List(Of Double) = gas.Series(0).Points.Where(Function(p) Not p.IsEmpty).Select(Function(p) p.YValues(0)).ToList()
            ' More than one distinct value shows that the points were sampled over time rather
            ' than one sample repeated.
            Assert.True(values.Distinct().Count() > 1)
            Assert.EndsWith("%LEL", Find(Of ChartItem)(page, "citGas").Reading)
            ' The analogue output's unit is localised, while the gas unit is compared as the
            ' literal %LEL.
            Assert.EndsWith(Text("UnitMilliamps"), Find(Of ChartItem)(page, "citAOut").Reading)
        End Using
    End Sub

    ''' <summary>
    ''' Three options are changed: one chart hidden, one recoloured, and the window set to 120 s.
    ''' Settings are then reloaded from file before a second Main, so the second half passes only if
    ''' the first run wrote the options to disk.
    ''' </summary>
    <Fact>
    Public Sub ChartOptionsPersistAcrossRestarts()
        TestEnvironment.Fresh()
        Using main As New DetectorsPro.Main()
            Dim page As DetectorsPro.pgCalibrate = Open(main, DeviceType.IQ)
            Find(Of ChartItem)(page, "citRaw").Checked = False
            Find(Of ChartItem)(page, "citAOut").SelectColour(Color.Gold)
            Find(Of SWF.NumericUpDown)(page, "nudSecs").Value = 120
            Assert.False(Find(Of Chart)(page, "chrtRaw").Visible)
            Assert.Equal(Color.Gold.ToArgb(), Find(Of Chart)(page, "chrtAOut").Series(0).Color.ToArgb())
            ' Leaving for Status, and then disposing Main at End Using, is all that happens before
            ' the reload, so the saving must happen on one of those two steps.
            main.pnlSideBar.btnStatus.PerformClick()
        End Using
        ' A new start reads the settings file again.
        Renriren.Controls.AppGlobals.AppSettings = Settings.Load()
        Using main As New DetectorsPro.Main()
            Dim page As DetectorsPro.pgCalibrate = Open(main, DeviceType.IQ)
            Assert.False(Find(Of ChartItem)(page, "citRaw").Checked)
            Assert.False(Find(Of Chart)(page, "chrtRaw").Visible)
            Assert.Equal(Color.Gold.ToArgb(), Find(Of ChartItem)(page, "citAOut").SeriesColour.ToArgb())
            Assert.Equal(120D, Find(Of SWF.NumericUpDown)(page, "nudSecs").Value)
            ' The wait for an axis minimum above zero makes sure the axis has been set from real
            ' times before the 120 to 122 second span is measured.
            Assert.True(WaitFor(Function() Find(Of Chart)(page, "chrtGas").ChartAreas(0).AxisX.Minimum > 0))
            Dim axis As Axis = Find(Of Chart)(page, "chrtGas").ChartAreas(0).AxisX
            Assert.InRange(Date.FromOADate(axis.Maximum) - Date.FromOADate(axis.Minimum), TimeSpan.FromSeconds(120), TimeSpan.FromSeconds(122))
        End Using
    End Sub

    ''' <summary>
    ''' One horizontal line is drawn per alarm level.
    ''' </summary>
    <Fact>
    Public Sub AlarmLevelsAreDrawnOnTheGasChartOfAnIQ()
        TestEnvironment.Fresh()
        Using main As New DetectorsPro.Main()
            Dim page As DetectorsPro.pgCalibrate = Open(main, DeviceType.IQ)
            Dim gas As Chart = Find(Of Chart)(page, "chrtGas")
            Dim cfg As IQ.ConfigurationData = DirectCast(main.Device, IQ).IQConfiguration
            ' The array comparison checks order as well: Alarm 1's line must be the first
            ' annotation. CSng brings the Double Y back to the Single precision of the thresholds,
            ' so the comparison is exact.
            Assert.Equal({cfg.Alarm1OnThreshold, cfg.Alarm2OnThreshold}, gas.Annotations.OfType(Of HorizontalLineAnnotation)().Select(Function(a) CSng(a.Y)).ToArray())
            ' The gas axis rises to show the upper line.
            Assert.True(gas.ChartAreas(0).AxisY.Maximum >= cfg.Alarm2OnThreshold)
            Find(Of SWF.CheckBox)(page, "chkAlarmLevels").Checked = False
            ' Unticking the box must remove every annotation, not just hide the lines.
            Assert.Empty(gas.Annotations)
        End Using
    End Sub

    ''' <summary>
    ''' The first Main runs under the licence TestEnvironment.Fresh leaves, and Save CSV must be
    ''' disabled there. Only the second Main, started after the switch to Engineering, is expected
    ''' to save.
    ''' </summary>
    <Fact>
    Public Sub ExportWritesTheChartedPointsBehindTheEngineeringLicence()
        TestEnvironment.Fresh()
        Using main As New DetectorsPro.Main()
            Assert.False(Find(Of SWF.Button)(Open(main, DeviceType.IQ), "btnSaveCSV").Enabled)
        End Using
        Renriren.Controls.AppGlobals.LicenseManager.Type = LicenseManager.LicenseType.Engineering
        Using main As New DetectorsPro.Main()
            Dim page As DetectorsPro.pgCalibrate = Open(main, DeviceType.IQ)
            Dim gas As Chart = Find(Of Chart)(page, "chrtGas")
            WaitFor(Function() gas.Series(0).Points.Count >= 3)
            ' The row and point counts are compared after the save, so this check relies on the
            ' chart no longer adding points once Deinit has run.
            page.Deinit()
            Dim file As String = Path.Combine(Path.GetDirectoryName(Settings.FilePath), "chart.csv")
            ' The save dialog is answered with the file's name as a user would type it.
            Dim answer As New System.Windows.Forms.Timer With {.Interval = 300}
            AddHandler answer.Tick, Sub()
                                        ' The dialog is taken to be any open form other than main
                                        ' that has an accept button. The timer is stopped before
                                        ' the click so the button is pressed only once.
                                        Dim dlg As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot main AndAlso f.AcceptButton IsNot Nothing)
                                        If dlg Is Nothing Then Return
                                        answer.Stop()
                                        DirectCast(dlg.AcceptButton, System.Windows.Forms.Button).PerformClick()
                                    End Sub
            ' dlgSave is not public, so its FileName is set through reflection. If the property is
            ' renamed, GetProperty returns Nothing and GetValue throws.
            DirectCast(GetType(DetectorsPro.pgCalibrate).GetProperty("dlgSave", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(page), SaveFileDialog).FileName = file
            answer.Start()
            Click(page, "btnSaveCSV")
            ' Click returns only after the modal save has finished, so the file can be read
            ' straight away.
            Dim lines As String() = IO.File.ReadAllLines(file)
            Assert.Equal("""Time"",""Gas Reading"",""Analogue Output"",""Raw Reading"",""Raw Reading (Avg)""", lines(0))
            ' Plus one for the header row: each charted gas point gives exactly one data row.
            Assert.Equal(gas.Series(0).Points.Count + 1, lines.Length)
            Dim last As DataPoint = gas.Series(0).Points.Last()
            ' Each field is quoted. The time uses the current culture's default Date format and
            ' the gas value uses Double.ToString, so the check builds the same strings.
            Assert.StartsWith("""" & Date.FromOADate(last.XValue).ToString() & """,""" & last.YValues(0).ToString() & """,""", lines.Last())
        End Using
    End Sub

    <Fact>
    Public Sub ZeroSetsTheReadingToZeroAndWritesTheZeroDetails()
        TestEnvironment.Fresh()
        Using main As New DetectorsPro.Main()
            Dim page As DetectorsPro.pgCalibrate = Open(main, DeviceType.IRxx)
            Dim dev As Device = main.Device
            ' The IRxx unit must read above 0.5 to begin with, so a reading within ±0.5 afterwards
            ' shows that the zero moved it.
            Assert.True(Reading(dev) > 0.5)
            Dim tab As SWF.TabPage = StartTool(page, "tpZero")
            Click(tab, "btnField")
            ' Another tool cannot be picked while the zero runs.
            Dim tabs As SWF.TabControl = Find(Of SWF.TabControl)(page, "tcTools")
            tabs.SelectedTab = Find(Of SWF.TabPage)(page, "tpCalibrate")
            ' Assert.Same checks that the selection was refused: the zero tab is still selected
            ' after the attempt to switch.
            Assert.Same(tab, tabs.SelectedTab)
            WaitPage(Of DetectorsPro.ZeroComplete)(tab)
            Assert.Equal(Text("Success"), Result(tab))
            Assert.InRange(Reading(dev), -0.5, 0.5)
            ' LastZeroTime counts seconds from a base date. CalcDate turns it into a Date, and
            ' .Date drops the time so only the day is compared.
            Assert.Equal(Date.Today, Renriren.Device.AppGlobals.CalcDate(DirectCast(dev, IRxx).IRxxIdentification.LastZeroTime).Date)
            Click(tab, "btnFinish")
            ' Finish puts the ToolStart page back in the tab. After that, switching to another
            ' tool is allowed again, as the last two lines check.
            Assert.IsType(Of ToolStart)(tab.Controls(0))
            tabs.SelectedTab = Find(Of SWF.TabPage)(page, "tpCalibrate")
            Assert.Equal("tpCalibrate", tabs.SelectedTab.Name)
        End Using
    End Sub

    <Fact>
    Public Sub CalibrationSetsTheSpanFromTheLevelAndRecordsIt()
        TestEnvironment.Fresh()
        Using main As New DetectorsPro.Main()
            Dim page As DetectorsPro.pgCalibrate = Open(main, DeviceType.IQ)
            Dim dev As Device = main.Device
            Dim tab As SWF.TabPage = StartTool(page, "tpCalibrate")
            ' The first calibration page asks for the gas and the level, and 40 is entered as the
            ' level the span is set to.
            Assert.Equal(Text("CalSelectGas"), Find(Of SWF.Label)(tab, "lblSelectGas").Text)
            Find(Of SWF.NumericUpDown)(tab, "nudValue").Value = 40
            Click(tab, "btnNext")
            WaitPage(Of DetectorsPro.CalibrateSetup)(tab)
            Click(tab, "btnField")
            WaitPage(Of DetectorsPro.CalibrateComplete)(tab)
            Assert.Equal(Text("Success"), Result(tab))
            Dim record As String = Records(dev).Single()
            Assert.Contains("<CalLevel>40</CalLevel>", record)
            ' Records are XML text, so a plain calibration stores its level and IsCrossCal false
            ' as elements.
            Assert.Contains("<IsCrossCal>false</IsCrossCal>", record)
            ' The same gas now reads the level calibrated to.
            dev.Sim.SetValue("GasLevel", 40.0)
            dev.Sim.SetValue("GasAt", 0.0)
            Assert.InRange(Reading(dev), 39, 41)
            Click(tab, "btnFinish")
            Assert.True(WaitFor(Function() TypeOf tab.Controls(0) Is ToolStart))
            ' Finishing must leave IOLatch at 0.
            Assert.Equal(0.0, CDbl(dev.GetValue("IOLatch")))
        End Using
    End Sub

    <Fact>
    Public Sub BumpTestPassesWhenTheGasReachesAlarmOneAndRecordsIt()
        TestEnvironment.Fresh()
        Using main As New DetectorsPro.Main()
            Dim page As DetectorsPro.pgCalibrate = Open(main, DeviceType.IQ)
            Dim dev As IQ = DirectCast(main.Device, IQ)
            Dim tab As SWF.TabPage = StartTool(page, "tpBump")
            Click(tab, "btnContinue")
            ' The three waits follow each other, so the tool is checked to go from Starting,
            ' through Running, to Complete.
            WaitPage(Of DetectorsPro.BumpStarting)(tab)
            WaitPage(Of DetectorsPro.BumpRunning)(tab)
            WaitPage(Of DetectorsPro.BumpComplete)(tab)
            Assert.Equal(Text("BUMP_RESULT_Pass"), Result(tab))
            ' The record is read only after the purge label hides, which is when the tool has
            ' finished.
            Assert.True(WaitFor(Function() Not Find(Of SWF.Label)(tab, "lblPurge").Visible), "purge not complete")
            Dim record As String = Records(dev).Single()
            Assert.Contains("<BumpType>0</BumpType>", record)
            ' The speedy bump's pass rule is stored as "> 25.0", with > written as &gt; because
            ' the record is XML, and a pass is stored as Result 1.
            Assert.Contains("<BumpCriteria>&gt; 25.0</BumpCriteria>", record)
            Assert.Contains("<Result>1</Result>", record)
            ' BumpDueDate prefers a due date stored by the passed bump and otherwise counts its
            ' interval from the last bump, so a fresh pass must put it after today.
            Assert.True(Renriren.Device.AppGlobals.CalcDate(dev.BumpDueDate) > Date.Today)
            Click(tab, "btnFinish")
            Assert.True(WaitFor(Function() TypeOf tab.Controls(0) Is ToolStart))
            Assert.Equal(0, CInt(dev.GetValue("IOLatch")))
        End Using
    End Sub

    <Fact>
    Public Sub AnalogueOutputCalibrationCorrectsTheOutputUnderTheManagersLicence()
        TestEnvironment.Fresh()
        Using main As New DetectorsPro.Main()
            Dim tabs As SWF.TabControl = Find(Of SWF.TabControl)(Open(main, DeviceType.IQ), "tcTools")
            ' Under the starting licence the analogue output tab is not added at all, rather than
            ' added and disabled.
            Assert.DoesNotContain("tpAnalogueOut", tabs.TabPages.Cast(Of SWF.TabPage)().Select(Function(t) t.Name))
        End Using
        Renriren.Controls.AppGlobals.LicenseManager.Type = LicenseManager.LicenseType.Managers
        Using main As New DetectorsPro.Main()
            Dim page As DetectorsPro.pgCalibrate = Open(main, DeviceType.IQ)
            Dim dev As Device = main.Device
            Dim tab As SWF.TabPage = StartTool(page, "tpAnalogueOut")
            Click(tab, "btnSink")
            WaitPage(Of ToolPageNud)(tab)
            Assert.Equal(AOutMode.Sink, dev.AOutMode)
            ' The meter's reading is entered at 4 mA, then at 20 mA.
            Dim meter As Func(Of Decimal) = Function()
                                                dev.Operational.ReadFromDevice()
                                                Return CDec(Math.Round(dev.Operational.AnalogueOutputFeedback, 2))
                                            End Function
            ' The output must not already be 4 mA before the first entry, or the correction could
            ' not be seen.
            Assert.NotEqual(4D, meter())
            Find(Of SWF.NumericUpDown)(tab, "nudValue").Value = meter()
            Click(tab, "btnNext")
            Assert.InRange(meter(), 19.5D, 20.5D)
            ' The 20 mA step starts near 20 but off it, so the second entry also has something to
            ' correct.
            Assert.NotEqual(20D, meter())
            Find(Of SWF.NumericUpDown)(tab, "nudValue").Value = meter()
            Click(tab, "btnNext")
            Assert.IsType(Of ToolPageComplete)(tab.Controls(0))
            Click(tab, "btnFinish")
            Dim value As Single = Reading(dev)
            ' After calibration the output follows 4 + 16 × reading / 100, within 0.02 mA. For
            ' example, a reading of 25 gives 4 + 4 = 8 mA.
            Assert.InRange(dev.Operational.AnalogueOutputFeedback - (4 + 16 * value / 100), -0.02, 0.02)
        End Using
    End Sub

    <Fact>
    Public Sub ZeroTrimAndSpanAdjustNudgeTheReading()
        TestEnvironment.Fresh()
        Using main As New DetectorsPro.Main()
            Dim page As DetectorsPro.pgCalibrate = Open(main, DeviceType.IRxx)
            Dim dev As Device = main.Device
            ' 980.0 is the default passed to the lookup. The value is taken before trimming so the
            ' change can be measured from it.
            Dim zero As Double = CDbl(dev.Sim.GetValue("ZeroCounts", 980.0))
            Dim tab As SWF.TabPage = StartTool(page, "tpTrim")
            For i As Integer = 1 To 5
                Click(tab, "btnUp")
            Next
            ' Five steps of 0.1 % of the range.
            Assert.Equal(zero - 10, CDbl(dev.Sim.GetValue("ZeroCounts")), 6)
            Click(tab, "btnExit")
            Assert.IsType(Of ToolStart)(tab.Controls(0))
            ' The default is 0.95 × 100 / 2000 = 0.0475.
            Dim span As Double = CDbl(dev.Sim.GetValue("SpanGain", 0.95 * 100 / 2000))
            tab = StartTool(page, "tpSpan")
            Click(tab, "btnDown")
            ' One Down press multiplies the gain by 0.995, a 0.5 % step. For example, 0.0475
            ' becomes 0.0472625.
            Assert.Equal(span * 0.995, CDbl(dev.Sim.GetValue("SpanGain")), 6)
        End Using
    End Sub

    <Fact>
    Public Sub RampForcesTheOutputByHandAndEverySecondAndExitClearsIt()
        TestEnvironment.Fresh()
        Using main As New DetectorsPro.Main()
            Dim page As DetectorsPro.pgCalibrate = Open(main, DeviceType.IQ)
            Dim dev As Device = main.Device
            Dim tab As SWF.TabPage = StartTool(page, "tpRamp")
            Dim nud As SWF.NumericUpDown = Find(Of SWF.NumericUpDown)(tab, "nudRamp")
            nud.Value = 50
            Click(tab, "btnRampApply")
            ' Apply must set both the Linear mode and the value before the output is checked.
            Assert.True(WaitFor(Function() CInt(dev.GetValue("RampMode", 0)) = ProcessMode.Linear AndAlso CDbl(dev.GetValue("RampValue", 0.0)) = 50))
            ' The output stands for half the range (12 mA), whatever the gas reads.
            dev.Operational.ReadFromDevice()
            ' 50 % of the range gives 4 + 16 × 50 / 100 = 12 mA, checked within 0.5 mA.
            Assert.InRange(dev.Operational.AnalogueOutputFeedback, 11.5, 12.5)
            ' Ticked, the value goes to the device every second without Apply.
            Find(Of SWF.CheckBox)(tab, "chkRampAuto").Checked = True
            nud.Value = 25
            ' The value changes without Apply being pressed, so the write can only come from the
            ' auto-apply.
            Assert.True(WaitFor(Function() CDbl(dev.GetValue("RampValue", 0.0)) = 25, 3))
            Click(tab, "btnCancel")
            Assert.True(WaitFor(Function() TypeOf tab.Controls(0) Is ToolStart))
            ' Cancel must put RampMode back to None, so the output is no longer forced.
            Assert.Equal(ProcessMode.None, CType(CInt(dev.GetValue("RampMode")), ProcessMode))
        End Using
    End Sub

    <Fact>
    Public Sub RelayTestSetsOneRelayAtATimeAndExitResetsThem()
        TestEnvironment.Fresh()
        Using main As New DetectorsPro.Main()
            Dim page As DetectorsPro.pgCalibrate = Open(main, DeviceType.IQ)
            Dim dev As Device = main.Device
            ' Both relays are read as one "calibration/fault" string. A -1 shows that the value
            ' was not there at all.
            Dim relays As Func(Of String) = Function() dev.GetValue("CalibrationRelay", -1).ToString() & "/" & dev.GetValue("FaultRelay", -1).ToString()
            Dim tab As SWF.TabPage = StartTool(page, "tpRelays")
            Dim ctrl As Control = tab.Controls(0)
            Click(tab, "btnAlarmTwo")
            ' The relay page's Enabled state is part of the wait, so the next button is clicked
            ' only once the page can take clicks again. Alarm Two shows as 3/0, and Fault On then
            ' clears the first relay and shows as 0/2.
            Assert.True(WaitFor(Function() ctrl.Enabled AndAlso relays() = "3/0"))
            Click(tab, "btnFaultOn")
            Assert.True(WaitFor(Function() ctrl.Enabled AndAlso relays() = "0/2"))
            Click(tab, "btnCancel")
            ' Cancel must bring both relays back to 0 and return the tab to ToolStart.
            Assert.True(WaitFor(Function() relays() = "0/0"))
            Assert.IsType(Of ToolStart)(tab.Controls(0))
        End Using
    End Sub

    <Fact>
    Public Sub ToolsTheDeviceRefusesShowTheirPagesFailureText()
        TestEnvironment.Fresh()
        ' The Managers licence is set so the analogue output tab exists. The unit is then
        ' disconnected so every tool start fails.
        Renriren.Controls.AppGlobals.LicenseManager.Type = LicenseManager.LicenseType.Managers
        Using main As New DetectorsPro.Main()
            Dim page As DetectorsPro.pgCalibrate = Open(main, DeviceType.IQ)
            main.Device.Sim.Connected = False
            Dim tab As SWF.TabPage = StartTool(page, "tpBump")
            Click(tab, "btnContinue")
            Assert.True(WaitFor(Function() Renriren.Controls.AppGlobals.LastMessage = Text("BumpFailedStart")))
            ' A failed bump start leaves the tool on its setup page rather than moving on.
            Assert.IsType(Of DetectorsPro.BumpSetup)(tab.Controls(0))
            Click(tab, "btnCancel")
            tab = StartTool(page, "tpAnalogueOut")
            Click(tab, "btnSource")
            Assert.True(WaitFor(Function() Renriren.Controls.AppGlobals.LastMessage = Text("CalFailedStart")))
            Click(tab, "btnCancel")
            tab = StartTool(page, "tpRamp")
            Find(Of SWF.CheckBox)(tab, "chkRampAuto").Checked = True
            Assert.True(WaitFor(Function() Renriren.Controls.AppGlobals.LastMessage = Text("RampStartFail"), 3))
            ' Auto-apply stops, so the failure is not repeated every second.
            Assert.False(Find(Of SWF.CheckBox)(tab, "chkRampAuto").Checked)
        End Using
    End Sub

#End Region

#Region "Rules the jobs rest on"

    <Fact>
    Public Sub ZeroRefusesGasAndReportsAnAlreadyZeroedDevice()
        TestEnvironment.Fresh()
        Using main As New DetectorsPro.Main()
            Dim page As DetectorsPro.pgCalibrate = Open(main, DeviceType.IQ)
            Dim dev As Device = main.Device
            ' The gas is set to 40 before the zero starts, so the zero runs with gas present.
            dev.Sim.SetValue("GasLevel", 40.0)
            Dim tab As SWF.TabPage = StartTool(page, "tpZero")
            Click(tab, "btnField")
            WaitPage(Of DetectorsPro.ZeroComplete)(tab)
            Assert.Equal(Text("CAL_STATUS_ZERO_OutOfRange"), Result(tab))
            ' A refused zero leaves the gas reading where it was, near 40.
            Assert.InRange(Reading(dev), 35, 45)
            Click(tab, "btnFinish")
            ' In clean air on a unit whose zero is right, nothing needs setting.
            dev.Sim.SetValue("GasLevel", 0.0)
            ' ZeroCounts is set equal to SensorBaseline (1000.0 when no value is held), which sets
            ' up a unit whose zero is already right.
            dev.Sim.SetValue("ZeroCounts", dev.Sim.GetValue("SensorBaseline", 1000.0))
            ' The tab is already back on ToolStart after Finish, so Start is pressed directly
            ' without StartTool.
            Click(tab, "btnStart")
            Click(tab, "btnField")
            WaitPage(Of DetectorsPro.ZeroComplete)(tab)
            ' Already calibrated still counts as a success and is shown as "Success: " followed by
            ' the reason.
            Assert.Equal(Text("Success") & ": " & Text("CAL_STATUS_ZERO_AlreadyCalibrated"), Result(tab))
            ' The summary's last zero follows it.
            main.pnlSideBar.btnSummary.PerformClick()
            Dim calBump As DetectorsPro.sumSection = main.ActivePage.Controls.OfType(Of DetectorsPro.sumIQTransmitter)().Single().sectCalBump
            ' The label with identifier LastZero is found, then the value in column 1 of the same
            ' row. In the custom format, "/" is the culture's date separator, so the expected text
            ' is built the same way the page formats it.
            Assert.True(WaitFor(Function() calBump.tlpData.Controls.OfType(Of Label)().Any(Function(l) l.Identifier = "LastZero" AndAlso calBump.tlpData.GetControlFromPosition(1, calBump.tlpData.GetRow(l)).Text = Date.Today.ToString("dd/MMM/yyyy"))))
        End Using
    End Sub

    <Fact>
    Public Sub CalibrationOfAWeakSensorFailsAndKeepsTheSpan()
        TestEnvironment.Fresh()
        Using main As New DetectorsPro.Main()
            Dim page As DetectorsPro.pgCalibrate = Open(main, DeviceType.IQ)
            Dim dev As Device = main.Device
            ' A sensitivity of 5 is what makes this sensor too weak to calibrate.
            dev.Sim.SetValue("Sensitivity", 5.0)
            Dim tab As SWF.TabPage = StartTool(page, "tpCalibrate")
            ' Next is pressed without changing the level, so the page's starting level is used.
            Click(tab, "btnNext")
            WaitPage(Of DetectorsPro.CalibrateSetup)(tab)
            Click(tab, "btnField")
            WaitPage(Of DetectorsPro.CalibrateComplete)(tab)
            Assert.Equal(Text("Failed") & ": " & Text("CAL_STATUS_CAL_LowSensitivity"), Result(tab))
            ' SpanGain stays unset after the failed calibration, so no span was written.
            Assert.Null(dev.GetValue("SpanGain"))
            ' The record stores the failure's numeric LowSensitivity value as its Result.
            Assert.Contains("<Result>" & CInt(IQ.CAL_STATUS_CAL.LowSensitivity) & "</Result>", Records(dev).Single())
        End Using
    End Sub

    <Fact>
    Public Sub SpeedyBumpFailsBelowAlarmOneAndSmartBumpPassesWithinItsLimits()
        TestEnvironment.Fresh()
        Using main As New DetectorsPro.Main()
            Dim page As DetectorsPro.pgCalibrate = Open(main, DeviceType.IQ)
            Dim dev As Device = main.Device
            ' A bump gas of 10 is below the 25.0 alarm-one level, so the speedy bump must fail.
            dev.Sim.SetValue("BumpGasLevel", 10.0)
            Dim tab As SWF.TabPage = StartTool(page, "tpBump")
            Click(tab, "btnContinue")
            WaitPage(Of DetectorsPro.BumpComplete)(tab)
            Assert.Equal(Text("BUMP_RESULT_Fail"), Result(tab))
            Click(tab, "btnFinish")
            Assert.True(WaitFor(Function() TypeOf tab.Controls(0) Is ToolStart))
            dev.Sim.SetValue("BumpGasLevel", 50.0)
            Click(tab, "btnStart")
            ' The smart bump is picked on the setup page, after Start and before Continue.
            Find(Of SWF.RadioButton)(tab, "radSmart").Checked = True
            Click(tab, "btnContinue")
            WaitPage(Of DetectorsPro.BumpComplete)(tab)
            Assert.Equal(Text("BUMP_RESULT_Pass"), Result(tab))
            Dim smart As String = Records(dev).Single(Function(r) r.Contains("<BumpType>1</BumpType>"))
            ' The smart bump's pass band is stored as "40.0 -> 60.0", and a bump gas of 50 lies
            ' inside it. The earlier speedy failure is stored as Result 2.
            Assert.Contains("<BumpCriteria>40.0 -&gt; 60.0</BumpCriteria>", smart)
            Assert.Contains("<Result>2</Result>", Records(dev).Single(Function(r) r.Contains("<BumpType>0</BumpType>")))
        End Using
    End Sub

    <Fact>
    Public Sub LeavingThePageEndsTheRampSoAnotherDeviceIsNotForced()
        TestEnvironment.Fresh()
        Using main As New DetectorsPro.Main()
            Dim tab As SWF.TabPage = StartTool(Open(main, DeviceType.IQ), "tpRamp")
            Find(Of SWF.NumericUpDown)(tab, "nudRamp").Value = 75
            Find(Of SWF.CheckBox)(tab, "chkRampAuto").Checked = True
            ' The auto-apply must reach the first unit before the page is left, or the last check
            ' would prove nothing.
            Assert.True(WaitFor(Function() CDbl(main.Device.GetValue("RampValue", 0.0)) = 75, 3))
            main.pnlSideBar.btnStatus.PerformClick()
            ' Last picks the sidebar's last IQ while Open took the first one, so this is meant to
            ' be a different unit.
            Dim other As Device = main.pnlSideBar.Devices.Last(Function(d) d.Type = DeviceType.IQ)
            main.SetActiveDevice(other)
            ' Auto-apply would write every second.
            Assert.False(WaitFor(Function() CInt(other.GetValue("RampMode", 0)) <> ProcessMode.None, 3))
        End Using
    End Sub

    <Fact>
    Public Sub RampValuesWithDecimalsReachTheDevice()
        TestEnvironment.Fresh()
        ' The range is set on the simulated IQ before Main is created, so the device is found with
        ' a range of 50 when it is scanned.
        SimulatedDevice.All.First(Function(s) s.DeviceClass Is GetType(IQ)).SetValue("Range", 50.0)
        Using main As New DetectorsPro.Main()
            Dim page As DetectorsPro.pgCalibrate = Open(main, DeviceType.IQ)
            Dim tab As SWF.TabPage = StartTool(page, "tpRamp")
            Find(Of SWF.NumericUpDown)(tab, "nudRamp").Value = 12.5D
            Click(tab, "btnRampApply")
            ' 12.5 can be held exactly as a Double, so the exact comparison passes only if the
            ' value is not rounded on its way to the unit.
            Assert.True(WaitFor(Function() CDbl(main.Device.GetValue("RampValue", 0.0)) = 12.5, 3))
        End Using
    End Sub

#End Region

End Class
