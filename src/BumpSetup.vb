' A setup page where the radio choice sets Container.Type, defaulting to BUMPTEST. Continue starts
' a background worker that sets the process state for that type and then for BUMP. Only the first
' call's result decides whether the page advances or shows a failure message.
Imports Renriren.Device

Public Class BumpSetup

    Public Overrides Sub Init()
        MyBase.Init()

        radSpeedy.Checked = True

        Me.Container.Type = FeatureType.BUMPTEST
    End Sub

    Private Sub btnContinue_Click(sender As Object, e As EventArgs) Handles btnContinue.Click
        ' RunWorkerAsync throws if the worker is already running, so extra clicks are ignored.
        If Not bgwRun.IsBusy Then
            bgwRun.RunWorkerAsync()
        End If
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.OnCancel()
    End Sub
    Private Sub bgwRun_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwRun.DoWork
        e.Result = ActiveDevice.SetProcessState(Me.Container.Type, 1)

        ' Its return value is not used, so only the first call decides success.
        ActiveDevice.SetProcessState(FeatureType.BUMP, 1)
    End Sub

    Private Sub bgwRun_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwRun.RunWorkerCompleted
        ' AndAlso checks e.Error first, because reading e.Result after an exception would throw
        ' again.
        If e.Error Is Nothing AndAlso CBool(e.Result) Then
            Me.OnNextPage()
        Else
            RenrirenMessageBox(LoadStr("BumpFailedStart"), "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
        End If
    End Sub

    Private Sub radSpeedy_CheckedChanged(sender As Object, e As EventArgs) Handles radSpeedy.CheckedChanged
        Me.Container.Type = FeatureType.BUMPTEST
    End Sub

    Private Sub radSmart_CheckedChanged(sender As Object, e As EventArgs) Handles radSmart.CheckedChanged
        Me.Container.Type = FeatureType.BUMPTEST_SMART
    End Sub
End Class
