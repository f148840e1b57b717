' Shows a live summary of an IRxx device. Init casts the page's Device to IRxx, sets the image,
' labels and section headers, fills the sections from data already held, and then starts a timer.
' Each timer tick or Refresh click runs a background worker that reads from the device off the UI
' thread. Its completion handler then rebuilds the Device, Sensor and Output sections on the UI
' thread. The First flag makes the first worker run also fetch identification data.
Imports Renriren.Controls
Imports Renriren.Device

Public Class sumIRxx
    Inherits Page

    Private irxx As IRxx
    ''' <summary>
    ''' Set True by Init and cleared by the first DoWork, so GetIDData runs once per Init while
    ''' GetMainOutput runs on every cycle.
    ''' </summary>
    Private First As Boolean

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Public Overrides Sub Init()

        MyBase.Init()

        ' Every later method uses irxx, so Init must run before the timer or Refresh can start the
        ' worker.
        irxx = DirectCast(Device, IRxx)

        'Display an image for the IRxx
        If irxx.Identifier = "IRmax" Then
            imgIRx.Image = Crowcon.Controls.AppGlobals.GetDeviceImage(Device.Type, Crowcon.Controls.AppGlobalsModule.ImageSize.ImageHuge, False) 'Using the Product type string, display device image
        Else
            imgIRx.Image = My.Resources.IRPlus
        End If

        lblXgardIQ.Text = irxx.Identifier

        ' Format info bar components
        btnRefresh.Image = If(ActiveColourTheme.IsDark,
            InvertImage(My.Resources.ic_refresh_black_18dp),
            My.Resources.ic_refresh_black_18dp)

        ' Initialise serial and version textboxes on info bar
        lblDeviceSerial.Text = Device.Serial
        lblDeviceVersion.Text = Device.Version

        ' Initialise page sections
        sectHost.InitHeader("Device")
        sectSensor.InitHeader("Sensor")
        sectOutput.InitHeader("Output")

        ' These first rows come from whatever the device object held before any read on this page.
        UpdateHost()
        UpdateSensor()

        First = True

        ' Started last, so the first tick already sees irxx set and First True.
        tmrUpdate.Start()

    End Sub

    Public Overrides Sub Deinit()
        MyBase.Deinit()
        ' A worker already running still completes, and its completion handler still updates the
        ' sections.
        tmrUpdate.Stop()
    End Sub

    Private Sub UpdateHost()

        sectHost.AddItem("Identification", irxx.IRxxConfiguration.Identification, False)
        sectHost.AddItem("DateOfManufacture", irxx.IRxxIdentification.DateOfManufacture.ToShortDateString, False)
        sectHost.AddItem("COMPort", irxx.COMPort, False)
        sectHost.AddItem("ModbusAddress", irxx.ModbusAddress.ToString, False)
        ' Like the image choice in Init, the Heater row is left out only for "IRmax".
        If irxx.Identifier <> "IRmax" Then sectHost.AddItem("Heater", irxx.HeaterEnabled, False)

    End Sub

    Private Sub UpdateSensor()

        ' Real readings need both a present IRmaxIModule and a non-virtual device; otherwise the
        ' rows show "---" placeholders.
        If irxx.IRmaxIModule IsNot Nothing AndAlso Not irxx.IsVirtual Then

            Dim sUnit As String = ""

            ' Only mA selects milliamps; any other AOutUnit value is labelled millivolts.
            If irxx.AOutUnit = AOutUnit.mA Then
                sUnit = LoadStr("UnitMilliamps")
            Else
                sUnit = LoadStr("UnitMillivolts")
            End If

            sectSensor.AddItem("Serial", irxx.IRxxIdentification.SensorSerial, False)
            sectSensor.AddItem("Version", irxx.IRxxIdentification.SensorVersion, False)
            sectSensor.AddItem("GasName", irxx.GasName, False)
            ' "F" formats with the current culture's decimal count, usually two, so a range of 100
            ' shows as "100.00" followed by the device unit.
            sectSensor.AddItem("SensorRange", irxx.IRxxIdentification.SensorRange.ToString("F") & " " & Device.Unit, False)
            sectSensor.AddItem("Configuration", irxx.IRxxIdentification.SensorConfigVersion.ToString, False)

            sectOutput.AddItem("GasReading", irxx.IRxxOperational.Value.ToString("F") & " " & Device.Unit, False)
            sectOutput.AddItem("AnalogueOutput", irxx.IRxxOperational.AnalogueOutputFeedback.ToString("F") & " " & sUnit, False)
            sectOutput.AddItem("SupplyVoltage", irxx.IRxxOperational.SupplyVoltage.ToString("F") & " " & LoadStr("UnitVolts"), False)
            sectOutput.AddItem("Temperature", GetTemperatureString(irxx.IRxxOperational.Temperature), False)
            sectOutput.AddItem("Obscuration", irxx.IRxxOperational.Obscuration.ToString("F") & " %", False)

        Else

            ' The placeholder branch writes six rows. Configuration, AnalogueOutput, SupplyVoltage
            ' and Obscuration get no placeholder here.
            sectSensor.AddItem("Serial", "---", False)
            sectSensor.AddItem("Version", "---", False)
            sectSensor.AddItem("GasName", "---", False)
            sectSensor.AddItem("SensorRange", "---", False)
            sectOutput.AddItem("Temperature", "---", False)

            sectOutput.AddItem("GasReading", "---", False)

        End If

    End Sub

    Private Sub bgwUpdate_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwUpdate.RunWorkerCompleted
        ' RunWorkerCompleted runs on the UI thread, so controls are updated here rather than in
        ' DoWork, which only talks to the device. A failed read shows its error in place of the reading.
        If e.Error IsNot Nothing Then
            ' On failure, the Host and Sensor rows are not rebuilt.
            sectOutput.AddItem("GasReading", e.Error.Message, True)
        Else
            UpdateHost()
            UpdateSensor()
        End If
        ' Re-enabled after either outcome, including runs started by the timer.
        btnRefresh.Enabled = True
    End Sub

    Private Sub tmrUpdate_Tick(sender As Object, e As EventArgs) Handles tmrUpdate.Tick
        ' A tick that finds the worker busy is skipped rather than queued, because RunWorkerAsync
        ' throws if the worker is already running.
        If Not bgwUpdate.IsBusy Then bgwUpdate.RunWorkerAsync()
    End Sub

    Private Sub bgwUpdate_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwUpdate.DoWork
        If First Then
            irxx.GetIDData()
            ' Cleared only after GetIDData returns, so if that call throws, the next run tries it
            ' again.
            First = False
        End If
        Device.GetMainOutput()
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        ' Get device data
        If Not bgwUpdate.IsBusy Then
            ' Stays disabled until RunWorkerCompleted enables it again.
            btnRefresh.Enabled = False
            bgwUpdate.RunWorkerAsync()
        End If
    End Sub

End Class
