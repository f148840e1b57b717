' Lets the user choose sink or source mode for analog output calibration, runs the device calls on
' a background worker, then moves to the next page on success or shows a failure message. Sink
' passes 1 and source passes 0 as the worker argument. The worker sets the AOutCal process state
' to that value, then switches the container to Calibration and starts it with state 1.
Imports Renriren.Controls
Imports Renriren.Device

Public Class AOutSetup
    Inherits ToolPage

    Public Overrides Sub InitStrings()
        MyBase.InitStrings()

        Me.lblCurrent.Text = LoadStr("AOutCurrent").Replace(
                                "[CURRENT]", LoadEStr(ActiveDevice.AOutMode))
    End Sub

    Private Sub btnSink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSink.Click
        ' Clicks while the worker is busy are ignored, because RunWorkerAsync throws on a busy
        ' BackgroundWorker.
        If Not bgwRun.IsBusy Then
            bgwRun.RunWorkerAsync(1)
        End If
    End Sub

    Private Sub btnSource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSource.Click
        If Not bgwRun.IsBusy Then
            bgwRun.RunWorkerAsync(0)
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        MyBase.OnCancel()
    End Sub

    Private Sub bgwRun_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwRun.DoWork
        ' The result stays False unless the first device call succeeds; the second call's return
        ' then becomes the result.
        e.Result = False

        If ActiveDevice.SetProcessState(FeatureType.AOutCal, CUShort(e.Argument)) Then
            ' This must run before the next line, which passes Container.Type to the device.
            Container.Type = FeatureType.Calibration

            'Record result
            e.Result = ActiveDevice.SetProcessState(Container.Type, 1US)
        End If
    End Sub

    Private Sub bgwRun_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwRun.RunWorkerCompleted
        ' If DoWork threw, reading e.Result would raise an exception, so AndAlso checks e.Error
        ' first.
        If e.Error Is Nothing AndAlso CBool(e.Result) Then
            MyBase.OnNextPage()
        Else
            RenrirenMessageBox(LoadStr("CalFailedStart"), "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
        End If
    End Sub

End Class
