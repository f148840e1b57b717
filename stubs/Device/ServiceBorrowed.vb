' Stand-in for the outside device library (Renriren.Device): the smallest form of the device data objects the
' service wizards use (configuration, identification, language, event log). The configuration and event log
' pages own these objects; this file gives only what the wizards call. Each copies values between itself and
' the simulated unit's value bag.
Imports System.ComponentModel
Imports System.IO
Imports System.Threading.Tasks
Imports System.Xml.Linq

Namespace Renriren.Device

    ''' <summary>Values of a unit held in numbered sections; read from and written to the unit.</summary>
    Public MustInherit Class DeviceData

        Public Property Parent As Device
        Private ReadOnly data As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        ''' <summary>Per section number: value name, default, value name, default, ...</summary>
        Protected MustOverride ReadOnly Property Sections As Dictionary(Of Integer, Object())

        Protected Sub New(parent As Device)
            Me.Parent = parent
            For Each s As Object() In Sections.Values
                For i As Integer = 0 To s.Length - 1 Step 2
                    data(CStr(s(i))) = s(i + 1)
                Next
            Next
        End Sub

        Protected Property Item(name As String) As Object
            Get
                Return data(name)
            End Get
            Set(value As Object)
                data(name) = value
            End Set
        End Property

        ''' <summary>Reads every value from the unit; False when it does not answer.</summary>
        Public Function ReadFromDevice() As Boolean
            If Not Parent.IsConnected Then Return False
            For Each name As String In data.Keys.ToList()
                data(name) = Parent.GetValue(name, data(name))
            Next
            Return True
        End Function

        ''' <summary>Writes the values of the sections given (Nothing: all) to the unit; False when it does not answer.</summary>
        Public Function WriteToDevice(sects As List(Of Integer), bgw As BackgroundWorker) As Boolean
            If Not Parent.IsConnected Then Return False
            For Each s As KeyValuePair(Of Integer, Object()) In Sections
                If sects IsNot Nothing AndAlso Not sects.Contains(s.Key) Then Continue For
                For i As Integer = 0 To s.Value.Length - 1 Step 2
                    Parent.SetValue(CStr(s.Value(i)), data(CStr(s.Value(i))))
                Next
            Next
            Return True
        End Function

    End Class

    ''' <summary>The language a unit shows its texts in.</summary>
    Public Class LanguageData

        Public Property Parent As Device
        Public Property Name As String = "English"

        Public Sub New(parent As Device)
            Me.Parent = parent
        End Sub

        Public Function ReadFromDevice() As Boolean
            If Not Parent.IsConnected Then Return False
            Name = CStr(Parent.GetValue("Language", Name))
            Return True
        End Function

        Public Function WriteToDevice(sects As List(Of Integer), bgw As BackgroundWorker) As Boolean
            If Not Parent.IsConnected Then Return False
            Parent.SetValue("Language", Name)
            Return True
        End Function

    End Class

    Partial Public MustInherit Class Device
        Public Property Configuration As DeviceData
        Public Property Language As LanguageData
    End Class

    Partial Public Class IQ

        Public Sub New()
            Configuration = New ConfigurationData(Me)
            Language = New LanguageData(Me)
        End Sub

        ''' <summary>The configuration, typed (the same object as Configuration).</summary>
        Public ReadOnly Property IQConfiguration As ConfigurationData
            Get
                Return DirectCast(Configuration, ConfigurationData)
            End Get
        End Property

        Private _identification As IdentificationData
        Public ReadOnly Property IQIdentification As IdentificationData
            Get
                If _identification Is Nothing Then _identification = New IdentificationData(Me)
                Return _identification
            End Get
        End Property

        Private _logging As LoggingData
        Public ReadOnly Property IQLogging As LoggingData
            Get
                If _logging Is Nothing Then _logging = New LoggingData(Me)
                Return _logging
            End Get
        End Property

        Public Class ConfigurationData
            Inherits DeviceData

            ' 0 production (the serial number is the unit's Serial), 1 comms, 3 alarms, 4 analogue output,
            ' 5 miscellaneous, 6 calibration and bump, 10 gas; a blank configuration holds the defaults.
            Private Shared ReadOnly Layout As New Dictionary(Of Integer, Object()) From {
                {0, {"Serial", "", "InstrumentPartCode", "", "ProdHARTEnable", False, "ProdDateManufacture", New Date(2000, 1, 1)}},
                {1, {"MBBaudRate", 9600.0}},
                {3, {"Alarm1OnThreshold", 20.0, "Alarm2OnThreshold", 40.0}},
                {4, {"FaultLevel", 2.0}},
                {5, {"ZeroSuppression", True}},
                {6, {"CalDueInterval", 180.0}},
                {10, {"Range", 100.0}}}

            Public Sub New(parent As Device)
                MyBase.New(parent)
            End Sub

            Protected Overrides ReadOnly Property Sections As Dictionary(Of Integer, Object())
                Get
                    Return Layout
                End Get
            End Property

            Public Property ProdSerial As String
                Get
                    Return CStr(Item("Serial"))
                End Get
                Set(value As String)
                    Item("Serial") = value
                End Set
            End Property
            Public Property InstrumentPartCode As String
                Get
                    Return CStr(Item("InstrumentPartCode"))
                End Get
                Set(value As String)
                    Item("InstrumentPartCode") = value
                End Set
            End Property
            Public Property ProdHARTEnable As Boolean
                Get
                    Return CBool(Item("ProdHARTEnable"))
                End Get
                Set(value As Boolean)
                    Item("ProdHARTEnable") = value
                End Set
            End Property
            Public Property ProdDateManufacture As Date
                Get
                    Return CDate(Item("ProdDateManufacture"))
                End Get
                Set(value As Date)
                    Item("ProdDateManufacture") = value
                End Set
            End Property

        End Class

        Public Class IdentificationData

            Private ReadOnly Parent As Device

            Public Sub New(parent As Device)
                Me.Parent = parent
            End Sub

            ''' <summary>True when the unit answers.</summary>
            Public Function ReadFromDevice() As Boolean
                Return Parent.IsConnected
            End Function

        End Class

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

    Partial Public Class IQDisplay

        Public Sub New()
            Configuration = New ConfigurationData(Me)
            Language = New LanguageData(Me)
        End Sub

        Public ReadOnly Property IQDisplayConfiguration As ConfigurationData
            Get
                Return DirectCast(Configuration, ConfigurationData)
            End Get
        End Property

        Public Class ConfigurationData
            Inherits DeviceData

            ' 0 production (the serial number is the unit's Serial), 2 display settings.
            Private Shared ReadOnly Layout As New Dictionary(Of Integer, Object()) From {
                {0, {"Serial", "", "DateOfManufacture", New Date(2000, 1, 1)}},
                {2, {"Backlight", 50.0, "Contrast", 50.0}}}

            Public Sub New(parent As Device)
                MyBase.New(parent)
            End Sub

            Protected Overrides ReadOnly Property Sections As Dictionary(Of Integer, Object())
                Get
                    Return Layout
                End Get
            End Property

        End Class

    End Class

End Namespace
