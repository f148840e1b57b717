' A settings panel for the analog output of an IRxx device that moves values between numeric
' controls and the device's configuration data. Init captures the device and its configuration,
' sets the control ranges by device type, then fills the controls from that configuration.
' InitStrings attaches unit labels, and LoadConfig fills the same controls from another device's
' configuration. ToDataStructure writes the control values back into the configuration captured by
' Init, so Init must run first. The two I Module controls are read and written only while they are
' visible.
Imports Renriren.Device

Public Class confIRxxAOut

    Dim IRmax As IRxx
    Dim Config As IRxx.ConfigurationData

    Public ReadOnly Property IModuleChanged As Boolean
        Get
            ' Uses Or rather than OrElse, so both controls are queried; the result is True if
            ' either I Module value has been edited.
            Return Me.nudImodObsFault.IsChanged Or Me.nudImodObsWarning.IsChanged
        End Get
    End Property

    Public Overrides Sub Init()
        MyBase.Init()
        Me.InitStrings()

        ' CType throws InvalidCastException if the base device is not an IRxx; the Config captured
        ' next is the object that ToDataStructure later writes into.
        Me.IRmax = CType(MyBase.Device, IRxx)
        Me.Config = Me.IRmax.IRxxConfiguration

        'setup controls
        Me.nudSignalRange.Setup(1, 25, 200)

        Me.nudTimeout.Setup(0, 30, 1800)
        Me.nudObscuration.Setup(1, 0, 100)

        ' Compact devices get ranges from -150 to 0 for the four level controls and -5 to 0 for
        ' the lower limit, while other types use small positive ranges, so the ranges depend on
        ' the device type.
        If Me.IRmax.Type = DeviceType.Compact Then

            Me.nudPowerOn.Setup(0, -150, 0)
            Me.nudInhibit.Setup(0, -150, 0)
            Me.nudFault.Setup(0, -150, 0)
            Me.nudWarning.Setup(0, -150, 0)
            Me.nudLower.Setup(1, -5, 0)
            Me.nudUpper.Setup(1, 100, 200)
        Else

            Me.nudPowerOn.Setup(0, 1, 4)
            Me.nudInhibit.Setup(0, 1, 4)
            Me.nudFault.Setup(0, 1, 3)
            Me.nudWarning.Setup(0, 1, 3)
            Me.nudLower.Setup(1, 0, 6)
            Me.nudUpper.Setup(1, 20, 28)
        End If

        'load fields
        Me.nudSignalRange.InitValue(Me.Config.SignalRange, 100)
        ' The fallback passed here is the control's own Minimum, which was set by the
        ' type-specific Setup calls above, so Setup must run before InitValue.
        Me.nudTimeout.InitValue(Me.Config.OutputHoldTimeout, Me.nudTimeout.Minimum)
        Me.nudObscuration.InitValue(Me.Config.ObscurationWarningLevel, 10)

        'levels
        Me.nudPowerOn.InitValue(Me.Config.PowerOnInhibitLevel, Me.nudPowerOn.Minimum)
        Me.nudInhibit.InitValue(Me.Config.InhibitLevel, Me.nudInhibit.Minimum)
        Me.nudFault.InitValue(Me.Config.FaultLevel, Me.nudFault.Minimum)
        Me.nudWarning.InitValue(Me.Config.WarningLevel, Me.nudWarning.Minimum)

        Me.nudLower.InitValue(Me.Config.OutputLimitLower, Me.nudLower.Minimum)
        Me.nudUpper.InitValue(Me.Config.OutputLimitUpper, Me.nudUpper.Minimum)

        'clear I Module configs
        Me.nudImodObsFault.InitValue(Me.Config.IModuleObscurationFault, 90)
        Me.nudImodObsWarning.InitValue(Me.Config.IModuleObscurationWarning, 75)
    End Sub

    Public Overrides Sub InitStrings()
        MyBase.InitStrings()

        Dim unit As String
        ' Only the resource key is picked here; the output limit and level controls share it,
        ' while signal range and obscuration use the device's own Unit string.
        If MyBase.Device.AOutUnit = Renriren.Device.AOutUnit.Milliamps Then
            unit = "UnitMilliamps"
        Else
            unit = "UnitMillivolts"
        End If

        Me.nudSignalRange.UnitString = MyBase.Device.Unit
        Me.nudLower.UnitString = LoadStr(unit)
        Me.nudUpper.UnitString = LoadStr(unit)
        Me.nudTimeout.UnitString = LoadStr("UnitSeconds")
        Me.nudObscuration.UnitString = MyBase.Device.Unit
        Me.nudFault.UnitString = LoadStr(unit)
        Me.nudWarning.UnitString = LoadStr(unit)
        Me.nudInhibit.UnitString = LoadStr(unit)
        Me.nudPowerOn.UnitString = LoadStr(unit)
        Me.nudImodObsWarning.UnitString = "%"
        Me.nudImodObsFault.UnitString = "%"

    End Sub

    Public Overrides Sub LoadConfig(ByVal dev As Renriren.Device.Device)
        ' Reads from the device that is passed in, not from the cached Config, so loading changes
        ' only the controls.
        Dim config As IRxx.ConfigurationData = CType(dev, IRxx).IRxxConfiguration

        Me.nudSignalRange.Value = config.SignalRange
        Me.nudTimeout.Value = config.OutputHoldTimeout
        Me.nudObscuration.Value = config.ObscurationWarningLevel
        Me.nudInhibit.Value = config.InhibitLevel
        Me.nudFault.Value = config.FaultLevel
        Me.nudWarning.Value = config.WarningLevel
        Me.nudPowerOn.Value = config.PowerOnInhibitLevel
        Me.nudLower.Value = config.OutputLimitLower
        Me.nudUpper.Value = config.OutputLimitUpper

        If Me.nudImodObsFault.Visible Then
            Me.nudImodObsFault.Value = config.IModuleObscurationFault
        End If
        If Me.nudImodObsWarning.Visible Then
            Me.nudImodObsWarning.Value = config.IModuleObscurationWarning
        End If

    End Sub

    Public Overrides Sub ToDataStructure()
        'map fields back onto data structure
        Me.Config.SignalRange = Me.nudSignalRange.Value
        ' CUInt is needed for the unsigned timeout field and would throw on a negative value.
        Me.Config.OutputHoldTimeout = CUInt(Me.nudTimeout.Value)
        Me.Config.ObscurationWarningLevel = Me.nudObscuration.Value

        Me.Config.PowerOnInhibitLevel = Me.nudPowerOn.Value
        Me.Config.InhibitLevel = Me.nudInhibit.Value
        Me.Config.FaultLevel = Me.nudFault.Value
        Me.Config.WarningLevel = Me.nudWarning.Value

        Me.Config.OutputLimitLower = Me.nudLower.Value
        Me.Config.OutputLimitUpper = Me.nudUpper.Value

        ' When hidden, the I Module fields keep whatever values Config already held.
        If Me.nudImodObsFault.Visible Then
            Me.Config.IModuleObscurationFault = Me.nudImodObsFault.Value
        End If
        If Me.nudImodObsWarning.Visible Then
            Me.Config.IModuleObscurationWarning = Me.nudImodObsWarning.Value
        End If


    End Sub

    Public Overrides Sub ValidateData()
    End Sub
End Class
