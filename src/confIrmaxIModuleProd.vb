''' <summary>
''' Shows a module's production fields (sensor serial, manufacture date and module serial) in three
''' text boxes and writes the edited text back. Init fills them from the configuration it stores in
''' Config, and ToDataStructure writes into that stored Config, so Init must run first.
''' </summary>
Public Class confIrmaxIModuleProd
    Private Imod As Crowcon.Device.IRmaxIModule
    Private Config As Crowcon.Device.IRmaxIModule.ConfigurationData
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        ' DirectCast throws an InvalidCastException if Device is any other type.
        Imod = DirectCast(Device, Crowcon.Device.IRmaxIModule)
        Config = Imod.IRmaxIModuleConfiguration

        txtSerial.InitValue(Config.SensorSerialNumber, Nothing)
        txtDate.InitValue(Config.ProdDateManufacture, Nothing)
        txtModuleSerial.InitValue(Config.ModuleSerialNumber, Nothing)

    End Sub

    Public Overrides Sub ToDataStructure()
        Config.SensorSerialNumber = txtSerial.Text
        Config.ProdDateManufacture = txtDate.Text
        Config.ModuleSerialNumber = txtModuleSerial.Text
    End Sub

    Public Overrides Sub LoadConfig(dev As Crowcon.Device.Device)

    End Sub

    Public Overrides Sub ValidateData()

    End Sub

End Class
