''' <summary>
''' Configuration page for an IQSensor. Init disables the page and starts bgwInit, which reads the
''' configuration from the database for virtual devices or from the device otherwise. It then hands
''' the result to the Prod section and re-enables the page. WriteToActive copies changed Prod values
''' into the configuration and runs bgwWrite behind a modal progress dialog that shows progress
''' messages and the mapped result code. It then rereads the configuration through bgwInit.
''' </summary>
Public Class pgIQSensorConfiguration
    Inherits Renriren.Controls.ConfigPage

    Public Overrides Sub Init()

        ' Stays disabled until bgwInit has read the configuration and re-enables it.
        Enabled = False

        Me.InitStrings()
        Me.InitLicensing()

        Gas.Visible = False

        If Not bgwInit.IsBusy Then bgwInit.RunWorkerAsync()
    End Sub


    Public Overrides Function WriteToActive() As Boolean

        Progress = New Renriren.Controls.dlgProgress()
        Enabled = False

        ' Edits reach the configuration object only here, before the background write, so that
        ' bgwWrite_DoWork sends the values the user entered.
        If Prod.IsChanged Then Prod.TryToDataStructure()

        Progress.InitProgress(2, "WritingToDevice")

        If Not bgwWrite.IsBusy Then bgwWrite.RunWorkerAsync()
        ' ShowDialog blocks until the dialog closes, so the reread below starts only after the
        ' write dialog is dismissed.
        Progress.ShowDialog()

        ' Reloads the configuration so that Prod shows what is now stored; the page stays disabled
        ' until that read completes.
        bgwInit.RunWorkerAsync()

        Return True
    End Function


    Private Sub bgwInit_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwInit.DoWork
        ' e.Result carries the read's Boolean success to bgwInit_RunWorkerCompleted.
        If Device.IsVirtual Then
            e.Result = Device.Configuration.ReadFromDatabase
        Else
            e.Result = Device.Configuration.ReadFromDevice
        End If
    End Sub

    Private Sub bgwInit_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwInit.RunWorkerCompleted
        ' A failed read leaves the page disabled rather than showing what was held before.
        If e.Error IsNot Nothing OrElse Not CBool(e.Result) Then
            RenrirenMessageBox("Init read failure", "DEFAULT", System.Windows.Forms.MessageBoxButtons.OK, Nothing, False, "")
            Return
        End If
        MyBase.TryInit(Prod)
        Enabled = True
    End Sub

    Private Sub bgwWrite_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwWrite.DoWork
        Dim dev As Renriren.Device.IQSensor = CType(Device, Renriren.Device.IQSensor)

        ' e.Result is set only when WriteToDevice reports failure; with no changes, nothing is
        ' written.
        If Prod.IsChanged Then

            ' Passing bgwWrite lets WriteToDevice report progress, which bgwWrite_ProgressChanged
            ' forwards to the dialog.
            If Not dev.IQSensorConfiguration.WriteToDevice(Nothing, bgwWrite) Then
                e.Result = Renriren.Device.IQ.LAST_ERROR.IQ_ERROR_SOFTWARE_ERROR
                Exit Sub
            End If

        End If
    End Sub

    Private Sub bgwWrite_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwWrite.ProgressChanged
        Progress.SetProgressMessage(CType(e.UserState, String), e.ProgressPercentage)
    End Sub

    Private Sub bgwWrite_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwWrite.RunWorkerCompleted
        Dim ResultString As String = ""
        Dim Success As Boolean = False

        If e.Error IsNot Nothing Then
            ' An exception thrown in DoWork arrives here as e.Error and reports failure without
            ' going through the result-code mapping.
            Progress.SetResult("Failed_Software_Error", False)
            Exit Sub
        End If

        ' A code with no matching Case leaves ResultString empty and Success False.
        Select Case CType(e.Result, Renriren.Device.IQ.LAST_ERROR)
            Case Renriren.Device.IQ.LAST_ERROR.IQ_ERROR_SOFTWARE_ERROR
                ResultString = "Failed_Software_Error"

            Case Renriren.Device.IQ.LAST_ERROR.IQ_ERROR_INVALID_SECTION
                ResultString = "Failed_InvalidSection"

            Case Renriren.Device.IQ.LAST_ERROR.IQ_ERROR_NO_SECTIONS
                ResultString = "Failed_NoSections"

            Case Renriren.Device.IQ.LAST_ERROR.IQ_SUCCESS
                ResultString = "Successfully_Complete"
                Success = True

            Case Renriren.Device.IQ.LAST_ERROR.IQ_ERROR_NOT_OPEN
                ResultString = "Failed_NotOpen"

            Case Renriren.Device.IQ.LAST_ERROR.IQ_ERROR_NOT_VERIFIED
                ResultString = "Failed_NotVerified"

        End Select

        Progress.SetResult(ResultString, Success)

    End Sub

End Class
