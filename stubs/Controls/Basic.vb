' Stand-in for the outside controls library (Renriren.Controls): the themed Windows Forms controls.
' Thin subclasses that carry the extra properties the designer files set; a control with an Identifier
' takes its text from the active language, and one with a licence tier is hidden or disabled above the licence.
Namespace Renriren.Controls

    Partial Public Class Label
        Inherits System.Windows.Forms.Label
        Implements ITranslatable

        Public Property OverrideColor As Boolean

        Private _identifier As String, _prefix As String = "", _suffix As String = ""
        Public Property Identifier As String Implements ITranslatable.Identifier
            Get
                Return _identifier
            End Get
            Set(value As String)
                _identifier = value
                Translate()
            End Set
        End Property
        Public Property Prefix As String
            Get
                Return _prefix
            End Get
            Set(value As String)
                _prefix = value
                Translate()
            End Set
        End Property
        Public Property Suffix As String
            Get
                Return _suffix
            End Get
            Set(value As String)
                _suffix = value
                Translate()
            End Set
        End Property
        Public Sub Translate() Implements ITranslatable.Translate
            If Not String.IsNullOrEmpty(_identifier) Then Text = _prefix & AppGlobals.ActiveLanguage.LoadString(_identifier) & _suffix
        End Sub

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

    End Class

    Partial Public Class Button
        Inherits System.Windows.Forms.Button
        Implements ITranslatable

        Public Property AutosizeWidthOnText As Boolean
        Public Property Flash As Boolean
        Public Property MenuStyle As Boolean
        Public Property MinimumAutosizeWidth As Integer
        Public Property PadAutosizeWidth As Integer
        Public Property Selected As Boolean

        Private _identifier As String, _prefix As String = "", _suffix As String = ""
        Public Property Identifier As String Implements ITranslatable.Identifier
            Get
                Return _identifier
            End Get
            Set(value As String)
                _identifier = value
                Translate()
            End Set
        End Property
        Public Property Prefix As String
            Get
                Return _prefix
            End Get
            Set(value As String)
                _prefix = value
                Translate()
            End Set
        End Property
        Public Property Suffix As String
            Get
                Return _suffix
            End Get
            Set(value As String)
                _suffix = value
                Translate()
            End Set
        End Property
        Public Sub Translate() Implements ITranslatable.Translate
            If Not String.IsNullOrEmpty(_identifier) Then Text = _prefix & AppGlobals.ActiveLanguage.LoadString(_identifier) & _suffix
        End Sub

        ''' <summary>
        ''' Draws the caption whatever the button's colours: Mono draws none on a button too low for a line
        ''' of it inside its 4-pixel frame (Export to CSV on the calibration page).
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If ClientSize.Height - 8 >= TextRenderer.MeasureText(Text, Font).Height Then Return
            TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, If(Enabled, ForeColor, SystemColors.GrayText), TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub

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

    End Class

    Partial Public Class CheckButton
        Inherits System.Windows.Forms.CheckBox
        Implements ITranslatable

        Public Property AutosizeWidthOnText As Boolean
        Public Property Flash As Boolean
        Public Property MenuStyle As Boolean
        Public Property MinimumAutosizeWidth As Integer
        Public Property PadAutosizeWidth As Integer
        Public Property Selected As Boolean

        Private _identifier As String, _prefix As String = "", _suffix As String = ""
        Public Property Identifier As String Implements ITranslatable.Identifier
            Get
                Return _identifier
            End Get
            Set(value As String)
                _identifier = value
                Translate()
            End Set
        End Property
        Public Property Prefix As String
            Get
                Return _prefix
            End Get
            Set(value As String)
                _prefix = value
                Translate()
            End Set
        End Property
        Public Property Suffix As String
            Get
                Return _suffix
            End Get
            Set(value As String)
                _suffix = value
                Translate()
            End Set
        End Property
        Public Sub Translate() Implements ITranslatable.Translate
            If Not String.IsNullOrEmpty(_identifier) Then Text = _prefix & AppGlobals.ActiveLanguage.LoadString(_identifier) & _suffix
        End Sub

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

    End Class

    Partial Public Class TextBox
        Inherits System.Windows.Forms.TextBox

        Public Property IsChanged As Boolean
        Public Property IsError As Boolean
        Public Property IsReadOnly As Boolean
        Public Property Identifier As String
        Public Property Prefix As String
        Public Property Suffix As String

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

    End Class

    Partial Public Class ComboBox
        Inherits System.Windows.Forms.ComboBox

        Public Property IsChanged As Boolean
        Public Property TextInputIsAllowed As Boolean
        Public Property Identifier As String
        Public Property Prefix As String
        Public Property Suffix As String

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

    End Class

    Partial Public Class CheckBox
        Inherits System.Windows.Forms.CheckBox
        Implements ITranslatable

        Public Property IsChanged As Boolean
        Public Property PartnerLabel As System.Windows.Forms.Label
        Public Property WordWrap As Boolean

        Private _identifier As String, _prefix As String = "", _suffix As String = ""
        Public Property Identifier As String Implements ITranslatable.Identifier
            Get
                Return _identifier
            End Get
            Set(value As String)
                _identifier = value
                Translate()
            End Set
        End Property
        Public Property Prefix As String
            Get
                Return _prefix
            End Get
            Set(value As String)
                _prefix = value
                Translate()
            End Set
        End Property
        Public Property Suffix As String
            Get
                Return _suffix
            End Get
            Set(value As String)
                _suffix = value
                Translate()
            End Set
        End Property
        Public Sub Translate() Implements ITranslatable.Translate
            If Not String.IsNullOrEmpty(_identifier) Then Text = _prefix & AppGlobals.ActiveLanguage.LoadString(_identifier) & _suffix
        End Sub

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

    End Class

    Partial Public Class RadioButton
        Inherits System.Windows.Forms.RadioButton
        Implements ITranslatable

        Public Enum Level
            None
            Unspecified
            Instance
            Datum
        End Enum

        Public Property IsChanged As Boolean
        Public Property PartnerLabel As System.Windows.Forms.Label
        Public Property GroupName As String
        Public Property GroupNameLevel As Level

        Private _identifier As String, _prefix As String = "", _suffix As String = ""
        Public Property Identifier As String Implements ITranslatable.Identifier
            Get
                Return _identifier
            End Get
            Set(value As String)
                _identifier = value
                Translate()
            End Set
        End Property
        Public Property Prefix As String
            Get
                Return _prefix
            End Get
            Set(value As String)
                _prefix = value
                Translate()
            End Set
        End Property
        Public Property Suffix As String
            Get
                Return _suffix
            End Get
            Set(value As String)
                _suffix = value
                Translate()
            End Set
        End Property
        Public Sub Translate() Implements ITranslatable.Translate
            If Not String.IsNullOrEmpty(_identifier) Then Text = _prefix & AppGlobals.ActiveLanguage.LoadString(_identifier) & _suffix
            ' With a partner label the text stands on the label alone, so it is drawn once.
            If PartnerLabel IsNot Nothing AndAlso Text <> "" Then
                PartnerLabel.Text = Text
                Text = ""
            End If
        End Sub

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

    End Class

    Partial Public Class NumericUpDown
        Inherits System.Windows.Forms.NumericUpDown

        Public Property IsChanged As Boolean
        Private _inError As Boolean
        ''' <summary>While set, the field shows in the theme's error colour.</summary>
        Public Property InError As Boolean
            Get
                Return _inError
            End Get
            Set(value As Boolean)
                If value = _inError Then Return
                _inError = value
                SetColours()
            End Set
        End Property
        Private _unitString As String
        ''' <summary>The unit shown after the value; setting it redraws the shown text.</summary>
        Public Property UnitString As String
            Get
                Return _unitString
            End Get
            Set(value As String)
                _unitString = value
                UpdateEditText()
            End Set
        End Property
        Public Property Identifier As String
        Public Property Prefix As String
        Public Property Suffix As String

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

    End Class

    Partial Public Class GroupBox
        Inherits System.Windows.Forms.GroupBox
        Implements ITranslatable

        Public Property Collapsable As Boolean
        Public Property Collapsed As Boolean
        Public Property ListStyle As Boolean

        Private _identifier As String, _prefix As String = "", _suffix As String = ""
        Public Property Identifier As String Implements ITranslatable.Identifier
            Get
                Return _identifier
            End Get
            Set(value As String)
                _identifier = value
                Translate()
            End Set
        End Property
        Public Property Prefix As String
            Get
                Return _prefix
            End Get
            Set(value As String)
                _prefix = value
                Translate()
            End Set
        End Property
        Public Property Suffix As String
            Get
                Return _suffix
            End Get
            Set(value As String)
                _suffix = value
                Translate()
            End Set
        End Property
        Public Sub Translate() Implements ITranslatable.Translate
            If Not String.IsNullOrEmpty(_identifier) Then Text = _prefix & AppGlobals.ActiveLanguage.LoadString(_identifier) & _suffix
        End Sub

    End Class

    Partial Public Class TabControl
        Inherits System.Windows.Forms.TabControl

        Public Property TabChangeLock As Boolean
        Public Property TextAlign As StringAlignment

    End Class

    Partial Public Class TabPage
        Inherits System.Windows.Forms.TabPage

        Implements ITranslatable

        Public Property Identifier As Integer
        Public Property Prefix As String = ""
        Public Property Suffix As String = ""
        Private _txtIdentifier As String
        Public Property TxtIdentifier As String Implements ITranslatable.Identifier
            Get
                Return _txtIdentifier
            End Get
            Set(value As String)
                _txtIdentifier = value
                Translate()
            End Set
        End Property
        Public Sub Translate() Implements ITranslatable.Translate
            If Not String.IsNullOrEmpty(_txtIdentifier) Then Text = Prefix & AppGlobals.ActiveLanguage.LoadString(_txtIdentifier) & Suffix
        End Sub

    End Class

    Partial Public Class Panel
        Inherits System.Windows.Forms.Panel

        Public Enum PanelBackgroundStyle
            transparent
            Gradient
            Dark
            Style10
        End Enum

        Public Property BackgroundStyle As PanelBackgroundStyle
        Public Property BorderTop As Boolean
        Public Property BorderBottom As Boolean
        Public Property BorderLeft As Boolean
        Public Property BorderRight As Boolean
        Public Property Highlight As Boolean

    End Class

    Partial Public Class TableLayoutPanel
        Inherits System.Windows.Forms.TableLayoutPanel


    End Class

    Partial Public Class FlowLayoutPanel
        Inherits System.Windows.Forms.FlowLayoutPanel


    End Class

    Partial Public Class PictureBox
        Inherits System.Windows.Forms.PictureBox


    End Class

    Partial Public Class DateTimePicker
        Inherits System.Windows.Forms.DateTimePicker

        Public Property IsChanged As Boolean
        Public Property IsReadOnly As Boolean
        Public Property Identifier As String
        Public Property Prefix As String
        Public Property Suffix As String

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

    End Class

    Partial Public Class TrackBar
        Inherits System.Windows.Forms.TrackBar

        Public Enum TrackBarOrientation
            Horizontal
            Vertical
        End Enum


    End Class

End Namespace
