' Shows the result of a calibration on a pass/fail page. The data worker reads the process state,
' and when that state is 0 it also records calibration details on the device. The completed
' handler turns the state into a success or failure message and saves it to the container data.
' The Finish button first releases the device's IO latch on its own worker, and only after that
' succeeds does it pass control to the base class's finish handling.
Imports Renriren.Controls
Imports Renriren.Device

Public Class CalibrateComplete
    Inherits ToolPageCompletePassFail


#Region "Finish Button"


    ''' <summary>
    ''' Runs the latch write off the UI thread so that the base finish runs only after the write
    ''' completes.
    ''' </summary>
    Private WithEvents bgwFinish As New System.ComponentModel.BackgroundWorker

#End Region


    Public Overrides Sub Init()
        MyBase.Init()
        ' The loaded text contains literal \n sequences, which are turned into real line breaks;
        ' the [RESULT] placeholder is blanked.
        lblPreInfo.Text = AppGlobalsModule.LoadStr("CalComplete").Replace("\n", Environment.NewLine).Replace("[RESULT]", "")
        lblPost.Text = Environment.NewLine & AppGlobalsModule.LoadStr("PurgeInfo")
    End Sub

    Protected Overrides Sub bgwData_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        e.Result = ActiveDevice.GetProcessState(Container.Type)

        ' Calibration details are written only when the state is 0. For IR100 and any unlisted
        ' type, the worker just returns the state.
        Select Case ActiveDevice.Type
            Case Renriren.Device.DeviceType.IRxx, Renriren.Device.DeviceType.HT4
                If CType(e.Result, Integer) = 0 Then CType(ActiveDevice, IRxx).SetCalDetails()

            Case Renriren.Device.DeviceType.IQSensor
                If CType(e.Result, Integer) = 0 Then CType(ActiveDevice, IQSensor).SetCalProcessInfo(Container.Type, "Detectors Pro", False)

            Case Renriren.Device.DeviceType.IR100

        End Select
    End Sub
    Protected Overrides Sub bgwData_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        Dim strResult As String = AppGlobalsModule.LoadStr("Error")
        Dim bolSuccess As Boolean = False

        Try
            ' If the worker failed, reading e.Result throws, and CInt throws on a non-numeric
            ' result. The empty Catch then leaves the Error text and failure colour in place and
            ' does not update Container.Data.Result.
            Dim intResult As Integer = CInt(e.Result)
            If Container.Data IsNot Nothing Then Container.Data.Result = intResult

            Select Case ActiveDevice.Type

                ' Only these types get a verdict; IR100 and any other type keep the Error text,
                ' even for state 0. A state of 0 shows Success in green. A nonzero state shows the
                ' Failed text followed by that value's CAL_STATUS_CAL name.
                Case Renriren.Device.DeviceType.IQ, Renriren.Device.DeviceType.IRxx, Renriren.Device.DeviceType.HT4, Renriren.Device.DeviceType.IQSensor, Renriren.Device.DeviceType.Profusion
                    If intResult = 0 Then
                        bolSuccess = True
                        strResult = AppGlobalsModule.LoadStr("Success")
                    Else
                        strResult = AppGlobalsModule.LoadStr("Failed") & ": " & AppGlobalsModule.LoadEStr(CType(intResult, IQ.CAL_STATUS_CAL))
                    End If

            End Select

        Catch ex As Exception

        End Try

        lblResult.Text = strResult
        lblResult.ForeColor = If(bolSuccess, Color.ForestGreen, AppGlobalsModule.ActiveColourTheme.ErrorText)
        ' The container is written whether or not a verdict was reached.
        If Container.Data IsNot Nothing Then Container.WriteData()

    End Sub
    Protected Overrides Sub btnFinish_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        If Not bgwFinish.IsBusy Then bgwFinish.RunWorkerAsync()

    End Sub

    Private Sub bgwFinish_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwFinish.DoWork

        ActiveDevice.SetProcessState(FeatureType.IOLatch, 0)

    End Sub
    ''' <summary>
    ''' On error the page stays open and shows the Error text. Otherwise the base finish handler
    ''' runs, receiving this handler's sender and completed-event arguments.
    ''' </summary>
    Private Sub bgwFinish_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwFinish.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            lblResult.Text = AppGlobalsModule.LoadStr("Error")
            lblResult.ForeColor = AppGlobalsModule.ActiveColourTheme.ErrorText
            Return
        End If
        MyBase.btnFinish_Click(sender, e)

    End Sub

End Class
