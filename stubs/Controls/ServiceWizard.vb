' Stand-in for the outside controls library (Renriren.Controls): the service wizard and its pages. A wizard
' is shown on the service page and shows one page at a time; each page raises NextPage and the wizard
' chooses the next.
Namespace Renriren.Controls

    Partial Public Class ServiceWizard
        Inherits UserControl

        ''' <summary>The service page showing the wizard.</summary>
        Public Property ServicePage As pgServicing
        ''' <summary>The page shown.</summary>
        Public ReadOnly Property ActivePage As ServiceWizardPage

        Public Sub New()
        End Sub

        Public Sub New(pg As pgServicing)
            ServicePage = pg
        End Sub

        ''' <summary>String id of the wizard's name; service history records it.</summary>
        Public Overridable ReadOnly Property WizardNameID As String
            Get
                Return ""
            End Get
        End Property

        Public Overridable ReadOnly Property ProcessType As pgServicing.ProcessType
            Get
                Return pgServicing.ProcessType.NoProcess
            End Get
        End Property

        ''' <summary>Shows the first page; the service page calls it each time it shows the wizard.</summary>
        Protected Friend Overridable Function InitPage() As Boolean
            Return True
        End Function

        ''' <summary>Readies the wizard: Home released, the active device shown. It does not call InitPage.</summary>
        Public Overridable Sub Init()
            LockHomeButton(False)
            UpdateDevice()
        End Sub

        ''' <summary>Shows page in place of the one shown and runs its Init (again, if it is the same page).</summary>
        Public Function SetPage(page As ServiceWizardPage) As Boolean
            If _ActivePage IsNot Nothing AndAlso _ActivePage IsNot page Then Controls.Remove(_ActivePage)
            _ActivePage = page
            page.Dock = DockStyle.Fill
            If Not Controls.Contains(page) Then Controls.Add(page)
            AppGlobals.ActiveColourTheme.Apply(page)
            Language.Update(page)
            page.Init()
            Return True
        End Function

        ''' <summary>Shows the active device again on the service page.</summary>
        Public Sub UpdateDevice()
            ServicePage?.UpdateDevice()
        End Sub

        Public Sub LockHomeButton(lock As Boolean)
            ServicePage?.LockHomeButton(lock)
        End Sub

        ''' <summary>Records a step of the wizard, on the active device, in the service history.</summary>
        Public Sub AddWizardEvent(ok As Boolean, action As String)
            Dim dev As Renriren.Device.Device = AppGlobals.ActiveDevice
            ServiceHistory.Add(New ServiceHistory.Entry With {
                .Time = Date.Now, .Wizard = WizardNameID, .Action = action, .Success = ok,
                .Device = If(dev Is Nothing, "", dev.Type.ToString()), .Serial = If(dev Is Nothing, "", dev.Serial)})
        End Sub

    End Class

    Partial Public Class ServiceWizardPage
        Inherits UserControl

        Public ReadOnly Property Wizard As ServiceWizard

        ''' <summary>Raised when the page is done; the wizard shows the next page.</summary>
        Public Event NextPage As EventHandler

        Public Sub New(wzd As ServiceWizard)
            Wizard = wzd
        End Sub

        ''' <summary>Runs each time the wizard shows the page.</summary>
        Public Overridable Sub Init()
        End Sub

        Protected Sub OnNextPage()
            RaiseEvent NextPage(Me, EventArgs.Empty)
        End Sub

        Public Sub LockHomeButton(lock As Boolean)
            Wizard.LockHomeButton(lock)
        End Sub

    End Class

End Namespace
