Public Class sumIQDisplay
    Inherits Renriren.Controls.Page

    Public Sub New()

        'This call is required by the IControl Designer.
        InitializeComponent()

    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        ' Replaces the designer's [Serial] and [Version] placeholders with the device values.
        lblDeviceSerial.Text = Device.Serial
        lblDeviceVersion.Text = Device.Version
    End Sub
End Class
