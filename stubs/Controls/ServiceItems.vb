' Stand-in for the outside controls library (Renriren.Controls): the clickable tiles of the service pages
' (a picture, a header, a description and the devices it suits, each text from a string id).
Namespace Renriren.Controls

    ''' <summary>A plain tile: a click anywhere on it raises Clicked.</summary>
    Partial Public Class srvCustomItem
        Inherits UserControl

        Private ReadOnly picImage As New System.Windows.Forms.PictureBox With {.Dock = DockStyle.Left, .Width = 110, .SizeMode = PictureBoxSizeMode.Zoom}
        Private ReadOnly lblHeader As New System.Windows.Forms.Label With {.Dock = DockStyle.Top, .AutoSize = False, .Height = 34, .TextAlign = ContentAlignment.BottomLeft}
        Private ReadOnly lblDescription As New System.Windows.Forms.Label With {.Dock = DockStyle.Fill}
        Private ReadOnly lblDevices As New System.Windows.Forms.Label With {.Dock = DockStyle.Bottom, .Height = 24}

        ''' <summary>String id of the header; with a Description, Header &amp; "_Description" is the description's id.</summary>
        Public Property Header As String
        Public Property Description As String = ""
        ''' <summary>String id of the devices the tile suits.</summary>
        Public Property Devices As String
        Public Property ProcessType As pgServicing.ProcessType

        Public Property ButtonImage As Image
            Get
                Return picImage.Image
            End Get
            Set(value As Image)
                picImage.Image = value
            End Set
        End Property

        Public Event Clicked As EventHandler

        Public Sub New()
            BorderStyle = BorderStyle.FixedSingle
            Cursor = Cursors.Hand
            Controls.Add(lblDescription)
            Controls.Add(lblDevices)
            Controls.Add(lblHeader)
            Controls.Add(picImage)
            For Each c As Control In Controls
                AddHandler c.Click, Sub() OnClick(EventArgs.Empty)
            Next
        End Sub

        ''' <summary>Loads the texts in the active language.</summary>
        Public Sub Init()
            Dim lang As Language = AppGlobals.ActiveLanguage
            lblHeader.Font = New Font(Font.FontFamily, Font.Size * 1.3F, FontStyle.Bold, Font.Unit)
            lblHeader.Text = lang.LoadString(Header)
            lblDescription.Text = If(String.IsNullOrEmpty(Description), "", lang.LoadString(Header & "_Description"))
            lblDevices.Text = If(String.IsNullOrEmpty(Devices), "", lang.LoadString(Devices))
        End Sub

        ''' <summary>Clicks the tile as a user would: only while it is enabled and shown.</summary>
        Public Sub PerformClick()
            If Enabled AndAlso Visible Then OnClick(EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            RaiseEvent Clicked(Me, e)
        End Sub

    End Class

    ''' <summary>A tile of the service home page: it carries a licence tier, and a click selects its process.</summary>
    Partial Public Class srvItem
        Inherits srvCustomItem

        Public Class ServiceItemSelectedEventArgs
            Inherits EventArgs
            Public ReadOnly Property ProcessType As pgServicing.ProcessType
            Public Sub New(type As pgServicing.ProcessType)
                ProcessType = type
            End Sub
        End Class

        Public Event ServiceItemSelected As EventHandler(Of ServiceItemSelectedEventArgs)
        Public Event MouseWheelScrolled(sender As Object, e As MouseEventArgs)

        Private _licenseType As LicenseManager.LicenseType, _licenseAction As LicenseManager.LicenseAction
        Public Property LicenseType As LicenseManager.LicenseType
            Get
                Return _licenseType
            End Get
            Set(value As LicenseManager.LicenseType)
                _licenseType = value
                AppGlobals.LicenseManager.SetLicensedControl(Me, _licenseType, _licenseAction)
            End Set
        End Property
        Public Property LicenseAction As LicenseManager.LicenseAction
            Get
                Return _licenseAction
            End Get
            Set(value As LicenseManager.LicenseAction)
                _licenseAction = value
                AppGlobals.LicenseManager.SetLicensedControl(Me, _licenseType, _licenseAction)
            End Set
        End Property

        Public Sub New()
            For Each c As Control In Controls
                AddHandler c.MouseWheel, Sub(s, e) OnMouseWheel(e)
            Next
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            RaiseEvent ServiceItemSelected(Me, New ServiceItemSelectedEventArgs(ProcessType))
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            RaiseEvent MouseWheelScrolled(Me, e)
        End Sub

    End Class

    Partial Public Class ScrollBar

        ''' <summary>The position; kept inside the linked control's scroll range, which it follows.</summary>
        Public Shadows Property Value As Integer
            Get
                Return MyBase.Value
            End Get
            Set(v As Integer)
                Dim sc As ScrollableControl = TryCast(Control, ScrollableControl)
                If sc IsNot Nothing Then Maximum = Math.Max(0, sc.DisplayRectangle.Height - sc.ClientSize.Height) + LargeChange - 1
                MyBase.Value = Math.Max(Minimum, Math.Min(Maximum - LargeChange + 1, v))
            End Set
        End Property

    End Class

    Partial Public Class ProgressBar

        ''' <summary>Drawn here, so a transparent background (as the designer files set) and the Text show.</summary>
        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        ''' <summary>The filled part (hatched all along while spinning), a border, and the Text over them.</summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim r As Rectangle = ClientRectangle
            If Mode = ProgressBarMode.Indeterminate Then
                Using hatch As New Drawing2D.HatchBrush(Drawing2D.HatchStyle.WideUpwardDiagonal, SystemColors.Highlight, Color.Transparent)
                    e.Graphics.FillRectangle(hatch, r)
                End Using
            Else
                e.Graphics.FillRectangle(SystemBrushes.Highlight, New Rectangle(r.X, r.Y, CInt(r.Width * (Value - Minimum) / Math.Max(1, Maximum - Minimum)), r.Height))
            End If
            e.Graphics.DrawRectangle(SystemPens.ControlDark, r.X, r.Y, r.Width - 1, r.Height - 1)
            TextRenderer.DrawText(e.Graphics, Text, Font, r, ForeColor)
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

    End Class

    Partial Public Class CheckButton
        Public Property DialogResult As DialogResult
    End Class

End Namespace
