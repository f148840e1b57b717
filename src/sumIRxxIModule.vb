' Summary page that fills labels with the active device's serial number and version when it is
' initialised.
Imports Renriren.Device
Imports Renriren.Controls

Public Class sumIRxxIModule
    Inherits Page

    Public Sub New()
        InitializeComponent()
    End Sub

    Private imod As IRmaxIModule

    Public Overrides Sub Init()
        MyBase.Init()

        lblDeviceSerial.Text = Device.Serial
        lblDeviceVersion.Text = Device.Version

    End Sub

End Class
