''' <summary>
''' Shows the device's serial number and manufacture date in text boxes, and ToDataStructure writes
''' the edited values back to the device. Init must run before ToDataStructure, since it assigns
''' IRmax.
''' </summary>
Public Class confIRxxProd
    Inherits Renriren.Controls.ConfigSection

    Private IRmax As Renriren.Device.IRxx
    Private Config As Renriren.Device.IRxx.ConfigurationData

    Public Overrides Sub Init()

        MyBase.Init()

        IRmax = Device
        Config = IRmax.IRxxConfiguration

        txtSerial.InitValue(IRmax.Serial)
        ' ToString and Convert.ToDateTime both use the current culture, so the unedited text
        ' parses back.
        txtDate.InitValue(IRmax.IRxxIdentification.DateOfManufacture.ToString)

    End Sub

    Public Overrides Sub ToDataStructure()

        ' Text that does not parse as a date throws FormatException, before the serial is set.
        Dim manufactured As Date = Convert.ToDateTime(txtDate.Text)
        IRmax.Serial = txtSerial.Text
        IRmax.IRxxIdentification.DateOfManufacture = manufactured

    End Sub

    Public Overrides Sub LoadConfig(ByVal dev As Renriren.Device.Device)

    End Sub

    Public Overrides Sub ValidateData()

    End Sub
End Class
