' Builds the device configuration screen once, choosing a device-specific settings page by device
' type. It shows the database load and save-copy controls only when the device allows database
' configurations. It then hands the device to the page, initializes it and places it in the
' sections panel under the vertical scroller.
Imports Renriren.Device
Public Class pgConfiguration
    Inherits Renriren.Controls.pgConfiguration

    Public Overrides Sub Init()
        ' First is cleared only at the end, so later calls do nothing, while an unsupported type's
        ' exception leaves it set.
        If First = True Then
            MyBase.Init()
            Select Case Device.Type
                Case DeviceType.IQ
                    ActiveConfigPage = New pgIQConfiguration
                Case DeviceType.IRmaxII, DeviceType.IRx16
                    ActiveConfigPage = New pgIRxxConfiguration
                Case DeviceType.IQSensor
                    ActiveConfigPage = New pgIQSensorConfiguration
                Case DeviceType.IQDisplay
                    ActiveConfigPage = New pgIQDisplayConfiguration
                Case DeviceType.IrmaxI
                    ActiveConfigPage = New pgIrmaxIModuleConfiguration
                Case Else
                    Throw New NotImplementedException
            End Select
            btnLoad.Visible = Device.AllowDBConfigurations
            btnSaveCopy.Visible = Device.AllowDBConfigurations
            lblLoad.Visible = Device.AllowDBConfigurations
            lblSaveCopy.Visible = Device.AllowDBConfigurations
            InitStrings()
            ActiveConfigPage.SetDevice(Device)
            ActiveConfigPage.Init()
            pnlSections.Controls.Add(ActiveConfigPage)
            ' Sizing to the panel before anchoring all four edges keeps the page filling the panel
            ' as it resizes.
            ActiveConfigPage.Size = pnlSections.Size
            ActiveConfigPage.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
            scrVertical.Control = ActiveConfigPage
            First = False
        End If
    End Sub


End Class
