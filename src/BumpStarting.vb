Imports Renriren.Device
Imports Renriren.Controls

Public Class BumpStarting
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

        ' start the background worker
        If Not bgwRun.IsBusy Then
            bgwRun.RunWorkerAsync()
        End If

    End Sub

#End Region

#Region "BackgroundWorkers"

    Protected Overridable Sub bgwRun_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwRun.DoWork

        Dim processState As UInt16 = 255

        e.Result = processState

        ' Poll every half second while the device reports state 1. The first other state is kept
        ' as the result.
        Do
            ' poll the device to get the current state of the calibrate / bump
            processState = ActiveDevice.GetProcessState(Container.Type)

            bgwRun.ReportProgress(ActiveDevice.StateTimeout)

            Threading.Thread.Sleep(500) ' 500milliseconds = 0.5 secs

        Loop While processState = 1

        e.Result = processState

    End Sub

    Private Sub bgwRun_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwRun.ProgressChanged

        prgStatus.Value = e.ProgressPercentage

    End Sub

    Private Sub bgwRun_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwRun.RunWorkerCompleted

        ' cast into this tools container type so we can access the default bump values
        Dim bumpData As BumpDataContainer = Container.Data

        Dim criteria As String = String.Empty
        Dim format As String
        ' Decimal places follow the range: 10 or less uses N2 (5 shows as "5.00"), up to 100 uses
        ' N1, and above that N0.
        Dim range As Single = bumpData.Range

        ' default the format
        If range <= 10 Then
            format = "N2"
        ElseIf range <= 100 Then
            format = "N1"
        Else
            format = "N0"
        End If

        ' set the bump criteria
        Select Case Container.Type
            Case FeatureType.BumpTest

                bumpData.BumpType = 0

                ' With range 50 and AlarmOne 20, polarity 0 gives "< 20.0" and any other polarity
                ' gives "> 20.0".
                If CType(ActiveDevice, IQ).IQConfiguration.Alarm1Polarity = 0 Then
                    criteria = "< "
                Else
                    criteria = "> "
                End If

                criteria += bumpData.AlarmOne.ToString(format)

            Case FeatureType.BUMPTEST_SMART

                bumpData.BumpType = 1

                criteria = CType(ActiveDevice, IQ).IQConfiguration.SmartBumpLower.ToString(format)
                criteria += " -> "
                criteria += CType(ActiveDevice, IQ).IQConfiguration.SmartBumpUpper.ToString(format)

        End Select

        ' The criteria are stored before the result is checked. For a type other than BumpTest or
        ' BUMPTEST_SMART they stay empty and BumpType is left unchanged.
        bumpData.BumpCriteria = criteria

        ' get the result
        Dim result As Integer = If(e.Error Is Nothing, CInt(e.Result), 255)

        ' State 2 is the state the running page keeps polling on, so it moves forward. Any other
        ' end state goes straight to the final page.
        Select Case result

            Case 2

                OnNextPage()

            Case Else

                OnFinalPage()

        End Select

    End Sub

#End Region

End Class
