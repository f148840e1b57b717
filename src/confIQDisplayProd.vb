' Shows a device's serial number and manufacture date in two controls and writes edits back into
' the same cached configuration object. Init casts the base device, caches its configuration and
' fills the controls, converting the stored date through CalcDate. ToDataStructure converts back
' through CalcSecs, so it relies on Init having run first.
Partial Public Class confIQDisplayProd
    Inherits Crowcon.Controls.ConfigSection

    Private IQDisplay As Crowcon.Device.IQDisplay
    Private Config As Crowcon.Device.IQDisplay.ConfigurationData

    Public Overrides Sub Init()

        IQDisplay = CType(MyBase.Device, Crowcon.Device.IQDisplay)
        Config = IQDisplay.IQDisplayConfiguration

        Me.txtSerial.InitValue(Config.SerialNumber, Nothing)
        Me.dtpManufacture.InitValue(Crowcon.Controls.AppGlobals.CalcDate(Config.DateOfManufacture), #1/1/2014#)
        MyBase.Init()

    End Sub

    Public Overrides Sub ToDataStructure()

        Config.SerialNumber = Me.txtSerial.Text
        Config.DateOfManufacture = Crowcon.Controls.AppGlobals.CalcSecs(Me.dtpManufacture.Value)

    End Sub

    Public Overrides Sub LoadConfig(ByVal dev As Crowcon.Device.Device)

    End Sub

    Public Overrides Sub ValidateData()

    End Sub

End Class
