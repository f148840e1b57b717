' Shows an IQ device's MB and HART communication settings and copies them between the form
' controls and the device's configuration data. Init fills the controls from this section's own
' device, LoadConfig fills them from a device passed in, and ToDataStructure writes the control
' values back into the configuration.
Imports Renriren.Device

Public Class confIQComms
  Inherits Renriren.Controls.ConfigSection

  Private ReadOnly Property IQ As Renriren.Device.IQ
    Get
      ' CType throws InvalidCastException if the section's Device is not an IQ.
      Return CType(Device, Renriren.Device.IQ)
    End Get
  End Property

  Private ReadOnly Property Config As Renriren.Device.IQ.ConfigurationData
    Get
      Return IQ.IQConfiguration
    End Get
  End Property

  Public Overrides Sub Init()
    ' Loop mode entries must exist before its stored index is applied below.
    InitStrings()

    nudMBAddress.InitValue(Config.MBAddress, 1)
    cmbBaudRate.InitValue(Config.MBBaudRate, 0)
    nudDelay.InitValue(Config.MBDelay, 50)

    nudHARTAddress.InitValue(Config.HARTAddress, 0)
    cmbLoopMode.InitValue(Config.HARTLoopMode, 0)

    MyBase.Init()

    'make sure that HART options are only available when HART is enabled
    Dim IsHARTEnabled As Boolean = Config.ProdHARTEnable <> 0
    lblHART.Visible = IsHARTEnabled
    lblHARTAddress.Visible = IsHARTEnabled
    lblHARTLoop.Visible = IsHARTEnabled
    nudHARTAddress.Visible = IsHARTEnabled
    cmbLoopMode.Visible = IsHARTEnabled
  End Sub

  Public Overrides Sub InitStrings()
    MyBase.InitStrings()

    ' Clearing first prevents duplicate entries on repeated calls; position 0 means Disabled and 1
    ' means Enabled, matching the stored HARTLoopMode.
    cmbLoopMode.Items.Clear()
    cmbLoopMode.Items.Add(LoadStr("Disabled"))
    cmbLoopMode.Items.Add(LoadStr("Enabled"))
  End Sub

  Public Overrides Sub LoadConfig(dev As Renriren.Device.Device)
    ' Reads from the given device rather than this section's own, so another device's settings can
    ' be loaded.
    Dim confData As Renriren.Device.IQ.ConfigurationData = CType(dev, Renriren.Device.IQ).IQConfiguration

    nudMBAddress.Value = confData.MBAddress
    cmbBaudRate.SelectedIndex = confData.MBBaudRate
    nudDelay.Value = confData.MBDelay

    nudHARTAddress.Value = confData.HARTAddress
    cmbLoopMode.SelectedIndex = confData.HARTLoopMode
  End Sub

  Public Overrides Sub ToDataStructure()
    Config.MBAddress = Convert.ToUInt16(nudMBAddress.Value)
    ' Combo positions are stored as the values, so item order must match the device encoding.
    Config.MBBaudRate = CUShort(cmbBaudRate.SelectedIndex)
    Config.MBDelay = Convert.ToUInt16(nudDelay.Value)

    Config.HARTAddress = Convert.ToUInt16(nudHARTAddress.Value)
    Config.HARTLoopMode = CUShort(cmbLoopMode.SelectedIndex)
  End Sub

  Public Overrides Sub ValidateData()
    'No validation needed
  End Sub
End Class
