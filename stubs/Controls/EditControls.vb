' Stand-in for the outside controls library (Renriren.Controls): what the edit controls do on the
' configuration sections. Setup sets a box's range, InitValue shows a stored value (or a fallback when
' the stored one does not fit) without counting as an edit, and a user's edit sets IsChanged.
Namespace Renriren.Controls

    Partial Public Class NumericUpDown

        Private loading As Boolean

        ''' <summary>Decimal places and the range: min is the lowest value the box takes, max the highest.</summary>
        Public Sub Setup(dp As Integer, min As Decimal, max As Decimal)
            loading = True
            Try
                DecimalPlaces = dp
                Maximum = Math.Max(max, Minimum)
                Minimum = min
                Maximum = max
            Finally
                loading = False
            End Try
        End Sub

        ''' <summary>Shows value, or fallback (kept within the range) when value is missing or out of range.</summary>
        Public Sub InitValue(value As Object, Optional fallback As Object = Nothing)
            Dim d As Decimal
            If Not (TryDecimal(value, d) AndAlso d >= Minimum AndAlso d <= Maximum) Then
                If Not TryDecimal(fallback, d) Then d = Minimum
                d = Math.Min(Maximum, Math.Max(Minimum, d))
            End If
            loading = True
            Try
                Me.Value = d
            Finally
                loading = False
            End Try
            IsChanged = False
        End Sub

        Private Shared Function TryDecimal(value As Object, ByRef d As Decimal) As Boolean
            If value Is Nothing OrElse TypeOf value Is String Then Return False
            Try
                Dim dbl As Double = Convert.ToDouble(value)
                If Double.IsNaN(dbl) OrElse Double.IsInfinity(dbl) Then Return False
                d = Convert.ToDecimal(dbl)
                Return True
            Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
                Return False
            End Try
        End Function

        Protected Overrides Sub OnValueChanged(e As EventArgs)
            If Not loading Then IsChanged = True
            MyBase.OnValueChanged(e)
        End Sub

        ''' <summary>An auto-sized box keeps its width and takes the height of one line of text.</summary>
        Public Overrides Function GetPreferredSize(proposedSize As Size) As Size
            Return New Size(Width, PreferredHeight)
        End Function

        ' The unit follows the number in the box and is left out when the typed text is read.
        Protected Overrides Sub UpdateEditText()
            If String.IsNullOrEmpty(UnitString) Then
                MyBase.UpdateEditText()
                Return
            End If
            ChangingText = True
            Text = Value.ToString("F" & DecimalPlaces) & " " & UnitString
            ChangingText = False
        End Sub

        Protected Overrides Sub ValidateEditText()
            If String.IsNullOrEmpty(UnitString) Then
                MyBase.ValidateEditText()
                Return
            End If
            Dim typed As String = Text
            If typed.EndsWith(UnitString) Then typed = typed.Substring(0, typed.Length - UnitString.Length)
            Dim d As Decimal
            If Decimal.TryParse(typed.Trim(), d) Then Value = Math.Min(Maximum, Math.Max(Minimum, d))
            UserEdit = False
            UpdateEditText()
        End Sub

    End Class

    Partial Public Class ComboBox

        Private loading As Boolean

        ''' <summary>Selects item index, or fallback when there is no such item.</summary>
        Public Sub InitValue(index As Integer, Optional fallback As Integer = -1)
            If index < 0 OrElse index >= Items.Count Then index = If(fallback >= 0 AndAlso fallback < Items.Count, fallback, -1)
            Load(Sub() SelectedIndex = index)
        End Sub

        ''' <summary>Selects the item shown as text.</summary>
        Public Sub InitValue(text As String)
            Dim index As Integer = -1
            For i As Integer = 0 To Items.Count - 1
                If GetItemText(Items(i)) = text Then index = i
            Next
            Load(Sub() SelectedIndex = index)
        End Sub

        Private Sub Load(action As Action)
            loading = True
            Try
                action()
            Finally
                loading = False
            End Try
            IsChanged = False
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            If Not loading Then IsChanged = True
            MyBase.OnSelectedIndexChanged(e)
        End Sub


    End Class

    Partial Public Class TextBox

        Private loading As Boolean

        ''' <summary>Shows text, or fallback when there is none.</summary>
        Public Sub InitValue(value As String, Optional fallback As String = Nothing)
            loading = True
            Try
                Text = If(value, If(fallback, ""))
            Finally
                loading = False
            End Try
            IsChanged = False
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            If Not loading Then IsChanged = True
            MyBase.OnTextChanged(e)
        End Sub

        Protected Overrides Sub OnCreateControl()
            If IsReadOnly Then [ReadOnly] = True
            MyBase.OnCreateControl()
        End Sub

    End Class

    Partial Public Class CheckBox

        Private loading As Boolean

        Public Sub InitValue(value As Boolean)
            loading = True
            Try
                Checked = value
            Finally
                loading = False
            End Try
            IsChanged = False
        End Sub

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            If Not loading Then IsChanged = True
            MyBase.OnCheckedChanged(e)
        End Sub

    End Class

    ''' <summary>
    ''' Radio buttons group by GroupName (within their section for Level.Instance, else within their
    ''' parent), so several groups can share one table.
    ''' </summary>
    Partial Public Class RadioButton

        Public Sub New()
            AutoCheck = False
        End Sub

        ''' <summary>A click on lbl checks this button.</summary>
        Public Sub AddPartnerLabel(lbl As System.Windows.Forms.Label)
            AddHandler lbl.Click, Sub() If Enabled Then Checked = True
        End Sub

        ''' <summary>A click checks the button (Mono's base flips a button that does not check itself).</summary>
        Protected Overrides Sub OnClick(e As EventArgs)
            Dim was As Boolean = Checked, wasChanged As Boolean = IsChanged
            MyBase.OnClick(e)
            Checked = True
            If was Then IsChanged = wasChanged
        End Sub

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            IsChanged = True
            If Checked Then
                Dim scope As Control = Parent
                If GroupNameLevel = Level.Instance Then
                    While scope IsNot Nothing AndAlso Not TypeOf scope Is ContainerControl
                        scope = scope.Parent
                    End While
                End If
                If scope IsNot Nothing Then UncheckGroup(scope)
            End If
            MyBase.OnCheckedChanged(e)
        End Sub

        Private Sub UncheckGroup(ctl As Control)
            For Each c As Control In ctl.Controls
                Dim r As RadioButton = TryCast(c, RadioButton)
                If r IsNot Nothing AndAlso r IsNot Me AndAlso r.Checked AndAlso String.Equals(r.GroupName, GroupName) Then r.Checked = False
                If GroupNameLevel = Level.Instance AndAlso Not TypeOf c Is ContainerControl Then UncheckGroup(c)
            Next
        End Sub

    End Class

    Partial Public Class DateTimePicker

        Private loading As Boolean

        ''' <summary>Shows value, or fallback when value is outside the picker's dates.</summary>
        Public Sub InitValue(value As Date, fallback As Date)
            If value < MinDate OrElse value > MaxDate Then value = If(fallback < MinDate OrElse fallback > MaxDate, MinDate, fallback)
            loading = True
            Try
                Me.Value = value
            Finally
                loading = False
            End Try
            IsChanged = False
        End Sub

        Protected Overrides Sub OnValueChanged(e As EventArgs)
            If Not loading Then IsChanged = True
            MyBase.OnValueChanged(e)
        End Sub

        Protected Overrides Sub OnCreateControl()
            If IsReadOnly Then Enabled = False
            MyBase.OnCreateControl()
        End Sub

    End Class

End Namespace
