''' <summary>
''' Wizard page with two buttons that both advance the wizard through OnNextPage, recording in
''' PageResult whether Continue (True) or Back (False) was pressed so the owning wizard picks the
''' next page.
''' </summary>
Public Class swpIQMainSameDevice : Inherits Crowcon.Controls.ServiceWizardPage

    Property PageResult As Boolean

    Sub New(ByVal wzd As Crowcon.Controls.ServiceWizard)
        MyBase.New(wzd)

        InitializeComponent()
        srvBack.Init()
        srvContinue.Init()
    End Sub

    Private Sub srvContinue_Clicked(sender As Object, e As EventArgs) Handles srvContinue.Clicked
        PageResult = True
        OnNextPage()
    End Sub

    Private Sub srvBack_Clicked(sender As Object, e As EventArgs) Handles srvBack.Clicked
        PageResult = False
        OnNextPage()
    End Sub
End Class
