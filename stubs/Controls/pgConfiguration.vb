' Stand-in for the outside controls library (Renriren.Controls): the configuration page base.
Namespace Renriren.Controls

    Partial Public Class pgConfiguration
        Inherits Page

    End Class

End Namespace
