<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class swpIQDisplayEditConfig
    Inherits Crowcon.Controls.ServiceWizardPage

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tlpPage = New Crowcon.Controls.TableLayoutPanel()
        Me.btnNext = New Crowcon.Controls.Button()
        Me.lblInfo = New Crowcon.Controls.Label()
        Me.pnlConfig = New Crowcon.Controls.Panel()
        Me.scrConfig = New Crowcon.Controls.ScrollBar()
        Me.pgIQConfig = New DetectorsPro.pgIQDisplayConfiguration()
        Me.tlpPage.SuspendLayout()
        Me.pnlConfig.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpPage
        '
        Me.tlpPage.ColumnCount = 1
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPage.Controls.Add(Me.btnNext, 0, 2)
        Me.tlpPage.Controls.Add(Me.lblInfo, 0, 0)
        Me.tlpPage.Controls.Add(Me.pnlConfig, 0, 1)
        Me.tlpPage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPage.Location = New System.Drawing.Point(0, 0)
        Me.tlpPage.Name = "tlpPage"
        Me.tlpPage.RowCount = 3
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.Size = New System.Drawing.Size(580, 475)
        Me.tlpPage.TabIndex = 0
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
        Me.btnNext.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Unlocked
        Me.btnNext.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.PID
        Me.btnNext.Location = New System.Drawing.Point(223, 431)
        Me.btnNext.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.btnNext.MenuStyle = False
        Me.btnNext.MinimumAutosizeWidth = 20
        Me.btnNext.Name = "btnNext"
        Me.btnNext.PadAutosizeWidth = 5
        Me.btnNext.Prefix = Nothing
        Me.btnNext.Selected = False
        Me.btnNext.Size = New System.Drawing.Size(133, 34)
        Me.btnNext.Suffix = Nothing
        Me.btnNext.TabIndex = 8
        Me.btnNext.Text = "[Next]"
        Me.btnNext.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInfo
        '
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInfo.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel) 'Segoe UI 14px
        Me.lblInfo.Identifier = "ConfirmConfiguration"
        Me.lblInfo.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Unlocked
        Me.lblInfo.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.PID
        Me.lblInfo.Location = New System.Drawing.Point(3, 0)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.OverrideColor = False
        Me.lblInfo.Padding = New System.Windows.Forms.Padding(20, 75, 0, 10)
        Me.lblInfo.Prefix = Nothing
        Me.lblInfo.Size = New System.Drawing.Size(574, 144)
        Me.lblInfo.Suffix = Nothing
        Me.lblInfo.TabIndex = 4
        Me.lblInfo.Text = "Ensure you are happy with the settings below then click Next to download this con" &
    "figuration to the device."
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlConfig
        '
        Me.pnlConfig.BackgroundStyle = Crowcon.Controls.Panel.PanelBackgroundStyle.Style10
        Me.pnlConfig.BorderBottom = True
        Me.pnlConfig.BorderLeft = False
        Me.pnlConfig.BorderRight = False
        Me.pnlConfig.BorderTop = True
        Me.pnlConfig.Controls.Add(Me.scrConfig)
        Me.pnlConfig.Controls.Add(Me.pgIQConfig)
        Me.pnlConfig.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlConfig.Highlight = False
        Me.pnlConfig.Location = New System.Drawing.Point(0, 144)
        Me.pnlConfig.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlConfig.Name = "pnlConfig"
        Me.pnlConfig.Size = New System.Drawing.Size(580, 284)
        Me.pnlConfig.TabIndex = 9
        '
        'scrConfig
        '
        Me.scrConfig.Control = Me.pgIQConfig
        Me.scrConfig.Dock = System.Windows.Forms.DockStyle.Right
        Me.scrConfig.Location = New System.Drawing.Point(562, 0)
        Me.scrConfig.Name = "scrConfig"
        Me.scrConfig.Orientation = Crowcon.Controls.ScrollBar.ScrollBarOrientation.Vertical
        Me.scrConfig.Size = New System.Drawing.Size(18, 284)
        Me.scrConfig.TabIndex = 1
        Me.scrConfig.Text = "ScrollBar1"
        Me.scrConfig.Value = 0
        '
        'pgIQConfig
        '
        Me.pgIQConfig.AutoScroll = True
        Me.pgIQConfig.AutoSize = True
        Me.pgIQConfig.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pgIQConfig.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.pgIQConfig.Identifier = Nothing
        Me.pgIQConfig.Location = New System.Drawing.Point(0, 0)
        Me.pgIQConfig.Name = "pgIQConfig"
        Me.pgIQConfig.Prefix = Nothing
        Me.pgIQConfig.Size = New System.Drawing.Size(580, 284)
        Me.pgIQConfig.Suffix = Nothing
        Me.pgIQConfig.TabIndex = 0
        '
        'swpIQDisplayEditConfig
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpPage)
        Me.Name = "swpIQDisplayEditConfig"
        Me.Size = New System.Drawing.Size(580, 475)
        Me.tlpPage.ResumeLayout(False)
        Me.pnlConfig.ResumeLayout(False)
        Me.pnlConfig.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tlpPage As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents lblInfo As Crowcon.Controls.Label
    Friend WithEvents btnNext As Crowcon.Controls.Button
    Friend WithEvents pnlConfig As Crowcon.Controls.Panel
    Friend WithEvents pgIQConfig As DetectorsPro.pgIQDisplayConfiguration
    Friend WithEvents scrConfig As Crowcon.Controls.ScrollBar
End Class
