' Hosts the configuration sections for an IQ device, reading their settings on a background worker
' and writing changed ones back through a chain of workers under a modal progress dialog. Init or
' InitForTool disables the page, sets section visibility and numbers, then bgwInit reads the
' configuration from the database for a virtual device or from the device itself; its completion
' fills, sizes and enables the sections. WriteToActive collects the numbers of changed visible
' sections into the shared Sections list, runs bgwTime first when the clock section is included,
' then bgwWrite, whose outcome WriteComplete turns into a progress message. A sensor change on the
' device reruns the initialisation on the UI thread.
Imports System.ComponentModel
Imports Renriren.Device
Imports Renriren.Controls

Public Class pgIQConfiguration
    Inherits ConfigPage

    ''' <summary>
    ''' True when initialised through InitForTool; InitVisible uses it to show the fixed
    ''' service-tool set of sections.
    ''' </summary>
    Private bServiceTool As Boolean

    ''' <summary>
    ''' Same object as Device, held WithEvents so SensorChangedEvent reaches IQ_SensorChangedEvent;
    ''' reassigned on every initialisation.
    ''' </summary>
    Private WithEvents IQ As IQ

    Private Delegate Sub InitInvoke()

    Public Overrides Sub Init()
        DoInit(False)
    End Sub

    Public Sub InitForTool()
        DoInit(True)
    End Sub

    Private Sub DoInit(ByVal b As Boolean)
        bServiceTool = b

        IQ = Me.Device

        ' Drawing stays suspended and the page disabled until bgwInit_RunWorkerCompleted resumes
        ' drawing, so sections are neither shown nor edited while the read runs.
        Me.SuspendDrawing(Nothing)

        Me.Enabled = False

        InitStrings()
        InitVisible()

        ' These numbers are what WriteToActive collects into Sections for the device write; 7
        ' (Time) is handled by bgwTime and 8 (Lang) by the display write in bgwWrite_DoWork, while
        ' 9 marks language data and belongs to no section.
        Prod.SectionID = 0
        Misc.SectionID = 1
        AOut.SectionID = 3
        Alarm.SectionID = 4
        Cal.SectionID = 5
        Comms.SectionID = 6
        Lang.SectionID = 8
        Time.SectionID = 7

        ' No second read is started while one runs; the running read's completion fills and
        ' enables the sections.
        If Not bgwInit.IsBusy Then
            bgwInit.RunWorkerAsync()
        Else
            ResumeDrawing()
        End If

    End Sub

    Private Sub InitVisible()
        If Device Is Nothing Then Exit Sub

        Me.InitLicensing()

        ' The service tool always shows the same six sections and hides language and time,
        ' whatever the device state.
        If bServiceTool Then
            Prod.Visible = True
            Misc.Visible = True
            AOut.Visible = True
            Alarm.Visible = True
            Cal.Visible = True
            Comms.Visible = True
            Lang.Visible = False
            Time.Visible = False

            Misc.SetSensorControls(False)
        Else
            ' Outside the tool, a virtual device hides product, comms and time, a pending sensor
            ' action hides output, alarm and calibration, and language shows only when the device
            ' has a display.
            Prod.Visible = Not Device.IsVirtual
            AOut.Visible = Not IQ.WaitingSensorAction
            Alarm.Visible = Not IQ.WaitingSensorAction
            Cal.Visible = Not IQ.WaitingSensorAction
            Comms.Visible = Not Device.IsVirtual
            Lang.Visible = IQ.IQDisplay IsNot Nothing
            Time.Visible = Not Device.IsVirtual

            Misc.SetSensorControls(IQ.WaitingSensorAction)
        End If

    End Sub

    ''' <summary>
    ''' Pushes every visible section's edits into the device data, changed or not, without writing
    ''' to the device.
    ''' </summary>
    Public Sub ToDataStructure()
        Dim conf As Object

        For Each conf In Controls

            If TypeOf conf Is ConfigSection Then
                Dim tmpConf As ConfigSection = CType(conf, ConfigSection)

                If tmpConf IsNot Nothing AndAlso tmpConf.Visible Then
                    tmpConf.TryToDataStructure()
                End If

            End If

        Next

    End Sub

    Public Overrides Function WriteToActive() As Boolean
        Progress = New dlgProgress
        Me.Enabled = False

        Sections = New List(Of Integer)

        Dim conf As Object

        For Each conf In Controls
            If TypeOf conf Is ConfigSection Then
                Dim tmpConf As ConfigSection = CType(conf, ConfigSection)

                ' For example, with Prod and Time changed and the language changed, Sections
                ' becomes 0, 7, 9 and the progress dialog expects three steps.
                If tmpConf IsNot Nothing AndAlso (tmpConf.IsChanged And tmpConf.Visible) Then
                    tmpConf.TryToDataStructure()
                    Sections.Add(tmpConf.SectionID)
                End If
            End If
        Next

        Dim iqDevice As IQ = Device

        If Lang.LanguageChanged Then
            Sections.Add(9)
            iqDevice.Language = Lang.GetLanguage()
        End If

        Progress.InitProgress(Sections.Count, "WritingToDevice")

        ' The clock is set first by bgwTime; its completion removes 7 and then starts bgwWrite, so
        ' the device write never receives section 7.
        If Sections.Contains(7) Then

            bgwTime.RunWorkerAsync(Time.GetDateTime())
        Else
            If Not bgwWrite.IsBusy Then
                bgwWrite.RunWorkerAsync()
            End If
        End If

        ' ShowDialog blocks here while the workers report into the dialog; once it closes, bgwInit
        ' re-reads the configuration so the page reflects the device.
        Progress.ShowDialog()

        bgwInit.RunWorkerAsync()

        Return True

    End Function

    ''' <summary>
    ''' Builds a copy of the device under the given name, points each section at the copy while it
    ''' pushes its edits, then points it back; every section is copied regardless of visibility or
    ''' changes.
    ''' </summary>
    Public Overrides Function WriteCopyToDatabase(name As String) As Boolean
        Dim fact As New DeviceFactory
        Dim iqDevice As IQ = fact.GetDevice(Of IQ)(name, Device)

        Dim conf As ConfigSection
        Dim cont As Control

        For Each cont In Controls
            If TypeOf cont Is ConfigSection Then
                conf = cont

                conf.Device = iqDevice
                conf.TryToDataStructure()
                conf.Device = Device
            End If
        Next

        Return iqDevice.Configuration.WriteToDatabase(False)
    End Function

    ''' <summary>
    ''' Loads the given device's values into every section except Time.
    ''' </summary>
    Public Overrides Sub LoadConfig(ByVal dev As Device)
        Prod.LoadConfig(dev)
        Misc.LoadConfig(dev)
        AOut.LoadConfig(dev)
        Alarm.LoadConfig(dev)
        Cal.LoadConfig(dev)
        Comms.LoadConfig(dev)
        Lang.LoadConfig(dev)
    End Sub

    Private Sub bgwInit_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwInit.DoWork

        If Device Is Nothing Then Exit Sub

        ' A virtual device has only a database record, so it is read from there; e.Result carries
        ' the read outcome the completion handler checks.
        If Device.IsVirtual Then
            e.Result = Device.Configuration.ReadFromDatabase()

            Exit Sub
        End If

        e.Result = Device.Configuration.ReadFromDevice()

        Dim iqDevice As IQ = Device
        ' The display read does not affect e.Result, so its failure does not block initialisation.
        If iqDevice.IQDisplay IsNot Nothing Then
            iqDevice.IQDisplay.IQDisplayConfiguration.ReadFromDevice()
        End If

    End Sub

    Private Sub bgwInit_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwInit.RunWorkerCompleted
        ' A failed read leaves the page disabled rather than showing what was held before.
        If e.Error IsNot Nothing OrElse Not CBool(e.Result) Then
            RenrirenMessageBox("Init read failure", "DEFAULT", System.Windows.Forms.MessageBoxButtons.OK, Nothing, False, "")
            ResumeDrawing()
            Return
        End If
        ' Sections fill from the freshly read data before the page is enabled and the changed
        ' state is recomputed.
        TryInit(Prod)
        TryInit(Misc)
        TryInit(AOut)
        TryInit(Alarm)
        TryInit(Cal)
        TryInit(Comms)
        TryInit(Time)
        TryInit(Lang)

        Me.Enabled = True
        ForceChangedCheck()

        Dim c As Control

        For Each c In Me.Controls
            If TypeOf (c) Is ConfigSection Then
                DirectCast(c, ConfigSection).CalculateSize()
            End If
        Next

        ' Visibility is evaluated again because WaitingSensorAction and display presence may
        ' differ after the read.
        InitVisible()

        ResumeDrawing()
    End Sub

    Private Sub bgwWrite_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwWrite.DoWork
        ' Reached with an empty list when only the clock changed, because
        ' bgwTime_RunWorkerCompleted removed 7.
        If Sections.Count = 0 Then
            e.Result = IQ.CONFIG_RESULT.OK
            Exit Sub
        End If

        Dim iqDevice As IQ = Device

        If iqDevice.IsVirtual Then
            If Not iqDevice.IQConfiguration.WriteToDatabase(False) Then
                e.Result = IQ.CONFIG_RESULT.DeviceConfig
                Exit Sub
            End If
            e.Result = IQ.CONFIG_RESULT.OK
        Else

            If Not iqDevice.IQConfiguration.WriteToDevice(Sections, bgwWrite) Then
                e.Result = IQ.CONFIG_RESULT.DeviceConfig
                Exit Sub
            End If

            ' For a real device the outcome is whatever SaveResult holds after the write.
            e.Result = iqDevice.Configuration.SaveResult

        End If

        'language data
        If CInt(e.Result) = IQ.CONFIG_RESULT.OK And Sections.Contains(9) Then

            ' Language data is sent only when the configuration write succeeded and the language
            ' changed (9).
            bgwWrite.ReportProgress(0, "Language")

            If iqDevice.IQLanguage.WriteToDevice(Nothing, Nothing) Then
                e.Result = IQ.CONFIG_RESULT.OK
            Else
                e.Result = IQ.CONFIG_RESULT.DeviceLanguage
                Exit Sub
            End If

        End If

        ' The display write runs even after an earlier failure and only ever sets a failure, so a
        ' successful display write keeps the earlier result.
        If Sections.Contains(8) Then
            Dim l As New List(Of Integer)
            l.Add(2)    'language only

            If Not iqDevice.IQDisplay.IQDisplayConfiguration.WriteToDevice(l, Nothing) Then
                e.Result = IQ.CONFIG_RESULT.DeviceLanguage
            End If
        End If

    End Sub

    ''' <summary>
    ''' An exception in the worker is reported as SoftwareError instead of reading e.Result.
    ''' </summary>
    Private Sub bgwWrite_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwWrite.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            WriteComplete(IQ.CONFIG_RESULT.SoftwareError)
            Exit Sub
        End If
        WriteComplete(CInt(e.Result))
    End Sub

    Private Sub bgwTime_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwTime.DoWork
        'wait for the system time to be written to the config buffer
        Threading.Thread.Sleep(500)
        bgwTime.ReportProgress(0, "WritingDateTime")

        Dim dt As DateTime = e.Argument
        ' This Boolean decides in bgwTime_RunWorkerCompleted whether bgwWrite starts.
        e.Result = Device.SetDateTime(dt)
    End Sub

    ''' <summary>
    ''' Maps the outcome to a progress message key; an unlisted value gives an empty key and is
    ''' reported unsuccessful because bSuccessful stays False.
    ''' </summary>
    Private Sub WriteComplete(ByVal configResult As IQ.CONFIG_RESULT)
        Dim strProgressResult As String = ""
        Dim bSuccessful As Boolean

        Select Case configResult

            Case IQ.CONFIG_RESULT.NoSections
                strProgressResult = "Failed_NoSections"

            Case IQ.CONFIG_RESULT.SoftwareError
                strProgressResult = "Failed_Software_error"

            Case IQ.CONFIG_RESULT.OK
                strProgressResult = "Successfully_Complete"
                bSuccessful = True

            Case IQ.CONFIG_RESULT.DeviceAlreadyOpen
                strProgressResult = "Failed_AlreadyOpen"

            Case IQ.CONFIG_RESULT.DataIncomplete
                strProgressResult = "Failed_DataIncomplete"

            Case IQ.CONFIG_RESULT.DeviceWriteError
                strProgressResult = "Failed_WriteError"

            Case IQ.CONFIG_RESULT.Characterisation
                strProgressResult = "Failed_Characterisation"

            Case IQ.CONFIG_RESULT.DeviceLanguage
                strProgressResult = "Failed_Language"

            Case IQ.CONFIG_RESULT.DeviceConfig
                strProgressResult = "Failed_Configuration"

            Case IQ.CONFIG_RESULT.SynchroniseFailed
                strProgressResult = "SynchroniseFailed"

        End Select

        Progress.SetResult(strProgressResult, bSuccessful)
    End Sub

    Private Sub bgwTime_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwTime.RunWorkerCompleted
        ' Section 7 is dropped whatever the outcome; on failure bgwWrite never runs and the other
        ' sections are not written.
        Sections.Remove(7)

        If e.Error Is Nothing AndAlso CBool(e.Result) Then
            bgwWrite.RunWorkerAsync()
        Else
            WriteComplete(IQ.CONFIG_RESULT.SynchroniseFailed)
        End If

    End Sub

    ''' <summary>
    ''' Both write-side workers share this handler, passing a message key as UserState.
    ''' </summary>
    Private Sub bgw_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles bgwTime.ProgressChanged, bgwWrite.ProgressChanged
        Progress.SetProgressMessage(CStr(e.UserState), e.ProgressPercentage)
    End Sub

    Private Sub IQ_SensorChangedEvent() Handles IQ.SensorChangedEvent
        ' The event can arrive off the UI thread, so Init is marshalled with Invoke; Init calls
        ' DoInit(False), so the rebuild uses the non-tool visibility.
        If Me.InvokeRequired Then
            Invoke(New InitInvoke(AddressOf Init))
        Else
            Init()
        End If

    End Sub

End Class
