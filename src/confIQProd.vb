' Moves the IQ device's production settings between the configuration data and the form: Init
' fills the serial number, manufacture date and HART ID controls, and ToDataStructure writes the
' edited serial and date back.
Imports Renriren.Controls

Public Class confIQProd
    Inherits ConfigSection

    Private ReadOnly Property IQ As Crowcon.Device.IQ
        Get
            Return Device
        End Get
    End Property

    Private ReadOnly Property Config As Crowcon.Device.IQ.ConfigurationData
        Get
            Return IQ.IQConfiguration
        End Get
    End Property

    Public Overrides Sub Init()
        InitStrings()

        'Only display HART UID if it is enabled...
        lblHARTID.Visible = (Config.ProdHARTEnable <> 0)
        lblHARTValue.Visible = Config.ProdHARTEnable <> 0

        txtSerial.InitValue(Config.ProdSerial, Nothing)
        dtpManufacture.InitValue(AppGlobals.CalcDate(Config.ProdDateManufacture), #1/1/2014#)

        ' The HART ID is only shown in a label, so ToDataStructure never writes it back.
        lblHARTValue.Text = Config.ProdHARTID.ToString
        MyBase.Init()
    End Sub

    Public Overrides Sub ToDataStructure()
        Config.ProdSerial = txtSerial.Text
        ' The picker value is stored through AppGlobals.CalcSecs, while Init reads the same field
        ' through AppGlobals.CalcDate.
        Config.ProdDateManufacture = AppGlobals.CalcSecs(dtpManufacture.Value)
    End Sub

    Public Overrides Sub LoadConfig(dev As Crowcon.Device.Device)

    End Sub

    Public Overrides Sub ValidateData()

    End Sub
End Class
