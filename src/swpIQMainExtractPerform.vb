' Reads data from the active IQ device on a service-wizard page using background workers: first
' identification and configuration, then, if requested, the event and detector logs. Init starts
' the configuration worker, and its completion either starts the log seek or finishes the page.
' The log path seeks the event log, then the detector log, then reads entries and waits for the
' logging object's WriteCompleted event. Logging events are marshalled to the UI thread before
' they touch controls. Success and failure end in HandleComplete, which records the result and
' shows Next or Retry.
Imports Renriren.Controls
Imports Renriren.Device
Imports Renriren.Device.IQ
Imports System.ComponentModel

Public Class swpIQMainExtractPerform
    Inherits ServiceWizardPage

    ' Read the configuration data first then we can read the log data.
    ' Configuration data is straight forward to read
    ' Reading the log data requires a seek first, this will inform us of the number of log entries present

    Public Property PageResult As Boolean = False
    ''' <summary>
    ''' Must be set before Init. Init starts work only when Config is set, and the log stage follows
    ''' only a successful configuration read.
    ''' </summary>
    Public ConfigOptions As wzdIQMain.ConfigOptions

    ''' <summary>
    ''' WithEvents lets the Handles clauses below receive the seek, read and write events from the
    ''' device's logging object. Init rebinds it each time it runs.
    ''' </summary>
    Private WithEvents Logging As LoggingData
    ''' <summary>
    ''' Names the log the current seek targets. bgwLogSeek_DoWork reads it, and the seek-completed
    ''' handler moves it from the event log to the detector log.
    ''' </summary>
    Private SeekType As SEEK_TYPE = SEEK_TYPE.None

    Public Sub New(wzd As ServiceWizard)
        MyBase.New(wzd)
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Also the Retry entry point. It hides the button and locks the home button until
    ''' HandleComplete unlocks them.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()

        Dim cIQ As IQ = ActiveDevice
        Logging = cIQ.IQLogging

        btnNext.Visible = False
        Wizard.LockHomeButton(True)

        tlpConfig.Visible = ConfigOptions.Config
        tlpEvent.Visible = ConfigOptions.Logs

        If ConfigOptions.Config Then
            StartConfig()
        End If
    End Sub

    Private Sub StartConfig()
        prgConfig.Mode = ProgressBar.ProgressBarMode.Indeterminate
        bgwConfig.RunWorkerAsync()
    End Sub

    Private Sub bgwConfig_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwConfig.DoWork
        e.Result = False
        Dim cIQ As IQ = ActiveDevice
        ' AndAlso reads configuration only after identification succeeds. If either returns False,
        ' Result stays False and the page reports failure.
        If cIQ.IQIdentification.ReadFromDevice() AndAlso cIQ.IQConfiguration.ReadFromDevice() Then
            e.Result = True
        End If
    End Sub

    Private Sub bgwConfig_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwConfig.RunWorkerCompleted
        ' An exception in DoWork appears as e.Error, and reading e.Result would rethrow it, so the
        ' error is checked first.
        If e.Error Is Nothing AndAlso CBool(e.Result) Then
            prgConfig.Mode = ProgressBar.ProgressBarMode.Determinate
            prgConfig.Value = prgConfig.Max
            prgConfig.Text = LoadStr("Completed")
            prgConfig.Refresh()

            If ConfigOptions.Logs Then
                StartLogs()
            Else
                HandleComplete(True)
            End If
        Else
            prgConfig.Text = LoadStr("Failed")
            prgConfig.Refresh()
            HandleComplete(False)
        End If
    End Sub

    Private Sub StartLogs()
        prgEvent.Mode = ProgressBar.ProgressBarMode.Indeterminate
        prgEvent.Text = LoadStr("Seeking")
        SeekType = SEEK_TYPE.TYPE_EVENTLOG
        bgwLogSeek.RunWorkerAsync()
    End Sub

    Private Sub bgwLogSeek_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwLogSeek.DoWork
        Dim cIQ As IQ = ActiveDevice
        ' Completion arrives through Logging.SeekCompleted rather than this worker's own completed
        ' event, so that handler drives the next step.
        cIQ.IQLogging.PerformSeek(SeekType, 0)
    End Sub

    Private Sub Logging_SeekCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles Logging.SeekCompleted
        ' Raised from a worker thread. Invoke re-enters this method on the UI thread, and Exit Sub
        ' keeps the worker-thread call away from the controls.
        If Me.InvokeRequired Then
            Me.Invoke(New SeekCompleteInvoke(AddressOf Logging_SeekCompleted), sender, e) : Exit Sub
        End If

        If e.Error IsNot Nothing Then
            prgEvent.Text = LoadStr("Failed")
            prgEvent.Refresh()
            HandleComplete(False)
            Exit Sub
        End If

        Dim cIQ As IQ = ActiveDevice

        ' The two seeks run in sequence. After the detector-log seek, SeekCount sets the bar
        ' maximum; for example, 250 entries gives Max 250 before reading starts.
        If SeekType = SEEK_TYPE.TYPE_EVENTLOG Then
            SeekType = SEEK_TYPE.TYPE_DETECTORLOG
            bgwLogSeek.RunWorkerAsync()
        Else
            prgEvent.Mode = ProgressBar.ProgressBarMode.Determinate
            prgEvent.Value = 0
            prgEvent.Text = LoadStr("Reading")
            prgEvent.Max = CInt(cIQ.IQLogging.SeekCount)
            bgwLogRead.RunWorkerAsync()
        End If
    End Sub

    Private Sub bgwLogRead_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwLogRead.DoWork
        Dim cIQ As IQ = ActiveDevice
        cIQ.IQLogging.PerformRead()
    End Sub

    Private Sub Logging_ReadUpdated(sender As Object, e As ProgressChangedEventArgs) Handles Logging.ReadUpdated
        If Me.InvokeRequired Then
            Me.Invoke(New ReadUpdatedInvoke(AddressOf Logging_ReadUpdated), sender, e) : Exit Sub
        End If

        ' Each update adds ProgressPercentage to the bar rather than setting it, so it acts as a
        ' per-update count.
        prgEvent.Value += e.ProgressPercentage
    End Sub

    Private Sub Logging_ReadCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles Logging.ReadCompleted
        If Me.InvokeRequired Then
            Me.Invoke(New ReadCompleteInvoke(AddressOf Logging_ReadCompleted), sender, e) : Exit Sub
        End If

        ' The bar spins while the data is saved; the final state comes from WriteCompleted.
        prgEvent.Mode = ProgressBar.ProgressBarMode.Indeterminate
        prgEvent.Text = LoadStr("Saving")
    End Sub

    Private Sub Logging_WriteCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles Logging.WriteCompleted
        If Me.InvokeRequired Then
            Me.Invoke(New WriteCompleteInvoke(AddressOf Logging_WriteCompleted), sender, e) : Exit Sub
        End If

        If e.Error IsNot Nothing Then
            prgEvent.Text = LoadStr("Failed")
            prgEvent.Refresh()
            HandleComplete(False)
            Exit Sub
        End If

        prgEvent.Mode = ProgressBar.ProgressBarMode.Determinate
        prgEvent.Value = prgEvent.Max
        prgEvent.Text = LoadStr("Completed")
        prgEvent.Refresh()
        HandleComplete(True)
    End Sub

    ''' <summary>
    ''' Stores the result that btnNext_Click checks, records a "Configure" wizard event, and
    ''' relabels the button as Next or Retry.
    ''' </summary>
    Private Sub HandleComplete(b As Boolean)
        PageResult = b
        Wizard.AddWizardEvent(b, "Configure")

        btnNext.Text = LoadStr(If(b, "Next", "Retry"))
        btnNext.Visible = True
        Wizard.LockHomeButton(False)
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        ' On failure, Init reruns the whole sequence from the configuration read.
        If PageResult Then
            OnNextPage()
        Else
            ' Retry
            Init()
        End If
    End Sub

    Private Delegate Sub SeekCompleteInvoke(sender As Object, e As RunWorkerCompletedEventArgs)
    Private Delegate Sub ReadUpdatedInvoke(sender As Object, e As ProgressChangedEventArgs)
    Private Delegate Sub ReadCompleteInvoke(sender As Object, e As RunWorkerCompletedEventArgs)
    Private Delegate Sub WriteCompleteInvoke(sender As Object, e As RunWorkerCompletedEventArgs)
End Class
