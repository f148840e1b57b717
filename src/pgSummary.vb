Imports Renriren.Device

''' <summary>
''' The summary page: picks the summary panel for the device type.
''' </summary>
Public Class pgSummary
    Inherits Renriren.Controls.Page

End Class
