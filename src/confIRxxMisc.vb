' Edits a few general settings of an IRxx device through form controls. Init casts the base Device
' to IRxx, caches its configuration and seeds each control; LoadConfig refills the controls from
' any given device. ToDataStructure writes the controls back into the cached configuration.
Imports Renriren.Device
Imports Renriren.Device.IRxx

Public Class confIRxxMisc
    Inherits Crowcon.Controls.ConfigSection

    Private IRmax As IRxx
    Private Config As ConfigurationData

#Region "Init"
    ''' <summary>
    '''     Initialise the Device
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub Init()
        MyBase.Init()
        ' Runs before the InitValue calls, so the zero-suppression list already holds its entries
        ' when its value is set.
        InitStrings()
        IRmax = CType(Device, IRxx)
        Config = IRmax.IRxxConfiguration

        txtIdentification.InitValue(Config.Identification)
        cmbZeroSuppression.InitValue(Config.ZeroSuppression)
        nudCalLevel.InitValue(Config.DefaultCalLevel)

        txtName1.InitValue(Config.GasName)
        txtUnit1.InitValue(Config.GasUnit)
    End Sub

    ''' <summary>
    '''     Initialise the Strings
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub InitStrings()
        MyBase.InitStrings()
        nudCalLevel.UnitString = Device.Unit
        ' Clearing first keeps repeated calls from duplicating entries; list position is the
        ' stored code, None being 0 and Heavy 3.
        cmbZeroSuppression.Items.Clear()
        cmbZeroSuppression.Items.Add(LoadStr("None"))
        cmbZeroSuppression.Items.Add(LoadStr("Light"))
        cmbZeroSuppression.Items.Add(LoadStr("Medium"))
        cmbZeroSuppression.Items.Add(LoadStr("Heavy"))
    End Sub
#End Region

#Region "Public"
    ''' <summary>
    '''     Load the Config into the Control
    ''' </summary>
    ''' <param name="dev">Device to load the config from</param>
    ''' <remarks></remarks>
    Public Overrides Sub LoadConfig(dev As Crowcon.Device.Device)
        Dim Config = CType(dev, IRxx).IRxxConfiguration

        txtIdentification.Text = Config.Identification
        nudCalLevel.Value = CType(Config.DefaultCalLevel, Decimal)
        ' The stored number is used directly as list position, so a value of 2 selects Medium.
        cmbZeroSuppression.SelectedIndex = Config.ZeroSuppression

        txtName1.Text = Config.GasName
        txtUnit1.Text = Config.GasUnit
    End Sub

    ''' <summary>
    '''     Write the Controls to the Datastructure
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub ToDataStructure()
        ' Writes to the configuration cached by Init, not to the device given to LoadConfig, so
        ' Init must run first.
        Config.Identification = txtIdentification.Text
        Config.ZeroSuppression = CType(cmbZeroSuppression.SelectedIndex, UInt16)
        Config.DefaultCalLevel = Convert.ToSingle(nudCalLevel.Value)

        Config.GasName = txtName1.Text
        Config.GasUnit = txtUnit1.Text
    End Sub

#End Region

#Region "Private"
    ''' <summary>
    '''     Validate the Input
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub ValidateData()
    End Sub
#End Region
End Class
