' Stand-in for the outside controls library (Renriren.Controls): what the event log adds to the extended
' list view (row time stamp, category and colour, the rows of a group), the log's row colours, the
' themed colours of a number box, the size of an auto-sized group box, and the lock that keeps the
' main window's device list and menu still while a long device operation runs.
Namespace Renriren.Controls

    Partial Public Class ListViewExItem

        Public Property TimeStamp As Date
        ''' <summary>The row's kind; the log page filters rows by it.</summary>
        Public Property Category As String = ""

        ''' <summary>The row's text colour.</summary>
        Public Property Color As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                ForeColor = value
            End Set
        End Property

    End Class

    Partial Public Class ListViewExGroup

        Public ReadOnly Property Items As New List(Of ListViewExItem)

        Public Property Text As String
            Get
                Return Header
            End Get
            Set(value As String)
                Header = value
            End Set
        End Property

    End Class

    Partial Public Class NumericUpDown

        ''' <summary>Colours the box for the active theme, in the error colour when InError.</summary>
        Public Sub SetColours()
            Dim theme As IColourTheme = AppGlobals.ActiveColourTheme
            ForeColor = If(InError, theme.ErrorText, theme.ForeGround)
            BackColor = If(theme.IsDark, theme.Background, SystemColors.Window)
        End Sub

    End Class

    Partial Public Class GroupBox

        ''' <summary>
        ''' Auto-sized, the box fits what its contents ask for. (Mono would take their present bounds, so
        ''' a child docked to fill it grew the box at each layout.)
        ''' </summary>
        Public Overrides Function GetPreferredSize(proposedSize As Size) As Size
            If Not AutoSize Then Return MyBase.GetPreferredSize(proposedSize)
            Dim inner As Size = Size.Empty
            For Each c As Control In Controls
                If Visible AndAlso Not c.Visible Then Continue For
                Dim p As Size = c.GetPreferredSize(Size.Empty)
                inner = New Size(Math.Max(inner.Width, p.Width + c.Margin.Horizontal), Math.Max(inner.Height, p.Height + c.Margin.Vertical))
            Next
            Return inner + Size - DisplayRectangle.Size
        End Function

    End Class

    ''' <summary>The text colours of the event log's rows, by kind of event.</summary>
    Public Class LogColours
        Public Shared ReadOnly Property Corrupt As Color = Color.Brown
        Public Shared ReadOnly Property PowerOn As Color = Color.RoyalBlue
        Public Shared ReadOnly Property Assert As Color = Color.DarkMagenta
        Public Shared ReadOnly Property Service As Color = Color.SeaGreen
        Public Shared ReadOnly Property Alarm As Color = Color.Red
        Public Shared ReadOnly Property StatusSet As Color = Color.DarkOrange
        Public Shared ReadOnly Property StatusClear As Color = Color.Gray
    End Class

    Partial Public Module AppGlobals

        ''' <summary>True while a device operation holds the main window still.</summary>
        Public ReadOnly Property UILocked As Boolean
            Get
                Return _uiLocked
            End Get
        End Property
        Private _uiLocked As Boolean

        ''' <summary>Locks or frees the main window's device list, page buttons and menu.</summary>
        Public Sub SetUILock(locked As Boolean)
            _uiLocked = locked
            If AppGlobalsModule.MainForm Is Nothing Then Return
            AppGlobalsModule.MainForm.pnlSideBar.Enabled = Not locked
            AppGlobalsModule.MainForm.pnlMenu.Enabled = Not locked
        End Sub

    End Module

End Namespace
