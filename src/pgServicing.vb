Imports Renriren.Device

''' <summary>
''' The service page: the program's service home page and the wizards its tiles start.
''' </summary>
Public Class pgServicing
    Inherits Renriren.Controls.pgServicing

    Private WithEvents Home As pgServiceHome

    Public Sub New()
        Home = New pgServiceHome(Me)
    End Sub

    Public Overrides Sub GoHome()
        ShowWizard(Home)
    End Sub

    ''' <summary>
    ''' Starts the wizard for a process type; a process with no wizard here (firmware, mirror
    ''' replacement) does nothing.
    ''' </summary>
    Public Sub StartProcess(type As ProcessType)
        Select Case type
            Case ProcessType.XgardIQPCB1
                ShowWizard(New wzdIQMain(Me))
            Case ProcessType.XgardIQPCB2
                ShowWizard(New wzdIQDisplay(Me))
        End Select
    End Sub

    Private Sub Home_ToolSelected(sender As Object, e As pgServiceHome.ToolSelectedEventArgs) Handles Home.ToolSelected
        StartProcess(e.Type)
    End Sub

    Private Sub Home_ViewHistory(sender As Object, e As EventArgs) Handles Home.ViewHistory
        ShowWizard(New Renriren.Controls.ServiceHistoryWizard(Me))
    End Sub

End Class
