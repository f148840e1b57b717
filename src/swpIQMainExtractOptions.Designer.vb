<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class swpIQMainExtractOptions
    Inherits Renriren.Controls.ServiceWizardPage

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(swpIQMainExtractOptions))
        Me.tlpPage = New Renriren.Controls.TableLayoutPanel()
        Me.lblInfo = New Renriren.Controls.Label()
        Me.btnNext = New Renriren.Controls.Button()
        Me.tlpOptions = New Renriren.Controls.TableLayoutPanel()
        Me.tlpLog = New Renriren.Controls.TableLayoutPanel()
        Me.lblLogWarning = New Renriren.Controls.Label()
        Me.lblLogInfo = New Renriren.Controls.Label()
        Me.lblLogs = New Renriren.Controls.Label()
        Me.tlpConfig = New Renriren.Controls.TableLayoutPanel()
        Me.lblConfigInfo = New Renriren.Controls.Label()
        Me.lblConfig = New Renriren.Controls.Label()
        Me.btnConfiguration = New Renriren.Controls.CheckButton()
        Me.btnLogs = New Renriren.Controls.CheckButton()
        Me.tlpPage.SuspendLayout()
        Me.tlpOptions.SuspendLayout()
        Me.tlpLog.SuspendLayout()
        Me.tlpConfig.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpPage
        '
        Me.tlpPage.AutoSize = True
        Me.tlpPage.ColumnCount = 1
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPage.Controls.Add(Me.lblInfo, 0, 0)
        Me.tlpPage.Controls.Add(Me.btnNext, 0, 2)
        Me.tlpPage.Controls.Add(Me.tlpOptions, 0, 1)
        Me.tlpPage.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlpPage.Location = New System.Drawing.Point(0, 0)
        Me.tlpPage.Name = "tlpPage"
        Me.tlpPage.RowCount = 3
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.Size = New System.Drawing.Size(717, 376)
        Me.tlpPage.TabIndex = 0
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInfo.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblInfo.Identifier = "ConfigWhichParts"
        Me.lblInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.demo
        Me.lblInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.standard
        Me.lblInfo.Location = New System.Drawing.Point(3, 0)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.OverrideColor = True
        Me.lblInfo.Padding = New System.Windows.Forms.Padding(23, 87, 23, 23)
        Me.lblInfo.Prefix = Nothing
        Me.lblInfo.Size = New System.Drawing.Size(711, 129)
        Me.lblInfo.Suffix = Nothing
        Me.lblInfo.TabIndex = 10
        Me.lblInfo.Text = "Select which parts of the configuration you'd like to transfer."
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.btnNext.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.demo
        Me.btnNext.LicenseType = Renriren.Controls.LicenseManager.LicenseType.standard
        Me.btnNext.Location = New System.Drawing.Point(274, 339)
        Me.btnNext.MenuStyle = False
        Me.btnNext.MinimumAutosizeWidth = 20
        Me.btnNext.Name = "btnNext"
        Me.btnNext.PadAutosizeWidth = 5
        Me.btnNext.Prefix = Nothing
        Me.btnNext.Selected = False
        Me.btnNext.Size = New System.Drawing.Size(169, 34)
        Me.btnNext.Suffix = Nothing
        Me.btnNext.TabIndex = 11
        Me.btnNext.Text = "[Next]"
        Me.btnNext.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlpOptions
        '
        Me.tlpOptions.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tlpOptions.AutoSize = True
        Me.tlpOptions.ColumnCount = 2
        Me.tlpOptions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpOptions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpOptions.Controls.Add(Me.tlpLog, 1, 1)
        Me.tlpOptions.Controls.Add(Me.tlpConfig, 1, 0)
        Me.tlpOptions.Controls.Add(Me.btnConfiguration, 0, 0)
        Me.tlpOptions.Controls.Add(Me.btnLogs, 0, 1)
        Me.tlpOptions.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tlpOptions.Location = New System.Drawing.Point(93, 132)
        Me.tlpOptions.Margin = New System.Windows.Forms.Padding(3, 3, 3, 30)
        Me.tlpOptions.Name = "tlpOptions"
        Me.tlpOptions.RowCount = 2
        Me.tlpOptions.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpOptions.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpOptions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpOptions.Size = New System.Drawing.Size(530, 174)
        Me.tlpOptions.TabIndex = 12
        '
        'tlpLog
        '
        Me.tlpLog.ColumnCount = 1
        Me.tlpLog.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpLog.Controls.Add(Me.lblLogWarning, 0, 2)
        Me.tlpLog.Controls.Add(Me.lblLogInfo, 0, 1)
        Me.tlpLog.Controls.Add(Me.lblLogs, 0, 0)
        Me.tlpLog.Location = New System.Drawing.Point(88, 90)
        Me.tlpLog.Name = "tlpLog"
        Me.tlpLog.RowCount = 3
        Me.tlpLog.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpLog.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpLog.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpLog.Size = New System.Drawing.Size(439, 81)
        Me.tlpLog.TabIndex = 5
        '
        'lblLogWarning
        '
        Me.lblLogWarning.AutoSize = True
        Me.lblLogWarning.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblLogWarning.Identifier = "ConfigLogWarning"
        Me.lblLogWarning.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.demo
        Me.lblLogWarning.LicenseType = Renriren.Controls.LicenseManager.LicenseType.standard
        Me.lblLogWarning.Location = New System.Drawing.Point(3, 34)
        Me.lblLogWarning.Name = "lblLogWarning"
        Me.lblLogWarning.OverrideColor = False
        Me.lblLogWarning.Prefix = Nothing
        Me.lblLogWarning.Size = New System.Drawing.Size(371, 15)
        Me.lblLogWarning.Suffix = Nothing
        Me.lblLogWarning.TabIndex = 3
        Me.lblLogWarning.Text = "Note that the event log cannot be transferred to the new device."
        '
        'lblLogInfo
        '
        Me.lblLogInfo.AutoSize = True
        Me.lblLogInfo.Identifier = "ConfigLogInfo"
        Me.lblLogInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.demo
        Me.lblLogInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.standard
        Me.lblLogInfo.Location = New System.Drawing.Point(3, 19)
        Me.lblLogInfo.Name = "lblLogInfo"
        Me.lblLogInfo.OverrideColor = True
        Me.lblLogInfo.Prefix = Nothing
        Me.lblLogInfo.Size = New System.Drawing.Size(412, 15)
        Me.lblLogInfo.Suffix = Nothing
        Me.lblLogInfo.TabIndex = 2
        Me.lblLogInfo.Text = "The event log will be downloaded and stored on this PC for future reference. "
        '
        'lblLogs
        '
        Me.lblLogs.AutoSize = True
        Me.lblLogs.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblLogs.Identifier = "LOG_EVENT_LOG"
        Me.lblLogs.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.demo
        Me.lblLogs.LicenseType = Renriren.Controls.LicenseManager.LicenseType.standard
        Me.lblLogs.Location = New System.Drawing.Point(3, 0)
        Me.lblLogs.Name = "lblLogs"
        Me.lblLogs.OverrideColor = True
        Me.lblLogs.Prefix = Nothing
        Me.lblLogs.Size = New System.Drawing.Size(74, 19)
        Me.lblLogs.Suffix = Nothing
        Me.lblLogs.TabIndex = 1
        Me.lblLogs.Text = "Event Log"
        '
        'tlpConfig
        '
        Me.tlpConfig.ColumnCount = 1
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpConfig.Controls.Add(Me.lblConfigInfo, 0, 1)
        Me.tlpConfig.Controls.Add(Me.lblConfig, 0, 0)
        Me.tlpConfig.Location = New System.Drawing.Point(88, 3)
        Me.tlpConfig.Name = "tlpConfig"
        Me.tlpConfig.RowCount = 2
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.Size = New System.Drawing.Size(439, 81)
        Me.tlpConfig.TabIndex = 4
        '
        'lblConfigInfo
        '
        Me.lblConfigInfo.AutoSize = True
        Me.lblConfigInfo.Identifier = "ConfigTransferInfo"
        Me.lblConfigInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.demo
        Me.lblConfigInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.standard
        Me.lblConfigInfo.Location = New System.Drawing.Point(3, 19)
        Me.lblConfigInfo.Name = "lblConfigInfo"
        Me.lblConfigInfo.OverrideColor = True
        Me.lblConfigInfo.Prefix = Nothing
        Me.lblConfigInfo.Size = New System.Drawing.Size(405, 30)
        Me.lblConfigInfo.Suffix = Nothing
        Me.lblConfigInfo.TabIndex = 2
        Me.lblConfigInfo.Text = "Settings including serial number, alarm levels, previously fitted sensor type, an" &
    "alogue output details will be transferred to the new device."
        '
        'lblConfig
        '
        Me.lblConfig.AutoSize = True
        Me.lblConfig.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblConfig.Identifier = "Configuration"
        Me.lblConfig.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.demo
        Me.lblConfig.LicenseType = Renriren.Controls.LicenseManager.LicenseType.standard
        Me.lblConfig.Location = New System.Drawing.Point(3, 0)
        Me.lblConfig.Name = "lblConfig"
        Me.lblConfig.OverrideColor = True
        Me.lblConfig.Prefix = Nothing
        Me.lblConfig.Size = New System.Drawing.Size(101, 19)
        Me.lblConfig.Suffix = Nothing
        Me.lblConfig.TabIndex = 1
        Me.lblConfig.Text = "Configuration"
        '
        'btnConfiguration
        '
        Me.btnConfiguration.AutosizeWidthOnText = False
        Me.btnConfiguration.BackColor = System.Drawing.Color.Transparent
        Me.btnConfiguration.Checked = False
        Me.btnConfiguration.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnConfiguration.Flash = False
        Me.btnConfiguration.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnConfiguration.Identifier = Nothing
        Me.btnConfiguration.Image = CType(resources.GetObject("btnConfiguration.Image"), System.Drawing.Image)
        Me.btnConfiguration.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.demo
        Me.btnConfiguration.LicenseType = Renriren.Controls.LicenseManager.LicenseType.standard
        Me.btnConfiguration.Location = New System.Drawing.Point(3, 3)
        Me.btnConfiguration.MenuStyle = False
        Me.btnConfiguration.MinimumAutosizeWidth = 20
        Me.btnConfiguration.Name = "btnConfiguration"
        Me.btnConfiguration.PadAutosizeWidth = 5
        Me.btnConfiguration.Prefix = Nothing
        Me.btnConfiguration.Selected = False
        Me.btnConfiguration.Size = New System.Drawing.Size(79, 81)
        Me.btnConfiguration.Suffix = Nothing
        Me.btnConfiguration.TabIndex = 1
        Me.btnConfiguration.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnLogs
        '
        Me.btnLogs.AutosizeWidthOnText = False
        Me.btnLogs.BackColor = System.Drawing.Color.Transparent
        Me.btnLogs.Checked = False
        Me.btnLogs.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnLogs.Flash = False
        Me.btnLogs.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnLogs.Identifier = Nothing
        Me.btnLogs.Image = CType(resources.GetObject("btnLogs.Image"), System.Drawing.Image)
        Me.btnLogs.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.demo
        Me.btnLogs.LicenseType = Renriren.Controls.LicenseManager.LicenseType.standard
        Me.btnLogs.Location = New System.Drawing.Point(3, 90)
        Me.btnLogs.MenuStyle = False
        Me.btnLogs.MinimumAutosizeWidth = 20
        Me.btnLogs.Name = "btnLogs"
        Me.btnLogs.PadAutosizeWidth = 5
        Me.btnLogs.Prefix = Nothing
        Me.btnLogs.Selected = False
        Me.btnLogs.Size = New System.Drawing.Size(79, 81)
        Me.btnLogs.Suffix = Nothing
        Me.btnLogs.TabIndex = 2
        Me.btnLogs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'swpIQMainExtractOptions
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpPage)
        Me.Name = "swpIQMainExtractOptions"
        Me.Size = New System.Drawing.Size(717, 499)
        Me.tlpPage.ResumeLayout(False)
        Me.tlpPage.PerformLayout()
        Me.tlpOptions.ResumeLayout(False)
        Me.tlpLog.ResumeLayout(False)
        Me.tlpLog.PerformLayout()
        Me.tlpConfig.ResumeLayout(False)
        Me.tlpConfig.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tlpPage As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblInfo As Renriren.Controls.Label
    Friend WithEvents btnNext As Renriren.Controls.Button
    Friend WithEvents tlpOptions As Renriren.Controls.TableLayoutPanel
    Friend WithEvents btnConfiguration As Renriren.Controls.CheckButton
    Friend WithEvents btnLogs As Renriren.Controls.CheckButton
    Friend WithEvents tlpLog As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblLogInfo As Renriren.Controls.Label
    Friend WithEvents lblLogs As Renriren.Controls.Label
    Friend WithEvents tlpConfig As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblConfigInfo As Renriren.Controls.Label
    Friend WithEvents lblConfig As Renriren.Controls.Label
    Friend WithEvents lblLogWarning As Renriren.Controls.Label
End Class
