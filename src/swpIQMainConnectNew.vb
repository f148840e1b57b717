''' <summary>
''' A wizard page that shows a connection image, inverted for a dark colour theme, and advances the
''' wizard when Continue is clicked.
''' </summary>
Public Class swpIQMainConnectNew
    Inherits Crowcon.Controls.ServiceWizardPage

    '________________________________________________________________
    Public Sub New(ByVal wzd As Crowcon.Controls.ServiceWizard)
        MyBase.New(wzd)

        ' This call is required by the designer.
        InitializeComponent()

        ' With no active theme, or a light one, the image stays as the designer loaded it.
        If AppGlobalsModule.ActiveColourTheme IsNot Nothing AndAlso AppGlobalsModule.ActiveColourTheme.IsDark Then
            imgConnect.Image = Crowcon.Controls.AppGlobalsModule.InvertImage(imgConnect.Image)
        End If
    End Sub

    '________________________________________________________________
    Private Sub btnContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinue.Click
        OnNextPage()
    End Sub

End Class
