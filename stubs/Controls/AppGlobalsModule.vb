' Stand-in for the outside controls library (Renriren.Controls): its module of window-wide helpers.
Imports Renriren.Device

Namespace Renriren.Controls

    Public Module AppGlobalsModule

        Public Enum ImageSize
            Small
            Medium
            Large
            ImageHuge
        End Enum

        ''' <summary>The main window; set by frmMain when it is built.</summary>
        Public Property MainForm As frmMain

        ''' <summary>A copy of img with its colours inverted (alpha kept), for dark themes.</summary>
        Public Function InvertImage(img As Image) As Image
            If img Is Nothing Then Return Nothing
            Dim bm As New Bitmap(img)
            For x As Integer = 0 To bm.Width - 1
                For y As Integer = 0 To bm.Height - 1
                    Dim c As Color = bm.GetPixel(x, y)
                    bm.SetPixel(x, y, Color.FromArgb(c.A, 255 - c.R, 255 - c.G, 255 - c.B))
                Next
            Next
            Return bm
        End Function

        ''' <summary>The text for an alarm state: 0 clear, above 0 on.</summary>
        Public Function GetAlarmStateString(state As Integer) As String
            Return AppGlobals.ActiveLanguage.LoadString(If(state > 0, "AlarmOn", "AlarmClear"))
        End Function

        ''' <summary>The name shown for a device type.</summary>
        Public Function GetFriendlyName(type As DeviceType) As String
            Return AppGlobals.ActiveLanguage.LoadEnumString(type, True)
        End Function

    End Module

End Namespace
