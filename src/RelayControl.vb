' Relay buttons record which relay to set and the state value, disable the control, and start
' bgwData on a background thread. The worker zeroes both relays and then writes the chosen state
' to one of them. The control is enabled again when the worker completes. Cancel zeroes both
' relays on a second worker and calls the base cancel handler.
Imports System.ComponentModel
Imports Renriren.Device

Public Class RelayControl

    ''' <summary>
    ''' 0 makes bgwData write the calibration relay and 1 the fault relay.
    ''' </summary>
    Private Mode As Integer = 0
    Private State As UShort = 0

    Private Sub btnAlarmBothOff_Click(sender As Object, e As EventArgs) Handles btnAlarmBothOff.Click
        SetRelayState(0, 1)
    End Sub

    Private Sub btnAlarmOne_Click(sender As Object, e As EventArgs) Handles btnAlarmOne.Click
        SetRelayState(0, 2)
    End Sub

    Private Sub btnAlarmTwo_Click(sender As Object, e As EventArgs) Handles btnAlarmTwo.Click
        SetRelayState(0, 3)
    End Sub

    Private Sub btnAlarmBothOn_Click(sender As Object, e As EventArgs) Handles btnAlarmBothOn.Click
        SetRelayState(0, 4)
    End Sub

    Private Sub btnFaultOff_Click(sender As Object, e As EventArgs) Handles btnFaultOff.Click
        SetRelayState(1, 1)
    End Sub

    Private Sub btnFaultOn_Click(sender As Object, e As EventArgs) Handles btnFaultOn.Click
        SetRelayState(1, 2)
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        If Not bgwCancel.IsBusy Then
            bgwCancel.RunWorkerAsync()
            MyBase.OnCancel()
        End If
    End Sub


    ''' <summary>
    ''' Mode and State are set before the worker starts because bgwData_DoWork reads them on the
    ''' worker thread.
    ''' </summary>
    Private Sub SetRelayState(ByVal m As Integer, ByVal val As UShort)
        Me.Enabled = False
        Mode = m
        State = val

        If Not bgwData.IsBusy Then
            bgwData.RunWorkerAsync()
        End If
    End Sub

    Private Sub bgwData_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwData.DoWork
        ' Both relays are cleared first, so Mode 1 with State 2 leaves the calibration relay at 0
        ' and the fault relay at 2.
        ActiveDevice.SetProcessState(FeatureType.CalibrationRelay, 0)
        ActiveDevice.SetProcessState(FeatureType.FaultRelay, 0)

        Select Case Mode
            Case 0
                e.Result = ActiveDevice.SetProcessState(FeatureType.CalibrationRelay, State)
            Case 1
                e.Result = ActiveDevice.SetProcessState(FeatureType.FaultRelay, State)
        End Select
    End Sub

    Private Sub bgwData_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwData.RunWorkerCompleted
        ' RunWorkerCompleted runs even when DoWork throws, so the control is enabled again either
        ' way.
        Me.Enabled = True
    End Sub

    Private Sub bgwCancel_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwCancel.DoWork
        ActiveDevice.SetProcessState(FeatureType.CalibrationRelay, 0)
        ActiveDevice.SetProcessState(FeatureType.FaultRelay, 0)
    End Sub
End Class
