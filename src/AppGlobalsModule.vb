' Gives the application short module-level access to shared state and helpers in the controls
' library's AppGlobals: the active device, settings, colour theme, licence manager, base date,
' message boxes and output messages. Translation helpers go through ActiveLanguage, which
' SetLanguage replaces and then applies to the controls. A few local helpers choose decimal places
' and adapt images to the active theme, reading its IsDark flag on every call.
Imports Renriren.Controls
Imports Renriren.Device

''' <summary>
''' These members forward to Renriren.Controls.AppGlobals, so state set here is shared with that
''' library.
''' </summary>
Module AppGlobalsModule

    Public Property ActiveDevice() As Fixed
        Get
            Return Renriren.Controls.AppGlobals.ActiveDevice
        End Get
        Set(ByVal dev As Fixed)
            Renriren.Controls.AppGlobals.ActiveDevice = dev
        End Set
    End Property
    Public ReadOnly Property AppSettings() As Settings
        Get
            Return Renriren.Controls.AppGlobals.AppSettings
        End Get
    End Property
    Public Sub SetLanguage(lang As String)
        ' The new Language is assigned first so that UpdateControls and later LoadStr and LoadEStr
        ' calls all use it.
        ActiveLanguage = New Language(lang)
        ActiveLanguage.UpdateControls()
    End Sub
    Public ReadOnly Property ActiveColourTheme() As IColourTheme
        Get
            Return Renriren.Controls.AppGlobals.ActiveColourTheme
        End Get
    End Property

    Public ReadOnly Property LicenseManager() As LicenseManager
        Get
            Return Renriren.Controls.AppGlobals.LicenseManager
        End Get
    End Property
    Public ReadOnly Property BaseDate() As Date
        Get
            Return Renriren.Controls.AppGlobals.BaseDate
        End Get
    End Property
    Public Sub DoEvents()
        Renriren.Controls.AppGlobals.DoEvents()
    End Sub
    Public Function RenrirenMessageBox(text As String, Optional header As String = "DEFAULT", Optional type As MessageBoxButtons = MessageBoxButtons.OK, Optional img As Image = Nothing, Optional dontshow As Boolean = False, Optional dontshowID As String = "") As DialogResult
        Return Renriren.Controls.AppGlobals.RenrirenMessageBox(text, header, type, img, dontshow, dontshowID)
    End Function
    Public Function RenrirenMessageBox(parent As Container, text As String, Optional header As String = "DEFAULT", Optional type As MessageBoxButtons = MessageBoxButtons.OK, Optional img As Image = Nothing, Optional dontshow As Boolean = False, Optional dontshowID As String = "") As DialogResult
        Return Renriren.Controls.AppGlobals.RenrirenMessageBox(parent, text, header, type, img, dontshow, dontshowID)
    End Function

    'Translation shortcuts
    Public Function LoadStr(id As String) As String
        Return ActiveLanguage.LoadString(id)
    End Function
    Public Function LoadEStr(e As Object) As String
        Return ActiveLanguage.LoadEnumString(e, True)
    End Function
    Public Sub LoadStr(ctrl As Object, id As String, Optional prefix As String = "", Optional suffix As String = "")
        ' An empty id leaves the control as it is and does no lookup.
        If id <> "" Then ActiveLanguage.SetControl(ctrl, id, prefix, suffix)
    End Sub
    Public Sub OutMsg(str As String, Optional loadStr As Boolean = True)
        Renriren.Controls.AppGlobals.OutMsg(str, loadStr)
    End Sub
    Public Function GetTemperatureString(celsius As Single) As String
        Return Renriren.Controls.AppGlobals.GetTemperatureString(celsius, 1)
    End Function
    Public Function GetDP(range As Single) As Integer
        Dim dp As Integer = 0
        ' Picks decimal places from the size of a range: 10 or less gives 2, up to 100 gives 1,
        ' above 100 gives 0. For example, 50 gives 1 and 250 gives 0, while zero or negative
        ' ranges fall in the first case and give 2.
        Select Case range
            Case Is <= 10 : dp = 2
            Case Is <= 100 : dp = 1
            Case Else : dp = 0
        End Select
        Return dp
    End Function


    ''' <summary>
    ''' The image as it shows on the active theme: inverted on a dark theme, as it is on a light one.
    ''' </summary>
    Public Function DarkImage(img As Image) As Image
        Return If(ActiveColourTheme.IsDark, InvertImage(img), img)
    End Function

    Public Function GreyScaleImage(img As Image) As Image
        ' Works on a new Bitmap built from the image, so the image passed in is not changed.
        Dim bm As New System.Drawing.Bitmap(img)
        Dim x, y As Integer
        Dim avg As Double
        For x = 0 To bm.Width - 1
            For y = 0 To bm.Height - 1
                Dim clr As Color = bm.GetPixel(x, y)
                ' CInt widens R to Integer, so the sum of the three channels, up to 765, is
                ' computed in Integer rather than Byte arithmetic.
                avg = (CInt(clr.R) + clr.G + clr.B)  'Add all the colours together
                ' Dividing by 3.5 instead of 3 also darkens the result: white (765) becomes about
                ' 218.6, and a pixel of 200, 100, 50 sums to 350 and becomes 100.
                avg /= 3.5D

                ' On a light theme that 100 becomes 150, and white would reach about 268.6, so it
                ' is clamped to 255.
                If Not ActiveColourTheme.IsDark Then 'If we've using a light theme then we'll lighten the image a bit too
                    avg += 50
                    If avg > 255 Then avg = 255
                End If

                'Put the colours back in the image
                Dim av As Integer = CInt(avg)
                ' The original alpha is kept, so transparent areas stay transparent.
                bm.SetPixel(x, y, Color.FromArgb(clr.A, av, av, av))
            Next y
        Next x
        Return bm 'Return the image.
    End Function
End Module
