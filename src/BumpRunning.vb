Imports Renriren.Device
Imports Renriren.Controls

Public Class BumpRunning
    Inherits ToolPage


#Region "Methods"
    '''<summary>
    ''' OnInit override for tool pages
    ''' </summary>
    ''' <remarks>Derived classes should override to provide any form initialisation.</remarks>
    Public Overrides Sub Init()

        ' initialise the base
        MyBase.Init()

        ' initialise the progress
        prgStatus.Value = 0
        prgStatus.Max = 100

        ' Init can run again while a poll is still going, and RunWorkerAsync throws if the worker
        ' is busy.
        If Not bgwRun.IsBusy Then
            bgwRun.RunWorkerAsync()
        End If

    End Sub

#End Region

#Region "BackgroundWorkers"

    Protected Overridable Sub bgwRun_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwRun.DoWork

        Dim processState As UInt16 = 255

        e.Result = processState

        ' Poll every half second while the device reports state 2. The first other state ends the
        ' loop and becomes the worker result.
        Do
            ' poll the device to get the current state of the calibrate / bump
            processState = ActiveDevice.GetProcessState(Container.Type)

            bgwRun.ReportProgress(ActiveDevice.StateTimeout)

            Threading.Thread.Sleep(500) ' 500milliseconds = 0.5 secs

        Loop While processState = 2

        e.Result = processState

    End Sub

    Private Sub bgwRun_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwRun.ProgressChanged

        prgStatus.Value = e.ProgressPercentage

    End Sub

    Private Sub bgwRun_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwRun.RunWorkerCompleted

        ' The page moves on whatever state ended the loop, because the result is not checked here.
        OnNextPage()

    End Sub

#End Region

End Class
