' Shows live details of an IQ gas transmitter on a page and keeps them current in the background.
' Init fills the fixed labels and section headers, draws the sections once from the data already
' held, and starts a timer. Each tick runs a background worker that reads from the device:
' identification data on the first pass after Init or a manual refresh, and the main output on
' every pass. The worker's completion handler redraws all sections through PopulateData and swaps
' between the normal and greyed device picture. The First flag is shared between the UI thread,
' which sets it, and the worker, which clears it.
Imports System.ComponentModel
Imports Renriren.Device.AppGlobals
Imports Renriren.Controls.AppGlobalsModule
Public Class sumIQTransmitter
    Inherits Renriren.Controls.Page

    Private iq As Renriren.Device.IQ
    ''' <summary>
    ''' True when the next worker pass must also call GetIDData. Init and the refresh button set it
    ''' and DoWork clears it, so identification data is read once per start or manual refresh, not
    ''' on every tick.
    ''' </summary>
    Private First As Boolean

    Private Property DeviceImage As Image = My.Resources.XgardIQ_Stainless_256
    ''' <summary>
    ''' Property initialisers run in declaration order, so DeviceImage already holds its picture
    ''' when it is greyed here; declaring this one first would pass Nothing to GreyScaleImage.
    ''' </summary>
    Private Property DisabledDeviceImage As Image = GreyScaleImage(DeviceImage)

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        iq = Device

        lblName.Text = Renriren.Controls.AppGlobalsModule.GetFriendlyName(iq.Type)


        ' A virtual device shows a "Configuration" caption in place of "Serial" and hides both
        ' version labels.
        lblSerial.Text = LoadStr(If(iq.IsVirtual, "Configuration", "Serial"))
        lblVersion.Visible = Not iq.IsVirtual
        lblDeviceVersion.Visible = Not iq.IsVirtual

        lblDeviceSerial.Text = iq.Serial
        lblDeviceVersion.Text = iq.Version

        sectTransmitter.InitHeader("Main")
        sectSensor.InitHeader("Sensor")
        sectDisplay.InitHeader("Display")
        sectOutput.InitHeader("Output")
        sectStatus.InitHeader("Status")
        sectCalBump.InitHeader("CalibrationBump")

        ' Fills the sections from the values already held so the page is not blank before the
        ' first background read finishes.
        PopulateData()

        btnRefresh.Image = My.Resources.ic_refresh_black_18dp
        ' Set before the timer starts so the first tick's pass also reads identification data.
        First = True

        tmrUpdate.Start()
    End Sub

    Public Overrides Sub Deinit()
        MyBase.Deinit()
        ' Only the timer is stopped; a pass already running is not cancelled, so its completion
        ' handler still runs.
        tmrUpdate.Stop()
    End Sub


    Private Sub tmrUpdate_Tick(sender As Object, e As EventArgs) Handles tmrUpdate.Tick
        ' RunWorkerAsync throws while the worker is busy, so ticks that come during a slow read
        ' are skipped, not queued.
        If Not bgwUpdate.IsBusy Then
            bgwUpdate.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Runs on a worker thread and touches no controls. An exception from either read reaches
    ''' RunWorkerCompleted as e.Error.
    ''' </summary>
    Private Sub bgwUpdate_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwUpdate.DoWork
        If First Then
            iq.GetIDData()
            First = False
        End If
        Device.GetMainOutput()
    End Sub

    Private Sub UpdateTransmitter()
        sectTransmitter.AddItem("Serial", iq.Serial, False)
        sectTransmitter.AddItem("Version", iq.Version, False)
        sectTransmitter.AddItem("DateOfManufacture", iq.IQIdentification.DateOfManufacture.ToString("dd/MMM/yyyy"), False)
        sectTransmitter.AddItem("COMPort", iq.COMPort, False)
        sectTransmitter.AddItem("BaudRate", iq.BaudRate.ToString, False)
        sectTransmitter.AddItem("ModbusAddress", iq.ModbusAddress.ToString, False)
        ' The module value's text is used as the resource key, so the shown yes/no wording comes
        ' from LoadStr.
        sectTransmitter.AddItem("HARTPresent", LoadStr(iq.IQIdentification.ModuleHART.ToString), False)
        sectTransmitter.AddItem("RelaysPresent", LoadStr(iq.IQIdentification.ModuleRelay.ToString), False)
    End Sub

    Private Sub UpdateDisplay()
        ' Unlike the sensor section, no placeholder rows are added when there is no display data
        ' or the device is virtual.
        If iq.IQDisplay IsNot Nothing AndAlso Not iq.IsVirtual Then
            sectDisplay.AddItem("Serial", iq.IQDisplay.Serial, False)
            sectDisplay.AddItem("Version", iq.IQDisplay.Version, False)
        End If
    End Sub

    Private Sub UpdateSensor()

        ' The sensor type row is added in every case, even for virtual devices; the raw value is
        ' cast to SENSOR_TECH so LoadEStr can look up its text.
        sectSensor.AddItem("Type", LoadEStr(CType(iq.IQIdentification.SensorType, Renriren.Device.IQ.SENSOR_TECH)), False)

        If iq.IQSensor IsNot Nothing AndAlso Not iq.IsVirtual Then
            sectSensor.AddItem("Serial", iq.IQSensor.Serial, False)
            sectSensor.AddItem("Version", iq.IQSensor.Version, False)
            sectSensor.AddItem("GasName", iq.IQIdentification.SensorDisplayName, False)
            ' With format "F" under a culture using two decimals, a range of 100 and units "ppm"
            ' gives "0 - 100.00 ppm".
            sectSensor.AddItem("SensorRange", "0 - " & iq.IQIdentification.SensorRange.ToString("F") & " " & iq.IQIdentification.SensorDisplayUnits, False)
            sectSensor.AddItem("NumberOfGasSets", iq.IQIdentification.SensorNumberCrossCal.ToString, False)
            sectSensor.AddItem("Temperature", GetTemperatureString(iq.IQOperational.TemperatureSensor), False)

            ' This method also writes the first three Output rows, in both branches, before
            ' UpdateOutput adds the rest of that section.
            sectOutput.AddItem("SignalRange", iq.IQConfiguration.SignalRange.ToString("F") & " " & iq.IQIdentification.SensorDisplayUnits, False)
            sectOutput.AddItem("GasReading", iq.IQOperational.Value.ToString("F") & " " & iq.IQIdentification.SensorDisplayUnits, False)
            sectOutput.AddItem("MaxGasReading", iq.IQOperational.MaxValue.ToString("F") & " " & iq.IQIdentification.SensorDisplayUnits, False)

            ' The third argument is True once the due date is today or already past.
            sectCalBump.AddItem("CalibrationDueDate", CalcDate(iq.CalDueDate).ToString("dd/MMM/yyyy"), CalcDate(iq.CalDueDate) <= Date.Today)
            sectCalBump.AddItem("CalibrationNagDate", CalcDate(iq.IQIdentification.CalNagDate).ToString("dd/MMM/yyyy"), CalcDate(iq.IQIdentification.CalNagDate) <= Date.Today)
            If (iq.IQConfiguration.BumpDueAction > 0) Then
                sectCalBump.AddItem("BumpDueDate", CalcDate(iq.BumpDueDate).ToString("dd/MMM/yyyy"), CalcDate(iq.BumpDueDate) <= Date.Today)
            End If

            ' Times earlier than this fixed cutoff are shown as "---" in place of a date and a
            ' name.
            If CalcDate(iq.IQIdentification.LastZeroTime) < New Date(2010, 1, 1) Then
                sectCalBump.AddItem("LastZero", "---", False)
                sectCalBump.AddItem("LastZeroBy", "---", False)
            Else
                sectCalBump.AddItem("LastZero", CalcDate(iq.IQIdentification.LastZeroTime).ToString("dd/MMM/yyyy"), False)
                sectCalBump.AddItem("LastZeroBy", iq.IQIdentification.LastZeroBy.ToString, False)
            End If

            If CalcDate(iq.IQIdentification.LastCalTime) < New Date(2010, 1, 1) Then
                sectCalBump.AddItem("LastCalibration", "---", False)
                sectCalBump.AddItem("LastCalibrationBy", "---", False)
            Else
                sectCalBump.AddItem("LastCalibration", CalcDate(iq.IQIdentification.LastCalTime).ToString("dd/MMM/yyyy"), False)
                sectCalBump.AddItem("LastCalibrationBy", iq.IQIdentification.LastCalBy.ToString, False)
            End If


            If iq.IQConfiguration.BumpDueAction <> 0 Then
                ' The raw times are compared before any cutoff check, so equal bump and
                ' calibration times show "not tested since last calibration" even when both fall
                ' before the cutoff.
                If iq.IQIdentification.LastCalTime = iq.IQIdentification.LastBumpTime Then
                    sectCalBump.AddItem("LastBump", LoadStr("NotTestedSinceLastCal"), False)
                    sectCalBump.AddItem("LastBumpBy", "---", False)
                Else
                    If CalcDate(iq.IQIdentification.LastBumpTime) < New Date(2010, 1, 1) Then
                        sectCalBump.AddItem("LastBump", "---", False)
                        sectCalBump.AddItem("LastBumpBy", "---", False)
                    Else
                        sectCalBump.AddItem("LastBump", CalcDate(iq.IQIdentification.LastBumpTime).ToString("dd/MMM/yyyy"), False)
                        sectCalBump.AddItem("LastBumpBy", iq.IQIdentification.LastBumpBy.ToString, False)
                    End If
                End If
            End If
        Else
            ' Virtual devices or missing sensor data get "---" rows for every key the other branch
            ' fills, with the same bump condition.
            sectSensor.AddItem("Serial", "---", False)
            sectSensor.AddItem("Version", "---", False)
            sectSensor.AddItem("GasName", "---", False)
            sectSensor.AddItem("SensorRange", "---", False)
            sectSensor.AddItem("NumberOfGasSets", "---", False)
            sectSensor.AddItem("Temperature", "---", False)

            sectOutput.AddItem("SignalRange", "---", False)
            sectOutput.AddItem("GasReading", "---", False)
            sectOutput.AddItem("MaxGasReading", "---", False)

            sectCalBump.AddItem("CalibrationDueDate", "---", False)
            sectCalBump.AddItem("CalibrationNagDate", "---", False)
            If (iq.IQConfiguration.BumpDueAction > 0) Then
                sectCalBump.AddItem("BumpDueDate", "---", False)
            End If
            sectCalBump.AddItem("LastZero", "---", False)
            sectCalBump.AddItem("LastZeroBy", "---", False)
            sectCalBump.AddItem("LastCalibration", "---", False)
            sectCalBump.AddItem("LastCalibrationBy", "---", False)
            If (iq.IQConfiguration.BumpDueAction > 0) Then
                sectCalBump.AddItem("LastBump", "---", False)
                sectCalBump.AddItem("LastBumpBy", "---", False)
            End If
        End If
    End Sub

    Private Sub UpdateOutput()
        sectOutput.AddItem("AnalogueOutputFeedback", iq.IQOperational.AnalogueOutputFeedback.ToString("F") & " " & LoadStr("UnitMilliamps"), False)
        sectOutput.AddItem("SupplyVoltage", iq.IQOperational.SupplyVoltage.ToString("F") & " " & LoadStr("UnitVolts"), False)
        sectOutput.AddItem("AOutMode", iq.AOutMode.ToString, False)
    End Sub

    Private Sub UpdateStatus()
        ' Each flag is True for any value above zero, so zero counts as the normal state; the
        ' status value is cast to STATUS for LoadEStr.
        sectStatus.AddItem("Status", LoadEStr(CType(iq.IQOperational.Status, Renriren.Device.IQ.STATUS)), iq.IQOperational.Status > 0)
        sectStatus.AddItem("AlarmOne", GetAlarmStateString(iq.IQOperational.Alarm1State), iq.IQOperational.Alarm1State > 0)
        sectStatus.AddItem("AlarmTwo", GetAlarmStateString(iq.IQOperational.Alarm2State), iq.IQOperational.Alarm2State > 0)
    End Sub

    ''' <summary>
    ''' This handler runs back on the UI thread, so the sections are refilled here and not in
    ''' DoWork. It runs after every pass, including timer ones, and restores the button that a
    ''' manual refresh changed. The picture is restored after a good read and stays grey after a
    ''' failed one.
    ''' </summary>
    Private Sub bgwUpdate_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwUpdate.RunWorkerCompleted
        btnRefresh.Enabled = True
        If e.Error IsNot Nothing Then
            imgIQ.BackgroundImage = DisabledDeviceImage
            Return
        End If
        PopulateData()
        imgIQ.BackgroundImage = DeviceImage
    End Sub

    Private Sub PopulateData()
        ' Called from Init and after each good pass; UpdateSensor comes before UpdateOutput
        ' because it adds the Output section's first rows.
        UpdateTransmitter()
        UpdateSensor()
        UpdateDisplay()
        UpdateOutput()
        UpdateStatus()
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        ' A click during a timer pass does nothing, so the button never starts a second worker.
        If Not bgwUpdate.IsBusy Then
            ' The picture stays grey and the button disabled until RunWorkerCompleted restores
            ' them.
            imgIQ.BackgroundImage = DisabledDeviceImage
            btnRefresh.Enabled = False
            ' Set only while the worker is idle, so this pass re-reads identification data as well
            ' as the main output.
            First = True
            bgwUpdate.RunWorkerAsync()
        End If
    End Sub
End Class
