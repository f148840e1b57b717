Imports Renriren.Controls

''' <summary>The main window as the start creates it.</summary>
Public Class MainWindowTests

    <Fact>
    Public Sub StartPutsSharedPagesOnTheSideBar()
        TestEnvironment.Fresh()
        Using main As New DetectorsPro.Main()
            Assert.IsAssignableFrom(Of DetectorsPro.pgLogging)(main.pnlSideBar.btnEventLogging.Page)
            Assert.IsAssignableFrom(Of DetectorsPro.pgServicing)(main.pnlSideBar.btnService.Page)
            Assert.IsType(Of pgReports)(main.pnlSideBar.btnReports.Page)
            Assert.NotNull(main.Icon)
        End Using
    End Sub

End Class
