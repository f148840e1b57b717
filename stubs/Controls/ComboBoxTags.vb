' Stand-in for the outside controls library (Renriren.Controls): combo box items that carry a tag.
Namespace Renriren.Controls

    Partial Public Class ComboBox

        ''' <summary>An item shown by its text that carries a tag.</summary>
        Public Class TaggedItem
            Public Property Text As String
            Public Property Tag As Object
            Public Overrides Function ToString() As String
                Return Text
            End Function
        End Class

        ''' <summary>Owner-drawn lists draw their items' text.</summary>
        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 Then TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), e.Font, e.Bounds, e.ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub

        Public Sub AddItem(text As String, tag As Object)
            Items.Add(New TaggedItem With {.Text = text, .Tag = tag})
        End Sub

        ''' <summary>The tag of the selected item; setting it selects the item with that tag.</summary>
        Public Property SelectedTag As Object
            Get
                Dim item As TaggedItem = TryCast(SelectedItem, TaggedItem)
                Return If(item Is Nothing, Nothing, item.Tag)
            End Get
            Set(value As Object)
                For Each item As Object In Items
                    Dim tagged As TaggedItem = TryCast(item, TaggedItem)
                    If tagged IsNot Nothing AndAlso Object.Equals(tagged.Tag, value) Then
                        SelectedItem = item
                        Return
                    End If
                Next
            End Set
        End Property

    End Class

End Namespace
