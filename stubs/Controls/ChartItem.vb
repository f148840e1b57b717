' Stand-in for the outside controls library (Renriren.Controls): the calibration page's controls. A
' ChartItem is one live reading (name, value) that, when graphable, can show or hide its chart and pick
' its series colour. Also the tab control's page hiding and tab lock, the track bar's decimal values,
' a radio button's CheckState and a button's width that follows its text.
Namespace Renriren.Controls

    Public Class ChartItem
        Inherits UserControl
        Implements ITranslatable

        Public Class CheckedChangedEventArgs
            Inherits EventArgs
            Public ReadOnly Property Checked As Boolean
            Public Sub New(checked As Boolean)
                Me.Checked = checked
            End Sub
        End Class

        Public Class ColourChangedEventArgs
            Inherits EventArgs
            Public ReadOnly Property Color As Color
            Public Sub New(color As Color)
                Me.Color = color
            End Sub
        End Class

        Public Event CheckedChanged(sender As Object, e As CheckedChangedEventArgs)
        Public Event ColourChanged(sender As Object, e As ColourChangedEventArgs)

        Private ReadOnly chkShow As New System.Windows.Forms.CheckBox With {.Dock = DockStyle.Left, .Width = 18}
        Private ReadOnly pnlColour As New System.Windows.Forms.Panel With {.Dock = DockStyle.Left, .Width = 12, .Cursor = Cursors.Hand, .BorderStyle = BorderStyle.FixedSingle}
        Private ReadOnly lblName As New System.Windows.Forms.Label With {.Dock = DockStyle.Left, .AutoSize = True, .TextAlign = ContentAlignment.MiddleLeft}
        Private ReadOnly lblReading As New System.Windows.Forms.Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleRight}
        Private _identifier As String, _prefix As String, _suffix As String, _forceActive As Boolean, _graphable As Boolean = True

        Public Sub New()
            Controls.Add(lblReading)
            Controls.Add(lblName)
            Controls.Add(pnlColour)
            Controls.Add(chkShow)
            AddHandler chkShow.CheckedChanged, Sub() RaiseEvent CheckedChanged(Me, New CheckedChangedEventArgs(chkShow.Checked))
            AddHandler pnlColour.Click, AddressOf PickColour
        End Sub

        ''' <summary>Whether the reading's chart is shown; always True when ForceActive.</summary>
        Public Property Checked As Boolean
            Get
                Return chkShow.Checked
            End Get
            Set(value As Boolean)
                chkShow.Checked = value OrElse _forceActive
            End Set
        End Property

        ''' <summary>The chart is always shown: the tick cannot be taken off.</summary>
        Public Property ForceActive As Boolean
            Get
                Return _forceActive
            End Get
            Set(value As Boolean)
                _forceActive = value
                chkShow.Enabled = Not value
                If value Then chkShow.Checked = True
            End Set
        End Property

        ''' <summary>Whether the reading has a chart (tick and colour shown).</summary>
        Public Property Graphable As Boolean
            Get
                Return _graphable
            End Get
            Set(value As Boolean)
                _graphable = value
                chkShow.Visible = value
                pnlColour.Visible = value
            End Set
        End Property

        Public Property SeriesColour As Color
            Get
                Return pnlColour.BackColor
            End Get
            Set(value As Color)
                pnlColour.BackColor = value
            End Set
        End Property

        Public Property Reading As String
            Get
                Return lblReading.Text
            End Get
            Set(value As String)
                lblReading.Text = value
            End Set
        End Property

        Public Property Identifier As String Implements ITranslatable.Identifier
            Get
                Return _identifier
            End Get
            Set(value As String)
                _identifier = value
                LoadString()
            End Set
        End Property

        Public Property Prefix As String
            Get
                Return _prefix
            End Get
            Set(value As String)
                _prefix = value
                LoadString()
            End Set
        End Property

        Public Property Suffix As String
            Get
                Return _suffix
            End Get
            Set(value As String)
                _suffix = value
                LoadString()
            End Set
        End Property

        ''' <summary>Takes the reading's name from the active language, with its prefix and suffix.</summary>
        Public Sub LoadString()
            lblName.Text = _prefix & AppGlobals.ActiveLanguage.LoadString(_identifier) & _suffix
        End Sub

        Public Sub Translate() Implements ITranslatable.Translate
            LoadString()
        End Sub

        ''' <summary>Takes c as the series colour, as if picked, and tells the page.</summary>
        Public Sub SelectColour(c As Color)
            SeriesColour = c
            RaiseEvent ColourChanged(Me, New ColourChangedEventArgs(c))
        End Sub

        Private Sub PickColour(sender As Object, e As EventArgs)
            Using dlg As New ColorDialog With {.Color = SeriesColour}
                If dlg.ShowDialog(Me) = DialogResult.OK Then SelectColour(dlg.Color)
            End Using
        End Sub

    End Class

    Partial Public Class TabControl

        Private ReadOnly knownPages As New List(Of System.Windows.Forms.TabPage)

        ''' <summary>Removes page from the tabs, or puts it back where it stood among the others.</summary>
        Public Sub SetPageVisible(page As System.Windows.Forms.TabPage, visible As Boolean)
            If knownPages.Count = 0 Then knownPages.AddRange(TabPages.Cast(Of System.Windows.Forms.TabPage)())
            If Not knownPages.Contains(page) Then knownPages.Add(page)
            If Not visible Then
                TabPages.Remove(page)
                ' Mono leaves the tab that takes the removed one's place undrawn.
                SelectedTab?.Show()
            ElseIf Not TabPages.Contains(page) Then
                Dim before As Integer = knownPages.Take(knownPages.IndexOf(page)).Count(Function(p) TabPages.Contains(p))
                TabPages.Insert(before, page)
            End If
        End Sub

        ''' <summary>While TabChangeLock is set, another tab cannot be picked.</summary>
        Protected Overrides Sub OnSelecting(e As TabControlCancelEventArgs)
            If TabChangeLock Then e.Cancel = True
            MyBase.OnSelecting(e)
        End Sub

    End Class

    Partial Public Class TrackBar

        ' The bar moves in hundredths, so its values can have two decimal places.
        Private Const Steps As Integer = 100

        Public Sub New()
            TickStyle = TickStyle.None
            SmallChange = Steps
            LargeChange = 10 * Steps
        End Sub

        Public Shadows Property Minimum As Decimal
            Get
                Return CDec(MyBase.Minimum) / Steps
            End Get
            Set(value As Decimal)
                MyBase.Minimum = CInt(value * Steps)
            End Set
        End Property

        Public Shadows Property Maximum As Decimal
            Get
                Return CDec(MyBase.Maximum) / Steps
            End Get
            Set(value As Decimal)
                MyBase.Maximum = CInt(value * Steps)
            End Set
        End Property

        Public Shadows Property Value As Decimal
            Get
                Return CDec(MyBase.Value) / Steps
            End Get
            Set(value As Decimal)
                MyBase.Value = Math.Max(MyBase.Minimum, Math.Min(MyBase.Maximum, CInt(value * Steps)))
            End Set
        End Property

        Public Shadows Property Orientation As TrackBarOrientation
            Get
                Return If(MyBase.Orientation = System.Windows.Forms.Orientation.Vertical, TrackBarOrientation.Vertical, TrackBarOrientation.Horizontal)
            End Get
            Set(value As TrackBarOrientation)
                MyBase.Orientation = If(value = TrackBarOrientation.Vertical, System.Windows.Forms.Orientation.Vertical, System.Windows.Forms.Orientation.Horizontal)
            End Set
        End Property

    End Class

    Partial Public Class RadioButton

        Public Property CheckState As CheckState
            Get
                Return If(Checked, CheckState.Checked, CheckState.Unchecked)
            End Get
            Set(value As CheckState)
                Checked = value <> CheckState.Unchecked
            End Set
        End Property

    End Class

    Partial Public Class Button

        ''' <summary>With AutosizeWidthOnText, the button widens to its text (never below MinimumAutosizeWidth).</summary>
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If AutosizeWidthOnText Then Width = Math.Max(MinimumAutosizeWidth, TextRenderer.MeasureText(Text, Font).Width + 2 * PadAutosizeWidth + 8)
        End Sub

    End Class

End Namespace
