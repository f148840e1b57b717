' Stand-in for the outside controls library (Renriren.Controls): what the summary pages call on the
' controls (a label loading its text, a page's caption parts) and the device pictures.
Imports Renriren.Device

Namespace Renriren.Controls

    Partial Public Class Label

        ''' <summary>Loads the text of the label's Identifier from the active language.</summary>
        Public Sub LoadString()
            Translate()
        End Sub

    End Class

    Partial Public Class Page

        ''' <summary>Text put before and after the page's translated caption.</summary>
        Public Property Prefix As String
        Public Property Suffix As String

    End Class

    ''' <summary>The pictures of the device types: a unit's outline with its name.</summary>
    Friend Module DeviceImages

        Public Function Draw(type As DeviceType, size As AppGlobalsModule.ImageSize, dark As Boolean) As Image
            Dim px As Integer = 32 << CInt(size)
            Dim bm As New Bitmap(px, px)
            Dim ink As Color = If(dark, Color.Gainsboro, Color.DimGray)
            Using g As Graphics = Graphics.FromImage(bm), pen As New Pen(ink, Math.Max(1, px \ 32)), brush As New SolidBrush(ink)
                g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
                g.DrawRectangle(pen, px \ 5, px \ 8, px * 3 \ 5, px * 3 \ 4)
                g.DrawEllipse(pen, px * 2 \ 5, px * 5 \ 8, px \ 5, px \ 5)
                Using f As New Font(FontFamily.GenericSansSerif, Math.Max(6, px \ 12), GraphicsUnit.Pixel)
                    Dim text As String = AppGlobalsModule.GetFriendlyName(type)
                    Dim w As Single = g.MeasureString(text, f).Width
                    g.DrawString(text, f, brush, (px - w) / 2, px \ 4)
                End Using
            End Using
            Return bm
        End Function

    End Module

End Namespace
