' Stand-in for the outside device library (Renriren.Device): the simulated detectors attached to the PC.
' They are read from SimulatedDevices.xml beside the program; each keeps its values in memory, so what is
' written to it is there for the next read, page or scan.
Imports System.IO
Imports System.Xml.Linq

Namespace Renriren.Device

    Public Class SimulatedDevice

        Public Property DeviceClass As Type
        Public Property Port As String = ""
        Public Property Baud As Integer
        Public Property Address As Integer
        ''' <summary>False when the unit no longer answers on its port.</summary>
        Public Property Connected As Boolean = True
        Public ReadOnly Property Children As New List(Of SimulatedDevice)
        Public ReadOnly Property Values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        ''' <summary>When the unit was attached; live readings move with the time since then.</summary>
        Public ReadOnly Property Started As Date = Date.Now

        Public Function GetValue(name As String, Optional defaultValue As Object = Nothing) As Object
            SyncLock Values
                Dim v As Object = Nothing
                Return If(Values.TryGetValue(name, v), v, defaultValue)
            End SyncLock
        End Function

        Public Sub SetValue(name As String, value As Object)
            SyncLock Values
                Values(name) = value
            End SyncLock
        End Sub

        ''' <summary>The file the simulated units come from.</summary>
        Public Shared Property DataFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SimulatedDevices.xml")

        Private Shared _all As List(Of SimulatedDevice)

        ''' <summary>Every simulated unit attached to the PC (top level only), loaded once.</summary>
        Public Shared ReadOnly Property All As List(Of SimulatedDevice)
            Get
                If _all Is Nothing Then _all = LoadFile(DataFile)
                Return _all
            End Get
        End Property

        ''' <summary>Loads the units afresh from the data file (a test's new start).</summary>
        Public Shared Sub Reload()
            _all = Nothing
        End Sub

        Private Shared Function LoadFile(file As String) As List(Of SimulatedDevice)
            Dim list As New List(Of SimulatedDevice)
            If Not IO.File.Exists(file) Then Return list
            For Each el As XElement In XDocument.Load(file).Root.Elements("Device")
                list.Add(FromXml(el))
            Next
            Return list
        End Function

        Private Shared Function FromXml(el As XElement) As SimulatedDevice
            Dim sim As New SimulatedDevice With {
                .DeviceClass = GetType(SimulatedDevice).Assembly.GetType("Renriren.Device." & CStr(el.Attribute("class")), True),
                .Port = If(CStr(el.Attribute("port")), ""),
                .Baud = If(el.Attribute("baud") Is Nothing, 0, CInt(el.Attribute("baud"))),
                .Address = If(el.Attribute("address") Is Nothing, 0, CInt(el.Attribute("address")))}
            For Each v As XElement In el.Elements("Value")
                sim.Values(CStr(v.Attribute("name"))) = ParseValue(v.Value)
            Next
            For Each c As XElement In el.Elements("Device")
                sim.Children.Add(FromXml(c))
            Next
            Return sim
        End Function

        ''' <summary>Numbers that read back the same become Double, true/false Boolean; anything else (such as "1.30") stays text.</summary>
        Private Shared Function ParseValue(text As String) As Object
            Dim d As Double
            If Double.TryParse(text, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, d) AndAlso d.ToString(Globalization.CultureInfo.InvariantCulture) = text Then Return d
            Dim b As Boolean
            If Boolean.TryParse(text, b) Then Return b
            Return text
        End Function

        ''' <summary>The program-side device object for a simulated unit.</summary>
        Public Shared Function Connect(sim As SimulatedDevice, port As String, baud As Integer, address As Integer) As Device
            Dim dev As Device = DirectCast(Activator.CreateInstance(sim.DeviceClass), Device)
            dev.Sim = sim
            dev.COMPort = port
            dev.BaudRate = baud
            dev.ModbusAddress = address
            Return dev
        End Function

        ''' <summary>
        ''' Finds the units that answer on the given ports (Nothing = every port), baud rates and
        ''' Modbus address range; with stopOnFirst the scan ends at the first found.
        ''' </summary>
        Public Shared Function Scan(ports As IEnumerable(Of String), baudRates As IEnumerable(Of Integer), minAddress As Integer, maxAddress As Integer, stopOnFirst As Boolean) As List(Of Device)
            Dim found As New List(Of Device)
            For Each sim As SimulatedDevice In All
                If Not sim.Connected Then Continue For
                If ports IsNot Nothing AndAlso Not ports.Contains(sim.Port, StringComparer.OrdinalIgnoreCase) Then Continue For
                If Not baudRates.Contains(sim.Baud) Then Continue For
                If sim.Address < minAddress OrElse sim.Address > maxAddress Then Continue For
                found.Add(Connect(sim, sim.Port, sim.Baud, sim.Address))
                If stopOnFirst Then Exit For
            Next
            Return found
        End Function

    End Class

End Namespace
