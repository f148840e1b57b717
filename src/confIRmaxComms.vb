' Settings page that moves the device's MB address, baud rate, parity and delay between form
' controls and its configuration object. Init caches that object and fills the controls,
' LoadConfig refills them from a given device, and ToDataStructure writes them back, so Init must
' run first.
Imports Renriren.Controls

Imports Renriren.Device
Imports Renriren.Device.IRxx

Public Class confIRmaxComms

    Private IRmax As IRxx
    Private Config As ConfigurationData

    Public Overrides Sub Init()
        IRmax = Device
        Config = IRmax.IRxxConfiguration

        nudMBAddress.InitValue(Config.MBAddress, 1)

        cmbBaudRate.InitValue(Config.MBBaudRate, 0)
        cmbParity.InitValue(Config.MBParity, 0)

        nudDelay.InitValue(Config.MBDelay, 50)

        Call MyBase.Init()
    End Sub

    Public Overrides Sub InitStrings()
        Call MyBase.InitStrings()

        ' Populate the cmbParity box.
        cmbParity.Items.Clear()
        ' Order matters, because stored parity values 0, 1 and 2 select None, Even and Odd by
        ' index.
        cmbParity.Items.Add(LoadStr("None"))
        cmbParity.Items.Add(LoadStr("Even"))
        cmbParity.Items.Add(LoadStr("Odd"))
    End Sub

    ''' <summary>
    ''' Reads from the device passed in, not the cached Config; CType throws if dev is not an IRxx.
    ''' </summary>
    Public Overrides Sub LoadConfig(ByVal dev As Renriren.Device.Device)
        ' Load with configuration from the device.

        Dim configIRmaxComms As Renriren.Device.IRxx.ConfigurationData = CType(dev, IRxx).IRxxConfiguration

        nudMBAddress.Value = configIRmaxComms.MBAddress

        cmbBaudRate.SelectedIndex = configIRmaxComms.MBBaudRate
        cmbParity.SelectedIndex = configIRmaxComms.MBParity

        nudDelay.Value = configIRmaxComms.MBDelay
    End Sub

    Public Overrides Sub ToDataStructure()
        ' Write local data from the form to the stored control structure.

        Config.MBAddress = nudMBAddress.Value

        ' SelectedIndex is -1 when nothing is selected, and -1 is stored unchanged.
        Config.MBBaudRate = cmbBaudRate.SelectedIndex
        Config.MBParity = cmbParity.SelectedIndex

        Config.MBDelay = nudDelay.Value

    End Sub

    Public Overrides Sub ValidateData()
    End Sub

End Class
