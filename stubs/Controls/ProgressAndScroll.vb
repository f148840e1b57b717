' Stand-in for the outside controls library (Renriren.Controls): progress bar and linked scroll bar.
Namespace Renriren.Controls

    Partial Public Class ProgressBar
        Inherits System.Windows.Forms.ProgressBar
        Implements ITranslatable

        ' The files name the spinning mode and the filled mode several ways; each spelling shares its mode's value.
        Public Enum ProgressBarMode
            Determinate = 0 : Stepped = 0 : [Static] = 0 : Percentage = 0 : [Default] = 0
            Indeterminate = 1 : Marquee = 1 : Ticking = 1 : MarqueeAnimation = 1
        End Enum

        Public Property HasBorder As Boolean
        Public Property Identifier As String Implements ITranslatable.Identifier
        Public Property Prefix As String = ""
        Public Property Suffix As String = ""

        Public Property Max As Integer
            Get
                Return Maximum
            End Get
            Set(value As Integer)
                ' Max never goes below 1 in this stub, so zero or a negative value gives 1, unlike
                ' the WinForms Maximum setter, which throws on a negative value.
                Maximum = Math.Max(value, 1)
            End Set
        End Property

        Public Shadows Property Value As Integer
            Get
                Return MyBase.Value
            End Get
            Set(value As Integer)
                ' Out-of-range values are clamped to Minimum..Maximum here, where the WinForms
                ' ProgressBar.Value setter throws ArgumentOutOfRangeException.
                MyBase.Value = Math.Max(Minimum, Math.Min(Maximum, value))
            End Set
        End Property

        Public Property Mode As ProgressBarMode
            Get
                Return If(Style = ProgressBarStyle.Marquee, ProgressBarMode.Indeterminate, ProgressBarMode.Determinate)
            End Get
            Set(value As ProgressBarMode)
                Style = If(value = ProgressBarMode.Indeterminate, ProgressBarStyle.Marquee, ProgressBarStyle.Continuous)
            End Set
        End Property

        Public Sub Translate() Implements ITranslatable.Translate
            If Not String.IsNullOrEmpty(Identifier) Then Text = Prefix & AppGlobals.ActiveLanguage.LoadString(Identifier) & Suffix
        End Sub

    End Class

    ''' <summary>A scroll bar that scrolls the control it is linked to.</summary>
    Partial Public Class ScrollBar
        Inherits System.Windows.Forms.VScrollBar

        Public Enum ScrollBarOrientation
            Vertical
            Horizontal
        End Enum

        Public Property Orientation As ScrollBarOrientation
        Private _control As Control
        Public Property Control As Control
            Get
                Return _control
            End Get
            Set(value As Control)
                _control = value
            End Set
        End Property

        Protected Overrides Sub OnValueChanged(e As EventArgs)
            MyBase.OnValueChanged(e)
            If _control IsNot Nothing AndAlso TypeOf _control Is ScrollableControl Then
                DirectCast(_control, ScrollableControl).AutoScrollPosition = New Point(0, Value)
            End If
        End Sub

    End Class

End Namespace
