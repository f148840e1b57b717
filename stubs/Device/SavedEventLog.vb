' Stand-in for the outside device library (Renriren.Device): the event logs saved on the PC. The library
' kept them in a database; the stand-in keeps one XML file per log under
' ConfigurableConnection.Connection.StorageFolder\EventLogs.
Imports System.Globalization
Imports System.IO
Imports System.Xml.Linq

Namespace Renriren.Device

    ''' <summary>
    ''' Writes each read of a device's log to its own XML file, named by serial and save time to the
    ''' millisecond, and reads those files back. List parses the header attributes and counts Entry
    ''' elements, while Entries reopens the file on each call. Device type and event id are stored
    ''' and parsed back by enum name, and entry data as hyphenated hex.
    ''' </summary>
    Public Class SavedEventLog

        Public Property File As String
        Public Property DeviceType As DeviceType
        Public Property Serial As String
        Public Property Unit As String
        Public Property Saved As Date
        Public Property Count As Integer

        Public Shared ReadOnly Property Folder As String
            Get
                Return Path.Combine(ConfigurableConnection.Connection.StorageFolder, "EventLogs")
            End Get
        End Property

        ''' <summary>Saves a device's log as read.</summary>
        Public Shared Sub Save(dev As Device, entries As List(Of IQLogEntry))
            Directory.CreateDirectory(Folder)
            Dim now As Date = Date.Now
            Dim file As String = Path.Combine(Folder, dev.Serial & "_" & now.ToString("yyyyMMdd_HHmmss_fff", CultureInfo.InvariantCulture) & ".xml")
            Dim doc As New XElement("EventLog",
                New XAttribute("device", dev.Type), New XAttribute("serial", dev.Serial), New XAttribute("unit", dev.Unit),
                New XAttribute("saved", now.ToString("o", CultureInfo.InvariantCulture)),
                entries.Select(Function(en) New XElement("Entry", New XAttribute("time", en.Time.ToString("o", CultureInfo.InvariantCulture)),
                    New XAttribute("id", en.ID), New XAttribute("aux", en.AuxData), New XAttribute("data", BitConverter.ToString(en.Data)))))
            doc.Save(file)
        End Sub

        ''' <summary>The logs in the store, newest first.</summary>
        Public Shared Function List() As List(Of SavedEventLog)
            If Not Directory.Exists(Folder) Then Return New List(Of SavedEventLog)
            Return Directory.GetFiles(Folder, "*.xml").Select(Function(f) Load(f)).OrderByDescending(Function(l) l.Saved).ToList()
        End Function

        Private Shared Function Load(file As String) As SavedEventLog
            Dim el As XElement = XElement.Load(file)
            Return New SavedEventLog With {.File = file,
                .DeviceType = CType([Enum].Parse(GetType(DeviceType), CStr(el.Attribute("device"))), DeviceType),
                .Serial = CStr(el.Attribute("serial")), .Unit = CStr(el.Attribute("unit")),
                .Saved = Date.Parse(CStr(el.Attribute("saved")), CultureInfo.InvariantCulture, DateTimeStyles.RoundtripKind),
                .Count = el.Elements("Entry").Count()}
        End Function

        ''' <summary>The log's entries, in the order they were read.</summary>
        Public Function Entries() As List(Of IQLogEntry)
            Return XElement.Load(File).Elements("Entry").Select(Function(e) New IQLogEntry(
                CType([Enum].Parse(GetType(IQ.LOG_EVENT), CStr(e.Attribute("id"))), IQ.LOG_EVENT),
                Date.Parse(CStr(e.Attribute("time")), CultureInfo.InvariantCulture, DateTimeStyles.RoundtripKind),
                CInt(e.Attribute("aux")),
                CStr(e.Attribute("data")).Split("-"c).Select(Function(b) Convert.ToByte(b, 16)).ToArray())).ToList()
        End Function

        Public Overrides Function ToString() As String
            Return Serial & "   " & Saved.ToString("g") & "   (" & Count & ")"
        End Function

    End Class

End Namespace
