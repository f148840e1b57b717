' Edits an IQ device's calibration and bump-test settings. Init sizes the smart-bump inputs from
' the sensor range, fills the action lists, then loads the current configuration. LoadConfig
' refreshes the controls from a given device, and ToDataStructure writes them back. The intervals
' are kept in seconds in the configuration but shown in days.
Imports System.ComponentModel

Public Class confIQCalBump
    Inherits Renriren.Controls.ConfigSection

    Private ReadOnly Property IQ As Renriren.Device.IQ
        Get
            Return CType(Device, Renriren.Device.IQ)
        End Get
    End Property

    Private ReadOnly Property Config As Renriren.Device.IQ.ConfigurationData
        Get
            Return IQ.IQConfiguration
        End Get
    End Property

    Public Overrides Sub Init()
        InitStrings()

        'Add sensor max range
        Dim AppMaxRange As Decimal = CDec(IQ.IQIdentification.SensorRange)
        ' The increment is one unit in the last decimal place shown. For example, 2 places gives 1
        ' / 10^2 = 0.01.
        Dim AppDp As Integer = GetDP(CSng(AppMaxRange))
        Dim AppInc As Decimal = 1D / CDec(10 ^ AppDp)
        nudBumpLower.Setup(AppDp, AppInc, AppMaxRange)
        nudBumpUpper.Setup(AppDp, AppInc, AppMaxRange)

        ' Stored seconds are divided by 86400 to give whole days. For example, 15552000 s becomes
        ' 180 days.
        nudCalDue.InitValue(CInt(Config.CalDueInterval / 60 / 60 / 24), 180)
        nudCalNag.InitValue(CInt(Config.CalNagInterval / 60 / 60 / 24), 150)
        nudBumpDue.InitValue(CInt(Config.BumpDueInterval / 60 / 60 / 24), 90)
        cmbBumpAction.InitValue(CInt(Config.BumpDueAction), 0)
        cmbCalAction.InitValue(CInt(Config.CalDueAction), 0)
        nudBumpReponse.InitValue(CInt(Config.BumpTestResponseTimeout), 30)
        nudBumpTime.InitValue(CInt(Config.BumpTestTime), 30)
        nudBumpLower.InitValue(CDec(Config.SmartBumpLower), 0D)
        nudBumpUpper.InitValue(CDec(Config.SmartBumpUpper), 0D)
        MyBase.Init()
    End Sub

    Public Overrides Sub InitStrings()
        MyBase.InitStrings()
        lblUnit1.Text = Device.Unit
        lblUnit2.Text = Device.Unit

        ' The item order must match the stored action codes, because SelectedIndex is read and
        ' written as the code itself.
        cmbBumpAction.Items.Clear()
        cmbBumpAction.Items.Add(LoadStr("None"))
        cmbBumpAction.Items.Add(LoadStr("Status_Nag"))
        cmbBumpAction.Items.Add(LoadStr("Status_Warning"))
        cmbBumpAction.Items.Add(LoadStr("Status_Fault"))

        cmbCalAction.Items.Clear()
        cmbCalAction.Items.Add(LoadStr("None"))
        cmbCalAction.Items.Add(LoadStr("Status_Nag"))
        cmbCalAction.Items.Add(LoadStr("Status_Warning"))
        cmbCalAction.Items.Add(LoadStr("Status_Fault"))
    End Sub

    ''' <summary>
    ''' This reads from the device passed in rather than from Device. Unlike Init, it keeps
    ''' fractional days through CDec.
    ''' </summary>
    Public Overrides Sub LoadConfig(ByVal dev As Renriren.Device.Device)
        Dim IQConf As Renriren.Device.IQ.ConfigurationData = CType(dev, Renriren.Device.IQ).IQConfiguration

        nudCalDue.Value = CDec(IQConf.CalDueInterval / 60 / 60 / 24)
        nudCalNag.Value = CDec(IQConf.CalNagInterval / 60 / 60 / 24)
        nudBumpDue.Value = CDec(IQConf.BumpDueInterval / 60 / 60 / 24)
        cmbBumpAction.SelectedIndex = CInt(IQConf.BumpDueAction)
        cmbCalAction.SelectedIndex = CInt(IQConf.CalDueAction)
        nudBumpReponse.Value = CDec(IQConf.BumpTestResponseTimeout)
        nudBumpTime.Value = CDec(IQConf.BumpTestTime)
        nudBumpLower.Value = CDec(IQConf.SmartBumpLower)
        nudBumpUpper.Value = CDec(IQConf.SmartBumpUpper)
    End Sub

    Public Overrides Sub ToDataStructure()
        ' Days are turned back into seconds, so 90 days becomes 7776000. Convert.ToUInt32 rounds a
        ' Decimal to the nearest whole number and throws OverflowException for negative or
        ' too-large values.
        Config.CalDueInterval = Convert.ToUInt32(nudCalDue.Value * 60 * 60 * 24)
        Config.CalNagInterval = Convert.ToUInt32(nudCalNag.Value * 60 * 60 * 24)
        Config.BumpDueInterval = Convert.ToUInt32(nudBumpDue.Value * 60 * 60 * 24)
        ' A SelectedIndex of -1, meaning nothing is selected, makes CUShort throw
        ' OverflowException.
        Config.BumpDueAction = CUShort(cmbBumpAction.SelectedIndex)
        Config.CalDueAction = CUShort(cmbCalAction.SelectedIndex)
        Config.BumpTestResponseTimeout = Convert.ToUInt16(nudBumpReponse.Value)
        Config.BumpTestTime = Convert.ToUInt16(nudBumpTime.Value)
        ' The thresholds go from Decimal to Single, so digits beyond Single precision can be lost.
        Config.SmartBumpLower = CSng(nudBumpLower.Value)
        Config.SmartBumpUpper = CSng(nudBumpUpper.Value)
    End Sub

    Public Overrides Sub ValidateData()
    End Sub

End Class
