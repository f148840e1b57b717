<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class swpIQMainExtractPerform
    Inherits Renriren.Controls.ServiceWizardPage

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
        Me.tlpPage = New Renriren.Controls.TableLayoutPanel()
        Me.tlpConfig = New Renriren.Controls.TableLayoutPanel()
        Me.lblConfig = New Renriren.Controls.Label()
        Me.prgConfig = New Renriren.Controls.ProgressBar()
        Me.tlpEvent = New Renriren.Controls.TableLayoutPanel()
        Me.lblEvent = New Renriren.Controls.Label()
        Me.prgEvent = New Renriren.Controls.ProgressBar()
        Me.lblInfo = New Renriren.Controls.Label()
        Me.tlpButtons = New Renriren.Controls.TableLayoutPanel()
        Me.btnNext = New Renriren.Controls.Button()
        Me.bgwConfig = New System.ComponentModel.BackgroundWorker()
        Me.bgwLogSeek = New System.ComponentModel.BackgroundWorker()
        Me.bgwLogRead = New System.ComponentModel.BackgroundWorker()
        Me.tlpPage.SuspendLayout()
        Me.tlpConfig.SuspendLayout()
        Me.tlpEvent.SuspendLayout()
        Me.tlpButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpPage
        '
        Me.tlpPage.AutoSize = True
        Me.tlpPage.ColumnCount = 1
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPage.Controls.Add(Me.tlpConfig, 0, 2)
        Me.tlpPage.Controls.Add(Me.tlpEvent, 0, 3)
        Me.tlpPage.Controls.Add(Me.lblInfo, 0, 0)
        Me.tlpPage.Controls.Add(Me.tlpButtons, 0, 4)
        Me.tlpPage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPage.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tlpPage.Location = New System.Drawing.Point(0, 0)
        Me.tlpPage.Name = "tlpPage"
        Me.tlpPage.RowCount = 5
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.Size = New System.Drawing.Size(736, 528)
        Me.tlpPage.TabIndex = 9
        '
        'tlpConfig
        '
        Me.tlpConfig.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tlpConfig.AutoSize = True
        Me.tlpConfig.ColumnCount = 1
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpConfig.Controls.Add(Me.lblConfig, 0, 0)
        Me.tlpConfig.Controls.Add(Me.prgConfig, 0, 1)
        Me.tlpConfig.Location = New System.Drawing.Point(69, 147)
        Me.tlpConfig.Name = "tlpConfig"
        Me.tlpConfig.RowCount = 2
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.Size = New System.Drawing.Size(597, 79)
        Me.tlpConfig.TabIndex = 9
        '
        'lblConfig
        '
        Me.lblConfig.AutoSize = True
        Me.lblConfig.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblConfig.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblConfig.Identifier = "Configuration"
        Me.lblConfig.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Public_Access
        Me.lblConfig.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Public_Access
        Me.lblConfig.Location = New System.Drawing.Point(3, 0)
        Me.lblConfig.Name = "lblConfig"
        Me.lblConfig.OverrideColor = True
        Me.lblConfig.Padding = New System.Windows.Forms.Padding(0, 20, 0, 0)
        Me.lblConfig.Prefix = Nothing
        Me.lblConfig.Size = New System.Drawing.Size(591, 39)
        Me.lblConfig.Suffix = Nothing
        Me.lblConfig.TabIndex = 6
        Me.lblConfig.Text = "Configuration Data"
        '
        'prgConfig
        '
        Me.prgConfig.BackColor = System.Drawing.Color.Transparent
        Me.prgConfig.HasBorder = False
        Me.prgConfig.Identifier = Nothing
        Me.prgConfig.Location = New System.Drawing.Point(3, 42)
        Me.prgConfig.Max = 100
        Me.prgConfig.Mode = Renriren.Controls.ProgressBar.ProgressBarMode.Determinate
        Me.prgConfig.Name = "prgConfig"
        Me.prgConfig.Prefix = Nothing
        Me.prgConfig.Size = New System.Drawing.Size(591, 34)
        Me.prgConfig.Suffix = Nothing
        Me.prgConfig.TabIndex = 1
        Me.prgConfig.Value = 0
        '
        'tlpEvent
        '
        Me.tlpEvent.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tlpEvent.AutoSize = True
        Me.tlpEvent.ColumnCount = 1
        Me.tlpEvent.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpEvent.Controls.Add(Me.lblEvent, 0, 0)
        Me.tlpEvent.Controls.Add(Me.prgEvent, 0, 1)
        Me.tlpEvent.Location = New System.Drawing.Point(69, 232)
        Me.tlpEvent.Name = "tlpEvent"
        Me.tlpEvent.RowCount = 2
        Me.tlpEvent.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpEvent.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpEvent.Size = New System.Drawing.Size(597, 79)
        Me.tlpEvent.TabIndex = 9
        '
        'lblEvent
        '
        Me.lblEvent.AutoSize = True
        Me.lblEvent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblEvent.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblEvent.Identifier = "Log_Event_Log"
        Me.lblEvent.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Public_Access
        Me.lblEvent.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Public_Access
        Me.lblEvent.Location = New System.Drawing.Point(3, 0)
        Me.lblEvent.Name = "lblEvent"
        Me.lblEvent.OverrideColor = True
        Me.lblEvent.Padding = New System.Windows.Forms.Padding(0, 20, 0, 0)
        Me.lblEvent.Prefix = Nothing
        Me.lblEvent.Size = New System.Drawing.Size(591, 39)
        Me.lblEvent.Suffix = Nothing
        Me.lblEvent.TabIndex = 5
        Me.lblEvent.Text = "Event Log"
        '
        'prgEvent
        '
        Me.prgEvent.BackColor = System.Drawing.Color.Transparent
        Me.prgEvent.HasBorder = False
        Me.prgEvent.Identifier = Nothing
        Me.prgEvent.Location = New System.Drawing.Point(3, 42)
        Me.prgEvent.Max = 100
        Me.prgEvent.Mode = Renriren.Controls.ProgressBar.ProgressBarMode.Determinate
        Me.prgEvent.Name = "prgEvent"
        Me.prgEvent.Prefix = Nothing
        Me.prgEvent.Size = New System.Drawing.Size(591, 34)
        Me.prgEvent.Suffix = Nothing
        Me.prgEvent.TabIndex = 2
        Me.prgEvent.Value = 0
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInfo.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblInfo.Identifier = "WaitExtractConfig"
        Me.lblInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Public_Access
        Me.lblInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Public_Access
        Me.lblInfo.Location = New System.Drawing.Point(3, 0)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.OverrideColor = False
        Me.lblInfo.Padding = New System.Windows.Forms.Padding(20, 75, 0, 50)
        Me.lblInfo.Prefix = Nothing
        Me.lblInfo.Size = New System.Drawing.Size(730, 144)
        Me.lblInfo.Suffix = Nothing
        Me.lblInfo.TabIndex = 3
        Me.lblInfo.Text = "Extracting data from faulty device."
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlpButtons
        '
        Me.tlpButtons.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.tlpButtons.AutoSize = True
        Me.tlpButtons.ColumnCount = 1
        Me.tlpButtons.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpButtons.Controls.Add(Me.btnNext, 0, 0)
        Me.tlpButtons.Location = New System.Drawing.Point(298, 317)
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
        Me.btnNext.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Public_Access
        Me.btnNext.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Public_Access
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
        'bgwLogSeek
        '
        Me.bgwLogSeek.WorkerReportsProgress = True
        '
        'bgwLogRead
        '
        Me.bgwLogRead.WorkerReportsProgress = True
        '
        'swpIQMainExtractPerform
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpPage)
        Me.Name = "swpIQMainExtractPerform"
        Me.Size = New System.Drawing.Size(736, 528)
        Me.tlpPage.ResumeLayout(False)
        Me.tlpPage.PerformLayout()
        Me.tlpConfig.ResumeLayout(False)
        Me.tlpConfig.PerformLayout()
        Me.tlpEvent.ResumeLayout(False)
        Me.tlpEvent.PerformLayout()
        Me.tlpButtons.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tlpPage As Renriren.Controls.TableLayoutPanel
    Friend WithEvents tlpConfig As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblConfig As Renriren.Controls.Label
    Friend WithEvents prgConfig As Renriren.Controls.ProgressBar
    Friend WithEvents tlpEvent As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblEvent As Renriren.Controls.Label
    Friend WithEvents prgEvent As Renriren.Controls.ProgressBar
    Friend WithEvents lblInfo As Renriren.Controls.Label
    Friend WithEvents tlpButtons As Renriren.Controls.TableLayoutPanel
    Friend WithEvents btnNext As Renriren.Controls.Button
    Friend WithEvents bgwConfig As System.ComponentModel.BackgroundWorker
    Friend WithEvents bgwLogSeek As System.ComponentModel.BackgroundWorker
    Friend WithEvents bgwLogRead As System.ComponentModel.BackgroundWorker

End Class
