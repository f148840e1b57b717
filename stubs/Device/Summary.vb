' Stand-in for the outside device library (Renriren.Device): what the summary pages read from a unit:
' its identification (GetIDData) and its live values (GetMainOutput into the operational block). The
' live values are taken from the simulated unit and move with the time since it was attached.
Namespace Renriren.Device

    ''' <summary>The unit's live values as the last GetMainOutput read them.</summary>
    Partial Public Class OperationalObject

        Public Property Parent As Device
        Public Property Value As Single
        Public Property MaxValue As Single
        Public Property Temperature As Single
        Public Property SupplyVoltage As Single
        Public Property AnalogueOutputFeedback As Single
        Public Property Status As Integer

        Public Sub New(parent As Device)
            Me.Parent = parent
        End Sub

        ''' <summary>The unit whose sensor measures the gas.</summary>
        Protected Overridable ReadOnly Property GasUnit As Device
            Get
                Return Parent
            End Get
        End Property

        ''' <summary>base plus a swing of the given size that goes round once a minute.</summary>
        Protected Shared Function Moving(dev As Device, base As Double, swing As Double) As Single
            Dim t As Double = (Date.Now - dev.Sim.Started).TotalSeconds
            Return CSng(base + swing * Math.Sin(2 * Math.PI * t / 60))
        End Function

        ''' <summary>Takes the unit's live values; False when it does not answer.</summary>
        Public Overridable Function ReadFromDevice() As Boolean
            If Parent Is Nothing OrElse Not Parent.IsConnected Then Return False
            Dim gas As Device = GasUnit
            Value = Math.Max(0, Moving(gas, CDbl(gas.GetValue("Gas", 0)), CDbl(gas.GetValue("GasSwing", 1))))
            ' The unit holds its peak reading until it is reset.
            MaxValue = Math.Max(CSng(gas.GetValue("MaxValue", 0)), Value)
            gas.SetValue("MaxValue", MaxValue)
            Temperature = Moving(gas, CDbl(gas.GetValue("Temperature", 21)), 0.5)
            SupplyVoltage = Moving(Parent, CDbl(Parent.GetValue("SupplyVoltage", 24)), 0.05)
            ' 4-20 mA across the range.
            AnalogueOutputFeedback = 4 + 16 * Value / CSng(Parent.GetValue("Range", 100))
            Status = CInt(Parent.GetValue("Status", 0))
            Return True
        End Function

    End Class

    ''' <summary>Who last zeroed, calibrated and bump tested the sensor, and when (seconds from BaseDate).</summary>
    Partial Public Class IdentificationObject

        Public ReadOnly Property LastZeroTime As UInteger
            Get
                Return GetField("LastZeroTime", 0)
            End Get
        End Property

        Public ReadOnly Property LastZeroBy As String
            Get
                Return GetField("LastZeroBy", "")
            End Get
        End Property

        Public ReadOnly Property LastCalTime As UInteger
            Get
                Return GetField("LastCalTime", 0)
            End Get
        End Property

        Public ReadOnly Property LastCalBy As String
            Get
                Return GetField("LastCalBy", "")
            End Get
        End Property

        Public ReadOnly Property LastBumpTime As UInteger
            Get
                Return GetField("LastBumpTime", 0)
            End Get
        End Property

        Public ReadOnly Property LastBumpBy As String
            Get
                Return GetField("LastBumpBy", "")
            End Get
        End Property

    End Class

    Partial Public MustInherit Class Device

        Private _operational As OperationalObject
        Public Overridable ReadOnly Property Operational As OperationalObject
            Get
                If _operational Is Nothing Then _operational = New OperationalObject(Me)
                Return _operational
            End Get
        End Property

        ''' <summary>Reads the unit's live values into Operational; False when it does not answer.</summary>
        Public Function GetMainOutput() As Boolean
            Return Operational.ReadFromDevice()
        End Function

    End Class

    Partial Public MustInherit Class Fixed

        ''' <summary>How the analogue output drives the loop.</summary>
        Public Enum AOutModes
            Source
            Sink
            Auto
        End Enum

        Public ReadOnly Property AOutMode As AOutModes
            Get
                Return CInt(GetValue("AOutMode", 0))
            End Get
        End Property

    End Class

    Partial Public Class IQ

        ''' <summary>The sensor technologies; the first values match Fixed.Sensors.</summary>
        Public Enum SENSOR_TECH
            None
            EC
            Pellistor
            SmartIR
            PID
            SENSOR_TECH_OXY
            OptoReflective_AutoFocus
        End Enum

        ''' <summary>The unit's state; anything above OK needs attention.</summary>
        Public Enum STATUS
            OK
            Warning
            Inhibit
            Fault
        End Enum

        ''' <summary>Re-reads what the unit is; False when it does not answer.</summary>
        Public Function GetIDData() As Boolean
            Return IQIdentification.ReadFromDevice()
        End Function

        Private _IQOperational As OperationalData
        Public ReadOnly Property IQOperational As OperationalData
            Get
                If _IQOperational Is Nothing Then _IQOperational = New OperationalData(Me)
                Return _IQOperational
            End Get
        End Property

        Public Overrides ReadOnly Property Operational As OperationalObject
            Get
                Return IQOperational
            End Get
        End Property

        ''' <summary>When the next calibration is due: the unit counts its interval from the last one.</summary>
        Public ReadOnly Property CalDueDate As UInteger
            Get
                Return IQIdentification.LastCalTime + CUInt(GetValue("CalDueInterval", 180 * 86400))
            End Get
        End Property

        Public ReadOnly Property BumpDueDate As UInteger
            Get
                Return IQIdentification.LastBumpTime + CUInt(GetValue("BumpDueInterval", 90 * 86400))
            End Get
        End Property

        Partial Public Class IdentificationData

            Public ReadOnly Property DateOfManufacture As Date
                Get
                    Return AppGlobals.CalcDate(GetField("ProdDateManufacture", 0))
                End Get
            End Property

            Public ReadOnly Property ModuleHART As Boolean
                Get
                    Return GetField("ModuleHART", False)
                End Get
            End Property

            Public ReadOnly Property ModuleRelay As Boolean
                Get
                    Return GetField("ModuleRelay", False)
                End Get
            End Property

            Public ReadOnly Property SensorDisplayName As String
                Get
                    Return GetField("GasName", "")
                End Get
            End Property

            Public ReadOnly Property SensorDisplayUnits As String
                Get
                    Return GetField("Unit", "")
                End Get
            End Property

            Public ReadOnly Property SensorNumberCrossCal As Integer
                Get
                    Return GetField("NumberCrossCal", 0)
                End Get
            End Property

            ''' <summary>From when the unit reminds that a calibration is coming due.</summary>
            Public ReadOnly Property CalNagDate As UInteger
                Get
                    Return LastCalTime + CUInt(GetField("CalNagInterval", 150 * Day))
                End Get
            End Property

        End Class

        Public Class OperationalData
            Inherits OperationalObject

            Public Sub New(parent As Device)
                MyBase.New(parent)
            End Sub

            Public Property TemperatureSensor As Single
            Public Property Alarm1State As Integer
            Public Property Alarm2State As Integer

            ''' <summary>The fitted sensor measures the gas.</summary>
            Protected Overrides ReadOnly Property GasUnit As Device
                Get
                    Return If(CType(DirectCast(Parent, IQ).IQSensor, Device), Parent)
                End Get
            End Property

            Public Overrides Function ReadFromDevice() As Boolean
                If Not MyBase.ReadFromDevice() Then Return False
                TemperatureSensor = Temperature
                ' An alarm is on while the reading is at or above its threshold.
                Alarm1State = If(Value >= CSng(Parent.GetValue("Alarm1OnThreshold", 10)), 1, 0)
                Alarm2State = If(Value >= CSng(Parent.GetValue("Alarm2OnThreshold", 20)), 1, 0)
                Return True
            End Function

        End Class

    End Class

    Partial Public Class IQSensor

        Public ReadOnly Property IQSensorOperational As OperationalObject
            Get
                Return Operational
            End Get
        End Property

        Partial Public Class IdentificationData

            Public ReadOnly Property DateOfManufacture As Date
                Get
                    Return AppGlobals.CalcDate(GetField("DateOfManufacture", 0))
                End Get
            End Property

            Public ReadOnly Property NumberCrossCal As Integer
                Get
                    Return GetField("NumberCrossCal", 0)
                End Get
            End Property

        End Class

    End Class

    Partial Public Class IRxx

        ''' <summary>The product the unit reports itself as ("IRmax"...).</summary>
        Public ReadOnly Property Identifier As String
            Get
                Return CStr(GetValue("Identifier", ""))
            End Get
        End Property

        Public ReadOnly Property HeaterEnabled As Boolean
            Get
                Return CBool(GetValue("HeaterEnabled", False))
            End Get
        End Property

        ''' <summary>Re-reads what the unit is; False when it does not answer.</summary>
        Public Function GetIDData() As Boolean
            Return IRxxIdentification.ReadFromDevice()
        End Function

        Private _IRxxOperational As OperationalData
        Public ReadOnly Property IRxxOperational As OperationalData
            Get
                If _IRxxOperational Is Nothing Then _IRxxOperational = New OperationalData(Me)
                Return _IRxxOperational
            End Get
        End Property

        Public Overrides ReadOnly Property Operational As OperationalObject
            Get
                Return IRxxOperational
            End Get
        End Property

        ''' <summary>The sensor part of the identification comes from the fitted I-Module.</summary>
        Partial Public Class IdentificationData

            Private Function ModuleValue(name As String, defaultValue As Object) As Object
                Dim m As IRmaxIModule = CType(Parent, IRxx).IRmaxIModule
                Return If(m Is Nothing, defaultValue, m.GetValue(name, defaultValue))
            End Function

            Public ReadOnly Property SensorSerial As String
                Get
                    Return ModuleValue("Serial", "")
                End Get
            End Property

            Public ReadOnly Property SensorVersion As String
                Get
                    Return ModuleValue("Version", "")
                End Get
            End Property

            Public ReadOnly Property SensorConfigVersion As Integer
                Get
                    Return ModuleValue("ConfigVersion", 1)
                End Get
            End Property

        End Class

        Public Class OperationalData
            Inherits OperationalObject

            Public Sub New(parent As Device)
                MyBase.New(parent)
            End Sub

            ''' <summary>How much of the optical path is dirty, in percent.</summary>
            Public Property Obscuration As Single

            Public Overrides Function ReadFromDevice() As Boolean
                If Not MyBase.ReadFromDevice() Then Return False
                Obscuration = Math.Max(0, Moving(Parent, CDbl(Parent.GetValue("Obscuration", 0)), 0.2))
                Return True
            End Function

        End Class

    End Class

End Namespace
