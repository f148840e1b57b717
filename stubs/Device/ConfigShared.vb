' Stand-in for the outside device library (Renriren.Device): the few shared names the configuration
' pages need (the analogue output unit, the process state a configuration write sets).
Namespace Renriren.Device

    ''' <summary>What the analogue output is measured in; the files spell milliamps two ways.</summary>
    Public Enum AOutUnit
        mA = 0 : Milliamps = 0
        mV = 1 : Millivolts = 1
    End Enum

    ''' <summary>The parts of a unit a process can hold.</summary>
    <Flags> Public Enum FeatureType
        None = 0
        Configuration = 1
        Identification = 2
    End Enum

    Partial Public MustInherit Class Fixed

        ''' <summary>Marks on the unit that a process holds the given parts (state 0 = none).</summary>
        Public Sub SetProcessState(feature As FeatureType, state As Integer)
            SetValue("ProcessState" & CInt(feature), state)
        End Sub

    End Class

End Namespace
