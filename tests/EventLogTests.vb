Imports System.Threading
Imports Renriren.Controls
Imports Renriren.Device
Imports Renriren.Device.IQ

''' <summary>The event log page of a simulated IQ, reached from the side bar as a user does.</summary>
Public Class EventLogTests


    ''' <summary>Selects the simulated IQ, opens the event log and waits for the counts.</summary>
    Private Shared Function OpenLog(main As DetectorsPro.Main) As DetectorsPro.pgLogIQ
        main.Show()
        ' The log helper always scans, unlike Open in the configuration tests, which scans only
        ' when the serial is missing.
        main.Scan()
        main.SetActiveDevice(main.pnlSideBar.Devices.First(Function(d) d.Serial = "IQ-100234"))
        main.pnlSideBar.btnEventLogging.PerformClick()
        ' The per-device controls sit in the shared logging page's ControlColumn; the cast fails
        ' if that column holds another page type.
        Dim pg = DirectCast(Page(main).ControlColumn, DetectorsPro.pgLogIQ)
        ' Seek becomes enabled once the counts have been read.
        Assert.True(WaitFor(Function() pg.btnSeek.Enabled))
        Return pg
    End Function

    Private Shared Function Page(main As DetectorsPro.Main) As DetectorsPro.pgLogging
        Return DirectCast(main.pnlSideBar.btnEventLogging.Page, DetectorsPro.pgLogging)
    End Function

    Private Shared Sub Seek(pg As DetectorsPro.pgLogIQ)
        pg.btnSeek.PerformClick()
        ' Both conditions are waited for together: the button enabled and the status back at
        ' "Idle".
        Assert.True(WaitFor(Function() pg.btnSeek.Enabled AndAlso pg.lblStatusVal.Text = "Idle"))
    End Sub

    Private Shared Sub Read(pg As DetectorsPro.pgLogIQ)
        pg.btnRead.PerformClick()
        Assert.True(WaitFor(Function() pg.btnSeek.Enabled AndAlso pg.lblStatusVal.Text = "Idle"))
    End Sub

    Private Shared Function Rows(main As DetectorsPro.Main) As List(Of String)
        ' Each row's first four cells are joined with " | "; at the top tier the fifth raw-bytes
        ' cell is left out, so row strings look the same at every tier.
        Return Page(main).lvwLog.Items.Cast(Of ListViewItem).Select(Function(i) String.Join(" | ", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Take(4).Select(Function(s) s.Text))).ToList()
    End Function

    <Fact>
    Public Sub OpeningTheLogOfAnIqShowsItsCounts()
        TestEnvironment.Fresh()
        Using main As New DetectorsPro.Main()
            Dim pg = OpenLog(main)
            ' The control column refers back to the same logging page instance that the side bar
            ' button holds.
            Assert.Same(Page(main), pg.Logging)
            ' 26 entries in the device; with no bounds set, the seek count equals the total.
            Assert.Equal("26", pg.lblTotalVal.Text)
            Assert.Equal("26", pg.lblSeekVal.Text)
            Assert.Equal(4, Page(main).lvwLog.Columns.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ALogShownAgainIsReadOnce()
        TestEnvironment.Fresh()
        Using main As New DetectorsPro.Main()
            OpenLog(main)
            ' Switching to Status and back shows the log page again; one read afterwards gives 23
            ' rows, the same as a single read, so no rows are duplicated.
            main.pnlSideBar.btnStatus.PerformClick()
            main.pnlSideBar.btnEventLogging.PerformClick()
            Dim pg = DirectCast(Page(main).ControlColumn, DetectorsPro.pgLogIQ)
            Assert.True(WaitFor(Function() pg.btnSeek.Enabled))
            Read(pg)
            Assert.Equal(23, Rows(main).Count)
        End Using
    End Sub

    <Fact>
    Public Sub SeekByDatesKeepsBothDaysAndEnablesRead()
        TestEnvironment.Fresh()
        Using main As New DetectorsPro.Main()
            Dim pg = OpenLog(main)
            ' Index 1 is used with the date pickers here; index 2 is used with the power-on
            ' counters in the next test.
            pg.cmbFrom.SelectedIndex = 1
            pg.dtpFrom.Value = New Date(2025, 3, 10, 15, 0, 0)
            pg.cmbTo.SelectedIndex = 1
            pg.dtpTo.Value = New Date(2025, 3, 12, 8, 0, 0)
            Seek(pg)
            ' The seek finds 10 entries, but only 8 rows are shown after reading.
            Assert.Equal("10", pg.lblSeekVal.Text)
            Assert.True(pg.btnRead.Enabled)
            Assert.True(main.pnlSideBar.Enabled)
            Read(pg)
            Dim r = Rows(main)
            Assert.Equal(8, r.Count)
            ' Rows run newest first; the first row is later in the day than the end picker and the
            ' last is earlier in the day than the start picker, so both bounds keep their whole
            ' day.
            Assert.StartsWith(New Date(2025, 3, 12, 15, 10, 0).ToString() & " | Configuration changed", r.First())
            Assert.StartsWith(New Date(2025, 3, 10, 6, 0, 0).ToString() & " | Power on", r.Last())
        End Using
    End Sub

    <Fact>
    Public Sub SeekByPowerOnsTakesTheLastCycles()
        TestEnvironment.Fresh()
        Using main As New DetectorsPro.Main()
            Dim pg = OpenLog(main)
            pg.cmbFrom.SelectedIndex = 2
            pg.nudFrom.Value = 2
            pg.cmbTo.SelectedIndex = 2
            pg.nudTo.Value = 1
            Seek(pg)
            ' Counting back two power-ons to one gives 5 entries.
            Assert.Equal("5", pg.lblSeekVal.Text)
            ' An end before the start: nothing to read.
            pg.nudFrom.Value = 1
            pg.nudTo.Value = 2
            Seek(pg)
            Assert.Equal("0", pg.lblSeekVal.Text)
            ' A start after the end finds 0 entries and leaves Read disabled.
            Assert.False(pg.btnRead.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ReadShowsDecodedRowsGroupedPerPowerOnAndSavesTheLog()
        TestEnvironment.Fresh()
        Using main As New DetectorsPro.Main()
            Dim pg = OpenLog(main)
            Read(pg)
            Dim list = Page(main).lvwLog
            Dim r = Rows(main)
            ' 26 entries: two need a higher licence and the formula part joins the firmware row.
            Assert.Equal(23, r.Count)
            Assert.Contains(r, Function(s) s.EndsWith("| Alarm | Low | 21.50 %LEL"))
            Assert.Contains(r, Function(s) s.EndsWith("| Sensor | Firmware | CH4 1.07"))
            Assert.Contains(r, Function(s) s.EndsWith("| Calibration | Ended | Success"))
            ' Alarm rows take the alarm fore colour.
            Assert.Equal(LogColours.Alarm, list.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(1).Text = "Alarm").ForeColor)
            ' Newest first: each power-on cycle is a group that ends with its power-on and takes its time.
            Assert.Equal(New Date(2025, 3, 20, 11, 21, 0), DirectCast(list.Items(1), ListViewExItem).TimeStamp)
            ' The items sharing the second row's group form one power-on cycle: 5 rows ending in
            ' "Power on", whose text is also the group header.
            Dim cycle = list.Items.Cast(Of ListViewItem).Where(Function(i) i.Group Is list.Items(1).Group).ToList()
            Assert.Equal(5, cycle.Count)
            Assert.Equal("Power on", cycle.Last().SubItems(1).Text)
            Assert.Equal(cycle.Last().Text, list.Items(1).Group.Header)
            Assert.Contains("Power on", Page(main).chkTypes.Items.Cast(Of String))
            ' The side bar is enabled again after the read.
            Assert.True(main.pnlSideBar.Enabled)
            ' Exactly one log is saved, holding all 26 device entries rather than the 23 rows
            ' shown.
            Dim saved = Assert.Single(Page(main).lstSaved.Items.Cast(Of SavedEventLog))
            Assert.Equal(26, saved.Count)
            Assert.Equal("IQ-100234", saved.Serial)
        End Using
    End Sub

    <Fact>
    Public Sub CancelStopsARead()
        TestEnvironment.Fresh()
        Using main As New DetectorsPro.Main()
            Dim pg = OpenLog(main)
            pg.btnRead.PerformClick()
            ' The wait for a first row means the read is under way, during which the side bar is
            ' disabled.
            Assert.True(WaitFor(Function() Page(main).GetLastItem() IsNot Nothing))
            Assert.False(main.pnlSideBar.Enabled)
            pg.btnCancel.PerformClick()
            Assert.True(WaitFor(Function() pg.btnSeek.Enabled AndAlso pg.lblStatusVal.Text = "Idle"))
            ' Cancelling keeps the rows already received, between 1 and 15, and saves no log.
            Assert.InRange(Page(main).lvwLog.AllItems.Count, 1, 15)
            Assert.Empty(Page(main).lstSaved.Items)
            Assert.True(main.pnlSideBar.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheDeviceLog()
        TestEnvironment.Fresh()
        Using main As New DetectorsPro.Main()
            Dim pg = OpenLog(main)
            Assert.True(pg.btnSeek.Visible)
            ' At the default tier Clear is hidden while Seek shows.
            Assert.False(pg.btnClear.Visible)
        End Using
        ' A second window at a higher tier; the preset Yes answers the confirmation, whose text is
        ' left in LastMessage.
        Renriren.Controls.AppGlobals.LicenseManager.Type = LicenseManager.LicenseType.Renriren
        Renriren.Controls.AppGlobals.MessageBoxAnswer = DialogResult.Yes
        Using main As New DetectorsPro.Main()
            Dim pg = OpenLog(main)
            pg.btnClear.PerformClick()
            Assert.Equal("Clear the event log in the device?", Renriren.Controls.AppGlobals.LastMessage)
            ' After clearing, the recount shows 0 entries and the seek count 0.
            Assert.True(WaitFor(Function() pg.lblTotalVal.Text = "0"))
            Assert.True(WaitFor(Function() pg.btnSeek.Enabled))
            Assert.Equal("0", pg.lblSeekVal.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ASavedLogReopensWithTheSameRows()
        TestEnvironment.Fresh()
        Using main As New DetectorsPro.Main()
            Dim pg = OpenLog(main)
            Read(pg)
            Dim rowsRead = Rows(main)
            ' The local variable named page hides the Page helper, so the helper is called by its
            ' full name.
            Dim page = DetectorsPro.Tests.EventLogTests.Page(main)
            page.lstSaved.SelectedIndex = 0
            page.btnOpen.PerformClick()
            ' Opening the saved log rebuilds exactly the rows of the read.
            Assert.Equal(rowsRead, Rows(main))
            Assert.True(page.chkTypes.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub TheFilterHidesAType()
        TestEnvironment.Fresh()
        Using main As New DetectorsPro.Main()
            Dim pg = OpenLog(main)
            Read(pg)
            Dim page = DetectorsPro.Tests.EventLogTests.Page(main)
            Dim i As Integer = page.chkTypes.Items.IndexOf("Power on")
            page.chkTypes.SetItemChecked(i, False)
            ' Unchecking "Power on" hides its 4 rows, leaving 19 of 23; checking it again restores
            ' 23.
            Assert.Equal(19, Rows(main).Count)
            Assert.DoesNotContain(Rows(main), Function(s) s.Contains("| Power on |"))
            Assert.Equal(New Date(2025, 3, 20, 7, 0, 0).ToString(), page.lvwLog.Items(0).Group.Header)
            page.chkTypes.SetItemChecked(i, True)
            Assert.Equal(23, Rows(main).Count)
        End Using
    End Sub

    <Fact>
    Public Sub TheTopLicenceShowsServiceRowsAndRawBytes()
        TestEnvironment.Fresh()
        Renriren.Controls.AppGlobals.LicenseManager.Type = LicenseManager.LicenseType.All
        Using main As New DetectorsPro.Main()
            Dim pg = OpenLog(main)
            Read(pg)
            Assert.Equal(5, Page(main).lvwLog.Columns.Count)
            Dim r = Rows(main)
            ' At tier All 25 rows show: 26 entries less the formula part joined to the firmware
            ' row; the lower tiers also hide the two licence-limited entries, giving 23.
            Assert.Equal(25, r.Count)
            Assert.Contains(r, Function(s) s.EndsWith("| Status | Entered | Fault"))
            Dim clock = Page(main).lvwLog.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(1).Text = "Clock set")
            ' The fifth cell shows the entry's bytes as space-separated hex pairs.
            Assert.Equal("84 21 58 2F 06 00 84 21 58 2F", clock.SubItems(4).Text)
        End Using
    End Sub

    <Fact>
    Public Sub AUnitThatStopsAnsweringFreesTheWindow()
        TestEnvironment.Fresh()
        Using main As New DetectorsPro.Main()
            Dim pg = OpenLog(main)
            ' The simulator is reached through the device object of the page.
            Dim sim As SimulatedDevice = DirectCast(pg.Device, IQ).Sim
            ' During the seek's first stage: the second cannot start.
            pg.cmbFrom.SelectedIndex = 1
            pg.dtpFrom.Value = New Date(2025, 3, 20)
            pg.btnSeek.PerformClick()
            Assert.True(WaitFor(Function() pg.lblStatusVal.Text = "Seeking the start"))
            ' The unit is disconnected while the status shows the first stage; the seek stops, the
            ' status returns to "Idle" and the side bar is released.
            sim.Connected = False
            Assert.True(WaitFor(Function() pg.lblStatusVal.Text = "Idle"))
            Assert.True(main.pnlSideBar.Enabled)
            ' Before the seek: the counts cannot be read.
            pg.btnSeek.PerformClick()
            ' When the counts cannot be read, the total shows "---", a message is left and Seek
            ' stays usable.
            Assert.True(WaitFor(Function() pg.lblTotalVal.Text = "---"))
            Assert.Equal("The log information could not be read from the device.", Renriren.Controls.AppGlobals.LastMessage)
            Assert.True(pg.btnSeek.Enabled)
            Assert.True(main.pnlSideBar.Enabled)
        End Using
    End Sub

End Class
