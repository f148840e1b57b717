' Stand-in for the outside device library (Renriren.Device): the data objects a device's values are
' read into and written from (configuration, identification, language), the copies of them kept on
' the PC for virtual devices, and the factory that makes those virtual devices.
Imports System.ComponentModel
Imports System.IO
Imports System.Xml.Linq

Namespace Renriren.Device

    ''' <summary>Outcome of a configuration write (IR family); Success is 0.</summary>
    Public Enum SaveResult
        Success = 0
        WriteError
        ConfigError
        DataIncomplete
        CharacterisationFail
        SoftwareError
    End Enum

    ''' <summary>
    ''' A block of a unit's values. ReadFromDevice takes the values of its sections from the unit;
    ''' the section properties then hold them until WriteToDevice sends the sections asked for. A
    ''' value no section holds is read from the unit each time it is asked for.
    ''' </summary>
    Partial Public MustInherit Class DeviceDataObject

        Public Property Parent As Device
        ''' <summary>Outcome of the last write, in the result codes of the object's device.</summary>
        Public Property SaveResult As Integer

        ''' <summary>Simulated time a section takes to write to a unit.</summary>
        Private Const SectionWriteTime As Integer = 150

        Private ReadOnly held As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Protected Sub New(parent As Device)
            Me.Parent = parent
        End Sub

        ''' <summary>The unit's value names in each section, space separated; the index is the section ID.</summary>
        Protected MustOverride ReadOnly Property Layout As String()

        Protected Enum Outcome
            OK
            NoAnswer
        End Enum

        ''' <summary>The SaveResult code for an outcome; devices with other codes override it.</summary>
        Protected Overridable Function ResultCode(o As Outcome) As Integer
            Return If(o = Outcome.OK, Renriren.Device.SaveResult.Success, Renriren.Device.SaveResult.WriteError)
        End Function

        Private Function Names(section As Integer) As String()
            If section < 0 OrElse section >= Layout.Length OrElse Layout(section) Is Nothing Then Return New String() {}
            Return Layout(section).Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
        End Function

        Private ReadOnly Property AllNames As IEnumerable(Of String)
            Get
                Return Enumerable.Range(0, Layout.Length).SelectMany(Function(i) Names(i))
            End Get
        End Property

        ''' <summary>The held value, else the unit's, else defaultValue.</summary>
        Protected Function GetField(name As String, defaultValue As Object) As Object
            SyncLock held
                Dim v As Object = Nothing
                If held.TryGetValue(name, v) Then Return v
            End SyncLock
            Return If(Parent Is Nothing, defaultValue, Parent.GetValue(name, defaultValue))
        End Function

        Protected Const Day As UInteger = 86400

        ''' <summary>The position of the unit's baud rate in the rates a unit offers.</summary>
        Protected ReadOnly Property BaudIndex As Integer
            Get
                Return Math.Max(0, Array.IndexOf({9600, 14400, 19200, 28800, 38400}, Parent.BaudRate))
            End Get
        End Property

        Protected Sub SetField(name As String, value As Object)
            If TypeOf value Is [Enum] Then value = Convert.ToInt32(value)
            SyncLock held
                held(name) = value
            End SyncLock
        End Sub

        ''' <summary>Takes over every value other shows (a copy of another device's data).</summary>
        Friend Sub CopyFrom(other As DeviceDataObject)
            other.HoldShown()
            SyncLock other.held
                For Each kv As KeyValuePair(Of String, Object) In other.held
                    SetField(kv.Key, kv.Value)
                Next
            End SyncLock
        End Sub

        Private ReadOnly Property Answers As Boolean
            Get
                Return Parent IsNot Nothing AndAlso (Parent.IsVirtual OrElse Parent.IsConnected)
            End Get
        End Property

        Public Overridable Function ReadFromDevice() As Boolean
            If Not Answers Then Return False
            SyncLock held
                held.Clear()
                For Each name As String In AllNames
                    Dim v As Object = Parent.GetValue(name, Nothing)
                    If v IsNot Nothing Then held(name) = v
                Next
            End SyncLock
            Parent.OnDataRead()
            Return True
        End Function

        ''' <summary>Holds every value the block's properties show, those the unit works out from others too.</summary>
        Friend Sub HoldShown()
            For Each p As Reflection.PropertyInfo In [GetType]().GetProperties(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.DeclaredOnly).Where(Function(x) x.CanWrite)
                p.SetValue(Me, p.GetValue(Me))
            Next
        End Sub

        ''' <summary>
        ''' Sends the held values of the given sections (Nothing = all) to the unit, reporting
        ''' (percent, message id) to worker; IDs that are no section of this object are passed over,
        ''' and no sections write nothing.
        ''' </summary>
        Public Overridable Function WriteToDevice(sections As List(Of Integer), worker As BackgroundWorker) As Boolean
            Dim ids As List(Of Integer) = If(sections, Enumerable.Range(0, Layout.Length).ToList()).Distinct().Where(Function(i) Names(i).Length > 0).ToList()
            For n As Integer = 0 To ids.Count - 1
                Report(worker, n * 100 \ ids.Count)
                If Not Parent.IsVirtual Then Threading.Thread.Sleep(SectionWriteTime)
                If Not Answers Then Return Finish(Outcome.NoAnswer)
                For Each name As String In Names(ids(n))
                    Dim v As Object = Nothing
                    SyncLock held
                        If Not held.TryGetValue(name, v) Then Continue For
                    End SyncLock
                    Parent.SetValue(name, v)
                Next
            Next
            Report(worker, 100)
            Return Finish(If(Answers, Outcome.OK, Outcome.NoAnswer))
        End Function

        Private Sub Report(worker As BackgroundWorker, percent As Integer)
            If worker IsNot Nothing AndAlso worker.WorkerReportsProgress Then worker.ReportProgress(percent, "WritingToDevice")
        End Sub

        Private Function Finish(o As Outcome) As Boolean
            SaveResult = ResultCode(o)
            Return o = Outcome.OK
        End Function

        ''' <summary>Reads the virtual device's stored copy (kept under its name).</summary>
        Public Function ReadFromDatabase() As Boolean
            Return ConfigurationStore.Load(Parent) AndAlso ReadFromDevice()
        End Function

        ''' <summary>
        ''' Stores the held values as the virtual device's copy under its name, replacing the copy of
        ''' that name. The stand-in keeps one file per name, so the flag changes nothing.
        ''' </summary>
        Public Function WriteToDatabase(flag As Boolean) As Boolean
            Return Parent IsNot Nothing AndAlso Parent.IsVirtual AndAlso WriteToDevice(Nothing, Nothing) AndAlso ConfigurationStore.Save(Parent)
        End Function

    End Class

    ''' <summary>The identification block: what a unit is, mostly read only.</summary>
    Partial Public Class IdentificationObject
        Inherits DeviceDataObject

        Public Sub New(parent As Device)
            MyBase.New(parent)
        End Sub

        Protected Overrides ReadOnly Property Layout As String()
            Get
                Return New String() {}
            End Get
        End Property

        Public ReadOnly Property SensorRange As Single
            Get
                Return GetField("Range", 100)
            End Get
        End Property

        Public ReadOnly Property SensorType As Integer
            Get
                Return GetField("SensorType", 0)
            End Get
        End Property

        Public ReadOnly Property SensorUID As Integer
            Get
                Return GetField("SensorUID", 0)
            End Get
        End Property

    End Class

    ''' <summary>The language a unit's display shows.</summary>
    Public Class DeviceLanguage
        Inherits DeviceDataObject

        Public Sub New(parent As Device)
            MyBase.New(parent)
        End Sub

        Protected Overrides ReadOnly Property Layout As String()
            Get
                Return {"Language"}
            End Get
        End Property

        Public Property Name As String
            Get
                Return GetField("Language", "English")
            End Get
            Set(value As String)
                SetField("Language", value)
            End Set
        End Property

    End Class

    Partial Public MustInherit Class Device

        Private _configuration As DeviceDataObject
        ''' <summary>The device's configuration block (Nothing for a device without one); another's can be given it, with every value it shows.</summary>
        Public Property Configuration As DeviceDataObject
            Get
                If _configuration Is Nothing Then _configuration = NewConfiguration()
                Return _configuration
            End Get
            Set(value As DeviceDataObject)
                If value?.Parent IsNot Nothing Then value.HoldShown()
                _configuration = value
            End Set
        End Property

        Protected Overridable Function NewConfiguration() As DeviceDataObject
            Return Nothing
        End Function

        ''' <summary>Whether copies of the configuration can be kept on the PC.</summary>
        Public Overridable ReadOnly Property AllowDBConfigurations As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>The unit whose display language Language is.</summary>
        Protected Overridable ReadOnly Property LanguageHolder As Device
            Get
                Return Me
            End Get
        End Property

        Private _language As DeviceLanguage
        Public Property Language As DeviceLanguage
            Get
                If _language Is Nothing Then _language = New DeviceLanguage(LanguageHolder)
                Return _language
            End Get
            Set(value As DeviceLanguage)
                If value IsNot Nothing Then value.Parent = LanguageHolder
                _language = value
            End Set
        End Property

        ''' <summary>Sets the unit's clock; False when the unit does not answer.</summary>
        Public Function SetDateTime(dt As Date) As Boolean
            If Not IsVirtual AndAlso Not IsConnected Then Return False
            SetValue("ClockOffset", (dt - Date.Now).TotalSeconds)
            Return True
        End Function

        ''' <summary>Called after a data object has read the unit.</summary>
        Friend Overridable Sub OnDataRead()
        End Sub

        ''' <summary>The name a virtual device's copy is stored under.</summary>
        Friend Property StoreName As String

        Friend ReadOnly Property StoredValues As Dictionary(Of String, Object)
            Get
                Return Values
            End Get
        End Property

    End Class

    Partial Public MustInherit Class Fixed

        Private _identification As IdentificationObject
        ''' <summary>What the unit is (sensor range and type...); device classes give their own typed block.</summary>
        Public Overridable ReadOnly Property Identification As IdentificationObject
            Get
                If _identification Is Nothing Then _identification = New IdentificationObject(Me)
                Return _identification
            End Get
        End Property

        Public ReadOnly Property CharacterisationIssue As Integer
            Get
                Return CInt(GetValue("CharacterisationIssue", 1))
            End Get
        End Property

        ''' <summary>Gives the unit the characterisation of gas id from the gas list; False if none or no answer.</summary>
        Public Function SetGasCharacterisation(id As Integer, worker As Object) As Boolean
            Dim gas As GasDatabaseComms.GasItem = GasDatabaseComms.FindItem(id)
            If gas Is Nothing OrElse Not (IsVirtual OrElse IsConnected) Then Return False
            SetValue("GasName", gas.Name)
            SetValue("Unit", gas.Unit)
            SetValue("Range", gas.Range)
            SetValue("SensorUID", gas.UID)
            SetValue("CharacterisationIssue", gas.Version)
            Return True
        End Function

    End Class

    ''' <summary>Makes virtual devices: configurations kept on the PC.</summary>
    Public Class DeviceFactory

        ''' <summary>A virtual T stored under name; with a source it starts as a copy of that device's values.</summary>
        Public Function GetDevice(Of T As {Device, New})(name As String, source As Device) As T
            Return DirectCast(Make(New T, name, source), T)
        End Function

        Friend Function Make(dev As Device, name As String, source As Device) As Device
            dev.StoreName = name
            If source Is Nothing Then Return dev
            Dim values As Dictionary(Of String, Object) = If(source.Sim IsNot Nothing, source.Sim.Values, source.StoredValues)
            SyncLock values
                For Each kv As KeyValuePair(Of String, Object) In values
                    dev.StoredValues(kv.Key) = kv.Value
                Next
            End SyncLock
            If dev.Configuration IsNot Nothing AndAlso source.Configuration IsNot Nothing Then dev.Configuration.CopyFrom(source.Configuration)
            Return dev
        End Function

    End Class

    ''' <summary>The copies of configurations, one XML file per device type and name under the storage folder.</summary>
    Public Module ConfigurationStore

        Private Function Folder(type As DeviceType) As String
            Return Path.Combine(ConfigurableConnection.Connection.StorageFolder, "Configurations", type.ToString())
        End Function

        Private Function FileOf(type As DeviceType, name As String) As String
            Dim safe As String = String.Concat(name.Select(Function(c) If(Path.GetInvalidFileNameChars().Contains(c), "_"c, c)))
            Return Path.Combine(Folder(type), safe & ".xml")
        End Function

        ''' <summary>The names of the copies kept for a device type.</summary>
        Public Function List(type As DeviceType) As List(Of String)
            If Not Directory.Exists(Folder(type)) Then Return New List(Of String)
            Return Directory.GetFiles(Folder(type), "*.xml").Select(Function(f) CStr(XDocument.Load(f).Root.Attribute("name"))).OrderBy(Function(n) n).ToList()
        End Function

        ''' <summary>Stores the device's values that read back from their text (not the unit's event log).</summary>
        Friend Function Save(dev As Device) As Boolean
            If String.IsNullOrEmpty(dev.StoreName) Then Return False
            Dim root As New XElement("Configuration", New XAttribute("name", dev.StoreName))
            SyncLock dev.StoredValues
                For Each kv As KeyValuePair(Of String, Object) In dev.StoredValues
                    Dim v As Object = If(TypeOf kv.Value Is [Enum], Convert.ToInt32(kv.Value), kv.Value)
                    If Not TypeOf v Is IConvertible Then Continue For
                    root.Add(New XElement("Value", New XAttribute("name", kv.Key), New XAttribute("type", v.GetType().FullName), Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)))
                Next
            End SyncLock
            Directory.CreateDirectory(Folder(dev.Type))
            root.Save(FileOf(dev.Type, dev.StoreName))
            Return True
        End Function

        Friend Function Load(dev As Device) As Boolean
            If String.IsNullOrEmpty(dev.StoreName) OrElse Not File.Exists(FileOf(dev.Type, dev.StoreName)) Then Return False
            SyncLock dev.StoredValues
                For Each el As XElement In XDocument.Load(FileOf(dev.Type, dev.StoreName)).Root.Elements("Value")
                    dev.StoredValues(CStr(el.Attribute("name"))) = Convert.ChangeType(el.Value, Type.GetType(CStr(el.Attribute("type"))), Globalization.CultureInfo.InvariantCulture)
                Next
            End SyncLock
            Return True
        End Function

    End Module

End Namespace
