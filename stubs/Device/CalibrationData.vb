' Stand-in for the outside device library (Renriren.Device): the IQ sensor's characterisation (the
' gases and levels it can be calibrated with), copied from the simulated unit when made and on
' ReadFromDevice.
Namespace Renriren.Device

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

End Namespace
