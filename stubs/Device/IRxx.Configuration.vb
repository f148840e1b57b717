' Stand-in for the outside device library (Renriren.Device): the IR family detector's configuration
' and identification blocks.
Namespace Renriren.Device

    Partial Public Class IRxx

        ''' <summary>The configuration, typed; the same object as Configuration.</summary>
        Public ReadOnly Property IRxxConfiguration As ConfigurationData
            Get
                Return DirectCast(Configuration, ConfigurationData)
            End Get
        End Property

        Protected Overrides Function NewConfiguration() As DeviceDataObject
            Return New ConfigurationData(Me)
        End Function

        Private _IRxxIdentification As IdentificationData
        Public ReadOnly Property IRxxIdentification As IdentificationData
            Get
                If _IRxxIdentification Is Nothing Then _IRxxIdentification = New IdentificationData(Me)
                Return _IRxxIdentification
            End Get
        End Property

        Public Overrides ReadOnly Property Identification As IdentificationObject
            Get
                Return IRxxIdentification
            End Get
        End Property

        Public Overrides ReadOnly Property AllowDBConfigurations As Boolean
            Get
                Return True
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

            Public Property ZeroSuppression As UShort
                Get
                    Return GetField("ZeroSuppression", 2)
                End Get
                Set(value As UShort)
                    SetField("ZeroSuppression", value)
                End Set
            End Property

            Public Property DefaultCalLevel As Single
                Get
                    Return GetField("DefaultCalLevel", 50)
                End Get
                Set(value As Single)
                    SetField("DefaultCalLevel", value)
                End Set
            End Property

            Public Property GasName As String
                Get
                    Return GetField("GasName", "")
                End Get
                Set(value As String)
                    SetField("GasName", value)
                End Set
            End Property

            Public Property GasUnit As String
                Get
                    Return GetField("Unit", "")
                End Get
                Set(value As String)
                    SetField("Unit", value)
                End Set
            End Property

            Public Property AmbientGasLevel As Single
                Get
                    Return GetField("AmbientGasLevel", -1)
                End Get
                Set(value As Single)
                    SetField("AmbientGasLevel", value)
                End Set
            End Property

            Public Property DecimalPointPos As UShort
                Get
                    Return GetField("DecimalPointPos", 0)
                End Get
                Set(value As UShort)
                    SetField("DecimalPointPos", value)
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

            Public Property OutputType As UShort
                Get
                    Return GetField("OutputType", 1)
                End Get
                Set(value As UShort)
                    SetField("OutputType", value)
                End Set
            End Property

            Public Property OutputHoldTimeout As UInteger
                Get
                    Return GetField("OutputHoldTimeout", 300)
                End Get
                Set(value As UInteger)
                    SetField("OutputHoldTimeout", value)
                End Set
            End Property

            Public Property ObscurationWarningLevel As Single
                Get
                    Return GetField("ObscurationWarningLevel", 10)
                End Get
                Set(value As Single)
                    SetField("ObscurationWarningLevel", value)
                End Set
            End Property

            Public Property PowerOnInhibitLevel As Single
                Get
                    Return GetField("PowerOnInhibitLevel", 4)
                End Get
                Set(value As Single)
                    SetField("PowerOnInhibitLevel", value)
                End Set
            End Property

            Public Property InhibitLevel As Single
                Get
                    Return GetField("InhibitLevel", 3)
                End Get
                Set(value As Single)
                    SetField("InhibitLevel", value)
                End Set
            End Property

            Public Property FaultLevel As Single
                Get
                    Return GetField("FaultLevel", 1)
                End Get
                Set(value As Single)
                    SetField("FaultLevel", value)
                End Set
            End Property

            Public Property WarningLevel As Single
                Get
                    Return GetField("WarningLevel", 2)
                End Get
                Set(value As Single)
                    SetField("WarningLevel", value)
                End Set
            End Property

            Public Property OutputLimitLower As Single
                Get
                    Return GetField("OutputLimitLower", 4)
                End Get
                Set(value As Single)
                    SetField("OutputLimitLower", value)
                End Set
            End Property

            Public Property OutputLimitUpper As Single
                Get
                    Return GetField("OutputLimitUpper", 24)
                End Get
                Set(value As Single)
                    SetField("OutputLimitUpper", value)
                End Set
            End Property

            Public Property Alarm1 As Single
                Get
                    Return GetField("Alarm1", 10)
                End Get
                Set(value As Single)
                    SetField("Alarm1", value)
                End Set
            End Property

            Public Property Alarm2 As Single
                Get
                    Return GetField("Alarm2", 20)
                End Get
                Set(value As Single)
                    SetField("Alarm2", value)
                End Set
            End Property

            Public Property Alarm3 As Single
                Get
                    Return GetField("Alarm3", 30)
                End Get
                Set(value As Single)
                    SetField("Alarm3", value)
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

            Public Property MBParity As UShort
                Get
                    Return GetField("MBParity", 0)
                End Get
                Set(value As UShort)
                    SetField("MBParity", value)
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

            Public Property ProdSerial As String
                Get
                    Return GetField("Serial", "")
                End Get
                Set(value As String)
                    SetField("Serial", value)
                End Set
            End Property

            Public Property ProdDateManufacture As String
                Get
                    Return GetField("ProdDateManufacture", "")
                End Get
                Set(value As String)
                    SetField("ProdDateManufacture", value)
                End Set
            End Property

            ''' <summary>The I-Module's obscuration levels, as the detector's configuration shows them.</summary>
            Public Property IModuleObscurationFault As Single
                Get
                    Return GetField("IModuleObscurationFault", ModuleValue("ObscurationFaultLevel", 90))
                End Get
                Set(value As Single)
                    SetField("IModuleObscurationFault", value)
                End Set
            End Property

            Public Property IModuleObscurationWarning As Single
                Get
                    Return GetField("IModuleObscurationWarning", ModuleValue("ObscurationWarningLevel", 75))
                End Get
                Set(value As Single)
                    SetField("IModuleObscurationWarning", value)
                End Set
            End Property

            Private Function ModuleValue(name As String, defaultValue As Single) As Object
                Dim m As IRmaxIModule = CType(Parent, IRxx).IRmaxIModule
                Return If(m Is Nothing, defaultValue, m.GetValue(name, defaultValue))
            End Function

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

            Public Property SensorAlarm1 As Single
                Get
                    Return GetField("SensorAlarm1", 10)
                End Get
                Set(value As Single)
                    SetField("SensorAlarm1", value)
                End Set
            End Property

            Public Property SensorAlarm2 As Single
                Get
                    Return GetField("SensorAlarm2", 25)
                End Get
                Set(value As Single)
                    SetField("SensorAlarm2", value)
                End Set
            End Property

            Public Property SensorAlarm3 As Single
                Get
                    Return GetField("SensorAlarm3", 30)
                End Get
                Set(value As Single)
                    SetField("SensorAlarm3", value)
                End Set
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
