' Stand-in for the outside controls library (Renriren.Controls): the service page.
Namespace Renriren.Controls

    Partial Public Class pgServicing
        Inherits Page

        Public Enum ProcessType
            None
            NoProcess
            IQCalibration
            Firmware
            SerialNumber
            IRPL_MirrorRep
            Replace
            ReplaceXGardIQDisplayBoard
            XgardIQPCB1
            XgardIQPCB2
        End Enum

        ''' <summary>Shows the service home page again.</summary>
        Public Overridable Sub GoHome()
        End Sub

    End Class

End Namespace
