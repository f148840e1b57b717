' Stand-in for the outside controls library (Renriren.Controls): the event log page.
Namespace Renriren.Controls

    Partial Public Class pgLogging
        Inherits Page

        ''' <summary>Lists the event logs saved on the PC again.</summary>
        Public Overridable Sub RefreshDatabaseList()
        End Sub

    End Class

End Namespace
