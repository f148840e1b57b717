' Stand-in for the outside device library (Renriren.Device): the smallest form of the event log object the
' service wizards use. The event log page owns it; this file gives only what the wizards call (the
' configuration, identification and language blocks come from the configuration page's files).
Imports System.ComponentModel
Imports System.IO
Imports System.Threading.Tasks
Imports System.Xml.Linq

Namespace Renriren.Device

    Partial Public Class IQ

        Private _logging As LoggingData
        Public ReadOnly Property IQLogging As LoggingData
            Get
                If _logging Is Nothing Then _logging = New LoggingData(Me)
                Return _logging
            End Get
        End Property

        Public Enum SEEK_TYPE
            None
            SEEK_FROM_START
            SEEK_AT_END
        End Enum

        ''' <summary>
        ''' The unit's event log. A seek bounds the part to read (from the start, to the end); a read
        ''' gives it in batches, then saves it on the PC. Each step runs in the background and ends with its event.
        ''' </summary>
        Public Class LoggingData

            Private ReadOnly Parent As Device
            Private seekFrom, seekTo As Integer

            Public ReadOnly Property EventLog As New List(Of IQLogEntry)
            Public ReadOnly Property SeekCount As UInteger
                Get
                    Return CUInt(Math.Max(0, seekTo - seekFrom))
                End Get
            End Property

            Public Event SeekCompleted As RunWorkerCompletedEventHandler
            ''' <summary>ProgressPercentage: percent read; UserState: the batch (List(Of IQLogEntry)).</summary>
            Public Event ReadUpdated As ProgressChangedEventHandler
            Public Event ReadCompleted As RunWorkerCompletedEventHandler
            ''' <summary>The log read has been saved on the PC.</summary>
            Public Event WriteCompleted As RunWorkerCompletedEventHandler

            Public Sub New(parent As Device)
                Me.Parent = parent
            End Sub

            ''' <summary>The entries the simulated unit holds: LogEntries of them, one a day up to now.</summary>
            Private Function UnitLog() As List(Of IQLogEntry)
                Dim log As List(Of IQLogEntry) = TryCast(Parent.GetValue("EventLog"), List(Of IQLogEntry))
                If log Is Nothing Then
                    Dim n As Integer = CInt(Parent.GetValue("LogEntries", 0.0))
                    log = Enumerable.Range(0, n).Select(Function(i) New IQLogEntry With {.ID = i, .Time = Date.Today.AddDays(i - n)}).ToList()
                    Parent.SetValue("EventLog", log)
                End If
                Return log
            End Function

            Public Function PerformSeek(type As SEEK_TYPE, value As UInteger) As Boolean
                If Not Parent.IsConnected Then Return False
                Task.Run(Sub()
                             Threading.Thread.Sleep(300)
                             If type = SEEK_TYPE.SEEK_FROM_START Then seekFrom = 0
                             If type = SEEK_TYPE.SEEK_AT_END Then seekTo = UnitLog().Count
                             RaiseEvent SeekCompleted(Me, New RunWorkerCompletedEventArgs(True, Nothing, False))
                         End Sub)
                Return True
            End Function

            Public Function PerformRead() As Boolean
                If Not Parent.IsConnected Then Return False
                Task.Run(Sub()
                             EventLog.Clear()
                             Dim part As List(Of IQLogEntry) = UnitLog().Skip(seekFrom).Take(CInt(SeekCount)).ToList()
                             For i As Integer = 0 To part.Count - 1 Step 10
                                 Threading.Thread.Sleep(50)
                                 Dim batch As List(Of IQLogEntry) = part.Skip(i).Take(10).ToList()
                                 EventLog.AddRange(batch)
                                 RaiseEvent ReadUpdated(Me, New ProgressChangedEventArgs(EventLog.Count * 100 \ part.Count, batch))
                             Next
                             RaiseEvent ReadCompleted(Me, New RunWorkerCompletedEventArgs(True, Nothing, False))
                             RaiseEvent WriteCompleted(Me, New RunWorkerCompletedEventArgs(Save(), Nothing, False))
                         End Sub)
                Return True
            End Function

            ''' <summary>Saves the log read in the storage folder (EventLogs\serial_time.xml).</summary>
            Private Function Save() As Boolean
                Dim folder As String = Path.Combine(ConfigurableConnection.Connection.StorageFolder, "EventLogs")
                Directory.CreateDirectory(folder)
                Dim doc As New XElement("EventLog", New XAttribute("serial", Parent.Serial), New XAttribute("unit", Parent.Unit),
                                        EventLog.Select(Function(e) New XElement("Entry", New XAttribute("id", e.ID), New XAttribute("time", e.Time))))
                doc.Save(Path.Combine(folder, Parent.Serial & "_" & Date.Now.ToString("yyyyMMddHHmmssfff") & ".xml"))
                Return True
            End Function

        End Class

    End Class

    ''' <summary>One entry of an IQ event log.</summary>
    Public Class IQLogEntry
        Public Property ID As Integer
        Public Property Time As Date
    End Class

End Namespace
