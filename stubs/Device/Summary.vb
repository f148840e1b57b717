' Stand-in for the outside device library (Renriren.Device): what the summary pages read from a unit:
' its identification (GetIDData) and its live values (GetMainOutput into the operational block). The
' live values are taken from the simulated unit and move with the time since it was attached.
Namespace Renriren.Device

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

        ''' <summary>Reads the unit's live values into Operational; False when it does not answer.</summary>
        Public Function GetMainOutput() As Boolean
            Return Operational.ReadFromDevice()
        End Function

    End Class

    Partial Public Class IQ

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

        ''' <summary>When the next calibration is due: the unit counts its interval from the last one.</summary>
        Public ReadOnly Property CalDueDate As UInteger
            Get
                Return IQIdentification.LastCalTime + CUInt(GetValue("CalDueInterval", 180 * 86400))
            End Get
        End Property

        ''' <summary>When the next bump test is due: set by a passed bump, else counted from the last one.</summary>
        Public ReadOnly Property BumpDueDate As UInteger
            Get
                Return CUInt(GetValue("BumpDueDate", IQIdentification.LastBumpTime + CUInt(GetValue("BumpDueInterval", 90 * 86400))))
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

    End Class

    Partial Public Class IQSensor

        Public ReadOnly Property IQSensorOperational As OperationalData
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

        Public ReadOnly Property IRxxOperational As OperationalData
            Get
                Return Operational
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

    End Class

End Namespace
