' Presents the analog-output settings of an IRxx device as a configuration section. Init stores
' the device and its configuration object, sets up the numeric controls with arguments that depend
' on the device type, then fills them from that configuration. InitStrings labels the units as
' milliamps or millivolts. LoadConfig refreshes the controls from a device passed in.
' ToDataStructure writes the controls back into the object stored by Init, so Init must run first.
Imports Renriren.Controls
Imports Renriren.Device

Public Class confIRmaxAOut
    Inherits ConfigSection


    Dim IRmax As IRxx
    ''' <summary>
    ''' ToDataStructure writes into this object, the one cached by Init, whichever device LoadConfig
    ''' later reads.
    ''' </summary>
    Dim Config As IRxx.ConfigurationData

    ' initialise object
    Public Overrides Sub Init()

        IRmax = Device
        Config = IRmax.IRxxConfiguration

        ' setup to factory spec ranges (some models really unrestricted!)
        nudSignalRange.Setup(1, 25, 200)
        nudTimeout.Setup(0, 1, 15)
        nudObscuration.Setup(1, 5, 20)

        'Vivid models
        If IRmax.Type = DeviceType.Vivid Then
            nudPowerOn.Setup(0, -150, 0)
            nudInhibit.Setup(0, -150, 0)
            nudFault.Setup(0, -150, 0)
            nudWarning.Setup(0, -150, 0)
            nudLower.Setup(1, -5, 0)
            nudUpper.Setup(1, 100, 200)

            'Other models
        Else
            nudPowerOn.Setup(0, 1, 4)
            nudInhibit.Setup(0, 1, 4)
            nudFault.Setup(0, 1, 3)
            nudWarning.Setup(0, 1, 3)
            nudLower.Setup(1, 0, 4)
            nudUpper.Setup(1, 20, 24)
        End If

        ' set the up downs
        nudSignalRange.InitValue(Config.SignalRange, 100)
        nudTimeout.InitValue(Config.OutputHoldTimeout, 5)
        nudObscuration.InitValue(Config.ObscurationWarningLevel, 10)
        ' The level and limit controls pass their own Minimum as the second argument, so that
        ' value follows the Setup branch chosen above.
        nudPowerOn.InitValue(Config.PowerOnInhibitLevel, nudPowerOn.Minimum)
        nudInhibit.InitValue(Config.InhibitLevel, nudInhibit.Minimum)
        nudFault.InitValue(Config.FaultLevel, nudFault.Minimum)
        nudWarning.InitValue(Config.WarningLevel, nudWarning.Minimum)
        nudLower.InitValue(Config.OutputLimitLower, nudLower.Minimum)
        nudUpper.InitValue(Config.OutputLimitUpper, nudUpper.Minimum)

        ' The base Init runs last, after every control has been set up and seeded.
        MyBase.Init()

    End Sub

    Public Overrides Sub InitStrings()
        MyBase.InitStrings()
        lblUnit1.Text = Device.Unit

        ' Any unit other than mA shows millivolts. Labels 2, 3 and 5 to 8 follow the analog output
        ' unit, while lblUnit1 shows the device's own unit.
        If Device.AOutUnit = AOutUnit.mA Then
            LoadStr(lblUnit2, "UnitMilliamps", "", "")
            LoadStr(lblUnit3, "UnitMilliamps", "", "")
            LoadStr(lblUnit5, "UnitMilliamps", "", "")
            LoadStr(lblUnit6, "UnitMilliamps", "", "")
            LoadStr(lblUnit7, "UnitMilliamps", "", "")
            LoadStr(lblUnit8, "UnitMilliamps", "", "")
        Else
            LoadStr(lblUnit2, "UnitMillivolts", "", "")
            LoadStr(lblUnit3, "UnitMillivolts", "", "")
            LoadStr(lblUnit5, "UnitMillivolts", "", "")
            LoadStr(lblUnit6, "UnitMillivolts", "", "")
            LoadStr(lblUnit7, "UnitMillivolts", "", "")
            LoadStr(lblUnit8, "UnitMillivolts", "", "")
        End If

    End Sub

    ' read settings into form
    Public Overrides Sub LoadConfig(ByVal dev As Renriren.Device.Device)

        ' This local Config hides the field, so it reads from the device passed in, not from the
        ' one cached by Init.
        Dim Config As IRxx.ConfigurationData = CType(dev, IRxx).IRxxConfiguration

        ' load the controls from the live comms object
        nudSignalRange.Value = Config.SignalRange
        nudTimeout.Value = Config.OutputHoldTimeout
        nudObscuration.Value = Config.ObscurationWarningLevel
        nudInhibit.Value = Config.InhibitLevel
        nudFault.Value = Config.FaultLevel
        nudWarning.Value = Config.WarningLevel
        nudPowerOn.Value = Config.PowerOnInhibitLevel
        nudLower.Value = Config.OutputLimitLower
        nudUpper.Value = Config.OutputLimitUpper

    End Sub

    ' transfer form to data structure
    Public Overrides Sub ToDataStructure()

        ' update the live comms object from the form
        Config.SignalRange = nudSignalRange.Value
        ' Each control value is assigned straight to the matching field of the Config that Init
        ' cached.
        Config.OutputHoldTimeout = nudTimeout.Value
        Config.ObscurationWarningLevel = nudObscuration.Value
        Config.PowerOnInhibitLevel = nudPowerOn.Value
        Config.InhibitLevel = nudInhibit.Value
        Config.FaultLevel = nudFault.Value
        Config.WarningLevel = nudWarning.Value
        Config.OutputLimitLower = nudLower.Value
        Config.OutputLimitUpper = nudUpper.Value

    End Sub

    ' validate data
    Public Overrides Sub ValidateData()

    End Sub

End Class
