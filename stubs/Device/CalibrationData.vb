' Stand-in for the outside device library (Renriren.Device): the smallest form of the identification,
' configuration and characterisation values the calibration page and its tools read (range, sensor
' type, alarm and bump limits, calibration levels). Each object copies its values from the simulated
' unit when made and on ReadFromDevice.
Namespace Renriren.Device

    Partial Public MustInherit Class Fixed

        Public Class IdentificationData
            Private ReadOnly dev As Device
            Public Property SensorRange As Single
            Public Property SensorType As Integer

            Public Sub New(device As Device)
                dev = device
                ReadFromDevice()
            End Sub

            Public Function ReadFromDevice() As Boolean
                SensorRange = CSng(dev.Range)
                SensorType = CInt(dev.Num("SensorType", 0))
                Return dev.IsConnected
            End Function
        End Class

        Private _identification As IdentificationData
        Public ReadOnly Property Identification As IdentificationData
            Get
                If _identification Is Nothing Then _identification = New IdentificationData(Me)
                Return _identification
            End Get
        End Property

    End Class

    Partial Public Class IQ

        Public Enum SENSOR_TECH
            Pellistor
            EC
            SmartIR
            OptoReflective_AutoFocus
            SENSOR_TECH_OXY
        End Enum

        Public Class IQConfigurationData
            Private ReadOnly dev As Device
            Public Property Alarm1OnThreshold As Single
            Public Property Alarm2OnThreshold As Single
            ''' <summary>0: alarm when the reading falls below the threshold; otherwise when it rises above.</summary>
            Public Property Alarm1Polarity As Integer
            Public Property SmartBumpLower As Single
            Public Property SmartBumpUpper As Single

            Public Sub New(device As Device)
                dev = device
                ReadFromDevice()
            End Sub

            Public Function ReadFromDevice() As Boolean
                Dim range As Double = dev.Range
                Alarm1OnThreshold = CSng(dev.Num("Alarm1OnThreshold", range / 5))
                Alarm2OnThreshold = CSng(dev.Num("Alarm2OnThreshold", range * 2 / 5))
                Alarm1Polarity = CInt(dev.Num("Alarm1Polarity", 1))
                SmartBumpLower = CSng(dev.Num("SmartBumpLower", range * 2 / 5))
                SmartBumpUpper = CSng(dev.Num("SmartBumpUpper", range * 3 / 5))
                Return dev.IsConnected
            End Function
        End Class

        Private _configuration As IQConfigurationData
        Public ReadOnly Property IQConfiguration As IQConfigurationData
            Get
                If _configuration Is Nothing Then _configuration = New IQConfigurationData(Me)
                Return _configuration
            End Get
        End Property

        Public ReadOnly Property IQIdentification As IdentificationData
            Get
                Return Identification
            End Get
        End Property

    End Class

    Partial Public Class IQSensor

        ''' <summary>The gases and levels the sensor can be calibrated with.</summary>
        Public Class CharacterisationData
            Private ReadOnly dev As Device
            Public Property DefaultCalLevel As Single
            Public Property NumberOfCrossCalOptions As Integer
            Public Property CrossCalGasName1 As String
            Public Property CrossCalGasName2 As String
            Public Property CrossCalGasUnit1 As String
            Public Property CrossCalGasUnit2 As String
            Public Property CrossCalLevel1 As Single
            Public Property CrossCalLevel2 As Single

            Public Sub New(device As Device)
                dev = device
                ReadFromDevice()
            End Sub

            Public Function ReadFromDevice() As Boolean
                Dim range As Double = dev.Range
                DefaultCalLevel = CSng(dev.Num("DefaultCalLevel", range / 2))
                NumberOfCrossCalOptions = CInt(dev.Num("NumberOfCrossCalOptions", 1))
                CrossCalGasName1 = CStr(dev.GetValue("CrossCalGasName1", "Propane"))
                CrossCalGasName2 = CStr(dev.GetValue("CrossCalGasName2", "Butane"))
                CrossCalGasUnit1 = CStr(dev.GetValue("CrossCalGasUnit1", dev.Unit))
                CrossCalGasUnit2 = CStr(dev.GetValue("CrossCalGasUnit2", dev.Unit))
                CrossCalLevel1 = CSng(dev.Num("CrossCalLevel1", range / 2))
                CrossCalLevel2 = CSng(dev.Num("CrossCalLevel2", range / 2))
                Return dev.IsConnected
            End Function
        End Class

        Private _characterisation As CharacterisationData
        Public ReadOnly Property IQSensorCharacterisation As CharacterisationData
            Get
                If _characterisation Is Nothing Then _characterisation = New CharacterisationData(Me)
                Return _characterisation
            End Get
        End Property

    End Class

    Partial Public Class IRxx

        Public Class IRxxConfigurationData
            Private ReadOnly dev As Device
            Public Property DefaultCalLevel As Single

            Public Sub New(device As Device)
                dev = device
                ReadFromDevice()
            End Sub

            Public Function ReadFromDevice() As Boolean
                DefaultCalLevel = CSng(dev.Num("DefaultCalLevel", dev.Range / 2))
                Return dev.IsConnected
            End Function
        End Class

        Private _configuration As IRxxConfigurationData
        Public ReadOnly Property IRxxConfiguration As IRxxConfigurationData
            Get
                If _configuration Is Nothing Then _configuration = New IRxxConfigurationData(Me)
                Return _configuration
            End Get
        End Property

    End Class

End Namespace
