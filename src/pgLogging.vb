Imports Renriren.Device

''' <summary>
''' The event log page: the library's log list, joined with the program's device-specific log
''' controls.
''' </summary>
Public Class pgLogging
    Inherits Renriren.Controls.pgLogging

    ''' <summary>
    ''' The log controls of each IQ, made once: they stay joined to the device's log.
    ''' </summary>
    Private ReadOnly LogPages As New Dictionary(Of Device, pgLogIQ)

    Public Overrides Sub Init()
        MyBase.Init()
        ' Other device types have no log controls; the page then shows only the saved logs.
        ControlColumn = Nothing
        If Device IsNot Nothing AndAlso Device.Type = DeviceType.IQ Then
            If Not LogPages.ContainsKey(Device) Then
                LogPages.Add(Device, New pgLogIQ(Me))
                LogPages(Device).SetDevice(Device)
            End If
            ControlColumn = LogPages(Device)
            LogPages(Device).Init()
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
