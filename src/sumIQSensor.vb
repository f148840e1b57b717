''' <summary>
''' Shows one IQ sensor device as a page: identification and calibration/bump history in fixed
''' sections, and gas reading, maximum reading, temperature and status refreshed on a timer. Init
''' binds the page's Device to iqs, writes the static rows with "---" placeholders for live values,
''' then starts the timer. Each tick runs bgwRefresh, which reads the main output off the UI thread;
''' its completion handler writes the live rows, or the error text into Status. The refresh button
''' runs bgwInit to re-read identification and then redraws every row.
''' </summary>
Public Class sumIQSensor
    Inherits Renriren.Controls.Page

    ''' <summary>
    ''' Set from Device in Init; PopulateData and every handler read it, so none of them can run
    ''' before Init.
    ''' </summary>
    Private iqs As Renriren.Device.IQSensor
    Private Property DeviceImage As Image = My.Resources.XgardIQSensor_256_2
    Private Property DisabledDeviceImage As Image

    Sub New()
        MyBase.New()
        ' Derived once from DeviceImage so the greyed picture is ready when a re-read starts.
        DisabledDeviceImage = AppGlobalsModule.GreyScaleImage(DeviceImage)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Overrides Sub Init()
        MyBase.Init()

        lblName.Text = Renriren.Controls.AppGlobalsModule.GetFriendlyName(MyBase.Device.Type)
        ' Virtual devices label this row "Configuration" and hide both version labels.
        lblSerial.Text = AppGlobalsModule.LoadStr(If(MyBase.Device.IsVirtual, "Configuration", "Serial"))
        lblVersion.Visible = Not MyBase.Device.IsVirtual
        lblDeviceVersion.Visible = Not MyBase.Device.IsVirtual

        lblDeviceSerial.Text = MyBase.Device.Serial
        lblDeviceVersion.Text = MyBase.Device.Version

        ' Must come before PopulateData below, which reads every value through iqs.
        iqs = Device

        sectSensor.InitHeader("Sensor")
        sectOutput.InitHeader("Output")
        sectCalBump.InitHeader("CalibrationBump")

        PopulateData()
        btnRefresh.Image = My.Resources.ic_refresh_black_18dp
        ' Started only after the placeholder rows exist, so the first tick has rows to fill.
        tmrRefresh.Start()

    End Sub

    ''' <summary>
    ''' Writes the identification and history rows; live rows get "---" until PopulateLiveData
    ''' passes the same keys with real values.
    ''' </summary>
    Private Sub PopulateData()

        sectSensor.AddItem("Serial", iqs.Serial, False)
        sectSensor.AddItem("Version", iqs.Version, False)
        sectSensor.AddItem("DateOfManufacture", iqs.IQSensorIdentification.DateOfManufacture.ToString("dd/MMM/yyyy"), False)
        sectSensor.AddItem("Type", AppGlobalsModule.LoadEStr(CType(iqs.IQSensorIdentification.SensorType, Renriren.Device.IQ.SENSOR_TECH)), False)
        sectSensor.AddItem("GasName", iqs.GasName, False)
        sectSensor.AddItem("SensorRange", "0 - " & iqs.IQSensorIdentification.SensorRange.ToString("F") + iqs.Unit, False)
        sectSensor.AddItem("NumberOfGasSets", iqs.IQSensorIdentification.NumberCrossCal.ToString, False)
        sectSensor.AddItem("Status", "---", False)

        sectOutput.AddItem("GasReading", "---", False)
        sectOutput.AddItem("MaxGasReading", "---", False)
        sectOutput.AddItem("Temperature", "---", False)

        ' A converted date before 1 Jan 2010 counts as never recorded, so both the date and the
        ' "by" row show "---".
        If Renriren.Device.AppGlobals.CalcDate(iqs.IQSensorIdentification.LastZeroTime) < #1/1/2010# Then
            sectCalBump.AddItem("LastZero", "---", False)
            sectCalBump.AddItem("LastZeroBy", "---", False)
        Else
            sectCalBump.AddItem("LastZero", Renriren.Device.AppGlobals.CalcDate(iqs.IQSensorIdentification.LastZeroTime).ToString("dd/MMM/yyyy"), False)
            sectCalBump.AddItem("LastZeroBy", iqs.IQSensorIdentification.LastZeroBy.ToString(), False)
        End If

        If Renriren.Device.AppGlobals.CalcDate(iqs.IQSensorIdentification.LastCalTime) < #1/1/2010# Then
            sectCalBump.AddItem("LastCalibration", "---", False)
            sectCalBump.AddItem("LastCalibrationBy", "---", False)
        Else
            sectCalBump.AddItem("LastCalibration", Renriren.Device.AppGlobals.CalcDate(iqs.IQSensorIdentification.LastCalTime).ToString("dd/MMM/yyyy"), False)
            sectCalBump.AddItem("LastCalibrationBy", iqs.IQSensorIdentification.LastCalBy.ToString(), False)
        End If

        ' Compares the raw timestamps before conversion, and this branch wins over the 2010 check.
        ' For example, if both values are zero, the row reads NotTestedSinceLastCal rather than
        ' "---".
        If iqs.IQSensorIdentification.LastCalTime = iqs.IQSensorIdentification.LastBumpTime Then
            sectCalBump.AddItem("LastBump", AppGlobalsModule.LoadStr("NotTestedSinceLastCal"), False)
            sectCalBump.AddItem("LastBumpBy", "---", False)
        Else
            If Renriren.Device.AppGlobals.CalcDate(iqs.IQSensorIdentification.LastBumpTime) < #1/1/2010# Then
                sectCalBump.AddItem("LastBump", "---", False)
                sectCalBump.AddItem("LastBumpBy", "---", False)
            Else
                sectCalBump.AddItem("LastBump", Renriren.Device.AppGlobals.CalcDate(iqs.IQSensorIdentification.LastBumpTime).ToString("dd/MMM/yyyy"), False)
                sectCalBump.AddItem("LastBumpBy", iqs.IQSensorIdentification.LastBumpBy.ToString(), False)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Stopping the timer means no new refresh run is started after the page is deinitialised.
    ''' </summary>
    Public Overrides Sub Deinit()
        MyBase.Deinit()

        tmrRefresh.Stop()

    End Sub

    Private Sub bgwRefresh_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwRefresh.DoWork

        ' Runs on the worker thread and only fetches output; no control is touched here.
        Device.GetMainOutput()

    End Sub

    Private Sub bgwRefresh_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwRefresh.RunWorkerCompleted

        ' On failure only Status changes, flagged True; the output rows keep their last values.
        If e.Error IsNot Nothing Then
            sectSensor.AddItem("Status", e.Error.Message, True)
            Return
        End If

        PopulateLiveData()

    End Sub

    Private Sub PopulateLiveData()

        ' The flag is true for any status above zero, matching the True passed on the error path.
        sectSensor.AddItem("Status", AppGlobalsModule.LoadEStr(CType(iqs.IQSensorOperational.Status, Renriren.Device.IQ.STATUS)), iqs.IQSensorOperational.Status > 0)

        sectOutput.AddItem("GasReading", iqs.IQSensorOperational.Value.ToString("F") + iqs.Unit, False)
        sectOutput.AddItem("MaxGasReading", iqs.IQSensorOperational.MaxValue.ToString("F") + iqs.Unit, False)
        sectOutput.AddItem("Temperature", AppGlobalsModule.GetTemperatureString(iqs.IQSensorOperational.Temperature), False)

    End Sub

    Private Sub tmrRefresh_Tick(sender As Object, e As System.EventArgs) Handles tmrRefresh.Tick

        ' Skips the tick while a read is still running, so device reads never overlap.
        If Not bgwRefresh.IsBusy Then bgwRefresh.RunWorkerAsync()

    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As System.EventArgs) Handles btnRefresh.Click

        ' Repeated clicks during a re-read do nothing; the greyed image and disabled button are
        ' undone when the re-read completes.
        If Not bgwInit.IsBusy Then
            imgIQ.BackgroundImage = DisabledDeviceImage

            btnRefresh.Enabled = False
            bgwInit.RunWorkerAsync()
        End If

    End Sub

    Private Sub bgwInit_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwInit.DoWork

        ' Re-reads identification on the worker thread; the rows are redrawn only in the
        ' completion handler.
        iqs.IQSensorIdentification.ReadFromDevice()

    End Sub

    Private Sub bgwInit_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwInit.RunWorkerCompleted

        If e.Error IsNot Nothing Then
            ' A failed re-read leaves every row as it was.
            RenrirenMessageBox(e.Error.Message)
        Else
            PopulateData()
            ' Redraws the live rows from the values iqs already holds, since PopulateData reset
            ' them to "---".
            PopulateLiveData()
        End If

        ' Runs on success and on failure, so the button and image always return to normal.
        btnRefresh.Enabled = True
        imgIQ.BackgroundImage = DeviceImage

    End Sub

End Class
