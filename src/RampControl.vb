''' <summary>
''' Lets the user send a test ramp value to the active device's diagnostics feature, once or
''' repeatedly on a timer, and later clear it. Init sizes a trackbar and a numeric box to the sensor
''' range and picks a start value, and the two controls then mirror each other through
''' RampValueChanging. ApplyRamp, from the button or the timer, runs bgwRamp to write the mode and
''' then the value. Cancel stops the timer and runs bgwClearRamp, which waits for any ramp write
''' before setting the mode to None and calling OnCancel.
''' </summary>
Public Class RampControl
    Inherits Renriren.Controls.ToolPage

    Private Property RampType As Integer = Renriren.Device.ProcessMode.None
    Private Property RampValue As Single = 0.0
    Private Property RampValueChanging As Boolean = False

    Private Range As Single = 0.0

    Public Overrides Sub Init()
        MyBase.Init()

        btnRampApply.Enabled = True
        btnCancel.Enabled = True
        Range = ActiveDevice.Identification.SensorRange

        chkIncludeAlarmRelays.Visible = False

        ' Only show the alarm logic option for IQ devices
        chkIncludeAlarmRelays.Visible = ActiveDevice.Type = Renriren.Device.DeviceType.IQ

        ' Decimal places shrink as the range grows: a range of 5 shows 2 places, 50 shows 1, and
        ' 1000 shows none.
        Select Case Range
            Case Is < 10
                nudRamp.DecimalPlaces = 2
            Case Is < 100
                nudRamp.DecimalPlaces = 1
            Case Else
                nudRamp.DecimalPlaces = 0
        End Select

        ' Bounds run from a quarter of the range below zero to 125% of it, so a range of 100 gives
        ' -25 to 125.
        Dim rampMaxValue As Integer = ActiveDevice.Identification.SensorRange * 1.25
        Dim rampMinValue As Integer = ActiveDevice.Identification.SensorRange / 4 * -1
        lblRampMin.Text = (Range / 4 * -1).ToString & " " & ActiveDevice.Unit
        lblRampMax.Text = Math.Round(Range * 1.25).ToString & " " & ActiveDevice.Unit

        trkRamp.Minimum = rampMinValue : trkRamp.Maximum = rampMaxValue
        nudRamp.Minimum = rampMinValue : nudRamp.Maximum = rampMaxValue

        ' Oxygen sensors on IQ devices start at 20.9, and every other device or sensor starts at
        ' 0.
        Select Case ActiveDevice.Type
            Case Renriren.Device.DeviceType.IQ
                Select Case ActiveDevice.Identification.SensorType
                    Case Renriren.Device.IQ.SENSOR_TECH.SENSOR_TECH_OXY
                        nudRamp.Text = "20.9"
                        trkRamp.Value = New Decimal(20.9)
                    Case Else
                        nudRamp.Text = "0"
                        trkRamp.Value = New Decimal(0)
                End Select
            Case Else
                nudRamp.Text = "0"
                trkRamp.Value = New Decimal(0)
        End Select
        ' RampValue starts from the trackbar, so a first Apply sends the value shown.
        RampValue = Convert.ToSingle(trkRamp.Value)
    End Sub

    Private Sub trkRamp_ValueChanged() Handles trkRamp.ValueChanged
        ' Setting nudRamp.Value below raises nudRamp's TextChanged, which sets the trackbar back,
        ' so this flag stops the two handlers from calling each other in a loop.
        If RampValueChanging = True Then Exit Sub

        RampValueChanging = True

        ' Update RampValue and numericupdown control
        Dim val As Single = Convert.ToSingle(trkRamp.Value)
        RampValue = val
        nudRamp.Value = val

        RampValueChanging = False

    End Sub

    Private Sub nudRamp_TextChanged(sender As Object, e As EventArgs) Handles nudRamp.TextChanged
        If RampValueChanging = True Then Exit Sub
        RampValueChanging = True

        ' Check that ramp value text is a valid number
        Dim parsedValue As Decimal
        ' Decimal text such as "20.9" passes too, as the box shows decimals for small ranges.
        If Decimal.TryParse(nudRamp.Text, parsedValue) = False Then
            RampValueChanging = False
            Exit Sub
        End If

        ' Check that ramp value is within controls range
        If parsedValue < nudRamp.Minimum Or parsedValue > nudRamp.Maximum Then
            RampValueChanging = False
            Exit Sub
        End If

        ' Update RampValue and trackbar control
        RampValue = nudRamp.Text
        trkRamp.Value = parsedValue

        RampValueChanging = False
    End Sub

    Private Sub chkRampAuto_CheckedChanged(sender As Object, e As EventArgs) Handles chkRampAuto.CheckedChanged
        btnRampApply.Visible = Not chkRampAuto.Checked

        ' Auto mode hides the Apply button and lets the timer resend the value on each tick.
        tmrRamp.Enabled = chkRampAuto.Checked
    End Sub

    Private Sub tmrRamp_Tick(sender As Object, e As EventArgs) Handles tmrRamp.Tick
        ApplyRamp()
    End Sub

    Private Sub btnRampApply_Click(sender As Object, e As EventArgs) Handles btnRampApply.Click
        ApplyRamp()
    End Sub

    Private Sub ApplyRamp()
        ' A tick or click that comes while a write is still running is dropped, not queued.
        If bgwRamp.IsBusy = True Then Exit Sub
        btnRampApply.Enabled = False

        ' The checkbox picks the process mode, and it is shown only for IQ devices.
        If chkIncludeAlarmRelays.Checked = True Then
            RampType = Renriren.Device.ProcessMode.WithAlarmValues
        Else
            RampType = Renriren.Device.ProcessMode.Linear
        End If
        bgwRamp.RunWorkerAsync()

    End Sub

    Private Sub bgwRamp_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwRamp.DoWork
        e.Result = False

        ' AndAlso sends the value only after the mode was accepted, and the result is True only
        ' when both writes succeed.
        If ActiveDevice.SetProcessState(Renriren.Device.FeatureType.Diagnostics, RampType) _
             AndAlso ActiveDevice.SetProcessValue(Renriren.Device.FeatureType.Diagnostics, RampValue) Then
            e.Result = True
            Exit Sub
        End If
    End Sub

    Private Sub bgwRamp_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwRamp.RunWorkerCompleted
        ' An exception in DoWork counts as a failure, the same as a False result.
        Dim result As Boolean = e.Error Is Nothing AndAlso CBool(e.Result)

        btnRampApply.Enabled = True
        If result = False Then
            tmrRamp.Stop()
            ' Unchecking auto also turns the timer off and shows Apply again through
            ' chkRampAuto_CheckedChanged.
            chkRampAuto.Checked = False

            RenrirenMessageBox(LoadStr("RampStartFail"), "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
            Exit Sub
        End If

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        tmrRamp.Stop()

        ' The timer is stopped first so no new ramp write begins while the clear is waiting.
        If bgwClearRamp.IsBusy = False Then bgwClearRamp.RunWorkerAsync()
    End Sub

    Private Sub bgwClearRamp_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwClearRamp.DoWork
        ' A ramp write still running finishes first, so the clear is the last write the device gets.
        Do While bgwRamp.IsBusy : Threading.Thread.Sleep(10) : Loop

        e.Result = ActiveDevice.SetProcessState(Renriren.Device.FeatureType.Diagnostics, Renriren.Device.ProcessMode.None)

    End Sub

    Private Sub bgwClearRamp_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwClearRamp.RunWorkerCompleted
        ' OnCancel runs whatever the clear returned.
        OnCancel()
    End Sub

End Class
