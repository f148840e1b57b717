<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class swpIQDisplayConfigDownload
    Inherits Crowcon.Controls.ServiceWizardPage

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.tlpPage = New Crowcon.Controls.TableLayoutPanel()
        Me.tlpConfig = New Crowcon.Controls.TableLayoutPanel()
        Me.prgConfig = New Crowcon.Controls.ProgressBar()
        Me.lblInfo = New Crowcon.Controls.Label()
        Me.tlpButtons = New Crowcon.Controls.TableLayoutPanel()
        Me.btnNext = New Crowcon.Controls.Button()
        Me.bgwConfig = New System.ComponentModel.BackgroundWorker()
        Me.tlpPage.SuspendLayout()
        Me.tlpConfig.SuspendLayout()
        Me.tlpButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpPage
        '
        Me.tlpPage.AutoSize = True
        Me.tlpPage.ColumnCount = 1
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPage.Controls.Add(Me.tlpConfig, 0, 2)
        Me.tlpPage.Controls.Add(Me.lblInfo, 0, 0)
        Me.tlpPage.Controls.Add(Me.tlpButtons, 0, 3)
        Me.tlpPage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPage.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tlpPage.Location = New System.Drawing.Point(0, 0)
        Me.tlpPage.Name = "tlpPage"
        Me.tlpPage.RowCount = 4
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpPage.Size = New System.Drawing.Size(628, 450)
        Me.tlpPage.TabIndex = 10
        '
        'tlpConfig
        '
        Me.tlpConfig.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tlpConfig.AutoSize = True
        Me.tlpConfig.ColumnCount = 1
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpConfig.Controls.Add(Me.prgConfig, 0, 1)
        Me.tlpConfig.Location = New System.Drawing.Point(15, 147)
        Me.tlpConfig.Name = "tlpConfig"
        Me.tlpConfig.RowCount = 2
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.Size = New System.Drawing.Size(597, 40)
        Me.tlpConfig.TabIndex = 9
        '
        'prgConfig
        '
        Me.prgConfig.BackColor = System.Drawing.Color.Transparent
        Me.prgConfig.HasBorder = False
        Me.prgConfig.Identifier = Nothing
        Me.prgConfig.Location = New System.Drawing.Point(3, 3)
        Me.prgConfig.Max = 100
        Me.prgConfig.Mode = Crowcon.Controls.ProgressBar.ProgressBarMode.Static
        Me.prgConfig.Name = "prgConfig"
        Me.prgConfig.Prefix = Nothing
        Me.prgConfig.Size = New System.Drawing.Size(591, 34)
        Me.prgConfig.Suffix = Nothing
        Me.prgConfig.TabIndex = 1
        Me.prgConfig.Value = 0
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInfo.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblInfo.Identifier = "ConfiguringDevice"
        Me.lblInfo.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblInfo.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.[Sub]
        Me.lblInfo.Location = New System.Drawing.Point(3, 0)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.OverrideColor = False
        Me.lblInfo.Padding = New System.Windows.Forms.Padding(20, 75, 0, 50)
        Me.lblInfo.Prefix = Nothing
        Me.lblInfo.Size = New System.Drawing.Size(622, 144)
        Me.lblInfo.Suffix = Nothing
        Me.lblInfo.TabIndex = 3
        Me.lblInfo.Text = "Writing data to new device."
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlpButtons
        '
        Me.tlpButtons.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.tlpButtons.AutoSize = True
        Me.tlpButtons.ColumnCount = 1
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpButtons.Controls.Add(Me.btnNext, 0, 0)
        Me.tlpButtons.Location = New System.Drawing.Point(244, 193)
        Me.tlpButtons.Name = "tlpButtons"
        Me.tlpButtons.RowCount = 1
        Me.tlpButtons.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpButtons.Size = New System.Drawing.Size(139, 67)
        Me.tlpButtons.TabIndex = 10
        '
        'btnNext
        '
        Me.btnNext.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnNext.AutosizeWidthOnText = False
        Me.btnNext.BackColor = System.Drawing.Color.Transparent
        Me.btnNext.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnNext.Flash = True
        Me.btnNext.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnNext.Identifier = "Next"
        Me.btnNext.Image = Nothing
        Me.btnNext.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.btnNext.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.[Sub]
        Me.btnNext.Location = New System.Drawing.Point(3, 30)
        Me.btnNext.Margin = New System.Windows.Forms.Padding(3, 30, 3, 3)
        Me.btnNext.MenuStyle = False
        Me.btnNext.MinimumAutosizeWidth = 20
        Me.btnNext.Name = "btnNext"
        Me.btnNext.PadAutosizeWidth = 5
        Me.btnNext.Prefix = Nothing
        Me.btnNext.Selected = False
        Me.btnNext.Size = New System.Drawing.Size(133, 34)
        Me.btnNext.Suffix = Nothing
        Me.btnNext.TabIndex = 7
        Me.btnNext.Text = "[Next]"
        Me.btnNext.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bgwConfig
        '
        Me.bgwConfig.WorkerReportsProgress = True
        '
        'swpIQDisplayConfigDownload
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpPage)
        Me.Name = "swpIQDisplayConfigDownload"
        Me.Size = New System.Drawing.Size(628, 450)
        Me.tlpPage.ResumeLayout(False)
        Me.tlpPage.PerformLayout()
        Me.tlpConfig.ResumeLayout(False)
        Me.tlpButtons.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tlpPage As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents tlpConfig As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents prgConfig As Crowcon.Controls.ProgressBar
    Friend WithEvents lblInfo As Crowcon.Controls.Label
    Friend WithEvents tlpButtons As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents btnNext As Crowcon.Controls.Button
    Friend WithEvents bgwConfig As ComponentModel.BackgroundWorker
End Class
