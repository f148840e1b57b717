' Stand-in for the outside controls library (Renriren.Controls): the light and dark colour themes.
Namespace Renriren.Controls

    Public Interface IColourTheme
        ReadOnly Property IsDark As Boolean
        ReadOnly Property ErrorText As Color
        ReadOnly Property ForeGround As Color
        ReadOnly Property Background As Color
        ReadOnly Property Border As Color
        Sub Apply(ctrl As Control)
    End Interface

    Public Class ColourTheme
        Implements IColourTheme

        Public Shared ReadOnly Light As New ColourTheme(False, Color.Black, SystemColors.Control, Color.Silver)
        Public Shared ReadOnly Dark As New ColourTheme(True, Color.Gainsboro, Color.FromArgb(45, 45, 48), Color.DimGray)

        Private ReadOnly _dark As Boolean, _fore As Color, _back As Color, _border As Color

        Private Sub New(dark As Boolean, fore As Color, back As Color, border As Color)
            _dark = dark : _fore = fore : _back = back : _border = border
        End Sub

        Public ReadOnly Property IsDark As Boolean Implements IColourTheme.IsDark
            Get
                Return _dark
            End Get
        End Property
        Public ReadOnly Property ErrorText As Color Implements IColourTheme.ErrorText
            Get
                Return If(_dark, Color.Salmon, Color.Firebrick)
            End Get
        End Property
        Public ReadOnly Property ForeGround As Color Implements IColourTheme.ForeGround
            Get
                Return _fore
            End Get
        End Property
        Public ReadOnly Property Background As Color Implements IColourTheme.Background
            Get
                Return _back
            End Get
        End Property
        Public ReadOnly Property Border As Color Implements IColourTheme.Border
            Get
                Return _border
            End Get
        End Property

        ''' <summary>Colours a control tree with this theme.</summary>
        Public Sub Apply(ctrl As Control) Implements IColourTheme.Apply
            ctrl.BackColor = _back
            ctrl.ForeColor = _fore
            For Each c As Control In ctrl.Controls
                If TypeOf c Is System.Windows.Forms.TextBox OrElse TypeOf c Is System.Windows.Forms.ComboBox OrElse TypeOf c Is ListView Then Continue For
                Apply(c)
            Next
        End Sub

    End Class

End Namespace
