' Stand-in for the outside device library (Renriren.Device): its globals (device time stamps).
Namespace Renriren.Device

    Public Module AppGlobals

        ''' <summary>Devices count time in seconds from this date.</summary>
        Public ReadOnly BaseDate As New Date(2000, 1, 1)

        Public Function CalcDate(secs As Long) As Date
            Return BaseDate.AddSeconds(secs)
        End Function

        Public Function CalcSecs(d As Date) As Long
            Return CLng((d - BaseDate).TotalSeconds)
        End Function

    End Module

End Namespace
