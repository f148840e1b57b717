' Moves the IQ sensor's two alarm/relay settings between the form controls and the device's
' configuration data: on and off thresholds, polarity, latching, relay state and on/off delays.
' Init sizes the threshold spinners from the sensor range, fills the lists through InitStrings and
' then applies the current values. LoadConfig refreshes the controls from a given device.
' ToDataStructure writes the control values back into the configuration object reached through
' Device, so edits only reach the device when it is called.
Imports Renriren.Device.IQ

''' <summary>
''' Advanced IQ Alarm/Relay configuration section.
''' </summary>
Public Class confIQAlarmRelay
    Inherits Renriren.Controls.ConfigSection
    ''' <summary>
    ''' The sensor the configuration data refers to.
    ''' </summary>
    Private ReadOnly Property IQ() As Renriren.Device.IQ
        Get
            ' The section's Device must be an IQ, or this conversion fails at runtime.
            Return Me.Device
        End Get
    End Property
    ''' <summary>
    ''' Configuration data for the sensor the configuration data refers to.
    ''' </summary>
    Private ReadOnly Property Config() As Renriren.Device.IQ.ConfigurationData
        Get
            Return IQ.IQConfiguration
        End Get
    End Property

    Public Overrides Sub Init()
        ' Runs first so the combo boxes hold their items before the InitValue calls below give
        ' them values.
        InitStrings()
        Dim SensorRange As Decimal = CType(IQ.IQIdentification.SensorRange, Decimal)
        Dim DP As Integer = GetDP(SensorRange)
        ' The step is one unit in the last shown decimal place, so DP = 2 gives 1 / 10^2 = 0.01.
        Dim Incr As Decimal = Decimal.One / CType(Math.Pow(10, DP), Decimal)
        ' All four thresholds share the same precision, step and limit taken from the sensor
        ' range.
        nudOnThresh1.Setup(DP, Incr, SensorRange)
        nudOnThresh2.Setup(DP, Incr, SensorRange)
        nudOffThresh1.Setup(DP, Incr, SensorRange)
        nudOffThresh2.Setup(DP, Incr, SensorRange)

        nudOnThresh1.InitValue(Config.Alarm1OnThreshold, 10.0F)
        nudOffThresh1.InitValue(Config.Alarm1OffThreshold, 10.0F)
        cmbDir1.InitValue(CInt(Config.Alarm1Polarity), 0)
        cmbLatch1.InitValue(CInt(Config.Alarm1Latching), 0)
        cmbRelay1.InitValue(CInt(Config.Alarm1RelayState), 0)
        nudOnDelay1.InitValue(CSng(Config.Alarm1OnDelay), 0.0F)
        nudOffDelay1.InitValue(CSng(Config.Alarm1OffDelay), 0.0F)

        nudOnThresh2.InitValue(Config.Alarm2OnThreshold, 20.0F)
        nudOffThresh2.InitValue(Config.Alarm2OffThreshold, 20.0F)
        cmbDir2.InitValue(CInt(Config.Alarm2Polarity), 0)
        cmbLatch2.InitValue(CInt(Config.Alarm2Latching), 0)
        cmbRelay2.InitValue(CInt(Config.Alarm2RelayState), 0)
        nudOnDelay2.InitValue(CSng(Config.Alarm2OnDelay), 0.0F)
        nudOffDelay2.InitValue(CSng(Config.Alarm2OffDelay), 0.0F)

        MyBase.Init()
    End Sub

    Public Overrides Sub InitStrings()
        MyBase.InitStrings()
        lblGasUnit3.Text = Device.Unit
        lblGasUnit4.Text = Device.Unit

        ' Clearing first lets this run again, for example after a language change, without
        ' doubling the items.
        cmbDir1.Items.Clear()
        cmbDir2.Items.Clear()
        cmbLatch1.Items.Clear()
        cmbLatch2.Items.Clear()
        cmbRelay1.Items.Clear()
        cmbRelay2.Items.Clear()

        ' Item order matters, because the selected index is stored as the setting's code: 0 is
        ' Falling, Enabled or EnergisedNon, and 1 is the other choice.
        cmbDir1.Items.Add(LoadStr("Falling"))
        cmbDir1.Items.Add(LoadStr("Rising"))
        cmbDir2.Items.Add(LoadStr("Falling"))
        cmbDir2.Items.Add(LoadStr("Rising"))
        cmbLatch1.Items.Add(LoadStr("Enabled"))
        cmbLatch1.Items.Add(LoadStr("Disabled"))
        cmbLatch2.Items.Add(LoadStr("Enabled"))
        cmbLatch2.Items.Add(LoadStr("Disabled"))
        cmbRelay1.Items.Add(LoadStr("EnergisedNon"))
        cmbRelay1.Items.Add(LoadStr("Energised"))
        cmbRelay2.Items.Add(LoadStr("EnergisedNon"))
        cmbRelay2.Items.Add(LoadStr("Energised"))
    End Sub

    Public Overrides Sub LoadConfig(dev As Renriren.Device.Device)

        ' Reads from the device passed in rather than from Config, and a device that is not an IQ
        ' makes this cast throw.
        Dim iqConfig As Renriren.Device.IQ.ConfigurationData = CType(dev, Renriren.Device.IQ).IQConfiguration

        nudOnThresh1.Value = CDec(iqConfig.Alarm1OnThreshold)
        nudOffThresh1.Value = CDec(iqConfig.Alarm1OffThreshold)
        nudOnDelay1.Value = CDec(iqConfig.Alarm1OnDelay)
        nudOffDelay1.Value = CDec(iqConfig.Alarm1OffDelay)
        nudOnThresh2.Value = CDec(iqConfig.Alarm2OnThreshold)
        nudOnDelay2.Value = CDec(iqConfig.Alarm2OnDelay)
        nudOffDelay2.Value = CDec(iqConfig.Alarm2OffDelay)

        ' A stored code other than 0 or 1 has no matching item, and setting it as SelectedIndex
        ' throws.
        cmbDir1.SelectedIndex = CType(iqConfig.Alarm1Polarity, Integer)
        cmbLatch1.SelectedIndex = CType(iqConfig.Alarm1Latching, Integer)
        cmbRelay1.SelectedIndex = CType(iqConfig.Alarm1RelayState, Integer)

        nudOffThresh2.Value = CDec(iqConfig.Alarm2OffThreshold)
        cmbDir2.SelectedIndex = CType(iqConfig.Alarm2Polarity, Integer)
        cmbLatch2.SelectedIndex = CType(iqConfig.Alarm2Latching, Integer)
        cmbRelay2.SelectedIndex = CType(iqConfig.Alarm2RelayState, Integer)

    End Sub

    Public Overrides Sub ToDataStructure()
        ' Decimal to Single keeps only about seven significant digits.
        Config.Alarm1OnThreshold = Convert.ToSingle(nudOnThresh1.Value)
        Config.Alarm1OffThreshold = Convert.ToSingle(nudOffThresh1.Value)
        ' With nothing selected the index is -1, and CUShort throws an OverflowException.
        Config.Alarm1Polarity = CUShort(cmbDir1.SelectedIndex)
        Config.Alarm1Latching = CUShort(cmbLatch1.SelectedIndex)
        Config.Alarm1RelayState = CUShort(cmbRelay1.SelectedIndex)
        ' Convert.ToUInt16 rounds to the nearest whole number with ties to even, so 2.5 is stored
        ' as 2 and 3.5 as 4.
        Config.Alarm1OnDelay = Convert.ToUInt16(nudOnDelay1.Value)
        Config.Alarm1OffDelay = Convert.ToUInt16(nudOffDelay1.Value)
        Config.Alarm2OnThreshold = Convert.ToSingle(nudOnThresh2.Value)
        Config.Alarm2OffThreshold = Convert.ToSingle(nudOffThresh2.Value)
        Config.Alarm2Polarity = CUShort(cmbDir2.SelectedIndex)
        Config.Alarm2Latching = CUShort(cmbLatch2.SelectedIndex)
        Config.Alarm2RelayState = CUShort(cmbRelay2.SelectedIndex)
        Config.Alarm2OnDelay = Convert.ToUInt16(nudOnDelay2.Value)
        Config.Alarm2OffDelay = Convert.ToUInt16(nudOffDelay2.Value)
    End Sub

    ''' <summary>
    ''' No checks are made here, so control values are written as they stand.
    ''' </summary>
    Public Overrides Sub ValidateData()

    End Sub
End Class
