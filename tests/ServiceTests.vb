Imports Renriren.Controls
Imports Renriren.Device

''' <summary>The service page as the Service button shows it: the home tiles, the board wizards, the history.</summary>
Public Class ServiceTests

    ''' <summary>The main window shown with the Service page open, at the licence tier given (Service unless another is asked).</summary>
    Private Shared Function OpenService(Optional licence As LicenseManager.LicenseType = LicenseManager.LicenseType.Service) As Main
        ' The tier is set before the window is built; the caller owns the returned window and
        ' disposes it through Using.
        Renriren.Controls.AppGlobals.LicenseManager.Type = licence
        Dim main As New Main()
        main.Show()
        main.pnlSideBar.btnService.PerformClick()
        Return main
    End Function

    Private Shared Function Page(main As Main) As pgServicing
        Return DirectCast(main.ServicePage, pgServicing)
    End Function

    Private Shared Function Home(main As Main) As pgServiceHome
        Return DirectCast(Page(main).ActiveWizard, pgServiceHome)
    End Function

    Private Shared Function Wizard(main As Main) As ServiceWizard
        Return Page(main).ActiveWizard
    End Function

    Private Shared Function Sim(serial As String) As SimulatedDevice
        ' Unlike Unit in the configuration tests, each top-level simulator and its children are
        ' searched; the "" default lets a device with no stored serial compare as an empty string.
        Return SimulatedDevice.All.SelectMany(Function(d) {d}.Concat(d.Children)).First(Function(d) CStr(d.GetValue("Serial", "")) = serial)
    End Function


    ''' <summary>On the scan page shown, picks the device on port with that serial and clicks Next.</summary>
    Private Shared Sub Pick(main As Main, port As String, serial As String)
        Dim scan As swpCommonScan = DirectCast(Wizard(main).ActivePage, swpCommonScan)
        ' Port and serial are both matched, since the old and new boards can carry the same
        ' serial, and a blank new board is picked with "".
        scan.lstDevices.SelectedItem = scan.lstDevices.Items.Cast(Of Renriren.Device.Device).First(Function(d) d.COMPort = port AndAlso d.Serial = serial)
        scan.btnNext.PerformClick()
    End Sub

    Private Shared Function Active(Of T As ServiceWizardPage)(main As Main) As T
        Return DirectCast(Wizard(main).ActivePage, T)
    End Function

    ''' <summary>Main board wizard from its tile, up to the page after the new board is picked.</summary>
    Private Shared Sub ReplaceMainBoard(main As Main, extract As Boolean, newPort As String, newSerial As String)
        Home(main).IQMainTool.PerformClick()
        ' The first page offers extracting from the old board or starting from defaults.
        Dim first As swpIQMainExtract = Active(Of swpIQMainExtract)(main)
        If extract Then
            first.srvExtract.PerformClick()
            Pick(main, "COM1", "IQ-100234")
            Dim options = Active(Of swpIQMainExtractOptions)(main)
            options.btnLogs.Checked = True
            options.btnNext.PerformClick()
            Dim perform = Active(Of swpIQMainExtractPerform)(main)
            ' Next on the perform page appears once the extraction has finished.
            Assert.True(WaitFor(Function() perform.btnNext.Visible))
            perform.btnNext.PerformClick()
            ' After extraction the wizard asks for the new board to be connected, then shows the
            ' scan page again.
            Active(Of swpIQMainConnectNew)(main).btnContinue.PerformClick()
        Else
            first.srvDefault.PerformClick()
        End If
        ' The caller checks which page follows the pick.
        Pick(main, newPort, newSerial)
    End Sub

    <Fact>
    Public Sub ServiceButtonShowsTheHomeTilesBehindTheLicence()
        TestEnvironment.Fresh()
        ' At tier None the tiles are disabled or hidden, and clicking the main board tile leaves
        ' the home tiles as the active wizard.
        Using main = OpenService(LicenseManager.LicenseType.None)
            Dim tiles = Home(main)
            Assert.False(tiles.IQMainTool.Enabled)
            Assert.False(tiles.IRPL_MirrorRep.Enabled)
            Assert.False(tiles.IQDisplayTool.Visible)
            tiles.IQMainTool.PerformClick()
            Assert.Same(tiles, Wizard(main))
        End Using
        Using main = OpenService()
            Dim tiles = Home(main)
            ' The tile is a container whose child control carries its caption.
            Assert.Contains(tiles.IQMainTool.Controls.Cast(Of Control), Function(c) c.Text = "Replace the IQ main board")
            tiles.IQMainTool.PerformClick()
            Assert.IsType(Of wzdIQMain)(Wizard(main))
        End Using
    End Sub

    <Fact>
    Public Sub MainBoardWizardMovesTheOldConfigurationToTheBlankBoard()
        TestEnvironment.Fresh()
        Sim("IQ-100234").SetValue("Alarm1OnThreshold", 17.0)
        Using main = OpenService()
            ReplaceMainBoard(main, True, "COM3", "")
            Dim download = Active(Of swpIQMainConfigDownload)(main)
            Assert.True(WaitFor(Function() download.btnNext.Visible))
            ' The spare is found by port because it has a serial only after the wizard writes one.
            Dim spare As SimulatedDevice = SimulatedDevice.All.First(Function(d) d.Port = "COM3")
            Assert.Equal("IQ-100234", spare.GetValue("Serial"))
            Assert.Equal(17.0, spare.GetValue("Alarm1OnThreshold"))
            Assert.Equal("Methane", spare.GetValue("GasName"))
            ' The download copies the extracted configuration, serial included, onto the board on
            ' COM3.
            Assert.Equal("IQ-MB-02", spare.GetValue("InstrumentPartCode"))
            download.btnNext.PerformClick()
            Assert.IsType(Of pgServiceHome)(Wizard(main))
        End Using
    End Sub

    <Fact>
    Public Sub DefaultsPathWritesTheTypedSerial()
        TestEnvironment.Fresh()
        Using main = OpenService()
            ReplaceMainBoard(main, False, "COM3", "")
            ' On the defaults path the wizard passes through this page and then asks for a serial.
            Active(Of swpIQMainSameDevice)(main).srvContinue.PerformClick()
            Dim serial = Active(Of swpSerialNumber)(main)
            serial.txtSerial.Text = "IQ-200001"
            serial.btnNext.PerformClick()
            Dim download = Active(Of swpIQMainConfigDownload)(main)
            Assert.True(WaitFor(Function() download.btnNext.Visible))
            Assert.Equal("IQ-200001", SimulatedDevice.All.First(Function(d) d.Port = "COM3").GetValue("Serial"))
        End Using
    End Sub

    <Fact>
    Public Sub BoardWithASerialIsRefusedAsTheNewOne()
        TestEnvironment.Fresh()
        Using main = OpenService()
            Dim before = Sim("IQ-100234").Values.Count
            ' Picking a board that already holds a serial as the new one shows the
            ' AlreadyConfigured message and returns to the scan page.
            ReplaceMainBoard(main, False, "COM1", "IQ-100234")
            Assert.Equal(Renriren.Controls.AppGlobals.ActiveLanguage.LoadString("AlreadyConfigured"), Renriren.Controls.AppGlobals.LastMessage)
            Assert.IsType(Of swpCommonScan)(Wizard(main).ActivePage)
            ' The unchanged value count shows nothing was written to that board.
            Assert.Equal(before, Sim("IQ-100234").Values.Count)
        End Using
    End Sub

    <Fact>
    Public Sub DisplayWizardWritesTheDisplayConfiguration()
        TestEnvironment.Fresh()
        Using main = OpenService()
            ' The display wizard is started by process type and reuses the main board's extract
            ' and connect pages.
            Page(main).StartProcess(Renriren.Controls.pgServicing.ProcessType.ReplaceXGardIQDisplayBoard)
            Active(Of swpIQMainExtract)(main).srvExtract.PerformClick()
            Pick(main, "COM1", "D-20417")
            Active(Of swpIQMainConnectNew)(main).btnContinue.PerformClick()
            Pick(main, "COM4", "D-31188")
            Dim download = Active(Of swpIQDisplayConfigDownload)(main)
            Assert.True(WaitFor(Function() download.btnNext.Visible))
            Dim spare As SimulatedDevice = Sim("D-31188")
            ' Backlight and contrast are written onto the new display board by the download.
            Assert.Equal(80.0, spare.GetValue("Backlight"))
            Assert.Equal(35.0, spare.GetValue("Contrast"))
            download.btnNext.PerformClick()
            Assert.IsType(Of pgServiceHome)(Wizard(main))
        End Using
    End Sub

    <Fact>
    Public Sub HistoryListsTheWizardEvents()
        TestEnvironment.Fresh()
        Using main = OpenService()
            ' The display wizard's defaults path: a blank display board carries the defaults.
            Page(main).StartProcess(Renriren.Controls.pgServicing.ProcessType.XgardIQPCB2)
            Active(Of swpIQMainExtract)(main).srvDefault.PerformClick()
            Pick(main, "COM4", "D-31188")
            Dim download = Active(Of swpIQDisplayConfigDownload)(main)
            Assert.True(WaitFor(Function() download.btnNext.Visible))
            download.btnNext.PerformClick()
            Home(main).srvHistory.PerformClick()
            Dim history = DirectCast(Wizard(main), ServiceHistoryWizard)
            Dim row = history.lstHistory.Items(0)
            ' Exactly one history entry; columns 1, 2, 4 and 5 are compared and the others are not
            ' checked.
            Assert.Equal(1, history.lstHistory.Items.Count)
            Assert.Equal({"Replace the IQ display board", "Configure", "D-31188", "Completed"}, {row.SubItems(1).Text, row.SubItems(2).Text, row.SubItems(4).Text, row.SubItems(5).Text})
        End Using
    End Sub

    <Fact>
    Public Sub ExtractAndWriteFailuresOfferARetryThatWorks()
        TestEnvironment.Fresh()
        Using main = OpenService()
            Home(main).IQMainTool.PerformClick()
            Active(Of swpIQMainExtract)(main).srvExtract.PerformClick()
            Pick(main, "COM1", "IQ-100234")
            ' Disconnecting the old board after it was picked makes the extraction fail; Next
            ' turns into "Retry" and Home stays enabled.
            Sim("IQ-100234").Connected = False
            Active(Of swpIQMainExtractOptions)(main).btnNext.PerformClick()
            Dim perform = Active(Of swpIQMainExtractPerform)(main)
            Assert.True(WaitFor(Function() perform.btnNext.Visible))
            Assert.Equal("Retry", perform.btnNext.Text)
            Assert.True(Page(main).btnHome.Enabled)
            Sim("IQ-100234").Connected = True
            perform.btnNext.PerformClick()
            Assert.True(WaitFor(Function() perform.btnNext.Visible AndAlso perform.btnNext.Text = "Next"))
            perform.btnNext.PerformClick()
            Active(Of swpIQMainConnectNew)(main).btnContinue.PerformClick()
            Dim spare As SimulatedDevice = SimulatedDevice.All.First(Function(d) d.Port = "COM3")
            ' The spare is disconnected before it is picked, so the download fails and offers a
            ' retry too.
            spare.Connected = False
            Pick(main, "COM3", "")
            Dim download = Active(Of swpIQMainConfigDownload)(main)
            Assert.True(WaitFor(Function() download.btnNext.Visible))
            Assert.Equal("Retry", download.btnNext.Text)
            spare.Connected = True
            download.btnNext.PerformClick()
            Assert.True(WaitFor(Function() download.btnNext.Visible AndAlso download.btnNext.Text = "Next"))
            Assert.Equal("IQ-100234", spare.GetValue("Serial"))
            ' History holds four entries in order: failed extract, successful retry, failed write,
            ' successful retry.
            Assert.Equal({False, True, False, True}, ServiceHistory.Load().Select(Function(h) h.Success))
        End Using
    End Sub

    <Fact>
    Public Sub OldBoardPickedAgainAsksAndGoesBackToTheScan()
        TestEnvironment.Fresh()
        Using main = OpenService()
            ' The old board is picked again as the new one; Back returns to the scan and clears
            ' the active device.
            ReplaceMainBoard(main, True, "COM1", "IQ-100234")
            Active(Of swpIQMainSameDevice)(main).srvBack.PerformClick()
            Assert.IsType(Of swpCommonScan)(Wizard(main).ActivePage)
            Assert.Null(Renriren.Controls.AppGlobals.ActiveDevice)

            ' The display board wizard does the same.
            Page(main).btnHome.PerformClick()
            Page(main).StartProcess(Renriren.Controls.pgServicing.ProcessType.ReplaceXGardIQDisplayBoard)
            Active(Of swpIQMainExtract)(main).srvExtract.PerformClick()
            Pick(main, "COM1", "D-20417")
            Active(Of swpIQMainConnectNew)(main).btnContinue.PerformClick()
            Pick(main, "COM1", "D-20417")
            Active(Of swpIQMainSameDevice)(main).srvBack.PerformClick()
            Assert.IsType(Of swpCommonScan)(Wizard(main).ActivePage)
            Assert.Null(Renriren.Controls.AppGlobals.ActiveDevice)
        End Using
    End Sub

End Class
