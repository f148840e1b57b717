' Keeps three alarm threshold spin controls in step with an IRxx device's configuration. Init
' caches the device and its configuration and fills the controls, LoadConfig refreshes them from
' another device, and ToDataStructure writes them back, so Init must run first.
Imports Renriren.Device
Public Class confIRmaxAlarm
    Private IRmax As IRxx
    Private Config As IRxx.ConfigurationData

    Public Overrides Sub Init()
        IRmax = CType(Device, IRxx)
        Config = IRmax.IRxxConfiguration

        nudOnThresh1.InitValue(Config.Alarm1, 10)
        nudOnThresh2.InitValue(Config.Alarm2, 20)
        nudOnThresh3.InitValue(Config.Alarm3, 30)
        MyBase.Init()
    End Sub

    Public Overrides Sub InitStrings()
        MyBase.InitStrings()
        lblUnit1.Text = Device.Unit
        lblUnit2.Text = Device.Unit
        lblUnit3.Text = Device.Unit
    End Sub

    Public Overrides Sub LoadConfig(ByVal dev As Crowcon.Device.Device)
        ' The implicit narrowing fails at run time if dev is not an IRxx.
        Dim ir As IRxx = dev
        Dim conf As IRxx.ConfigurationData = ir.IRxxConfiguration

        nudOnThresh1.Value = conf.Alarm1
        nudOnThresh2.Value = conf.Alarm2
        nudOnThresh3.Value = conf.Alarm3
    End Sub

    Public Overrides Sub ToDataStructure()
        ' Writes to the configuration cached by Init, not to the device given to LoadConfig.
        Config.Alarm1 = nudOnThresh1.Value
        Config.Alarm2 = nudOnThresh2.Value
        Config.Alarm3 = nudOnThresh3.Value
    End Sub

    Public Overrides Sub ValidateData()

    End Sub
End Class
