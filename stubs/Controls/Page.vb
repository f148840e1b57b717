' Stand-in for the outside controls library (Renriren.Controls): the page and dialog bases, and the
' plain library pages (home, status, reports).
Imports Renriren.Device

Namespace Renriren.Controls

    ''' <summary>A page shown in the main window's content area; Init when shown, Deinit when left.</summary>
    Partial Public Class Page
        Inherits UserControl

        Public Property Device As Renriren.Device.Device
        Public Property Identifier As String

        Public Overridable Sub SetDevice(dev As Renriren.Device.Device)
            Device = dev
        End Sub

        Public Overridable Sub Init()
        End Sub

        Public Overridable Sub Deinit()
        End Sub

        ''' <summary>Translates the page's controls that have an identifier.</summary>
        Public Overridable Sub InitStrings()
            Language.Update(Me)
        End Sub

    End Class

    ''' <summary>A modal dialog with a header image, a translated title and a content panel.</summary>
    Partial Public Class Dialog
        Inherits Form
        Implements Container

        Protected Friend WithEvents pnlDialog As System.Windows.Forms.Panel

        Public Property Image As Image
        Public Property HideCloseButton As Boolean

        Private _identifier As String
        Public Property Identifier As String
            Get
                Return _identifier
            End Get
            Set(value As String)
                _identifier = value
                If Not String.IsNullOrEmpty(value) Then Text = AppGlobals.ActiveLanguage.LoadString(value)
            End Set
        End Property

        Public Sub New()
            pnlDialog = New System.Windows.Forms.Panel With {.Dock = DockStyle.Fill}
            Controls.Add(pnlDialog)
            StartPosition = FormStartPosition.CenterParent
            FormBorderStyle = FormBorderStyle.FixedDialog
            MaximizeBox = False
            MinimizeBox = False
        End Sub

        ''' <summary>Translates the title and the controls that have an identifier.</summary>
        Public Overridable Sub InitStrings()
            Identifier = _identifier
            Language.Update(Me)
        End Sub

        Protected Overrides Sub OnLoad(e As EventArgs)
            If Image IsNot Nothing Then Icon = Icon.FromHandle(New Bitmap(Image).GetHicon())
            ControlBox = Not HideCloseButton
            AppGlobals.ActiveColourTheme.Apply(Me)
            MyBase.OnLoad(e)
        End Sub

    End Class

    ''' <summary>The page shown when no device is selected.</summary>
    Public Class pgHome
        Inherits Page

        Private ReadOnly lblWelcome As New System.Windows.Forms.Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}

        Public Sub New()
            Controls.Add(lblWelcome)
        End Sub

        Public Overrides Sub Init()
            lblWelcome.Text = AppGlobals.ActiveLanguage.LoadString("HomePage")
        End Sub

    End Class

    ''' <summary>The status page: what the selected device is and whether it answers.</summary>
    Public Class pgStatus
        Inherits Page

        Private ReadOnly lstStatus As New ListView With {.Dock = DockStyle.Fill, .View = View.Details}

        Public Sub New()
            lstStatus.Columns.Add("", 200)
            lstStatus.Columns.Add("", 300)
            Controls.Add(lstStatus)
        End Sub

        Public Overrides Sub Init()
            lstStatus.Items.Clear()
            If Device Is Nothing Then Return
            Dim lang As Language = AppGlobals.ActiveLanguage
            lstStatus.Items.Add(lang.LoadString("DeviceType")).SubItems.Add(Device.Type.ToString())
            lstStatus.Items.Add(lang.LoadString("Serial")).SubItems.Add(Device.Serial)
            lstStatus.Items.Add(lang.LoadString("Version")).SubItems.Add(Device.Version)
            lstStatus.Items.Add(lang.LoadString("COMPort")).SubItems.Add(Device.COMPort)
            lstStatus.Items.Add(lang.LoadString("Status")).SubItems.Add(lang.LoadString(If(Device.IsVirtual, "Virtual", If(Device.IsConnected, "Connected", "NotConnected"))))
        End Sub

    End Class

    ''' <summary>The reports page.</summary>
    Public Class pgReports
        Inherits Page

        Private ReadOnly lblReports As New System.Windows.Forms.Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}

        Public Sub New()
            Controls.Add(lblReports)
        End Sub

        Public Overrides Sub Init()
            lblReports.Text = AppGlobals.ActiveLanguage.LoadString("Reports")
        End Sub

    End Class

End Namespace
