' Stand-in for the outside device library (Renriren.Device): the live readings (Operational) of a
' simulated detector. The reading moves with time: a raw count that drifts around the sensor's
' baseline and follows the gas applied to it, turned into a gas reading by the unit's zero and span.
Namespace Renriren.Device

    Public Enum AOutUnit
        mA
        Milliamps = mA
        mV
    End Enum

    Public Enum AOutMode
        Source
        Sink
        Auto
    End Enum

    Partial Public MustInherit Class Device

        ''' <summary>Raw counts the sensor moves over its full range.</summary>
        Friend Const FullScaleCounts As Double = 2000
        Friend Const DefaultRange As Double = 100

        Private ReadOnly created As Date = Date.Now
        Private _operational As OperationalData

        Public ReadOnly Property Operational As OperationalData
            Get
                If _operational Is Nothing Then
                    _operational = New OperationalData(Me)
                    _operational.ReadFromDevice()
                End If
                Return _operational
            End Get
        End Property

        Public Property AOutUnit As AOutUnit
            Get
                Return CType(CInt(GetValue("AOutUnit", 0)), AOutUnit)
            End Get
            Set(value As AOutUnit)
                SetValue("AOutUnit", CInt(value))
            End Set
        End Property

        Public Property AOutMode As AOutMode
            Get
                Return CType(CInt(GetValue("AOutMode", 0)), AOutMode)
            End Get
            Set(value As AOutMode)
                SetValue("AOutMode", CInt(value))
            End Set
        End Property

        ''' <summary>Seconds since the simulated unit was attached (or this virtual device was made).</summary>
        Friend ReadOnly Property SimSeconds As Double
            Get
                Return (Date.Now - If(Sim IsNot Nothing, Sim.Started, created)).TotalSeconds
            End Get
        End Property

        Friend Function Num(name As String, defaultValue As Double) As Double
            Return CDbl(GetValue(name, defaultValue))
        End Function

        Friend ReadOnly Property Range As Double
            Get
                Return Num("Range", DefaultRange)
            End Get
        End Property

        ''' <summary>The gas at the sensor: it follows the gas applied with a short response time.</summary>
        Friend Function GasAtSensor() As Double
            Dim target As Double = Num("GasLevel", 0), from As Double = Num("GasFrom", 0)
            Return target + (from - target) * Math.Exp(-Math.Max(0, SimSeconds - Num("GasAt", 0)) / 0.2)
        End Function

        ''' <summary>Applies gas at level (0 takes it away); the reading moves there from where it is now.</summary>
        Friend Sub ApplyGas(level As Double)
            SetValue("GasFrom", GasAtSensor())
            SetValue("GasAt", SimSeconds)
            SetValue("GasLevel", level)
        End Sub

        ''' <summary>Raw counts without the fast noise: baseline, gas response and a slow drift.</summary>
        Friend Function RawAverage() As Double
            Return Num("SensorBaseline", 1000) + Num("Sensitivity", FullScaleCounts / Range) * GasAtSensor() + 4 * Math.Sin(2 * Math.PI * SimSeconds / 20)
        End Function

        Friend Function RawNow() As Double
            Return RawAverage() + 1.5 * Math.Sin(2 * Math.PI * SimSeconds / 1.3)
        End Function

        ''' <summary>Raw counts that read zero; out of the box 1 % of range off.</summary>
        Friend Property ZeroCounts As Double
            Get
                Return Num("ZeroCounts", Num("SensorBaseline", 1000) - FullScaleCounts / 100)
            End Get
            Set(value As Double)
                SetValue("ZeroCounts", value)
            End Set
        End Property

        ''' <summary>Reading per raw count; out of the box 5 % low.</summary>
        Friend Property SpanGain As Double
            Get
                Return Num("SpanGain", 0.95 * Range / FullScaleCounts)
            End Get
            Set(value As Double)
                SetValue("SpanGain", value)
            End Set
        End Property

        Friend Function ReadingOf(raw As Double) As Double
            Return (raw - ZeroCounts) * SpanGain
        End Function

        ''' <summary>The analogue output (mA) the unit drives: forced while a tool holds it, else from the reading.</summary>
        Friend Function OutputCurrent(reading As Double) As Double
            Dim nominal As Double
            Select Case True
                Case Num("AOCalState", 0) = 1 : nominal = 4
                Case Num("AOCalState", 0) = 2 : nominal = 20
                Case Num("RampMode", ProcessMode.None) <> ProcessMode.None : nominal = 4 + 16 * Num("RampValue", 0) / Range
                Case Num("InhibitAO", 0) <> 0 : nominal = 4
                Case Else : nominal = 4 + 16 * reading / Range
            End Select
            nominal = Math.Max(0, Math.Min(24, nominal))
            Return Num("AOOffset", 0.1) + nominal * Num("AOGain", 1.01)
        End Function

    End Class

    ''' <summary>The live readings, copied from the unit by ReadFromDevice.</summary>
    Public Class OperationalData

        Private ReadOnly dev As Device

        Public Sub New(device As Device)
            dev = device
        End Sub

        Public Property Value As Single
        Public Property ValueNoSuppression As Single
        Public Property AnalogueOutputFeedback As Single
        Public Property RawGas As Integer
        Public Property RawGasAvg As Integer
        Public Property Obscuration As Single
        Public Property SupplyVoltage As Single
        Public Property MaxValue As Single
        Public Property Temperature As Single
        Public Property TemperatureSensor As Single
        Public Property PellRef As Single
        Public Property Status As Integer
        ''' <summary>1 while the reading is at or above the alarm's on threshold.</summary>
        Public Property Alarm1State As Integer
        Public Property Alarm2State As Integer

        ''' <summary>Reads the readings now; False when the unit does not answer.</summary>
        Public Function ReadFromDevice() As Boolean
            If Not dev.IsConnected Then Return False
            Dim t As Double = dev.SimSeconds
            Dim raw As Double = dev.RawNow()
            ValueNoSuppression = CSng(dev.ReadingOf(raw))
            ' Readings inside the suppression band round to zero.
            Value = If(Math.Abs(ValueNoSuppression) < dev.Num("ZeroSuppression", 0), 0, ValueNoSuppression)
            AnalogueOutputFeedback = CSng(dev.OutputCurrent(Value))
            RawGas = CInt(raw)
            RawGasAvg = CInt(dev.RawAverage())
            Obscuration = CSng(dev.Num("Obscuration", 0))
            SupplyVoltage = CSng(dev.Num("SupplyVoltage", 24) + 0.05 * Math.Sin(t / 7))
            Temperature = CSng(dev.Num("Temperature", 21) + 0.3 * Math.Sin(2 * Math.PI * t / 120))
            TemperatureSensor = CSng(dev.Num("TemperatureSensor", 23) + 0.3 * Math.Sin(2 * Math.PI * t / 150))
            PellRef = CSng(dev.Num("PellRef", 0))
            ' The unit keeps the highest reading it has seen.
            MaxValue = CSng(Math.Max(dev.Num("MaxValue", 0), Value))
            dev.SetValue("MaxValue", CDbl(MaxValue))
            Status = CInt(dev.Num("Status", 0))
            Alarm1State = If(Value >= dev.Num("Alarm1OnThreshold", dev.Range / 5), 1, 0)
            Alarm2State = If(Value >= dev.Num("Alarm2OnThreshold", dev.Range * 2 / 5), 1, 0)
            Return True
        End Function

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

        Public ReadOnly Property IQOperational As OperationalData
            Get
                Return Operational
            End Get
        End Property

    End Class

End Namespace
