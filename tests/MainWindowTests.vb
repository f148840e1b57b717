Imports Renriren.Controls

''' <summary>The main window as the start creates it.</summary>
Public Class MainWindowTests

    <Fact>
    Public Sub StartPutsSharedPagesOnTheSideBar()
        TestEnvironment.Fresh()
        Using main As New DetectorsPro.Main()
            ' The shared pages are attached to the side bar buttons when the window is
            ' constructed, before Show or any scan.
            Assert.IsAssignableFrom(Of DetectorsPro.pgLogging)(main.pnlSideBar.btnEventLogging.Page)
            Assert.IsAssignableFrom(Of DetectorsPro.pgServicing)(main.pnlSideBar.btnService.Page)
            Assert.IsType(Of pgReports)(main.pnlSideBar.btnReports.Page)
            Assert.NotNull(main.Icon)
        End Using
    End Sub

    <Fact>
    Public Sub ScanThatFindsNothingGoesHome()
        TestEnvironment.Fresh()
        Using main As New DetectorsPro.Main()
            main.Show()
            main.pnlMenu.btnScan.PerformClick()
            main.pnlSideBar.lstDevices.SelectedIndex = 0
            ' Selecting the first listed device shows its summary page.
            Assert.IsType(Of DetectorsPro.pgSummary)(main.ActivePage)
            ' With every simulator disconnected the rescan lists nothing, and the window falls
            ' back to its home page.
            Renriren.Device.SimulatedDevice.All.ForEach(Sub(d) d.Connected = False)
            main.pnlMenu.btnScan.PerformClick()
            Assert.Empty(main.pnlSideBar.Devices)
            Assert.Same(main.HomePage, main.ActivePage)
        End Using
    End Sub

End Class
