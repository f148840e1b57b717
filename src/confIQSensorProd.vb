' Binds the production fields of an IQSensor configuration to two text boxes and a date picker.
' Init loads the device's configuration values into the controls, and ToDataStructure writes the
' edited values back into that same object. Init must run first, because ToDataStructure writes
' through the Config reference that Init caches.
Imports Renriren.Controls

Public Class confIQSensorProd
    Inherits Renriren.Controls.ConfigSection

    Private IQSensor As Renriren.Device.IQSensor
    Private Config As Renriren.Device.IQSensor.ConfigurationData

    Public Overrides Sub Init()

        IQSensor = CType(Device, Renriren.Device.IQSensor)

        Config = IQSensor.IQSensorConfiguration

        txtSerial.InitValue(Config.SerialNumber, Nothing)
        txtSensorSerial.InitValue(Config.SensorSerialNumber, Nothing)
        dtpManufacture.InitValue(AppGlobals.CalcDate(Config.DateOfManufacture), New Date(2014, 1, 1))

        MyBase.Init()
    End Sub

    Public Overrides Sub ToDataStructure()
        Config.SerialNumber = txtSerial.Text
        Config.SensorSerialNumber = txtSensorSerial.Text
        ' Converts the picked date back into the seconds form that CalcDate turned into a date in
        ' Init.
        Config.DateOfManufacture = AppGlobals.CalcSecs(dtpManufacture.Value)
    End Sub

    Public Overrides Sub LoadConfig(ByVal dev As Renriren.Device.Device)

    End Sub

    Public Overrides Sub ValidateData()

    End Sub
End Class
