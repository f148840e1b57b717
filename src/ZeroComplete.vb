' Finishes a zero calibration by having a background worker read the device's process state for
' the mode in Container.Type. When the zero succeeded or was already done, it records zero details
' on the device. The completion handler then turns the numeric code into a coloured result
' message.
Imports Renriren.Device
Imports Renriren.Controls
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.ComponentModel
Imports Renriren.MathsAddon
Imports Renriren.Device.IQ
Imports System.Drawing.Text
Imports System.Drawing.Imaging

Public Class ZeroComplete

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Overrides Sub Init()
        MyBase.Init()

        ' Removes the [RESULT] placeholder from the localized text so the intro shows no result,
        ' and lblPost starts empty.
        lblPreInfo.Text = LoadStr("ZeroComplete").Replace("[RESULT]", "")
        lblPost.Text = ""
    End Sub

    Protected Overrides Sub bgwData_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)

        'Get the state for the command which was just sent
        e.Result = ActiveDevice.GetProcessState(Container.Type)

        ' Only IRxx and IQSensor devices store zero details here; other types just return the
        ' state code.
        Select Case ActiveDevice.Type
            Case Crowcon.Device.DeviceType.IRxx
                'Clear cal info for these two results            
                If CInt(e.Result) = CAL_STATUS_ZERO.Success Or CInt(e.Result) = CAL_STATUS_ZERO.AlreadyCalibrated Then CType(ActiveDevice, IRxx).SetZeroDetails()
            Case Crowcon.Device.DeviceType.IQSensor
                'Clear cal info for these two results            
                If CInt(e.Result) = CAL_STATUS_ZERO.Success Or CInt(e.Result) = CAL_STATUS_ZERO.AlreadyCalibrated Then CType(ActiveDevice, IQSensor).SetCalProcessInfo(Container.Type, "Detector Pro", False)
        End Select

    End Sub

    Protected Overrides Sub bgwData_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)

        ' These defaults stay unless a listed device type yields a code, so any other type, or a
        ' failed cast of the result, shows the Error text in the error colour.
        Dim ResultStr As String = LoadStr("Error")
        Dim Success As Boolean = False

        Try
            Dim ResultCode As Integer = CInt(e.Result)

            Select Case ActiveDevice.Type
                Case Crowcon.Device.DeviceType.IQSensor, DeviceType.IRxx, DeviceType.IQ
                    Dim Status_Zero As CAL_STATUS_ZERO = ResultCode

                    If ResultCode = CAL_STATUS_ZERO.Success Then
                        Success = True
                        ResultStr = LoadStr("Success")
                    ElseIf ResultCode = CAL_STATUS_ZERO.AlreadyCalibrated Then
                        Success = True
                        ResultStr = LoadStr("Success") & ": " & LoadEStr(Status_Zero)
                    Else
                        ResultStr = LoadEStr(Status_Zero)
                    End If

            End Select

        Catch ex As Exception

        End Try

        lblResult.Text = ResultStr
        lblResult.ForeColor = If(Success, Color.ForestGreen, ActiveColourTheme.ErrorText)

    End Sub

End Class
