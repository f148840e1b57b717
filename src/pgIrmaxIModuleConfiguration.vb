Public Class pgIrmaxIModuleConfiguration
    Private ReadOnly Property IMod As Crowcon.Device.IRmaxIModule
        Get
            Return DirectCast(Device, Crowcon.Device.IRmaxIModule)
        End Get
    End Property

    Dim GasID As Integer = 0

    Dim OldKeepalive As Boolean

    Public Overrides Sub Init()
        ' The page stays disabled until bgwInit has read the configuration and re-enables it.
        Enabled = False

        ' Init the strings
        InitStrings()
        ' RunWorkerAsync throws InvalidOperationException if the worker is already running.
        If (Not bgwInit.IsBusy) Then bgwInit.RunWorkerAsync()
    End Sub

    Public Overrides Function WriteToActive() As Boolean
        ' This is probably only going to write one section, but the option
        ' to write more is available

        Progress = New Crowcon.Controls.dlgProgress()

        ' Disable the page until finished
        Enabled = False

        ' List of sections to write
        Sections = New List(Of Integer)

        ' iterate through the controls, validating and writing the changed sections
        For Each c In Controls
            If TypeOf c Is Crowcon.Controls.ConfigSection Then
                Dim b As Crowcon.Controls.ConfigSection = DirectCast(c, Crowcon.Controls.ConfigSection)
                ' Only visible sections with changes are written. TryToDataStructure copies their
                ' control values into the configuration before the section is queued.
                If ((b IsNot Nothing) AndAlso
                    (b.IsChanged = True) And (b.Visible = True)) Then

                    b.TryToDataStructure()
                    Sections.Add(b.SectionID)
                End If
            End If
        Next

        ' Initialise the progress bar / dialog
        Progress.InitProgress(Sections.Count, "WritingToDevice")

        OldKeepalive = AppSettings.KeepAlive
        If (Not bgwWrite.IsBusy = True) Then bgwWrite.RunWorkerAsync()

        Progress.ShowDialog()

        ' ShowDialog blocks until the dialog closes, so the re-read only starts after the write
        ' has reported its result.
        bgwInit.RunWorkerAsync()

        Return True
    End Function

    ' Asynchronous operations


    Private Sub bgwInit_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwInit.DoWork
        If (IMod.IsVirtual = True) Then
            e.Result = IMod.Configuration.ReadFromDatabase()
        Else
            e.Result = IMod.Configuration.ReadFromDevice()
        End If
    End Sub

    Private Sub bgwInit_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwInit.RunWorkerCompleted
        ' A failed read leaves the page disabled rather than showing what was held before.
        If e.Error IsNot Nothing OrElse Not CBool(e.Result) Then
            RenrirenMessageBox("Init read failure", "DEFAULT", System.Windows.Forms.MessageBoxButtons.OK, Nothing, False, "")
            Return
        End If
        TryInit(Prod)
        Enabled = True
    End Sub


    Private Sub bgwWrite_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwWrite.DoWork
        ' Section 5 first needs the gas characterisation set. If that fails, Result is -1 and the
        ' device write below is skipped.
        If (Sections.Contains(5)) Then
            If (IMod.SetGasCharacterisation(GasID, Nothing) = True) Then
                e.Result = 0
            Else
                e.Result = -1
            End If

        End If
        ' Without section 5, Result is still Nothing. CInt(Nothing) is 0, so the write goes ahead.
        If CInt(e.Result) = 0 Then

            ' Turn off the keepalive because it can cause the write commands to hang; the value
            ' saved before the write started is put back when it completes.
            AppSettings.KeepAlive = False

            ' bgwWrite is passed in so the write can report progress. This relies on
            ' WorkerReportsProgress being True.
            IMod.Configuration.WriteToDevice(Sections, bgwWrite)
            e.Result = IMod.Configuration.SaveResult

        End If

    End Sub


    Private Sub bgwWrite_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwWrite.RunWorkerCompleted
        'Turn the keepalive back on...

        Dim ProgressLabel As String = ""
        Dim ProgressStatus As Boolean = False

        AppSettings.KeepAlive = OldKeepalive
        Select Case If(e.Error Is Nothing, CInt(e.Result), -1)
            Case 0
                ProgressLabel = "FAILED_INVALIDSECTION"
            Case 1
                ProgressLabel = "SECTION_STATUS_CLOSED"
            Case 2
                ProgressLabel = "BUSY"
            Case 3
                ProgressLabel = "EEPROM_VERIFY"
            Case 4
                ProgressLabel = "SUCCESSFULLY_COMPLETE"
                ProgressStatus = True
            Case 5
                ProgressLabel = "Normal"
        End Select

        Progress.SetResult(ProgressLabel, ProgressStatus)
    End Sub

    Private Sub bgwWrite_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwWrite.ProgressChanged
        ' UserState must be a String or Nothing. Any other type makes CType throw.
        Progress.SetProgressMessage(CType(e.UserState, String), e.ProgressPercentage)
    End Sub


End Class
