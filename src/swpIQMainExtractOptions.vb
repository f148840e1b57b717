' Wizard page where the user chooses whether to extract configuration and logs. Next is enabled
' only while configuration is checked, and clicking it copies both choices into ConfigOptions
' before advancing.
Imports Renriren.Controls

Public Class swpIQMainExtractOptions
    Inherits ServiceWizardPage

    Public Sub New(wzd As ServiceWizard)
        MyBase.New(wzd)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Not (ActiveColourTheme Is Nothing) Then
            lblLogWarning.ForeColor = ActiveColourTheme.ErrorText

            If ActiveColourTheme.IsDark Then
                btnConfiguration.Image = Renriren.Controls.AppGlobalsModule.InvertImage(btnConfiguration.Image)
                btnLogs.Image = Renriren.Controls.AppGlobalsModule.InvertImage(btnLogs.Image)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Receives the user's choices when Next is clicked.
    ''' </summary>
    Public ConfigOptions As wzdIQMain.ConfigOptions

    Public Overrides Sub Init()
        MyBase.Init()
        ' Checking configuration by default raises CheckedChanged, which enables Next.
        btnConfiguration.Checked = True
    End Sub

    ''' <summary>
    ''' One handler serves both buttons, so either change re-evaluates Next.
    ''' </summary>
    Private Sub btnLogs_CheckedChanged(sender As Object, e As EventArgs) Handles btnLogs.CheckedChanged, btnConfiguration.CheckedChanged
        EvaluateNext()
    End Sub

    Private Sub EvaluateNext()
        ' Logs alone cannot advance the wizard.
        btnNext.Enabled = btnConfiguration.Checked
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        ConfigOptions.Config = btnConfiguration.Checked
        ConfigOptions.Logs = btnLogs.Checked

        OnNextPage()
    End Sub
End Class
