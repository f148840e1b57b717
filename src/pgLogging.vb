Imports Renriren.Device

''' <summary>
''' The event log page: the library's log list, joined with the program's device-specific log
''' controls.
''' </summary>
Public Class pgLogging
    Inherits Renriren.Controls.pgLogging

    Public Overrides Sub Init()
        MyBase.Init()
        ' The log controls are made again for the selected device each time the page is shown; other
        ' device types have none, and the page then shows only the saved logs.
        ControlColumn = Nothing
        If Device IsNot Nothing AndAlso Device.Type = DeviceType.IQ Then
            Dim pg As New pgLogIQ(Me)
            pg.SetDevice(Device)
            ControlColumn = pg
            pg.Init()
        End If
    End Sub

    ''' <summary>
    ''' A saved IQ log is rendered by the IQ log controls, as a read does.
    ''' </summary>
    Protected Overrides Sub ImportLog(log As SavedEventLog)
        If log.DeviceType = DeviceType.IQ Then
            Using pg As New pgLogIQ(Me)
                pg.AddColumns()
                pg.ImportDatabaseLogs(log.Entries, log.Unit)
            End Using
        End If
    End Sub

End Class
