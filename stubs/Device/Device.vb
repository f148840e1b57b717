' Stand-in for the outside device library (Renriren.Device): the device classes. A device is not
' rebuilt: each object is the program's view of a simulated detector (SimulatedDevice) and copies
' values between its data objects and that simulated state.
Namespace Renriren.Device

    ' The IR family is named several ways in the files; those spellings share one value, and so do the
    ' two names of the IQ display board.
    Public Enum DeviceType
        None
        IQ
        IQSensor
        IQDisplay
        XgardIQDisplay = IQDisplay
        IRxx
        IR = IRxx : IRmax = IRxx : IRmaxII = IRxx : IRx16 = IRxx
        IrmaxI
        IQ2
        IR100
        Compact
        HT4
        MultiRAE
        Profusion
        Vivid
    End Enum

    ''' <summary>Base of everything that talks to a unit over a serial link.</summary>
    Partial Public Class CommsObject

        ''' <summary>The simulated unit behind this object; Nothing for a virtual device.</summary>
        Public Property Sim As SimulatedDevice

        Public Property COMPort As String = ""
        Public Property BaudRate As Integer
        ''' <summary>The unit's Modbus address; a new device (the defaults) starts at the lowest, 1.</summary>
        Public Property ModbusAddress As Integer = 1

        ''' <summary>A virtual device is a configuration held on the PC, not a unit on a port.</summary>
        Public ReadOnly Property IsVirtual As Boolean
            Get
                Return Sim Is Nothing
            End Get
        End Property

        ''' <summary>True when the simulated unit answers on its port.</summary>
        Public ReadOnly Property IsConnected As Boolean
            Get
                Return Sim IsNot Nothing AndAlso Sim.Connected
            End Get
        End Property

    End Class

    Partial Public MustInherit Class Device
        Inherits CommsObject

        Public MustOverride ReadOnly Property Type As DeviceType

        Public Property Serial As String
            Get
                Return CStr(GetValue("Serial", ""))
            End Get
            Set(value As String)
                SetValue("Serial", value)
            End Set
        End Property

        Public Property Version As String
            Get
                Return CStr(GetValue("Version", ""))
            End Get
            Set(value As String)
                SetValue("Version", value)
            End Set
        End Property

        Public Property GasName As String
            Get
                Return CStr(GetValue("GasName", ""))
            End Get
            Set(value As String)
                SetValue("GasName", value)
            End Set
        End Property

        Public Property Unit As String
            Get
                Return CStr(GetValue("Unit", ""))
            End Get
            Set(value As String)
                SetValue("Unit", value)
            End Set
        End Property

        ''' <summary>Values of a virtual device, or cached values of a real one.</summary>
        Protected ReadOnly Values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        ''' <summary>A value of the simulated unit (or of this virtual device).</summary>
        Public Function GetValue(name As String, Optional defaultValue As Object = Nothing) As Object
            If Sim IsNot Nothing Then Return Sim.GetValue(name, defaultValue)
            Dim v As Object = Nothing
            Return If(Values.TryGetValue(name, v), v, defaultValue)
        End Function

        Public Sub SetValue(name As String, value As Object)
            If Sim IsNot Nothing Then
                Sim.SetValue(name, value)
            Else
                Values(name) = value
            End If
        End Sub

        Public Overrides Function ToString() As String
            Return Type.ToString() & " " & Serial
        End Function

    End Class

    ''' <summary>Fixed gas detectors.</summary>
    Partial Public MustInherit Class Fixed
        Inherits Device

        Public Enum Sensors
            None
            EC
            Pellistor
            IR
            PID
        End Enum

    End Class

    Partial Public Class IQ
        Inherits Fixed
        Public Overrides ReadOnly Property Type As DeviceType
            Get
                Return DeviceType.IQ
            End Get
        End Property

        Public ReadOnly Property IQSensor As IQSensor
            Get
                Return SubDevice(Of IQSensor)()
            End Get
        End Property

        Public ReadOnly Property IQDisplay As IQDisplay
            Get
                Return SubDevice(Of IQDisplay)()
            End Get
        End Property
    End Class

    Partial Public Class IQSensor
        Inherits Fixed
        Public Overrides ReadOnly Property Type As DeviceType
            Get
                Return DeviceType.IQSensor
            End Get
        End Property
    End Class

    Partial Public Class IQDisplay
        Inherits Fixed
        Public Overrides ReadOnly Property Type As DeviceType
            Get
                Return DeviceType.IQDisplay
            End Get
        End Property
    End Class

    Partial Public Class IRxx
        Inherits Fixed
        Public Overrides ReadOnly Property Type As DeviceType
            Get
                Return DeviceType.IRxx
            End Get
        End Property

        Public ReadOnly Property IRmaxIModule As IRmaxIModule
            Get
                Return SubDevice(Of IRmaxIModule)()
            End Get
        End Property
    End Class

    Partial Public Class IRmaxIModule
        Inherits Fixed
        Public Overrides ReadOnly Property Type As DeviceType
            Get
                Return DeviceType.IrmaxI
            End Get
        End Property
    End Class

    Partial Public MustInherit Class Device

        Private ReadOnly subDevices As New Dictionary(Of Type, Device)

        ''' <summary>The sub-device of type T fitted to the simulated unit (one object per parent), or Nothing.</summary>
        Protected Function SubDevice(Of T As Device)() As T
            Dim d As Device = Nothing
            If subDevices.TryGetValue(GetType(T), d) Then Return DirectCast(d, T)
            If Sim Is Nothing Then Return Nothing
            Dim childSim As SimulatedDevice = Sim.Children.FirstOrDefault(Function(c) c.DeviceClass Is GetType(T))
            If childSim Is Nothing Then Return Nothing
            d = SimulatedDevice.Connect(childSim, COMPort, BaudRate, ModbusAddress)
            subDevices(GetType(T)) = d
            Return DirectCast(d, T)
        End Function

    End Class

End Namespace
