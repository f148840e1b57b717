Imports Renriren.Device

''' <summary>
''' The service page: the program's service home page and the wizards its tiles start.
''' </summary>
Public Class pgServicing
    Inherits Renriren.Controls.pgServicing

End Class
