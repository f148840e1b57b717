' Stand-in for the outside controls library (Renriren.Controls): tab headers drawn level, side tabs too.
Namespace Renriren.Controls

    Partial Public Class TabControl

        Public Sub New()
            DrawMode = TabDrawMode.OwnerDrawFixed
        End Sub

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            Dim selected As Boolean = e.Index = SelectedIndex
            Using back As New SolidBrush(If(selected, SystemColors.Highlight, BackColor))
                e.Graphics.FillRectangle(back, e.Bounds)
            End Using
            Dim format As New StringFormat With {.Alignment = TextAlign, .LineAlignment = StringAlignment.Center}
            Using fore As New SolidBrush(If(selected, SystemColors.HighlightText, ForeColor))
                e.Graphics.DrawString(TabPages(e.Index).Text, Font, fore, e.Bounds, format)
            End Using
            MyBase.OnDrawItem(e)
        End Sub

    End Class

End Namespace
