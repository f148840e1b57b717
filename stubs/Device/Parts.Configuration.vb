' Stand-in for the outside device library (Renriren.Device): the configuration blocks of the parts a
' detector is built from (IQ sensor, IQ display, IR I-Module).
Namespace Renriren.Device

    Partial Public Class IQSensor

        ''' <summary>The configuration, typed; the same object as Configuration.</summary>
        Public ReadOnly Property IQSensorConfiguration As ConfigurationData
            Get
                Return DirectCast(Configuration, ConfigurationData)
            End Get
        End Property

        Protected Overrides Function NewConfiguration() As DeviceDataObject
            Return New ConfigurationData(Me)
        End Function

        Private _IQSensorIdentification As IdentificationData
        Public ReadOnly Property IQSensorIdentification As IdentificationData
            Get
                If _IQSensorIdentification Is Nothing Then _IQSensorIdentification = New IdentificationData(Me)
                Return _IQSensorIdentification
            End Get
        End Property

        Public Overrides ReadOnly Property Identification As IdentificationObject
            Get
                Return IQSensorIdentification
            End Get
        End Property

        Partial Public Class ConfigurationData
            Inherits DeviceDataObject

            Public Sub New(parent As Device)
                MyBase.New(parent)
            End Sub

            Protected Overrides ReadOnly Property Layout As String()
                Get
                    Return {"Serial SensorSerialNumber DateOfManufacture"}
                End Get
            End Property

            Public Property SerialNumber As String
                Get
                    Return GetField("Serial", "")
                End Get
                Set(value As String)
                    SetField("Serial", value)
                End Set
            End Property

            Public Property SensorSerialNumber As String
                Get
                    Return GetField("SensorSerialNumber", "")
                End Get
                Set(value As String)
                    SetField("SensorSerialNumber", value)
                End Set
            End Property

            Public Property DateOfManufacture As Long
                Get
                    Return GetField("DateOfManufacture", 0)
                End Get
                Set(value As Long)
                    SetField("DateOfManufacture", value)
                End Set
            End Property

        End Class

        Partial Public Class IdentificationData
            Inherits IdentificationObject

            Public Sub New(parent As Device)
                MyBase.New(parent)
            End Sub

        End Class

    End Class

    Partial Public Class IQDisplay

        ''' <summary>The configuration, typed; the same object as Configuration.</summary>
        Public ReadOnly Property IQDisplayConfiguration As ConfigurationData
            Get
                Return DirectCast(Configuration, ConfigurationData)
            End Get
        End Property

        Protected Overrides Function NewConfiguration() As DeviceDataObject
            Return New ConfigurationData(Me)
        End Function

        Public ReadOnly Property IQLanguage As DeviceLanguage
            Get
                Return Language
            End Get
        End Property

        ''' <summary>Sections: 1 production, 2 display settings (language, backlight, contrast).</summary>
        Partial Public Class ConfigurationData
            Inherits DeviceDataObject

            Public Sub New(parent As Device)
                MyBase.New(parent)
            End Sub

            Protected Overrides ReadOnly Property Layout As String()
                Get
                    Return {"", "Serial DateOfManufacture", "Language Backlight Contrast"}
                End Get
            End Property

            Public Property SerialNumber As String
                Get
                    Return GetField("Serial", "")
                End Get
                Set(value As String)
                    SetField("Serial", value)
                End Set
            End Property

            Public Property DateOfManufacture As Long
                Get
                    Return GetField("DateOfManufacture", 0)
                End Get
                Set(value As Long)
                    SetField("DateOfManufacture", value)
                End Set
            End Property

            Public Property Language As String
                Get
                    Return GetField("Language", "English")
                End Get
                Set(value As String)
                    SetField("Language", value)
                End Set
            End Property

        End Class

    End Class

    Partial Public Class IRmaxIModule

        ''' <summary>Status codes a module's section write ends with (SaveResult).</summary>
        Public Enum SectionStatus
            InvalidSection = 0
            Closed = 1
            Busy = 2
            EepromVerify = 3
            Complete = 4
            Normal = 5
        End Enum

        ''' <summary>The configuration, typed; the same object as Configuration.</summary>
        Public ReadOnly Property IRmaxIModuleConfiguration As ConfigurationData
            Get
                Return DirectCast(Configuration, ConfigurationData)
            End Get
        End Property

        Protected Overrides Function NewConfiguration() As DeviceDataObject
            Return New ConfigurationData(Me)
        End Function

        Private _IRmaxIModuleCharacterisation As CharacterisationData
        Public ReadOnly Property IRmaxIModuleCharacterisation As CharacterisationData
            Get
                If _IRmaxIModuleCharacterisation Is Nothing Then _IRmaxIModuleCharacterisation = New CharacterisationData(Me)
                Return _IRmaxIModuleCharacterisation
            End Get
        End Property

        Partial Public Class ConfigurationData
            Inherits DeviceDataObject

            Public Sub New(parent As Device)
                MyBase.New(parent)
            End Sub

            Protected Overrides ReadOnly Property Layout As String()
                Get
                    Return {"SensorSerialNumber ProdDateManufacture Serial"}
                End Get
            End Property

            Protected Overrides Function ResultCode(o As Outcome) As Integer
                Select Case o
                    Case Outcome.OK : Return SectionStatus.Complete
                    Case Else : Return SectionStatus.Closed
                End Select
            End Function

            Public Property SensorSerialNumber As String
                Get
                    Return GetField("SensorSerialNumber", "")
                End Get
                Set(value As String)
                    SetField("SensorSerialNumber", value)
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

            Public Property ModuleSerialNumber As String
                Get
                    Return GetField("Serial", "")
                End Get
                Set(value As String)
                    SetField("Serial", value)
                End Set
            End Property

        End Class

        Partial Public Class CharacterisationData
            Inherits DeviceDataObject

            Public Sub New(parent As Device)
                MyBase.New(parent)
            End Sub

            Protected Overrides ReadOnly Property Layout As String()
                Get
                    Return {"ObscurationFaultLevel ObscurationWarningLevel"}
                End Get
            End Property

            Public Property ObscurationFaultLevel As Single
                Get
                    Return GetField("ObscurationFaultLevel", 90)
                End Get
                Set(value As Single)
                    SetField("ObscurationFaultLevel", value)
                End Set
            End Property

            Public Property ObscurationWarningLevel As Single
                Get
                    Return GetField("ObscurationWarningLevel", 75)
                End Get
                Set(value As Single)
                    SetField("ObscurationWarningLevel", value)
                End Set
            End Property

        End Class

    End Class

End Namespace
