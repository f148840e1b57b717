Imports Renriren.Device

''' <summary>
''' The event log page: the library's log list, joined with the program's device-specific log
''' controls.
''' </summary>
Public Class pgLogging
    Inherits Renriren.Controls.pgLogging

End Class
