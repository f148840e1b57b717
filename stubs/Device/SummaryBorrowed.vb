' Stand-in for the outside device library (Renriren.Device): the smallest form of the configuration
' and identification blocks the summary pages read. The configuration page owns these objects; this
' file gives only what the summaries call, in the same shape, so it goes when the owner's land.
Namespace Renriren.Device

    ''' <summary>What the analogue output is measured in; the files spell milliamps two ways.</summary>
    Public Enum AOutUnit
        mA = 0 : Milliamps = 0
        mV = 1 : Millivolts = 1
    End Enum

    ''' <summary>
    ''' A block of a unit's values. ReadFromDevice takes the values of its sections from the unit;
    ''' a value no section holds is read from the unit each time it is asked for.
    ''' </summary>
    Partial Public MustInherit Class DeviceDataObject

        Public Property Parent As Device

        Private ReadOnly held As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Protected Sub New(parent As Device)
            Me.Parent = parent
        End Sub

        ''' <summary>The unit's value names in each section, space separated; the index is the section ID.</summary>
        Protected MustOverride ReadOnly Property Layout As String()

        ''' <summary>The held value, else the unit's, else defaultValue.</summary>
        Protected Function GetField(name As String, defaultValue As Object) As Object
            SyncLock held
                Dim v As Object = Nothing
                If held.TryGetValue(name, v) Then Return v
            End SyncLock
            Return If(Parent Is Nothing, defaultValue, Parent.GetValue(name, defaultValue))
        End Function

        Protected Const Day As UInteger = 86400

        Protected Sub SetField(name As String, value As Object)
            If TypeOf value Is [Enum] Then value = Convert.ToInt32(value)
            SyncLock held
                held(name) = value
            End SyncLock
        End Sub

        Public Overridable Function ReadFromDevice() As Boolean
            If Parent Is Nothing OrElse Not (Parent.IsVirtual OrElse Parent.IsConnected) Then Return False
            SyncLock held
                held.Clear()
                For Each name As String In Layout.Where(Function(s) s IsNot Nothing).SelectMany(Function(s) s.Split({" "c}, StringSplitOptions.RemoveEmptyEntries))
                    Dim v As Object = Parent.GetValue(name, Nothing)
                    If v IsNot Nothing Then held(name) = v
                Next
            End SyncLock
            Return True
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

    End Class

    Partial Public MustInherit Class Device

        Public ReadOnly Property AOutUnit As AOutUnit
            Get
                Return CInt(GetValue("AOutUnit", 0))
            End Get
        End Property

    End Class

    Partial Public Class IQ

        Private _configuration As ConfigurationData
        Public ReadOnly Property IQConfiguration As ConfigurationData
            Get
                If _configuration Is Nothing Then _configuration = New ConfigurationData(Me)
                Return _configuration
            End Get
        End Property

        Private _identification As IdentificationData
        Public ReadOnly Property IQIdentification As IdentificationData
            Get
                If _identification Is Nothing Then _identification = New IdentificationData(Me)
                Return _identification
            End Get
        End Property

        Partial Public Class IdentificationData
            Inherits IdentificationObject

            Public Sub New(parent As Device)
                MyBase.New(parent)
            End Sub

        End Class

        Partial Public Class ConfigurationData
            Inherits DeviceDataObject

            Public Sub New(parent As Device)
                MyBase.New(parent)
            End Sub

            Protected Overrides ReadOnly Property Layout As String()
                Get
                    Return {"Serial ProdDateManufacture ProdHARTEnable ProdHARTID InstrumentPartCode",
                            "Identification ZeroSuppression FaultRelayWhenInhibit ActionOnSensorChange",
                            "",
                            "SignalRange ZeroLimit FaultLevel WarningLevel InhibitLevel PowerOnInhibitLevel AOutMode",
                            "Alarm1OnThreshold Alarm1OffThreshold Alarm1Polarity Alarm1Latching Alarm1RelayState Alarm1OnDelay Alarm1OffDelay " &
                            "Alarm2OnThreshold Alarm2OffThreshold Alarm2Polarity Alarm2Latching Alarm2RelayState Alarm2OnDelay Alarm2OffDelay",
                            "CalDueInterval CalNagInterval BumpDueInterval CalDueAction BumpDueAction BumpTestResponseTimeout BumpTestTime SmartBumpLower SmartBumpUpper",
                            "MBAddress MBBaudRate MBDelay HARTAddress HARTLoopMode"}
                End Get
            End Property

            Public Property SignalRange As Single
                Get
                    Return GetField("SignalRange", Parent.GetValue("Range", 100))
                End Get
                Set(value As Single)
                    SetField("SignalRange", value)
                End Set
            End Property

            Public Property BumpDueAction As UShort
                Get
                    Return GetField("BumpDueAction", 0)
                End Get
                Set(value As UShort)
                    SetField("BumpDueAction", value)
                End Set
            End Property

        End Class

    End Class

    Partial Public Class IQSensor

        Private _IQSensorIdentification As IdentificationData
        Public ReadOnly Property IQSensorIdentification As IdentificationData
            Get
                If _IQSensorIdentification Is Nothing Then _IQSensorIdentification = New IdentificationData(Me)
                Return _IQSensorIdentification
            End Get
        End Property

        Partial Public Class IdentificationData
            Inherits IdentificationObject

            Public Sub New(parent As Device)
                MyBase.New(parent)
            End Sub

        End Class

    End Class

    Partial Public Class IRxx

        Private _IRxxConfiguration As ConfigurationData
        Public ReadOnly Property IRxxConfiguration As ConfigurationData
            Get
                If _IRxxConfiguration Is Nothing Then _IRxxConfiguration = New ConfigurationData(Me)
                Return _IRxxConfiguration
            End Get
        End Property

        Private _IRxxIdentification As IdentificationData
        Public ReadOnly Property IRxxIdentification As IdentificationData
            Get
                If _IRxxIdentification Is Nothing Then _IRxxIdentification = New IdentificationData(Me)
                Return _IRxxIdentification
            End Get
        End Property

        ''' <summary>Sections: 1 general, 2 analogue output, 3 alarms, 4 Modbus, 5 production.</summary>
        Partial Public Class ConfigurationData
            Inherits DeviceDataObject

            Public Sub New(parent As Device)
                MyBase.New(parent)
            End Sub

            Protected Overrides ReadOnly Property Layout As String()
                Get
                    Return {"",
                            "Identification ZeroSuppression DefaultCalLevel GasName Unit AmbientGasLevel DecimalPointPos",
                            "SignalRange OutputType OutputHoldTimeout ObscurationWarningLevel PowerOnInhibitLevel InhibitLevel FaultLevel WarningLevel OutputLimitLower OutputLimitUpper",
                            "Alarm1 Alarm2 Alarm3",
                            "MBAddress MBBaudRate MBParity MBDelay",
                            "Serial ProdDateManufacture"}
                End Get
            End Property

            Public Property Identification As String
                Get
                    Return GetField("Identification", "")
                End Get
                Set(value As String)
                    SetField("Identification", value)
                End Set
            End Property

        End Class

        ''' <summary>Section 3: the alarm levels the sensor holds.</summary>
        Partial Public Class IdentificationData
            Inherits IdentificationObject

            Public Sub New(parent As Device)
                MyBase.New(parent)
            End Sub

            Protected Overrides ReadOnly Property Layout As String()
                Get
                    Return {"", "", "", "SensorAlarm1 SensorAlarm2 SensorAlarm3"}
                End Get
            End Property

            Public Property DateOfManufacture As Date
                Get
                    Return GetField("DateOfManufacture", New Date(2015, 1, 1))
                End Get
                Set(value As Date)
                    SetField("DateOfManufacture", value)
                End Set
            End Property

        End Class

    End Class

End Namespace
