Public Class swpIQMainExtract
    Inherits Crowcon.Controls.ServiceWizardPage

    Sub New(wzd As Crowcon.Controls.ServiceWizard)
        MyBase.New(wzd)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.srvExtract.Init()
        Me.srvDefault.Init()

    End Sub
    ''' <summary>
    ''' True means extract the old configuration; False, the default, means load default settings.
    ''' </summary>
    Public PageResult As Boolean = False


    Private Sub srvExtract_Clicked(sender As Object, e As EventArgs) Handles srvExtract.Clicked
        ' Recorded before OnNextPage so the choice is set when the page advances.
        PageResult = True
        OnNextPage()
    End Sub

    Private Sub srvDefault_Clicked(sender As Object, e As EventArgs) Handles srvDefault.Clicked
        PageResult = False
        OnNextPage()
    End Sub
End Class
