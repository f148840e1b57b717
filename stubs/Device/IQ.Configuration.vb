' Stand-in for the outside device library (Renriren.Device): the IQ transmitter's configuration and
' identification blocks, its write results, its display language and the sensor-change event.
Namespace Renriren.Device

    Partial Public Class IQ

        Public Enum CONFIG_RESULT
            OK = 0
            NoSections
            SoftwareError
            DeviceAlreadyOpen
            DataIncomplete
            DeviceWriteError
            Characterisation
            DeviceLanguage
            DeviceConfig
            SynchroniseFailed
        End Enum

        Public Enum LAST_ERROR
            IQ_SUCCESS = 0
            IQ_ERROR_SOFTWARE_ERROR
            IQ_ERROR_INVALID_SECTION
            IQ_ERROR_NO_SECTIONS
            IQ_ERROR_NOT_OPEN
            IQ_ERROR_NOT_VERIFIED
        End Enum

        ''' <summary>What the transmitter does when another sensor is fitted.</summary>
        Public Enum ActionOnSensorChange
            ChangeSameTypeOnlyWarning = 0
            ChangeSameTypeOnly = 1
            ChangeAllWarning = 2
            ChangeSameElseWarning = 3
        End Enum

        ''' <summary>Raised (on the reading thread) when a read finds another sensor fitted than before.</summary>
        Public Event SensorChangedEvent()

        Private seenSensor As String

        Friend Overrides Sub OnDataRead()
            Dim sensor As IQSensor = Me.IQSensor
            If sensor Is Nothing Then Return
            Dim serial As String = sensor.Serial
            Dim changed As Boolean = seenSensor IsNot Nothing AndAlso seenSensor <> serial
            seenSensor = serial
            If changed Then RaiseEvent SensorChangedEvent()
        End Sub

        ''' <summary>The configuration, typed; the same object as Configuration.</summary>
        Public ReadOnly Property IQConfiguration As ConfigurationData
            Get
                Return DirectCast(Configuration, ConfigurationData)
            End Get
        End Property

        Protected Overrides Function NewConfiguration() As DeviceDataObject
            Return New ConfigurationData(Me)
        End Function

        Private _identification As IdentificationData
        Public ReadOnly Property IQIdentification As IdentificationData
            Get
                If _identification Is Nothing Then _identification = New IdentificationData(Me)
                Return _identification
            End Get
        End Property

        Public Overrides ReadOnly Property Identification As IdentificationObject
            Get
                Return IQIdentification
            End Get
        End Property

        Public Overrides ReadOnly Property AllowDBConfigurations As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>True while a newly fitted sensor waits for the user's decision at the unit.</summary>
        Public ReadOnly Property WaitingSensorAction As Boolean
            Get
                Return CBool(GetValue("WaitingSensorAction", False))
            End Get
        End Property

        Protected Overrides ReadOnly Property LanguageHolder As Device
            Get
                Return If(CType(IQDisplay, Device), Me)
            End Get
        End Property

        ''' <summary>The language data written to the display: the object Language holds.</summary>
        Public ReadOnly Property IQLanguage As DeviceLanguage
            Get
                Return Language
            End Get
        End Property

        Partial Public Class IdentificationData
            Inherits IdentificationObject

            Public Sub New(parent As Device)
                MyBase.New(parent)
            End Sub

        End Class

        ''' <summary>Sections: 0 production, 1 general, 3 analogue output, 4 alarms, 5 calibration/bump, 6 communications.</summary>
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

            Protected Overrides Function ResultCode(o As Outcome) As Integer
                Select Case o
                    Case Outcome.OK : Return CONFIG_RESULT.OK
                    Case Else : Return CONFIG_RESULT.DeviceWriteError
                End Select
            End Function

            Public Property ProdSerial As String
                Get
                    Return GetField("Serial", "")
                End Get
                Set(value As String)
                    SetField("Serial", value)
                End Set
            End Property

            Public Property ProdDateManufacture As Long
                Get
                    Return GetField("ProdDateManufacture", 0)
                End Get
                Set(value As Long)
                    SetField("ProdDateManufacture", value)
                End Set
            End Property

            Public Property ProdHARTEnable As UShort
                Get
                    Return GetField("ProdHARTEnable", 0)
                End Get
                Set(value As UShort)
                    SetField("ProdHARTEnable", value)
                End Set
            End Property

            Public ReadOnly Property ProdHARTID As UInteger
                Get
                    Return GetField("ProdHARTID", 0)
                End Get
            End Property

            Public Property InstrumentPartCode As String
                Get
                    Return GetField("InstrumentPartCode", "")
                End Get
                Set(value As String)
                    SetField("InstrumentPartCode", value)
                End Set
            End Property

            Public Property Identification As String
                Get
                    Return GetField("Identification", "")
                End Get
                Set(value As String)
                    SetField("Identification", value)
                End Set
            End Property

            Public Property ZeroSuppression As UShort
                Get
                    Return GetField("ZeroSuppression", 0)
                End Get
                Set(value As UShort)
                    SetField("ZeroSuppression", value)
                End Set
            End Property

            Public Property FaultRelayWhenInhibit As UShort
                Get
                    Return GetField("FaultRelayWhenInhibit", 0)
                End Get
                Set(value As UShort)
                    SetField("FaultRelayWhenInhibit", value)
                End Set
            End Property

            Public Property ActionOnSensorChange As ActionOnSensorChange
                Get
                    Return GetField("ActionOnSensorChange", 0)
                End Get
                Set(value As ActionOnSensorChange)
                    SetField("ActionOnSensorChange", value)
                End Set
            End Property

            Public Property SignalRange As Single
                Get
                    Return GetField("SignalRange", Parent.GetValue("Range", 100))
                End Get
                Set(value As Single)
                    SetField("SignalRange", value)
                End Set
            End Property

            Public Property ZeroLimit As Single
                Get
                    Return GetField("ZeroLimit", 4)
                End Get
                Set(value As Single)
                    SetField("ZeroLimit", value)
                End Set
            End Property

            Public Property FaultLevel As UShort
                Get
                    Return GetField("FaultLevel", 0)
                End Get
                Set(value As UShort)
                    SetField("FaultLevel", value)
                End Set
            End Property

            Public Property WarningLevel As UShort
                Get
                    Return GetField("WarningLevel", 0)
                End Get
                Set(value As UShort)
                    SetField("WarningLevel", value)
                End Set
            End Property

            Public Property InhibitLevel As UShort
                Get
                    Return GetField("InhibitLevel", 0)
                End Get
                Set(value As UShort)
                    SetField("InhibitLevel", value)
                End Set
            End Property

            Public Property PowerOnInhibitLevel As UShort
                Get
                    Return GetField("PowerOnInhibitLevel", 0)
                End Get
                Set(value As UShort)
                    SetField("PowerOnInhibitLevel", value)
                End Set
            End Property

            Public Property AOutMode As UShort
                Get
                    Return GetField("AOutMode", 0)
                End Get
                Set(value As UShort)
                    SetField("AOutMode", value)
                End Set
            End Property

            Public Property Alarm1OnThreshold As Single
                Get
                    Return GetField("Alarm1OnThreshold", 10)
                End Get
                Set(value As Single)
                    SetField("Alarm1OnThreshold", value)
                End Set
            End Property

            Public Property Alarm1OffThreshold As Single
                Get
                    Return GetField("Alarm1OffThreshold", 10)
                End Get
                Set(value As Single)
                    SetField("Alarm1OffThreshold", value)
                End Set
            End Property

            Public Property Alarm1Polarity As UShort
                Get
                    Return GetField("Alarm1Polarity", 0)
                End Get
                Set(value As UShort)
                    SetField("Alarm1Polarity", value)
                End Set
            End Property

            Public Property Alarm1Latching As UShort
                Get
                    Return GetField("Alarm1Latching", 0)
                End Get
                Set(value As UShort)
                    SetField("Alarm1Latching", value)
                End Set
            End Property

            Public Property Alarm1RelayState As UShort
                Get
                    Return GetField("Alarm1RelayState", 0)
                End Get
                Set(value As UShort)
                    SetField("Alarm1RelayState", value)
                End Set
            End Property

            Public Property Alarm1OnDelay As UShort
                Get
                    Return GetField("Alarm1OnDelay", 0)
                End Get
                Set(value As UShort)
                    SetField("Alarm1OnDelay", value)
                End Set
            End Property

            Public Property Alarm1OffDelay As UShort
                Get
                    Return GetField("Alarm1OffDelay", 0)
                End Get
                Set(value As UShort)
                    SetField("Alarm1OffDelay", value)
                End Set
            End Property

            Public Property Alarm2OnThreshold As Single
                Get
                    Return GetField("Alarm2OnThreshold", 20)
                End Get
                Set(value As Single)
                    SetField("Alarm2OnThreshold", value)
                End Set
            End Property

            Public Property Alarm2OffThreshold As Single
                Get
                    Return GetField("Alarm2OffThreshold", 20)
                End Get
                Set(value As Single)
                    SetField("Alarm2OffThreshold", value)
                End Set
            End Property

            Public Property Alarm2Polarity As UShort
                Get
                    Return GetField("Alarm2Polarity", 0)
                End Get
                Set(value As UShort)
                    SetField("Alarm2Polarity", value)
                End Set
            End Property

            Public Property Alarm2Latching As UShort
                Get
                    Return GetField("Alarm2Latching", 0)
                End Get
                Set(value As UShort)
                    SetField("Alarm2Latching", value)
                End Set
            End Property

            Public Property Alarm2RelayState As UShort
                Get
                    Return GetField("Alarm2RelayState", 0)
                End Get
                Set(value As UShort)
                    SetField("Alarm2RelayState", value)
                End Set
            End Property

            Public Property Alarm2OnDelay As UShort
                Get
                    Return GetField("Alarm2OnDelay", 0)
                End Get
                Set(value As UShort)
                    SetField("Alarm2OnDelay", value)
                End Set
            End Property

            Public Property Alarm2OffDelay As UShort
                Get
                    Return GetField("Alarm2OffDelay", 0)
                End Get
                Set(value As UShort)
                    SetField("Alarm2OffDelay", value)
                End Set
            End Property

            Public Property CalDueInterval As UInteger
                Get
                    Return GetField("CalDueInterval", 180 * Day)
                End Get
                Set(value As UInteger)
                    SetField("CalDueInterval", value)
                End Set
            End Property

            Public Property CalNagInterval As UInteger
                Get
                    Return GetField("CalNagInterval", 150 * Day)
                End Get
                Set(value As UInteger)
                    SetField("CalNagInterval", value)
                End Set
            End Property

            Public Property BumpDueInterval As UInteger
                Get
                    Return GetField("BumpDueInterval", 90 * Day)
                End Get
                Set(value As UInteger)
                    SetField("BumpDueInterval", value)
                End Set
            End Property

            Public Property CalDueAction As UShort
                Get
                    Return GetField("CalDueAction", 0)
                End Get
                Set(value As UShort)
                    SetField("CalDueAction", value)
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

            Public Property BumpTestResponseTimeout As UShort
                Get
                    Return GetField("BumpTestResponseTimeout", 30)
                End Get
                Set(value As UShort)
                    SetField("BumpTestResponseTimeout", value)
                End Set
            End Property

            Public Property BumpTestTime As UShort
                Get
                    Return GetField("BumpTestTime", 30)
                End Get
                Set(value As UShort)
                    SetField("BumpTestTime", value)
                End Set
            End Property

            Public Property SmartBumpLower As Single
                Get
                    Return GetField("SmartBumpLower", 40)
                End Get
                Set(value As Single)
                    SetField("SmartBumpLower", value)
                End Set
            End Property

            Public Property SmartBumpUpper As Single
                Get
                    Return GetField("SmartBumpUpper", 60)
                End Get
                Set(value As Single)
                    SetField("SmartBumpUpper", value)
                End Set
            End Property

            Public Property MBAddress As UShort
                Get
                    Return GetField("MBAddress", Parent.ModbusAddress)
                End Get
                Set(value As UShort)
                    SetField("MBAddress", value)
                End Set
            End Property

            Public Property MBBaudRate As UShort
                Get
                    Return GetField("MBBaudRate", BaudIndex)
                End Get
                Set(value As UShort)
                    SetField("MBBaudRate", value)
                End Set
            End Property

            Public Property MBDelay As UShort
                Get
                    Return GetField("MBDelay", 50)
                End Get
                Set(value As UShort)
                    SetField("MBDelay", value)
                End Set
            End Property

            Public Property HARTAddress As UShort
                Get
                    Return GetField("HARTAddress", 0)
                End Get
                Set(value As UShort)
                    SetField("HARTAddress", value)
                End Set
            End Property

            Public Property HARTLoopMode As UShort
                Get
                    Return GetField("HARTLoopMode", 0)
                End Get
                Set(value As UShort)
                    SetField("HARTLoopMode", value)
                End Set
            End Property

        End Class

    End Class

End Namespace
