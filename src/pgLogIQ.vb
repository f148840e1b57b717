Imports System.ComponentModel
Imports System.IO
Imports System.Threading
Imports Renriren.Controls
Imports Renriren.Device
Imports Renriren.Device.IQ

''' <summary>
''' Page for one detector's event log. Seek runs init, then a From seek, then a To seek, then
''' returns to Idle. Read runs init, reads entries in batches into the shared logging list, then
''' waits in Writing until the log object reports the save done.
''' </summary>
Public Class pgLogIQ
    Inherits Page

    ''' <summary>
    ''' Stores a local copy of the IQ device
    ''' </summary>
    Dim IQ As Crowcon.Device.IQ

    ''' <summary>
    ''' Stores a link to the logging part of the instrument
    ''' </summary>
    Private WithEvents Log As Crowcon.Device.IQ.LoggingData

    ''' <summary>
    ''' Stores the currently active log event group
    ''' </summary>
    Dim CurrentGroup As ListViewExGroup = Nothing

    ''' <summary>
    ''' Flag to determine if this is the first seek
    ''' </summary>
    Dim First As Boolean = True

    ''' <summary>
    ''' A link to the logging object in the screen
    ''' </summary>
    Public Logging As pgLogging

    ''' <summary>
    ''' Stores the metric for the logs
    ''' </summary>
    Dim Unit As String

    ''' <summary>
    ''' Stores the operation to perform on initialisation complete
    ''' </summary>
    Dim PostInit As PostInitOperation = PostInitOperation.None

    ''' <summary>
    ''' The available modes of operation
    ''' </summary>
    Private Enum LogMode
        Idle
        SeekingFrom
        SeekingTo
        Reading
        Writing
        Cancel
    End Enum

    ''' <summary>
    ''' The possible operations to perform after initialisation is complete
    ''' </summary>
    Private Enum PostInitOperation
        None
        Seek
        Read
    End Enum

    ''' <summary>
    ''' Stores the mode of operation
    ''' </summary>
    Dim _Mode As LogMode

    ''' <summary>
    ''' The mode of operation, setting it updates the UI
    ''' </summary>
    Private Property Mode As LogMode
        Get
            Return _Mode
        End Get
        Set(value As LogMode)
            _Mode = value

            ' Cancelling only changes the status text
            If value = LogMode.Cancel Then
                LoadStr(lblStatusVal, "Cancelling")
                Exit Property
            End If

            ' Enable the controls as relevant
            grpSeek.Enabled = Mode = LogMode.Idle
            ' In these lines the second = is a comparison. Only Idle enables seek, read and clear,
            ' and Cancel is enabled in every other mode.
            btnSeek.Enabled = Mode = LogMode.Idle
            btnRead.Enabled = Mode = LogMode.Idle
            btnClear.Enabled = Mode = LogMode.Idle
            btnCancel.Enabled = Mode <> LogMode.Idle
            ' Every mode change restarts the progress bar from zero.
            prgStatus.Value = 0

            ' Set the status text and progress style
            Select Case value
                Case LogMode.Idle
                    LoadStr(lblStatusVal, "Idle")
                    prgStatus.Mode = ProgressBar.ProgressBarMode.Determinate
                Case LogMode.Reading
                    LoadStr(lblStatusVal, "Reading")
                    prgStatus.Mode = ProgressBar.ProgressBarMode.Determinate
                Case LogMode.SeekingFrom
                    LoadStr(lblStatusVal, "SeekingFrom")
                    prgStatus.Mode = ProgressBar.ProgressBarMode.MarqueeAnimation
                Case LogMode.SeekingTo
                    ' The progress style is left as SeekingFrom set it (marquee), since SeekingTo
                    ' always follows SeekingFrom.
                    LoadStr(lblStatusVal, "SeekingTo")
                Case LogMode.Writing
                    LoadStr(lblStatusVal, "Saving")
                    prgStatus.Mode = ProgressBar.ProgressBarMode.MarqueeAnimation
            End Select
            prgStatus.Refresh()
        End Set
    End Property

    ''' <summary>
    ''' A stopwatch used to max ui updates
    ''' </summary>
    Dim ReadTimer As Stopwatch

    ''' <summary>
    ''' Initialise the controls
    ''' </summary>
    Sub New(par As pgLogging)
        InitializeComponent()
        Logging = par
        btnCancel.Enabled = False

        ' Set the defaults
        cmbFrom.SelectedIndex = 0
        cmbTo.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The page has been loaded
    ''' </summary>
    Public Overrides Sub Init()
        ' Order matters: the list is cleared before columns are added so columns are not
        ' duplicated, and a group must exist before any entry is grouped.
        MyBase.Init()

        ' Store local copy of IQ
        IQ = Device

        ' Store a link to the log object
        Log = IQ.IQLogging

        ' Initialise the strings
        InitStrings()

        ' Clear the logs
        Logging.Clear()

        ' Add the columns
        AddColumns()

        ' Add the first group
        CurrentGroup = Logging.AddGroup("", True)

        ' Perform initialisation
        PerformInit(PostInitOperation.None)
    End Sub

    ''' <summary>
    ''' Performs initialisation tasks
    ''' </summary>
    ''' <param name="post">The action for complete</param>
    Private Sub PerformInit(post As PostInitOperation)
        ' Store the action
        PostInit = post

        ' The buttons stay disabled until the init completes: either the None branch re-enables
        ' them, or a seek or read runs and ends in Idle.
        btnCancel.Enabled = False
        btnRead.Enabled = False
        btnSeek.Enabled = False
        btnClear.Enabled = False

        ' PostInit is stored before the busy check. If an init is already running, its completion
        ' performs the newly requested action.
        If Not bgwIQLogInit.IsBusy Then bgwIQLogInit.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Inits the strings
    ''' </summary>
    Public Overrides Sub InitStrings()
        MyBase.InitStrings()

        ' Re-populate the comboboxes
        cmbFrom.Items.Clear()
        cmbTo.Items.Clear()

        ' Add start
        cmbFrom.Items.Add(LoadStr("LogStart"))
        ' Rebuilding the items resets both selections to index 0 whenever strings are reloaded.
        cmbFrom.Items.Add(LoadStr("Date"))
        cmbFrom.Items.Add(LoadStr("PowerOnsAgo"))

        ' And end
        cmbTo.Items.Add(LoadStr("LogEnd"))
        cmbTo.Items.Add(LoadStr("Date"))
        cmbTo.Items.Add(LoadStr("PowerOnsAgo"))

        ' Set the file defaults
        cmbFrom.SelectedIndex = 0
        cmbTo.SelectedIndex = 0
    End Sub

    Sub AddColumns()
        ' Column order must match the subitem order built in LogEntryToListViewItem: Time,
        ' EventType, Details, FurtherData, then RawBytes.
        Logging.AddColumn(LoadStr("Time"), 125)
        Logging.AddColumn(LoadStr("EventType"), 125)
        Logging.AddColumn(LoadStr("Details"), 125)
        Logging.AddColumn(LoadStr("FurtherData"), 200)
        ' add the raw bytes column only under the All licence
        If LicenseManager.Type = LicenseManager.LicenseType.All Then
            Logging.AddColumn(LoadStr("RawBytes"), 200)
        End If
    End Sub


    ''' <summary>
    ''' Reads the log setup data
    ''' </summary>
    Private Sub bgwIQLogInit_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwIQLogInit.DoWork
        ' The Boolean result is read by the completion handler; False shows "---" and cancels any
        ' post action.
        e.Result = Log.GetSetupData()
    End Sub

    ''' <summary>
    ''' Logging has initialised
    ''' </summary>
    Private Sub bgwIQLogInit_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwIQLogInit.RunWorkerCompleted
        Dim res = e.Error Is Nothing AndAlso CBool(e.Result)

        ' Set the log values
        If res Then
            lblTotalVal.Text = Log.EventCount.ToString
            ' The first successful init shows the total as the seek count because no seek has
            ' narrowed the log yet. Later inits show the device's SeekCount. A clear sets First
            ' back to True.
            If First Then
                First = Not First
                lblSeekVal.Text = Log.EventCount.ToString
            Else
                lblSeekVal.Text = Log.SeekCount.ToString
            End If
            ' The progress maximum is the entry count; Log_SeekCompleted narrows it to the seek
            ' count.
            prgStatus.Max = Log.EventCount
        Else
            lblTotalVal.Text = "---"
            lblSeekVal.Text = "---"
            prgStatus.Max = 100
            ' Dropping the post action sends a failed init to the None branch, which re-enables
            ' the buttons instead of seeking or reading; the UI lock a Seek or Read took is released.
            PostInit = PostInitOperation.None
            Renriren.Controls.AppGlobals.SetUILock(False)
            RenrirenMessageBox(LoadStr("FailedReadingLogInfo"))
        End If

        ' Check for a post action - do it via the ui thread
        Select Case PostInit
            Case PostInitOperation.None
                ' Enable various items
                btnRead.Enabled = True
                btnSeek.Enabled = True
                btnClear.Enabled = True
            Case PostInitOperation.Seek
                PerformSeek()
            Case PostInitOperation.Read
                PerformRead()
        End Select
    End Sub

    ''' <summary>
    ''' Perform the seek
    ''' </summary>
    Private Sub PerformSeek()
        ' Carry out the seek
        If bgwIQSeek.IsBusy = False Then

            ' Disable the screen
            Me.Enabled = False

            ' Set the UI into an appropriate mode
            Mode = LogMode.SeekingFrom

            ' Calculate the seek
            Dim st As SEEK_TYPE = SEEK_TYPE.SEEK_FROM_DATE
            Dim sd As UInt32 = 0

            ' Index order Start/Date/Power-Ons matches the items built in InitStrings.
            ' SEEK_FROM_DATE is kept only if nothing is selected. The value is 0 for start,
            ' seconds for a date, or a count for power-ons; nudFrom's 1 to 1000 range keeps CUInt
            ' in range.
            Select Case cmbFrom.SelectedIndex
                Case 0
                    st = SEEK_TYPE.SEEK_FROM_START
                    sd = 0
                Case 1
                    st = SEEK_TYPE.SEEK_AFTER_DATE
                    ' Only the date part is used, so the From seek starts at midnight of the
                    ' chosen day.
                    sd = Renriren.Device.AppGlobals.CalcSecs(dtpFrom.Value.Date)
                Case 2
                    st = SEEK_TYPE.SEEK_FROM_POWER_ON
                    sd = CUInt(nudFrom.Value)
            End Select

            ' Start searching for the date
            Dim params = New List(Of Object)
            params.Add(st)
            params.Add(sd)
            bgwIQSeek.RunWorkerAsync(params)
        End If
    End Sub

    ''' <summary>
    ''' The seek button was clicked
    ''' </summary>
    Private Sub btnSeek_Click(sender As Object, e As EventArgs) Handles btnSeek.Click
        ' Set the ui lock
        Renriren.Controls.AppGlobals.SetUILock(True)

        ' Perform the init
        PerformInit(PostInitOperation.Seek)
    End Sub

    ''' <summary>
    ''' Index from value has changed
    ''' </summary>
    Private Sub cmbFrom_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFrom.SelectedIndexChanged
        ' Get the index
        Dim ind As Integer = cmbFrom.SelectedIndex

        ' Determine what state to put it in
        dtpFrom.Visible = ind = 1
        nudFrom.Visible = ind = 2

        ' Set the control colours
        nudFrom.SetColours()
    End Sub

    ''' <summary>
    ''' Index to value has changed
    ''' </summary>
    Private Sub cmbTo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTo.SelectedIndexChanged
        ' Get the index
        Dim ind As Integer = cmbTo.SelectedIndex

        ' Determine what state to put it in
        dtpTo.Visible = ind = 1
        nudTo.Visible = ind = 2

        ' Set the control colours
        nudTo.SetColours()
    End Sub

    ''' <summary>
    ''' Perform a seek through the log
    ''' </summary>
    Private Sub bgwIQSeek_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwIQSeek.DoWork
        ' Argument order is seek type, then value, as built in PerformSeek and Log_SeekCompleted.
        Dim params = CType(e.Argument, List(Of Object))
        Dim type = CType(params(0), SEEK_TYPE)
        Dim val As UInteger = CUInt(params(1))

        ' Perform the seek
        e.Result = Log.PerformSeek(type, val)
    End Sub

    ''' <summary>
    ''' The seek has completed
    ''' </summary>
    ''' <param name="sender">The object calling this routine</param>
    ''' <param name="e">The arguments passed from the object</param>
    Private Sub bgwIQSeek_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwIQSeek.RunWorkerCompleted, bgwIQRead.RunWorkerCompleted
        ' Did the operation fail (then the UI lock the Seek or Read took is released too)
        If e.Error IsNot Nothing OrElse Not CBool(e.Result) Then
            Mode = LogMode.Idle
            Renriren.Controls.AppGlobals.SetUILock(False)
            Device.MBComms.LockFeedback(TxRxState.None)
        End If

        ' Enable the window
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' Progress has been made on the seek
    ''' </summary>
    Private Sub Log_SeekUpdated(sender As Object, e As ProgressChangedEventArgs) Handles Log.SeekUpdated
        ' Tidy up the screen
        Select Case Mode
            Case LogMode.SeekingFrom
                lblSeekVal.Text = Log.SeekProgress.ToString
            Case Else
                lblSeekVal.Text = Log.SeekCount.ToString
        End Select
    End Sub

    ''' <summary>
    ''' Pseudo event to handle threading for seek
    ''' </summary>
    Private Delegate Sub SeekCompleteInvoke(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs)

    ''' <summary>
    ''' The seek has completed
    ''' </summary>
    Private Sub Log_SeekCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles Log.SeekCompleted
        If Me.InvokeRequired Then
            Dim d As New SeekCompleteInvoke(AddressOf Log_SeekCompleted)
            Me.Invoke(d, New Object() {sender, e})
            Exit Sub
        End If

        ' Two-stage seek on one event. The first completion arrives in SeekingFrom and starts the
        ' To stage. Any later completion, including one after Cancel, ends the sequence.
        Select Case Mode
            Case LogMode.SeekingFrom
                ' Perform the day/time seek
                Mode = LogMode.SeekingTo

                ' Work out what to do
                Dim st As SEEK_TYPE = SEEK_TYPE.SEEK_FROM_DATE
                Dim sd As UInt32 = 0

                Select Case cmbTo.SelectedIndex
                    Case 0
                        st = SEEK_TYPE.SEEK_AT_END
                        sd = 0
                    Case 1
                        st = SEEK_TYPE.SEEK_BEFORE_DATE
                        ' The To date is inclusive: one day is added to the date part, so the seek
                        ' stops before midnight at the start of the following day and keeps every
                        ' entry on the chosen day. The picker limits bound the date to the span of
                        ' a signed 32-bit seconds count from 1970.
                        sd = Renriren.Device.AppGlobals.CalcSecs(dtpTo.Value.Date.AddDays(1))
                    Case 2
                        st = SEEK_TYPE.SEEK_BEFORE_POWER_ON
                        sd = CUInt(nudTo.Value)
                End Select

                ' Start searching for the date
                Dim params = New List(Of Object)
                params.Add(st)
                params.Add(sd)

                If bgwIQSeek.IsBusy = False Then
                    bgwIQSeek.RunWorkerAsync(params)
                End If
            Case Else

                ' Force the ui lock off
                Mode = LogMode.Idle
                ' Releases the UI lock taken in btnSeek_Click.
                Renriren.Controls.AppGlobals.SetUILock(False)

                ' If more than one log then might read
                Dim c As Integer = CInt(lblSeekVal.Text)

                ' With zero entries selected, Read stays disabled and the progress maximum falls
                ' back to the total count.
                If c <> 0 Then
                    btnRead.Enabled = True
                    prgStatus.Max = c
                Else
                    btnRead.Enabled = False
                    prgStatus.Max = CInt(lblTotalVal.Text)
                End If

        End Select
    End Sub


    ''' <summary>
    ''' Perform the read stuff
    ''' </summary>
    Private Sub PerformRead()
        ' Each read clears the previous rows and rebuilds the columns and first group.
        If bgwIQRead.IsBusy = False Then
            ' Disable the screen
            Me.Enabled = False

            ' Set the UI into an appropriate mode
            Mode = LogMode.Reading

            ' Initialise
            Logging.Clear()

            ' Add the columns
            AddColumns()

            ' Add the first group
            CurrentGroup = Logging.AddGroup("", True)

            ' Reading is where you may have a login level timeout so lock the feedback from the
            ' receive message thread so it does not interfere with that process
            Device.MBComms.LockFeedback(TxRxState.Receive)

            ' Perform the reading
            bgwIQRead.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' The read button was clicked
    ''' </summary>
    Private Sub btnRead_Click(sender As Object, e As EventArgs) Handles btnRead.Click
        ' Set the ui lock
        Renriren.Controls.AppGlobals.SetUILock(True)

        ' start the ui refresh stopwatch
        ReadTimer = Stopwatch.StartNew()

        ' Perform the init
        PerformInit(PostInitOperation.Read)
    End Sub

    ''' <summary>
    ''' Pseudo event to handle threading for read progress
    ''' </summary>
    Private Delegate Sub ReadUpdatedInvoke(ByVal sender As Object, ByVal e As ProgressChangedEventArgs)

    ''' <summary>
    ''' Logging has been obtained from the instrument
    ''' </summary>
    Private Sub Log_ReadUpdated(ByVal sender As Object, ByVal e As ProgressChangedEventArgs) Handles Log.ReadUpdated
        ' Batches are raised off the UI thread. Invoke is synchronous, so the reader waits until
        ' each batch has been added before sending the next.
        If Me.InvokeRequired Then
            Dim d As New ReadUpdatedInvoke(AddressOf Log_ReadUpdated)
            Me.Invoke(d, New Object() {sender, e})
            Exit Sub
        End If
        ' Obtain the logging information and add each item to the collection
        Dim items As List(Of IQLogEntry) = CType(e.UserState, List(Of IQLogEntry))

        ' Get the current unit
        Unit = Device.Unit

        ' Convert each log item
        For Each logEntry In items
            IQLogToListviewLog(logEntry)
        Next
        ' Progress counts entries, not percent; the maximum is the seek count. Example: with a
        ' maximum of 500, a batch of 50 entries moves the bar by a tenth.
        prgStatus.Value += items.Count      ' trickery without actual percentages... initial scanning and is slow

        ' periodically refresh the UI to avoid it hanging dues to its enormous addrange
        If (ReadTimer.ElapsedMilliseconds > 1000) Then
            ReadTimer.Restart()
            Logging.RefreshLog()
        End If

    End Sub

    ''' <summary>
    ''' Pseudo event to handle threading for read
    ''' </summary>
    Private Delegate Sub ReadCompleteInvoke(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs)

    ''' <summary>
    ''' Read has finished
    ''' </summary>
    Private Sub Log_ReadCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles Log.ReadCompleted
        If Me.InvokeRequired Then
            Dim d As New ReadCompleteInvoke(AddressOf Log_ReadCompleted)
            Me.Invoke(d, New Object() {sender, e})
            Exit Sub
        End If

        OutMsg("Log Count: " & IQ.IQLogging.EventLog.Count.ToString)

        ' write any leftovers to the screen
        Logging.RefreshLog()
        ' The final refresh writes rows added since the last timed refresh. The page then stays in
        ' Writing until Log.WriteCompleted.
        Logging.EventsComplete()

        ' Set the state
        Mode = LogMode.Writing

        ' The LockFeedback(None) below releases the lock taken in PerformRead just before the read
        ' started.
        ReadTimer.Stop()

        ' enable the logged in instrumenter timeout code now
        Device.MBComms.LockFeedback(TxRxState.None)

    End Sub

    ''' <summary>
    ''' Perform the reading
    ''' </summary>
    Private Sub bgwIQRead_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwIQRead.DoWork
        e.Result = Log.PerformRead
    End Sub

    ''' <summary>
    ''' Perform the cancel operation
    ''' </summary>
    Private Sub bgwIQCancel_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwIQCancel.DoWork
        Select Case Mode
            ' Currently reading so kill the sequence
            Case LogMode.Reading
                ' Mode is set to Cancel before cancelling so that the completion handlers see a
                ' non-seeking state. Writing matches no case and cannot be cancelled here.
                Me.Invoke(New MethodInvoker(Sub() Mode = LogMode.Cancel))
                IQ.IQLogging.CancelRead()
            ' Currently seeking so kill a sequence
            Case LogMode.SeekingFrom, LogMode.SeekingTo
                Me.Invoke(New MethodInvoker(Sub() Mode = LogMode.Cancel))
                IQ.IQLogging.CancelSeek()
            Case LogMode.Idle
                ' Do nothing
        End Select
    End Sub

#Region "Listview Processing"

    ''' <summary>
    ''' Converts IQ log entry into a listview entry
    ''' </summary>
    ''' <param name="item">The IQ log entry</param>
    ''' <returns>The listview entry</returns>
    Private Function LogEntryToListViewItem(item As IQLogEntry) As ListViewExItem
        ' only create the log item if the current licence allows it... 
        If GetLogLicense(item) > LicenseManager.Type Then
            Return Nothing
        End If

        ' Subitems are positional: Time and EventType here, then the handler's Details and
        ' FurtherData, then RawBytes.
        Dim result As New ListViewExItem(Logging.GetListView, Nothing, Nothing)
        Dim et As String
        et = LoadEStr(item.ID)

        ' Add in the straight forward items first
        result.Tag = item
        result.TimeStamp = item.Time
        result.AddSubItem(item.Time.ToString())
        result.Category = et
        result.AddSubItem(et)

        ' Add the colour
        result.Color = GetLogColour(item)

        ' The first two items require nothing else
        Select Case item.ID
            Case LOG_EVENT.POWER_ON
                LogPowerOn(result)
            Case LOG_EVENT.LOG_CORRUPT
                LogCorrupt(result)
            Case LOG_EVENT.STATUS_SET, LOG_EVENT.SENSOR_STATUS, LOG_EVENT.DISPLAY_STATUS, LOG_EVENT.AGGREGATED_STATUS
                LogStatus(item, result)
            Case LOG_EVENT.CLOCK
                LogDateTime(item, result)
            Case LOG_EVENT.LOGGING
                LogLog(item, result)
            Case LOG_EVENT.CONFIGURATION_CHECKSUM, LOG_EVENT.CALIBRATION_CHECKSUM
                LogConfig(item, result)
            Case LOG_EVENT.ALARM_OCCURRED, LOG_EVENT.ALARM_CANCELLED
                LogAlarm(item, result)
            Case LOG_EVENT.PELLISTOR_SET
                LogPellistor(item, result)
            Case LOG_EVENT.CALIBRATION_START, LOG_EVENT.CALIBRATION_FAILED, LOG_EVENT.CALIBRATION_SUCCESS, LOG_EVENT.BUMP_START, LOG_EVENT.BUMP_RESULT
                LogCalBump(item, result)
            Case LOG_EVENT.GAS_SELECTION
                LogGasSelect(item, result)
            Case LOG_EVENT.SENSOR_INFO
                ' LogSensor takes result ByRef and may set it to Nothing, which drops this row.
                LogSensor(item, result)
            Case LOG_EVENT.POSITIVE_SAFETY
                LogPositiveSafety(item, result)
            Case LOG_EVENT.ANALOGUE_OUTPUT_CAL
                LogAOutCal(item, result)
            Case LOG_EVENT.CUSTOM_RAMP
                LogRamp(item, result)
            Case LOG_EVENT.RELAY_TEST
                LogRelayTest(item, result)
            Case LOG_EVENT.WATCHDOG
                LogWatchdog(item, result)
            Case LOG_EVENT.INHIBIT
                LogInhibit(item, result)
            Case LOG_EVENT.ANALOGUE_TRIM_SPAN, LOG_EVENT.DEVICE_FAULT
                LogTrimSpan(item, result)
            Case LOG_EVENT.ASSERT_EVENTS_LO, LOG_EVENT.ASSERT_EVENTS_AUX, LOG_EVENT.ASSERT_EVENTS_HI
                LogAssert(item, result)
            Case Else
                ' Unknown event IDs produce no row.
                result = Nothing
        End Select

        ' if we are showing this then add it to the list of event types for filtering
        If result IsNot Nothing AndAlso result.Visible Then
            Logging.AddEventType(et)
        End If

        ' add the raw bytes (maybe)
        If result IsNot Nothing Then
            ' Added to every kept row. It is shown only when AddColumns created the RawBytes
            ' column under LicenseType.All.
            result.AddSubItem(item.RawData.ToString())
        End If

        Return result
    End Function

    ''' <summary>
    ''' Get and return the log colour
    ''' </summary>
    ''' <param name="item">The item to get the colour for</param>
    ''' <returns>The relevant colour</returns>
    Private Function GetLogColour(item As IQLogEntry) As Color
        ' Determine the colour to use
        GetLogColour = LogColours.Corrupt
        ' Any ID not matched below, LOG_CORRUPT included, keeps the Corrupt colour. The range
        ' cases depend on the numeric order of LOG_EVENT, so reordering that enum changes colours.
        ' The first matching case wins.
        Select Case item.ID
            Case LOG_EVENT.POWER_ON
                GetLogColour = LogColours.PowerOn
            Case LOG_EVENT.ASSERT_EVENTS_LO To LOG_EVENT.ASSERT_EVENTS_HI
                GetLogColour = LogColours.Assert
            Case LOG_EVENT.CLOCK To LOG_EVENT.CALIBRATION_CHECKSUM, LOG_EVENT.PELLISTOR_SET To LOG_EVENT.DEVICE_FAULT
                GetLogColour = LogColours.Service
            Case LOG_EVENT.ALARM_OCCURRED, LOG_EVENT.ALARM_CANCELLED
                GetLogColour = LogColours.Alarm
            Case LOG_EVENT.STATUS_SET, LOG_EVENT.SENSOR_STATUS, LOG_EVENT.DISPLAY_STATUS, LOG_EVENT.AGGREGATED_STATUS
                ' A status AuxData of 0 colours the row as set; any other value colours it as
                ' cleared.
                If item.AuxData = 0 Then
                    GetLogColour = LogColours.StatusSet
                Else
                    GetLogColour = LogColours.StatusClear
                End If
        End Select
    End Function

    ''' <summary>
    ''' Log the power on event
    ''' </summary>
    Private Sub LogPowerOn(ByVal result As ListViewExItem)
        ' Add the blank items
        result.AddSubItem("")
        result.AddSubItem("")
    End Sub

    ''' <summary>
    ''' Log that there is a corrupt entry
    ''' </summary>
    Private Sub LogCorrupt(ByVal result As ListViewExItem)
        ' Get the last item
        Dim t As ListViewExItem = Logging.GetLastItem()

        ' Set the timestamp
        If t IsNot Nothing Then result.TimeStamp = t.TimeStamp

        ' Add the two items
        result.AddSubItem("")
        result.AddSubItem("")

        ' Set visible state
        result.Visible = LicenseManager.Type >= LicenseManager.LicenseType.Renriren
    End Sub

    ''' <summary>
    ''' Render the common parts of the status log entries
    ''' </summary>
    Private Sub LogStatus(item As IQLogEntry, result As ListViewExItem)
        ' Get the type
        Dim st As STATUS_TYPE = CType(item.AuxData, STATUS_TYPE)

        ' Add the status
        result.AddSubItem(LoadEStr(st))

        ' Now add the details
        Select Case item.ID
            Case LOG_EVENT.STATUS_SET
                Dim ms As MAIN_STATUS = CType(item.DataUInt32, MAIN_STATUS)
                result.AddSubItem(LoadEStr(ms))
                result.Visible = LicenseManager.Type >= LicenseManager.LicenseType.Renriren
            Case LOG_EVENT.SENSOR_STATUS
                Dim ss As SENSOR_STATUS = CType(item.DataUInt32, SENSOR_STATUS)
                result.AddSubItem(LoadEStr(ss))
                result.Visible = LicenseManager.Type >= LicenseManager.LicenseType.Renriren
            Case LOG_EVENT.DISPLAY_STATUS
                Dim ds As DISPLAY_STATUS = CType(item.DataUInt32, DISPLAY_STATUS)
                result.AddSubItem(LoadEStr(ds))
                result.Visible = LicenseManager.Type >= LicenseManager.LicenseType.Renriren
            Case LOG_EVENT.AGGREGATED_STATUS
                Dim ls As AGGREGATED_STATUS = CType(item.DataUInt32, AGGREGATED_STATUS)
                result.AddSubItem(LoadEStr(ls))
        End Select
    End Sub

    ''' <summary>
    ''' Log the date time stamp of the logs
    ''' </summary>
    Private Sub LogDateTime(item As IQLogEntry, result As ListViewExItem)
        ' The clock value is a seconds count added to BaseDate.
        Dim dt As DateTime = BaseDate.AddSeconds(item.DataUInt32)
        result.AddSubItem(dt.ToString())
        result.AddSubItem("")
    End Sub

    ''' <summary>
    ''' Log logging activity
    ''' </summary>
    Private Sub LogLog(item As IQLogEntry, result As ListViewExItem)
        ' Is this cleared or uploading
        Select Case item.AuxData
            ' AuxData 0 means upload and 1 means cleared; any other value adds no Details text.
            Case 0
                result.AddSubItem("Upload")
            Case 1
                result.AddSubItem("Cleared")
        End Select
        result.AddSubItem("")
    End Sub

    ''' <summary>
    ''' Configuration and calibration checksum change
    ''' </summary>
    Private Sub LogConfig(item As IQLogEntry, result As ListViewExItem)
        ' Get the reason
        Dim ss As SECTION_STATUS = CType(item.AuxData, SECTION_STATUS)
        result.AddSubItem(LoadEStr(ss))

        ' Get the checksum
        result.AddSubItem("CRC: " & item.DataUInt32.ToString)
    End Sub

    ''' <summary>
    ''' Alarm status has changed
    ''' </summary>
    Private Sub LogAlarm(item As IQLogEntry, result As ListViewExItem)

        ' Get the type
        Dim ash As ALARM_STATUS = CType(item.AuxData, ALARM_STATUS)

        ' Add the name
        result.AddSubItem(LoadEStr(ash))


        ' Now add the trip level
        Select Case ash
            ' Cancellations have no level. Alarm levels use the fixed-point format with the page
            ' Unit; for example, 12.5 shows as "12.50 " followed by the unit.
            Case ALARM_STATUS.NONE_CANCELLED, ALARM_STATUS.LATCH_CANCELLED
                result.AddSubItem("")
            Case ALARM_STATUS.LOW, ALARM_STATUS.HIGH, ALARM_STATUS.HI_HI
                result.AddSubItem(item.DataFloat.ToString("F") & " " & Unit)
        End Select
    End Sub

    ''' <summary>
    ''' Pellistor change
    ''' </summary>
    Private Sub LogPellistor(item As IQLogEntry, result As ListViewExItem)
        ' Get the type
        Dim ps As PELLISTOR_STATUS = CType(item.AuxData, PELLISTOR_STATUS)

        ' Add the name
        result.AddSubItem(LoadEStr(ps))

        ' Now add the switch state
        If ps = PELLISTOR_STATUS.SWITCH_CHANGED Then
            ' A DataUInt32 of zero means disabled; any other value means enabled.
            If item.DataUInt32 = 0 Then
                result.AddSubItem(LoadStr("Disabled"))
            Else
                result.AddSubItem(LoadStr("Enabled"))
            End If
        Else
            result.AddSubItem("")
        End If
    End Sub

    ''' <summary>
    ''' Calibration or bump event
    ''' </summary>
    Private Sub LogCalBump(item As IQLogEntry, result As ListViewExItem)
        ' Get the type
        Dim ast As ACTION_STATUS = CType(item.AuxData, ACTION_STATUS)

        ' Add the name
        result.AddSubItem(LoadEStr(ast))

        ' Is this the start of an operation
        Select Case ast
            ' When an action begins, a bump result carries a BUMP_TYPE in DataUInt32. Every other
            ' ID carries a float value.
            Case ACTION_STATUS.BEGUN
                If item.ID = LOG_EVENT.BUMP_RESULT Then
                    Dim bt As BUMP_TYPE = CType(item.DataUInt32, BUMP_TYPE)
                    result.AddSubItem(LoadEStr(bt))
                Else
                    result.AddSubItem(item.DataFloat.ToString("F"))
                End If
            Case ACTION_STATUS.ENDED
                ' When an action ends, the enum that DataUInt32 is cast to depends on the event
                ' ID. Other ACTION_STATUS values add only Details.
                Select Case item.ID
                    Case LOG_EVENT.CALIBRATION_START, LOG_EVENT.CALIBRATION_FAILED
                        Dim cs As CAL_STATUS_ZERO = CType(item.DataUInt32, CAL_STATUS_ZERO)
                        result.AddSubItem(LoadEStr(cs))
                    Case LOG_EVENT.CALIBRATION_SUCCESS, LOG_EVENT.BUMP_START
                        Dim cs As CAL_STATUS_CAL = CType(item.DataUInt32, CAL_STATUS_CAL)
                        result.AddSubItem(LoadEStr(cs))
                    Case LOG_EVENT.BUMP_RESULT
                        Dim br As BUMP_RESULT = CType(item.DataUInt32, BUMP_RESULT)
                        result.AddSubItem(LoadEStr(br))
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Gas selection / crosscal change
    ''' </summary>
    Private Sub LogGasSelect(item As IQLogEntry, result As ListViewExItem)

        ' 0 is the target gas; 1 and 2 are the numbered cross-cal entries.
        Select Case item.DataUInt32
            Case 0
                result.AddSubItem(LoadStr("TargetGas"))
            Case 1
                result.AddSubItem(LoadStr("CrossCal") & " 1")
            Case 2
                result.AddSubItem(LoadStr("CrossCal") & " 2")
            Case Else
                result.AddSubItem("")
        End Select
        result.AddSubItem("")
    End Sub

    ''' <summary>
    ''' Sensor information from the instrument
    ''' </summary>
    Private Sub LogSensor(item As IQLogEntry, ByRef result As ListViewExItem)

        ' Get the type
        Dim ss As SENSOR_INFO = CType(item.AuxData, SENSOR_INFO)

        ' Add the name
        result.AddSubItem(LoadEStr(ss))

        ' Do different things depending on the item
        Select Case ss
            Case SENSOR_INFO.SERIAL
                result.AddSubItem(item.DataUInt32.ToString)
            Case SENSOR_INFO.FIRMWARE
                result.AddSubItem(item.DataText)
            Case SENSOR_INFO.CHEMICAL_FORMULA_A, SENSOR_INFO.CHEMICAL_FORMULA_B, SENSOR_INFO.CHEMICAL_FORMULA_C
                ' Need to append to the previous one (if relevent)
                result = Nothing        ' we don't add a new event row, we might have to grab the one above, if for this same column type
                Dim previousItem As ListViewExItem = Me.Logging.GetLastItem
                If previousItem IsNot Nothing AndAlso previousItem.SubItems(2).Text.Equals(LoadEStr(SENSOR_INFO.FIRMWARE)) Then    ' we can skip the test actually...
                    Dim s As String = previousItem.SubItems(3).Text
                    previousItem.SubItems(3).Text = item.DataText & s
                End If
            Case SENSOR_INFO.SENSOR_RESULT
                ' Record sensor check result
                Dim sr As SENSOR_RESULT = CType(item.DataUInt32, SENSOR_RESULT)
                result.AddSubItem(LoadEStr(sr))
        End Select

    End Sub

    ''' <summary>
    ''' Positive safety change
    ''' </summary>
    Private Sub LogPositiveSafety(item As IQLogEntry, result As ListViewExItem)

        Select Case item.AuxData
            Case 0
                result.AddSubItem(LoadStr("ClearAll"))
                result.AddSubItem("")
            Case 1, 2
                ' AuxData 1 and 2 map to STATUS_TYPE values 0 and 1; AuxData 0 clears all and has
                ' no alarm type.
                Dim st As STATUS_TYPE = CType(item.AuxData - 1, STATUS_TYPE)
                result.AddSubItem(LoadEStr(st))
                Dim alarmType As POSITIVE_SAFETY = CType(item.DataUInt32, POSITIVE_SAFETY)
                result.AddSubItem(LoadEStr(alarmType))
        End Select
    End Sub

    ''' <summary>
    ''' Analogue output calibration
    ''' </summary>
    Private Sub LogAOutCal(item As IQLogEntry, result As ListViewExItem)

        ' Get the type
        Dim aot As AOutType = CType(item.AuxData, AOutType)

        ' Add the name
        result.AddSubItem(LoadEStr(aot))

        ' Is this the start of an operation
        Select Case item.DataUInt32
            Case 0
                result.AddSubItem(LoadStr("Started"))
            Case 1
                result.AddSubItem(LoadStr("Pass"))
            Case 2
                result.AddSubItem(LoadStr("Failed"))
        End Select
    End Sub

    ''' <summary>
    ''' Custom ramp usage
    ''' </summary>
    Private Sub LogRamp(item As IQLogEntry, result As ListViewExItem)
        ' AuxData 0 enters the ramp, with DataUInt32 choosing with or without alarm; AuxData 1
        ' clears it.
        Select Case item.AuxData
            Case 0
                result.AddSubItem(LoadStr("STATUS_TYPE_ENTERED"))
                Select Case item.DataUInt32
                    Case 0
                        result.AddSubItem(LoadStr("Ramp_Without_Alarm"))
                    Case 1
                        result.AddSubItem(LoadStr("Ramp_With_Alarm"))
                End Select
            Case 1
                result.AddSubItem(LoadStr("Cleared"))
                result.AddSubItem("")
        End Select
    End Sub

    ''' <summary>
    ''' Relay test change
    ''' </summary>
    Private Sub LogRelayTest(item As IQLogEntry, result As ListViewExItem)
        ' Two independent fields: AuxData gives entered or cleared, and DataUInt32 gives alarm or
        ' fault relay.
        Select Case item.AuxData
            Case 0
                result.AddSubItem(LoadStr("STATUS_TYPE_ENTERED"))
            Case 1
                result.AddSubItem(LoadStr("Cleared"))
        End Select
        Select Case item.DataUInt32
            Case 0
                result.AddSubItem(LoadStr("RelayAlarm"))
            Case 1
                result.AddSubItem(LoadStr("RelayFault"))
        End Select
    End Sub

    ''' <summary>
    ''' Watchdog change
    ''' </summary>
    Private Sub LogWatchdog(item As IQLogEntry, result As ListViewExItem)
        ' Is the wd starting or ending
        Select Case item.AuxData
            Case 0
                result.AddSubItem(LoadStr("Started"))
            Case 1
                result.AddSubItem(LoadStr("Finished"))
        End Select

        ' Nothing else
        result.AddSubItem("")
    End Sub


    ''' <summary>
    ''' Inhibit change
    ''' </summary>
    Private Sub LogInhibit(item As IQLogEntry, result As ListViewExItem)

        ' What are we doing
        Select Case item.AuxData
            Case 0
                result.AddSubItem(LoadStr("STATUS_TYPE_ENTERED"))
            Case 1
                result.AddSubItem(LoadStr("Cleared"))
        End Select

        ' And what type
        Select Case item.DataUInt32
            Case 0
                result.AddSubItem(LoadStr("AnalogueOutput"))
            Case 1
                result.AddSubItem(LoadStr("Relays"))
            Case 2
                ' A DataUInt32 of 2 means both outputs are inhibited.
                result.AddSubItem(LoadStr("AnalogueOutput") & " & " & LoadStr("Relays"))
        End Select
    End Sub

    ''' <summary>
    ''' Analogue trim or span
    ''' </summary>
    Private Sub LogTrimSpan(item As IQLogEntry, result As ListViewExItem)

        ' DEVICE_FAULT entries are rendered the same way. Start and finish carry a milliamp
        ' reading in DataFloat; cancel carries none.
        Select Case item.AuxData
            Case 0
                result.AddSubItem(LoadStr("Started"))
                result.AddSubItem(item.DataFloat.ToString("F") & " " & LoadStr("UnitMilliamps"))
            Case 1
                result.AddSubItem(LoadStr("Finished"))
                result.AddSubItem(item.DataFloat.ToString("F") & " " & LoadStr("UnitMilliamps"))
            Case 2
                result.AddSubItem(LoadStr("Cancel"))
                result.AddSubItem("")
        End Select
    End Sub


    ''' <summary>
    ''' Log an assert
    ''' </summary>
    Private Sub LogAssert(item As IQLogEntry, result As ListViewExItem)
        ' The labels take AuxData as the file and DataUInt32 as the line.
        result.AddSubItem(LoadStr("File") & ": " & item.AuxData.ToString)
        result.AddSubItem(LoadStr("Line") & ": " & item.DataUInt32.ToString)
    End Sub

    ''' <summary>
    ''' Takes an IQ log entry and calls the append listview entry to append the item
    ''' to the listview control and the log collection
    ''' </summary>
    ''' <param name="item">The IQ log entry to append</param>
    Private Sub IQLogToListviewLog(item As IQLogEntry)
        ' Each kept row joins the current group, and the group title becomes that row's time, so a
        ' group is titled by its latest entry. A POWER_ON row closes its group; the next entry
        ' starts a fresh one.
        Dim lvi As ListViewExItem = LogEntryToListViewItem(item)

        If lvi IsNot Nothing Then
            ' Add the result to the collection
            Logging.AddListViewItem(lvi)

            ' Add the item to the group
            lvi.Group = CurrentGroup

            ' This may keep the list sorted faster
            CurrentGroup.Items.Add(lvi)

            ' Now update the group description
            CurrentGroup.Text = lvi.SubItems(0).Text

            ' If a reset has occurred then we need another new group for the next events
            If item.ID = LOG_EVENT.POWER_ON Then CurrentGroup = Logging.AddGroup("", True)
        End If
    End Sub

    ''' <summary>
    ''' Uses the stored unit rather than Device.Unit for alarm levels. It adds a group but does not
    ''' clear the list or add columns.
    ''' </summary>
    Public Sub ImportDatabaseLogs(logs As List(Of IQLogEntry), _unit As String)

        Unit = _unit

        ' Add the first group
        CurrentGroup = Logging.AddGroup("", True)

        ' Now the log items
        For Each logEntry In logs
            IQLogToListviewLog(logEntry)
        Next
    End Sub

#End Region

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Cancel runs on its own worker, one request at a time.
        If bgwIQCancel.IsBusy = False Then bgwIQCancel.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Pseudo event to handle threading for write
    ''' </summary>
    Private Delegate Sub WriteCompleteInvoke(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs)

    Private Sub Log_WriteCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles Log.WriteCompleted
        If Me.InvokeRequired Then
            Dim d As New WriteCompleteInvoke(AddressOf Log_WriteCompleted)
            Me.Invoke(d, New Object() {sender, e})
            Exit Sub
        End If
        ' End of the read cycle: back to Idle, the saved log appears in the database list, and the
        ' UI lock from btnRead_Click is released.
        Mode = LogMode.Idle
        Logging.RefreshDatabaseList()
        Renriren.Controls.AppGlobals.SetUILock(False)
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        ' Confirm the clear
        If RenrirenMessageBox(LoadStr("ConfirmClearLogs"), LoadStr("Confirm"), MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub

        ' Ensure we are not busy
        If bgwIQClear.IsBusy = True Then Exit Sub

        ' Disable the page
        Me.Enabled = False

        ' Set the ui
        LoadStr(lblStatusVal, "Clearing")
        ' The clear gives no progress count, so a marquee is shown. The page is disabled instead
        ' of changing Mode.
        prgStatus.Mode = ProgressBar.ProgressBarMode.MarqueeAnimation

        ' Start the clear
        bgwIQClear.RunWorkerAsync()
    End Sub

    Private Sub bgwIQClear_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwIQClear.DoWork
        IQ.IQLogging.ClearLog()
    End Sub

    ''' <summary>
    ''' After a clear, First is set back to True, and Init rebuilds the list and reruns the init so
    ''' the counts reflect the emptied log.
    ''' </summary>
    Private Sub bgwIQClear_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwIQClear.RunWorkerCompleted
        ' Re-enable the gui
        Me.Enabled = True

        ' reset the first GUI seek so that it doesn't look complete 
        First = True

        'Reset the UI
        LoadStr(lblStatusVal, "Idle")
        prgStatus.Mode = ProgressBar.ProgressBarMode.Determinate
        prgStatus.Value = 0

        ' Refresh the seek
        Init()
    End Sub
    ''' <summary>
    ''' Get the correct licence type based on the current view
    ''' </summary>
    Private Function GetLogLicense(ByVal item As IQLogEntry) As Renriren.Controls.LicenseManager.LicenseType
        ' Only the listed IDs need the Crowcon licence; everything else is None and passes the
        ' check in LogEntryToListViewItem.
        Dim res = LicenseManager.LicenseType.None
        Select Case item.ID
            Case LOG_EVENT.LOG_CORRUPT _
                 , LOG_EVENT.STATUS_SET _
                 , LOG_EVENT.SENSOR_STATUS _
                 , LOG_EVENT.DISPLAY_STATUS _
                 , LOG_EVENT.CALIBRATION_CHECKSUM _
                 , LOG_EVENT.ANALOGUE_OUTPUT_CAL
                res = LicenseManager.LicenseType.Renriren
        End Select
        Return res
    End Function
End Class
