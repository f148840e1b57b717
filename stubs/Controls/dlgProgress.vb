' Stand-in for the outside controls library (Renriren.Controls): the progress dialog a configuration
' write runs under. It shows the step messages and then the result text; OK closes it. While a test
' answers the message boxes (AppGlobals.MessageBoxAnswer), it closes itself when the result is in.
Namespace Renriren.Controls

    Public Class dlgProgress
        Inherits Dialog

        Public ReadOnly lblMessage As New Label With {.Dock = DockStyle.Top, .Height = 48, .TextAlign = ContentAlignment.MiddleLeft}
        Public ReadOnly prgProgress As New ProgressBar With {.Dock = DockStyle.Top, .Height = 22}
        Public ReadOnly btnOK As New Button With {.Identifier = "OK", .Enabled = False, .DialogResult = DialogResult.OK, .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right}
        Private done As Boolean

        Public Sub New()
            Identifier = "WritingToDevice"
            ClientSize = New Size(420, 130)
            pnlDialog.Padding = New Padding(12)
            btnOK.Location = New Point(ClientSize.Width - btnOK.Width - 12, ClientSize.Height - btnOK.Height - 10)
            pnlDialog.Controls.Add(btnOK)
            pnlDialog.Controls.Add(prgProgress)
            pnlDialog.Controls.Add(lblMessage)
            AcceptButton = btnOK
            HideCloseButton = True
        End Sub

        ''' <summary>Starts a write of count steps under the message msgId.</summary>
        Public Sub InitProgress(count As Integer, msgId As String)
            prgProgress.Max = count
            prgProgress.Value = 0
            lblMessage.Text = AppGlobals.ActiveLanguage.LoadString(msgId)
        End Sub

        ''' <summary>Shows the step message msgId and how far (percent) the write is.</summary>
        Public Sub SetProgressMessage(msgId As String, percent As Integer)
            If InvokeRequired Then
                BeginInvoke(New Action(Of String, Integer)(AddressOf SetProgressMessage), msgId, percent)
                Return
            End If
            If Not String.IsNullOrEmpty(msgId) Then lblMessage.Text = AppGlobals.ActiveLanguage.LoadString(msgId)
            prgProgress.Value = percent * prgProgress.Maximum \ 100
        End Sub

        ''' <summary>Shows the result text msgId; the dialog can then be closed.</summary>
        Public Sub SetResult(msgId As String, success As Boolean)
            If InvokeRequired Then
                BeginInvoke(New Action(Of String, Boolean)(AddressOf SetResult), msgId, success)
                Return
            End If
            lblMessage.Text = AppGlobals.ActiveLanguage.LoadString(msgId)
            lblMessage.ForeColor = If(success, AppGlobals.ActiveColourTheme.ForeGround, AppGlobals.ActiveColourTheme.ErrorText)
            If success Then prgProgress.Value = prgProgress.Maximum
            AppGlobals.LastMessage = lblMessage.Text
            btnOK.Enabled = True
            ControlBox = True
            done = True
            If Visible AndAlso AppGlobals.MessageBoxAnswer <> DialogResult.None Then Close()
        End Sub

        Protected Overrides Sub OnShown(e As EventArgs)
            MyBase.OnShown(e)
            If done AndAlso AppGlobals.MessageBoxAnswer <> DialogResult.None Then Close()
        End Sub

        Protected Overrides Sub OnFormClosing(e As FormClosingEventArgs)
            ' The write runs on; the dialog stays until its result is in.
            If Not done Then e.Cancel = True
            MyBase.OnFormClosing(e)
        End Sub

    End Class

End Namespace
