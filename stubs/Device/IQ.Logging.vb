' Stand-in for the outside device library (Renriren.Device): an IQ's event log. The simulated unit keeps
' its log in its value bag: the entries of SimulatedDevices.xml (values named Log1, Log2, ... as
' "time|LOG_EVENT|aux|data"), a power-on when it is attached, and what the stand-in records as it is used.
' A seek narrows the part of the log a read returns; a read returns it newest first, so each power-on
' comes after the entries of its cycle. Seek and read step through the entries on their own thread and
' report from there; a completed read is saved to the log store (SavedEventLog).
Imports System.ComponentModel
Imports System.Globalization
Imports System.Threading

Namespace Renriren.Device

    ''' <summary>Holds the comms feedback at one state while a long transfer runs.</summary>
    Public Enum TxRxState
        None
        Receive
    End Enum

    ''' <summary>The Modbus link of a unit.</summary>
    Public Class ModbusComms

        ''' <summary>The state the feedback is held at; None lets it follow the traffic.</summary>
        Public ReadOnly Property LockedFeedback As TxRxState

        Public Sub LockFeedback(state As TxRxState)
            _LockedFeedback = state
        End Sub

    End Class

    Partial Public Class CommsObject
        Public ReadOnly Property MBComms As New ModbusComms
    End Class

    ''' <summary>One entry of an IQ's event log: a time, an event, an aux byte and a 4-byte data field.</summary>
    Public Class IQLogEntry

        Public ReadOnly Property ID As IQ.LOG_EVENT
        Public ReadOnly Property Time As Date
        Public ReadOnly Property AuxData As Integer
        ''' <summary>The data field; DataUInt32, DataFloat and DataText are its three readings.</summary>
        Public ReadOnly Property Data As Byte()

        Public Sub New(id As IQ.LOG_EVENT, time As Date, aux As Integer, data As Object)
            _ID = id : _Time = time : _AuxData = aux
            If TypeOf data Is Byte() Then
                _Data = DirectCast(data, Byte())
            ElseIf TypeOf data Is Single OrElse TypeOf data Is Double Then
                _Data = BitConverter.GetBytes(CSng(data))
            ElseIf TypeOf data Is String Then
                _Data = Text.Encoding.ASCII.GetBytes(CStr(data).PadRight(4, ChrW(0)).Substring(0, 4))
            Else
                _Data = BitConverter.GetBytes(CUInt(data))
            End If
        End Sub

        Public ReadOnly Property DataUInt32 As UInt32
            Get
                Return BitConverter.ToUInt32(Data, 0)
            End Get
        End Property

        Public ReadOnly Property DataFloat As Single
            Get
                Return BitConverter.ToSingle(Data, 0)
            End Get
        End Property

        Public ReadOnly Property DataText As String
            Get
                Return Text.Encoding.ASCII.GetString(Data).TrimEnd(ChrW(0))
            End Get
        End Property

        ''' <summary>The entry as the unit stores it: seconds, event, aux and data bytes.</summary>
        Public ReadOnly Property RawData As String
            Get
                Dim bytes As New List(Of Byte)(BitConverter.GetBytes(CUInt(CalcSecs(Time))))
                bytes.Add(CByte(ID))
                bytes.Add(CByte(AuxData And &HFF))
                bytes.AddRange(Data)
                Return BitConverter.ToString(bytes.ToArray()).Replace("-", " ")
            End Get
        End Property

        ''' <summary>An entry written as "time|LOG_EVENT|aux|data"; data is a number, f:float or t:text.</summary>
        Public Shared Function Parse(line As String) As IQLogEntry
            Dim p As String() = line.Split("|"c)
            Dim data As Object
            If p(3).StartsWith("f:") Then
                data = Single.Parse(p(3).Substring(2), CultureInfo.InvariantCulture)
            ElseIf p(3).StartsWith("t:") Then
                data = p(3).Substring(2)
            Else
                data = UInt32.Parse(p(3), CultureInfo.InvariantCulture)
            End If
            Return New IQLogEntry(CType([Enum].Parse(GetType(IQ.LOG_EVENT), p(1)), IQ.LOG_EVENT), Date.Parse(p(0), CultureInfo.InvariantCulture), CInt(p(2)), data)
        End Function

    End Class

    Partial Public Class IQ

        ' The event log's enums. LOG_EVENT keeps the ranges the log page colours by together: status
        ' events, CLOCK to CALIBRATION_CHECKSUM, the alarms, PELLISTOR_SET to DEVICE_FAULT, the asserts.
        Public Enum SEEK_TYPE
            None
            SEEK_FROM_START
            SEEK_FROM_DATE
            SEEK_AFTER_DATE
            SEEK_FROM_POWER_ON
            SEEK_AT_END
            SEEK_BEFORE_DATE
            SEEK_BEFORE_POWER_ON
            TYPE_EVENTLOG
            TYPE_DETECTORLOG
        End Enum

        Public Enum LOG_EVENT
            POWER_ON
            LOG_CORRUPT
            STATUS_SET
            SENSOR_STATUS
            DISPLAY_STATUS
            AGGREGATED_STATUS
            CLOCK
            LOGGING
            CONFIGURATION_CHECKSUM
            CALIBRATION_CHECKSUM
            ALARM_OCCURRED
            ALARM_CANCELLED
            PELLISTOR_SET
            CALIBRATION_START
            CALIBRATION_FAILED
            CALIBRATION_SUCCESS
            BUMP_START
            BUMP_RESULT
            GAS_SELECTION
            SENSOR_INFO
            POSITIVE_SAFETY
            ANALOGUE_OUTPUT_CAL
            CUSTOM_RAMP
            RELAY_TEST
            WATCHDOG
            INHIBIT
            ANALOGUE_TRIM_SPAN
            DEVICE_FAULT
            ASSERT_EVENTS_LO
            ASSERT_EVENTS_AUX
            ASSERT_EVENTS_HI
        End Enum

        Public Enum STATUS_TYPE
            ENTERED
            CLEARED
        End Enum

        Public Enum MAIN_STATUS
            NONE
            WARNING
            FAULT
            INHIBIT
            WARM_UP
        End Enum

        Public Enum SENSOR_STATUS
            NONE
            SENSOR_FAULT
            OVER_RANGE
            UNDER_RANGE
        End Enum

        Public Enum DISPLAY_STATUS
            NONE
            COMMS_FAULT
            KEYPAD_FAULT
        End Enum

        Public Enum AGGREGATED_STATUS
            NONE
            WARNING
            FAULT
            ALARM
        End Enum

        Public Enum SECTION_STATUS
            CHANGED
            DEFAULTS_RESTORED
            CORRUPT
        End Enum

        Public Enum ALARM_STATUS
            NONE_CANCELLED
            LATCH_CANCELLED
            LOW
            HIGH
            HI_HI
        End Enum

        Public Enum PELLISTOR_STATUS
            SWITCH_CHANGED
            PROTECTION_TRIPPED
        End Enum

        Public Enum ACTION_STATUS
            BEGUN
            ENDED
        End Enum

        Public Enum BUMP_TYPE
            STANDARD
            QUICK
        End Enum

        Public Enum SENSOR_INFO
            SERIAL
            FIRMWARE
            CHEMICAL_FORMULA_A
            CHEMICAL_FORMULA_B
            CHEMICAL_FORMULA_C
            SENSOR_RESULT
        End Enum

        Public Enum SENSOR_RESULT
            SAME_SENSOR
            NEW_SENSOR
            WRONG_TYPE
        End Enum

        Public Enum POSITIVE_SAFETY
            ALARM_1
            ALARM_2
            FAULT
        End Enum

        Public Enum AOutType
            Source
            Sink
            AutoDetect
        End Enum

        Partial Public Class ConfigurationData

            ''' <summary>A configuration written to the unit goes in its event log, with the sections' checksum.</summary>
            Public Overrides Function WriteToDevice(sections As List(Of Integer), worker As BackgroundWorker) As Boolean
                If Not MyBase.WriteToDevice(sections, worker) Then Return False
                If Parent.IsVirtual Then Return True
                Dim names As String() = String.Join(" ", Layout).Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
                Dim crc As Integer = names.Sum(Function(n) CStr(Parent.GetValue(n, "")).Sum(Function(c) AscW(c))) And &HFFFF
                DirectCast(Parent, IQ).IQLogging.Record(LOG_EVENT.CONFIGURATION_CHECKSUM, SECTION_STATUS.CHANGED, CUInt(crc))
                Return True
            End Function

        End Class

        Private _logging As LoggingData

        ''' <summary>The unit's event log.</summary>
        Public ReadOnly Property IQLogging As LoggingData
            Get
                If _logging Is Nothing Then _logging = New LoggingData(Me)
                Return _logging
            End Get
        End Property

        ''' <summary>
        ''' Reads the unit's event log. PerformSeek and PerformRead start the work on their own thread
        ''' and return at once; their events are raised from that thread.
        ''' </summary>
        Public Class LoggingData

            Public Event SeekUpdated As ProgressChangedEventHandler
            Public Event SeekCompleted As RunWorkerCompletedEventHandler
            Public Event ReadUpdated As ProgressChangedEventHandler
            Public Event ReadCompleted As RunWorkerCompletedEventHandler
            Public Event WriteCompleted As RunWorkerCompletedEventHandler

            ' Time the simulated unit takes per entry sought, per batch read, and per request.
            Private Const SeekStep As Integer = 20, ReadStep As Integer = 250, RequestTime As Integer = 100
            Private Const BatchSize As Integer = 5

            Private ReadOnly iq As IQ
            Private busy, cancelSeekRequested, cancelReadRequested As Boolean

            ''' <summary>Entries in the unit's log.</summary>
            Public Property EventCount As Integer
            ''' <summary>Entries between the seek's start and end.</summary>
            Public Property SeekCount As Integer
            ''' <summary>Entries the running seek has stepped past.</summary>
            Public Property SeekProgress As Integer
            ''' <summary>The entries of the last read.</summary>
            Public ReadOnly Property EventLog As New List(Of IQLogEntry)

            Public Sub New(dev As IQ)
                iq = dev
            End Sub

            ''' <summary>The unit's log, loaded the first time from the simulated unit's values.</summary>
            Private Function UnitLog() As List(Of IQLogEntry)
                Dim log As List(Of IQLogEntry) = TryCast(iq.GetValue("EventLog"), List(Of IQLogEntry))
                If log IsNot Nothing Then Return log
                log = New List(Of IQLogEntry)
                If iq.Sim IsNot Nothing Then
                    SyncLock iq.Sim.Values
                        Dim lines = iq.Sim.Values.Where(Function(v) v.Key.Length > 3 AndAlso v.Key.StartsWith("Log") AndAlso IsNumeric(v.Key.Substring(3)))
                        For Each v In lines.OrderBy(Function(l) CInt(l.Key.Substring(3)))
                            log.Add(IQLogEntry.Parse(CStr(v.Value)))
                        Next
                    End SyncLock
                    log.Add(New IQLogEntry(LOG_EVENT.POWER_ON, iq.Sim.Started, 0, 0UI))
                End If
                iq.SetValue("EventLog", log)
                Return log
            End Function

            ''' <summary>Adds an entry to the unit's log, as the unit does when it is used.</summary>
            Friend Sub Record(id As LOG_EVENT, aux As Integer, data As Object)
                Dim log As List(Of IQLogEntry) = UnitLog()
                SyncLock log
                    log.Add(New IQLogEntry(id, Date.Now, aux, data))
                End SyncLock
            End Sub

            ''' <summary>The unit's seek window: its first entry and the entry after its last.</summary>
            Private Function Window(log As List(Of IQLogEntry)) As Integer()
                Dim first As Integer = Math.Min(CInt(iq.GetValue("LogSeekFrom", 0)), log.Count)
                Dim last As Integer = CInt(iq.GetValue("LogSeekTo", -1))
                If last < 0 OrElse last > log.Count Then last = log.Count
                Return {first, Math.Max(first, last)}
            End Function

            ''' <summary>Reads the entry count and the seek's count from the unit; False when it does not answer.</summary>
            Public Function GetSetupData() As Boolean
                If Not iq.IsConnected Then Return False
                Thread.Sleep(RequestTime)
                Dim log As List(Of IQLogEntry) = UnitLog()
                SyncLock log
                    EventCount = log.Count
                    Dim w As Integer() = Window(log)
                    SeekCount = w(1) - w(0)
                End SyncLock
                Return True
            End Function

            Private Function Start(work As ThreadStart) As Boolean
                If busy OrElse Not iq.IsConnected Then Return False
                busy = True
                Dim t As New Thread(Sub()
                                        Try
                                            work()
                                        Finally
                                            busy = False
                                        End Try
                                    End Sub) With {.IsBackground = True}
                t.Start()
                Return True
            End Function

            ''' <summary>
            ''' Moves the seek's start (the SEEK_FROM/AFTER types) or end (the others) to the entry the
            ''' type and value name: a date in device seconds, or a count of power-ons ago. The service
            ''' extraction's TYPE_EVENTLOG and TYPE_DETECTORLOG take the whole log, from its start and to its end.
            ''' </summary>
            Public Function PerformSeek(type As SEEK_TYPE, value As UInt32) As Boolean
                If type = SEEK_TYPE.None Then Return False
                cancelSeekRequested = False
                Return Start(Sub() Seek(type, value))
            End Function

            Private Sub Seek(type As SEEK_TYPE, value As UInt32)
                Thread.Sleep(RequestTime)
                Dim log As List(Of IQLogEntry) = UnitLog()
                Dim entries As IQLogEntry(), w As Integer()
                SyncLock log
                    entries = log.ToArray()
                    w = Window(log)
                End SyncLock
                Dim toStart As Boolean = type < SEEK_TYPE.SEEK_AT_END OrElse type = SEEK_TYPE.TYPE_EVENTLOG
                ' The power-on seeks stop at the value-th power-on counted back from the newest entry.
                Dim powerOn As Integer = 0, found As Integer = 0
                For i As Integer = entries.Length - 1 To 0 Step -1
                    If entries(i).ID = LOG_EVENT.POWER_ON Then found += 1
                    If found = value AndAlso found > 0 Then powerOn = i : Exit For
                Next
                Dim pos As Integer = If(toStart, 0, w(0))
                Dim target As Integer = entries.Length
                Select Case type
                    Case SEEK_TYPE.SEEK_FROM_START, SEEK_TYPE.TYPE_EVENTLOG
                        target = 0
                    Case SEEK_TYPE.SEEK_FROM_POWER_ON, SEEK_TYPE.SEEK_BEFORE_POWER_ON
                        target = powerOn
                    Case SEEK_TYPE.SEEK_FROM_DATE, SEEK_TYPE.SEEK_AFTER_DATE, SEEK_TYPE.SEEK_BEFORE_DATE
                        Dim d As Date = CalcDate(value)
                        target = Array.FindIndex(entries, Function(en) en.Time >= d)
                        If target < 0 Then target = entries.Length
                End Select
                ' An end before the start leaves the seek empty.
                If Not toStart Then target = Math.Max(target, w(0))
                ' Step through the log to the target, as the unit does; a unit that stops answering stops the seek.
                Do While pos < target AndAlso Not cancelSeekRequested AndAlso iq.IsConnected
                    Thread.Sleep(SeekStep)
                    pos += 1
                    SeekProgress = pos
                    SeekCount = Math.Max(0, pos - w(0))
                    RaiseEvent SeekUpdated(Me, New ProgressChangedEventArgs(0, Nothing))
                Loop
                If pos = target Then
                    If toStart Then
                        iq.SetValue("LogSeekFrom", pos)
                        iq.SetValue("LogSeekTo", -1)
                        SeekCount = entries.Length - pos
                    Else
                        iq.SetValue("LogSeekTo", pos)
                        SeekCount = Math.Max(0, pos - w(0))
                    End If
                Else
                    SeekCount = w(1) - w(0)
                End If
                RaiseEvent SeekUpdated(Me, New ProgressChangedEventArgs(100, Nothing))
                ' Done before the last event, so its handler can start the next seek.
                busy = False
                RaiseEvent SeekCompleted(Me, New RunWorkerCompletedEventArgs(SeekCount, Nothing, cancelSeekRequested))
            End Sub

            Public Sub CancelSeek()
                cancelSeekRequested = True
            End Sub

            ''' <summary>Reads the seek's entries in batches, newest first; a complete read is then saved to the log store.</summary>
            Public Function PerformRead() As Boolean
                cancelReadRequested = False
                Return Start(AddressOf Read)
            End Function

            Private Sub Read()
                Thread.Sleep(RequestTime)
                Dim log As List(Of IQLogEntry) = UnitLog()
                Dim entries As List(Of IQLogEntry)
                SyncLock log
                    Dim w As Integer() = Window(log)
                    entries = log.GetRange(w(0), w(1) - w(0))
                End SyncLock
                entries.Reverse()
                EventLog.Clear()
                For i As Integer = 0 To entries.Count - 1 Step BatchSize
                    If cancelReadRequested OrElse Not iq.IsConnected Then Exit For
                    Thread.Sleep(ReadStep)
                    Dim batch As List(Of IQLogEntry) = entries.Skip(i).Take(BatchSize).ToList()
                    EventLog.AddRange(batch)
                    RaiseEvent ReadUpdated(Me, New ProgressChangedEventArgs(batch.Count, batch))
                Next
                Dim cancelled As Boolean = EventLog.Count < entries.Count
                RaiseEvent ReadCompleted(Me, New RunWorkerCompletedEventArgs(EventLog.Count, Nothing, cancelled))
                If Not cancelled Then SavedEventLog.Save(iq, EventLog)
                busy = False
                RaiseEvent WriteCompleted(Me, New RunWorkerCompletedEventArgs(Not cancelled, Nothing, cancelled))
            End Sub

            Public Sub CancelRead()
                cancelReadRequested = True
            End Sub

            ''' <summary>Erases the unit's log; the seek then takes the whole (empty) log.</summary>
            Public Function ClearLog() As Boolean
                If Not iq.IsConnected Then Return False
                Thread.Sleep(RequestTime * 5)
                Dim log As List(Of IQLogEntry) = UnitLog()
                SyncLock log
                    log.Clear()
                End SyncLock
                iq.SetValue("LogSeekFrom", 0)
                iq.SetValue("LogSeekTo", -1)
                Return True
            End Function

        End Class

    End Class

End Namespace
