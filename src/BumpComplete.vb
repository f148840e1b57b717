' Shows the result of a bump test. On entry it starts two background workers side by side. One
' reads the device's identification, bump due date, temperature and result into the container
' data, then shows a pass or error verdict. The other polls the process state to drive the purge
' progress bar until polling stops. The Finish button runs a third worker that writes the closing
' process and latch states to the device, and calls OnCancel only if those writes succeed.
Imports Renriren.Controls
Imports Renriren.Device

Public Class BumpComplete

    ''' <summary>
    ''' Resets the bar to a 0–100 range and blanks the [RESULT] placeholder before the workers
    ''' start. The IsBusy checks stop a repeated Init from restarting a worker that is still
    ''' running, since RunWorkerAsync throws in that case.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        prgStatus.Value = 0
        prgStatus.Max = 100
        lblPurge.Visible = True

        lblInfo.Text = AppGlobalsModule.LoadStr("BumpComplete").Replace("[RESULT]", "")

        If Not bgwData.IsBusy Then bgwData.RunWorkerAsync()
        If Not bgwRun.IsBusy Then bgwRun.RunWorkerAsync()

    End Sub

    ''' <summary>
    ''' Clicks made while the finish worker is still running are ignored.
    ''' </summary>
    Private Sub btnFinish_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFinish.Click

        If Not bgwFinish.IsBusy Then bgwFinish.RunWorkerAsync()

    End Sub


    ''' <summary>
    ''' Polls the device every half second and forwards its StateTimeout as the progress value. Only
    ''' states 3 and 4 keep the loop going; any other state ends it, and the completed handler then
    ''' fills the bar.
    ''' </summary>
    Private Sub bgwRun_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwRun.DoWork
        Dim intPurgeStatus As UShort = 255
        e.Result = intPurgeStatus

        Do
            intPurgeStatus = ActiveDevice.GetProcessState(Container.Type)
            bgwRun.ReportProgress(ActiveDevice.StateTimeout)

            System.Threading.Thread.Sleep(500)
        Loop While (intPurgeStatus = 3 _
                    Or intPurgeStatus = 4)

    End Sub

    Private Sub bgwRun_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwRun.ProgressChanged

        prgStatus.Value = e.ProgressPercentage

    End Sub

    ''' <summary>
    ''' Runs on the UI thread after polling stops, and fills the bar whatever value was last
    ''' reported.
    ''' </summary>
    Private Sub bgwRun_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwRun.RunWorkerCompleted

        prgStatus.Value = prgStatus.Max
        prgStatus.Text = AppGlobalsModule.LoadStr("PurgeComplete")
        lblPurge.Visible = False
        prgStatus.Refresh()

    End Sub

    ''' <summary>
    ''' Sets the container's process to state 3, then writes 0 to the IO latch. If the first call
    ''' throws, the latch write is skipped, and the exception reaches the completed handler as
    ''' e.Error.
    ''' </summary>
    Private Sub bgwFinish_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwFinish.DoWork

        ActiveDevice.SetProcessState(Container.Type, 3)
        ActiveDevice.SetProcessState(FeatureType.IOLatch, 0)

    End Sub

    ''' <summary>
    ''' Only a clean finish calls OnCancel. After a failure the page stays open, showing the Error
    ''' text in the failure colour.
    ''' </summary>
    Private Sub bgwFinish_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwFinish.RunWorkerCompleted

        If e.Error IsNot Nothing Then
            lblResult.Text = AppGlobalsModule.LoadStr("Error")
            lblResult.ForeColor = AppGlobalsModule.ActiveColourTheme.ErrorText
            Return
        End If

        OnCancel()

    End Sub


    ''' <summary>
    ''' The identification read runs first, ahead of the bump due date and temperature reads. The
    ''' device's process value for the container type becomes the integer result used by the
    ''' completed handler.
    ''' </summary>
    Private Sub bgwData_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwData.DoWork

        CType(ActiveDevice, IQ).IQIdentification.ReadFromDevice()
        CType(Container.Data, BumpDataContainer).BumpDue = Renriren.Device.AppGlobals.CalcDate(CType(ActiveDevice, IQ).BumpDueDate)
        CType(Container.Data, BumpDataContainer).Temperature = CType(ActiveDevice, IQ).IQOperational.TemperatureSensor

        e.Result = ActiveDevice.GetProcessValue(Container.Type)

    End Sub

    Private Sub bgwData_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwData.RunWorkerCompleted

        ' Starts from the Error text and a failed state. e.Result is copied into the container
        ' only when the worker raised no error, because reading it after a failure would throw.
        Dim strResult As String = AppGlobalsModule.LoadStr("Error")
        Dim bolSuccess As Boolean = False
        If Container.Data IsNot Nothing AndAlso e.Error Is Nothing Then
            Container.Data.Result = CType(e.Result, Integer)
        End If

        Select Case ActiveDevice.Type

            Case Renriren.Device.DeviceType.IQ
                If e.Error Is Nothing Then
                    strResult = AppGlobalsModule.LoadEStr(CType(CType(e.Result, Integer), IQ.BUMP_RESULT))
                    ' Only a Pass result counts as a pass. Other device types keep the Error text in
                    ' the failure colour.
                    bolSuccess = (CType(e.Result, Integer) = IQ.BUMP_RESULT.Pass)
                End If

        End Select


        lblResult.Text = strResult
        lblResult.ForeColor = If(bolSuccess, Color.ForestGreen, AppGlobalsModule.ActiveColourTheme.ErrorText)

        ' The container is written even after a failure. In that case its Result keeps whatever
        ' value it held before.
        If Container.Data IsNot Nothing Then Container.WriteData()

    End Sub


End Class
