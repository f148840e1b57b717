' Stand-in for the outside controls library (Renriren.Controls): the application-wide globals.
Imports Renriren.Device

Namespace Renriren.Controls

    ''' <summary>A window a message box can be shown over.</summary>
    Public Interface Container
    End Interface

    Public Interface ITranslatable
        Property Identifier As String
        Sub Translate()
    End Interface

    Public Module AppGlobals

        ''' <summary>Kinds of application the main window can be.</summary>
        Public Enum AppType
            Communications
        End Enum

        Public Property ActiveDevice As Fixed
        Public Property AppSettings As Settings = Settings.Load()
        Public Property LicenseManager As New LicenseManager
        Public ActiveLanguage As Language = New Language(AppSettings.Language)

        Public ReadOnly Property ActiveColourTheme As IColourTheme
            Get
                Return If(AppSettings.DarkTheme, ColourTheme.Dark, ColourTheme.Light)
            End Get
        End Property

        ''' <summary>Date that device time stamps count seconds from.</summary>
        Public ReadOnly Property BaseDate As Date
            Get
                Return Renriren.Device.AppGlobals.BaseDate
            End Get
        End Property

        Public Function CalcDate(secs As Long) As Date
            Return Renriren.Device.AppGlobals.CalcDate(secs)
        End Function

        Public Function CalcSecs(d As Date) As Long
            Return Renriren.Device.AppGlobals.CalcSecs(d)
        End Function

        ''' <summary>A picture of the device type at the given size; dark gives it for a dark theme.</summary>
        Public Function GetDeviceImage(type As DeviceType, size As AppGlobalsModule.ImageSize, dark As Boolean) As Image
            Return DeviceImages.Draw(type, size, dark)
        End Function

        Public Sub DoEvents()
            Application.DoEvents()
        End Sub

        ''' <summary>Last text given to OutMsg; the main window shows it in its status line.</summary>
        Public Property LastOutMsg As String = ""

        Public Sub OutMsg(str As String, Optional loadStr As Boolean = True)
            LastOutMsg = If(loadStr, ActiveLanguage.LoadString(str), str)
            AppGlobalsModule.MainForm?.ShowStatus(LastOutMsg)
        End Sub

        Public Function GetTemperatureString(celsius As Single, dp As Integer) As String
            If AppSettings.TemperatureFahrenheit Then
                Return (celsius * 9 / 5 + 32).ToString("F" & dp) & " °F"
            End If
            Return celsius.ToString("F" & dp) & " °C"
        End Function

        ''' <summary>
        ''' When not None, message boxes are not shown: the text goes to LastMessage and this is the answer.
        ''' Only a test sets it.
        ''' </summary>
        Public Property MessageBoxAnswer As DialogResult = DialogResult.None
        Public Property LastMessage As String = ""

        Public Function RenrirenMessageBox(text As String, Optional header As String = "DEFAULT", Optional type As MessageBoxButtons = MessageBoxButtons.OK, Optional img As Image = Nothing, Optional dontshow As Boolean = False, Optional dontshowID As String = "") As DialogResult
            Return RenrirenMessageBox(Nothing, text, header, type, img, dontshow, dontshowID)
        End Function

        Public Function RenrirenMessageBox(parent As Container, text As String, Optional header As String = "DEFAULT", Optional type As MessageBoxButtons = MessageBoxButtons.OK, Optional img As Image = Nothing, Optional dontshow As Boolean = False, Optional dontshowID As String = "") As DialogResult
            Dim positive As DialogResult = If(type = MessageBoxButtons.YesNo OrElse type = MessageBoxButtons.YesNoCancel, DialogResult.Yes, DialogResult.OK)
            If dontshow AndAlso dontshowID <> "" AndAlso AppSettings.DontShowIDs.Contains(dontshowID) Then Return positive
            If header = "DEFAULT" Then header = Application.ProductName
            LastMessage = text
            If MessageBoxAnswer <> DialogResult.None Then Return MessageBoxAnswer
            Using box As New MessageDialog(text, header, type, img, dontshow)
                Dim result As DialogResult = box.ShowDialog(TryCast(parent, IWin32Window))
                If dontshow AndAlso box.DontShowAgain AndAlso dontshowID <> "" Then
                    AppSettings.DontShowIDs.Add(dontshowID)
                    AppSettings.SaveSettings()
                End If
                Return result
            End Using
        End Function

    End Module

    ''' <summary>The message box behind RenrirenMessageBox, with an optional "don't show again" tick.</summary>
    Friend Class MessageDialog
        Inherits Form

        Private ReadOnly chkDontShow As New System.Windows.Forms.CheckBox With {.Text = "Don't show this again", .AutoSize = True}

        Public ReadOnly Property DontShowAgain As Boolean
            Get
                Return chkDontShow.Checked
            End Get
        End Property

        Public Sub New(text As String, header As String, type As MessageBoxButtons, img As Image, dontshow As Boolean)
            Me.Text = header
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterScreen
            AutoSize = True
            AutoSizeMode = AutoSizeMode.GrowAndShrink
            Dim layout As New FlowLayoutPanel With {.FlowDirection = FlowDirection.TopDown, .AutoSize = True, .Padding = New Padding(10)}
            If img IsNot Nothing Then layout.Controls.Add(New System.Windows.Forms.PictureBox With {.Image = img, .SizeMode = PictureBoxSizeMode.AutoSize})
            layout.Controls.Add(New System.Windows.Forms.Label With {.Text = text, .AutoSize = True, .MaximumSize = New Size(400, 0)})
            If dontshow Then layout.Controls.Add(chkDontShow)
            Dim buttons As New FlowLayoutPanel With {.AutoSize = True}
            Dim results As DialogResult()
            Select Case type
                Case MessageBoxButtons.YesNo : results = {DialogResult.Yes, DialogResult.No}
                Case MessageBoxButtons.YesNoCancel : results = {DialogResult.Yes, DialogResult.No, DialogResult.Cancel}
                Case MessageBoxButtons.OKCancel : results = {DialogResult.OK, DialogResult.Cancel}
                Case MessageBoxButtons.RetryCancel : results = {DialogResult.Retry, DialogResult.Cancel}
                Case Else : results = {DialogResult.OK}
            End Select
            For Each r As DialogResult In results
                buttons.Controls.Add(New System.Windows.Forms.Button With {.Text = AppGlobals.ActiveLanguage.LoadString(r.ToString()), .DialogResult = r})
            Next
            layout.Controls.Add(buttons)
            Controls.Add(layout)
        End Sub

    End Class

End Namespace
