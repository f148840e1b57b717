' Moves the MB address, baud rate, parity and delay settings of an IRxx configuration in and out
' of four controls. Init casts the device and keeps its configuration object. LoadConfig fills the
' controls from any device passed in. ToDataStructure writes the control values back into the kept
' object.
Imports Renriren.Device

Public Class confIRxxComms
    Inherits Crowcon.Controls.ConfigSection

    Private IRmax As IRxx
    Private Config As IRxx.ConfigurationData

    Public Overrides Sub Init()
        MyBase.Init()
        InitStrings()
        ' Config is set only here, so ToDataStructure depends on Init having run first.
        Me.IRmax = CType(Device, IRxx)
        Config = Me.IRmax.IRxxConfiguration
        nudMBAddress.InitValue(CInt(Config.MBAddress), 1)
        cmbBaudRate.InitValue(CInt(Config.MBBaudRate), 0)
        cmbParity.InitValue(CInt(Config.MBParity), 0)
        nudDelay.InitValue(CInt(Config.MBDelay), 50)
    End Sub

    Public Overrides Sub InitStrings()
        MyBase.InitStrings()

        ' Clearing first keeps a repeated call from duplicating the parity entries.
        cmbParity.Items.Clear()
        cmbParity.Items.Add(LoadStr("None"))
        cmbParity.Items.Add(LoadStr("Even"))
        cmbParity.Items.Add(LoadStr("Odd"))

        nudDelay.UnitString = LoadStr("UnitMilliSeconds")
    End Sub

    Public Overrides Sub LoadConfig(ByVal dev As Crowcon.Device.Device)
        Dim conf = CType(dev, IRxx).IRxxConfiguration
        nudMBAddress.Value = conf.MBAddress
        ' Baud rate and parity are stored as list positions, so parity 1 selects the second item,
        ' Even.
        cmbBaudRate.SelectedIndex = conf.MBBaudRate
        cmbParity.SelectedIndex = conf.MBParity
        nudDelay.Value = conf.MBDelay
    End Sub

    Public Overrides Sub ToDataStructure()
        ' CUShort rounds a fractional value and throws OverflowException outside 0 to 65535.
        Config.MBAddress = CUShort(nudMBAddress.Value)
        Config.MBBaudRate = CUShort(cmbBaudRate.SelectedIndex)
        Config.MBParity = CUShort(cmbParity.SelectedIndex)
        Config.MBDelay = CUShort(nudDelay.Value)
    End Sub

    Public Overrides Sub ValidateData()
    End Sub
End Class
