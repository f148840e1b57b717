<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class swpIQMainConnectNew
    Inherits Crowcon.Controls.ServiceWizardPage

    'UserControl1 overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Component Designer
    ' It can be modified using the Component Designer.  Do not modify it
    ' using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.tlpPage = New Crowcon.Controls.TableLayoutPanel()
        Me.lblInfo = New Crowcon.Controls.Label()
        Me.btnContinue = New Crowcon.Controls.Button()
        Me.imgConnect = New Crowcon.Controls.PictureBox()
        Me.tlpPage.SuspendLayout()
        CType(Me.imgConnect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpPage
        '
        Me.tlpPage.AutoSize = True
        Me.tlpPage.ColumnCount = 1
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPage.Controls.Add(Me.lblInfo, 0, 0)
        Me.tlpPage.Controls.Add(Me.btnContinue, 0, 2)
        Me.tlpPage.Controls.Add(Me.imgConnect, 0, 1)
        Me.tlpPage.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlpPage.Location = New System.Drawing.Point(0, 0)
        Me.tlpPage.Name = "tlpPage"
        Me.tlpPage.RowCount = 3
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.Size = New System.Drawing.Size(640, 425)
        Me.tlpPage.TabIndex = 0
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInfo.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblInfo.Identifier = "ChangeDevices"
        Me.lblInfo.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Remove
        Me.lblInfo.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.NotCommercial
        Me.lblInfo.Location = New System.Drawing.Point(3, 0)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.OverrideColor = True
        Me.lblInfo.Padding = New System.Windows.Forms.Padding(23, 87, 23, 23)
        Me.lblInfo.Prefix = Nothing
        Me.lblInfo.Size = New System.Drawing.Size(634, 129)
        Me.lblInfo.Suffix = Nothing
        Me.lblInfo.TabIndex = 9
        Me.lblInfo.Text = "Disconnect the faulty device and connect your new device before proceeding."
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnContinue
        '
        Me.btnContinue.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnContinue.AutosizeWidthOnText = False
        Me.btnContinue.BackColor = System.Drawing.Color.Transparent
        Me.btnContinue.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnContinue.Flash = True
        Me.btnContinue.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnContinue.Identifier = "Next"
        Me.btnContinue.Image = Nothing
        Me.btnContinue.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Remove
        Me.btnContinue.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.NotCommercial
        Me.btnContinue.Location = New System.Drawing.Point(251, 390)
        Me.btnContinue.MenuStyle = False
        Me.btnContinue.MinimumAutosizeWidth = 20
        Me.btnContinue.Name = "btnContinue"
        Me.btnContinue.PadAutosizeWidth = 5
        Me.btnContinue.Prefix = Nothing
        Me.btnContinue.Selected = False
        Me.btnContinue.Size = New System.Drawing.Size(138, 32)
        Me.btnContinue.Suffix = Nothing
        Me.btnContinue.TabIndex = 0
        Me.btnContinue.Text = "[Next]"
        Me.btnContinue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'imgConnect
        '
        Me.imgConnect.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.imgConnect.Image = My.Resources.Resources.ic_usb_black_48dp
        Me.imgConnect.Location = New System.Drawing.Point(226, 159)
        Me.imgConnect.Margin = New System.Windows.Forms.Padding(3, 30, 3, 30)
        Me.imgConnect.Name = "imgConnect"
        Me.imgConnect.Size = New System.Drawing.Size(187, 198)
        Me.imgConnect.TabIndex = 10
        Me.imgConnect.TabStop = False
        '
        'swpIQMainConnectNew
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpPage)
        Me.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.Name = "swpIQMainConnectNew"
        Me.Size = New System.Drawing.Size(640, 501)
        Me.tlpPage.ResumeLayout(False)
        Me.tlpPage.PerformLayout()
        CType(Me.imgConnect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tlpPage As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents btnContinue As Crowcon.Controls.Button
    Friend WithEvents lblInfo As Crowcon.Controls.Label
    Friend WithEvents imgConnect As Crowcon.Controls.PictureBox
End Class
