Imports Renriren.Device

''' <summary>
''' The summary page: picks the summary panel for the device type.
''' </summary>
Public Class pgSummary
    Inherits Renriren.Controls.Page

    Private ActiveSummaryPage As Renriren.Controls.Page

    ''' <summary>
    ''' The panel is created on the first Init and kept; it is initialised on every showing, so its
    ''' values are read again and its poll timer restarts.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        If ActiveSummaryPage Is Nothing Then
            Select Case Device.Type
                Case DeviceType.IQ
                    ActiveSummaryPage = New sumIQTransmitter
                Case DeviceType.IRxx
                    ActiveSummaryPage = New sumIRxx
                Case DeviceType.IQSensor
                    ActiveSummaryPage = New sumIQSensor
                Case DeviceType.IQDisplay
                    ActiveSummaryPage = New sumIQDisplay
                Case DeviceType.IrmaxI
                    ActiveSummaryPage = New sumIRxxIModule
                Case Else
                    ' A detector type with no matching panel stops here, before anything is added.
                    Throw New NotImplementedException
            End Select
            ActiveSummaryPage.Dock = DockStyle.Fill
            Controls.Add(ActiveSummaryPage)
        End If
        ActiveSummaryPage.SetDevice(Device)
        ActiveSummaryPage.Init()
    End Sub

    ''' <summary>Stops the panel's polling when the page is left.</summary>
    Public Overrides Sub Deinit()
        MyBase.Deinit()
        ActiveSummaryPage?.Deinit()
    End Sub

End Class
