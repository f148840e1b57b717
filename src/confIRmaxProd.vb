' Shows the IRxx production serial number and manufacture date in two text boxes on Init, and
' ToDataStructure copies the edited text back into that same configuration object.
Imports Renriren.Device

Public Class confIRmaxProd
    Inherits Crowcon.Controls.ConfigSection
    Private IRmax As IRxx
    Private Config As IRxx.ConfigurationData

#Region "Creation and distruction"

    Public Sub New()
        InitializeComponent()
    End Sub

#End Region

    Public Overrides Sub Init()
        IRmax = Device
        Config = IRmax.IRxxConfiguration

        txtSerial.InitValue(Config.ProdSerial, Nothing)
        txtDate.InitValue(Config.ProdDateManufacture, Nothing)

        MyBase.Init()
    End Sub

    ''' <summary>
    ''' Config is assigned only in Init, so Init must have run before this is called.
    ''' </summary>
    Public Overrides Sub ToDataStructure()
        Config.ProdSerial = txtSerial.Text
        Config.ProdDateManufacture = txtDate.Text

    End Sub

    Public Overrides Sub LoadConfig(ByVal dev As Crowcon.Device.Device)

    End Sub

    Public Overrides Sub ValidateData()

    End Sub
End Class
