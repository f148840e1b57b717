' Stand-in for the outside controls library (Renriren.Controls): the calibration page base.
Namespace Renriren.Controls

    Partial Public Class pgCalibrate
        Inherits Page

    End Class

End Namespace
