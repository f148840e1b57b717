<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BumpComplete
    Inherits Renriren.Controls.ToolPage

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
        Me.tlpPage = New Renriren.Controls.TableLayoutPanel()
        Me.lblInfo = New Renriren.Controls.Label()
        Me.btnFinish = New Renriren.Controls.Button()
        Me.prgStatus = New Renriren.Controls.ProgressBar()
        Me.lblPurge = New Renriren.Controls.Label()
        Me.bgwRun = New System.ComponentModel.BackgroundWorker()
        Me.bgwFinish = New System.ComponentModel.BackgroundWorker()
        Me.bgwData = New System.ComponentModel.BackgroundWorker()
        Me.lblResult = New Renriren.Controls.Label()
        Me.tlpPage.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpPage
        '
        Me.tlpPage.ColumnCount = 1
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPage.Controls.Add(Me.lblResult, 0, 1)
        Me.tlpPage.Controls.Add(Me.lblInfo, 0, 0)
        Me.tlpPage.Controls.Add(Me.lblPurge, 0, 2)
        Me.tlpPage.Controls.Add(Me.btnFinish, 0, 4)
        Me.tlpPage.Controls.Add(Me.prgStatus, 0, 3)
        Me.tlpPage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPage.Location = New System.Drawing.Point(0, 0)
        Me.tlpPage.Name = "tlpPage"
        Me.tlpPage.RowCount = 5
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 37.5!))
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 62.5!))
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.Size = New System.Drawing.Size(764, 347)
        Me.tlpPage.TabIndex = 3
        '
        'lblInfo
        '
        Me.lblInfo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblInfo.Identifier = Nothing
        Me.lblInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Warn
        Me.lblInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblInfo.Location = New System.Drawing.Point(335, 30)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.OverrideColor = True
        Me.lblInfo.Prefix = Nothing
        Me.lblInfo.Size = New System.Drawing.Size(94, 19)
        Me.lblInfo.Suffix = Nothing
        Me.lblInfo.TabIndex = 0
        Me.lblInfo.Text = "[Bump Result]"
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnFinish
        '
        Me.btnFinish.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnFinish.AutosizeWidthOnText = True
        Me.btnFinish.BackColor = System.Drawing.Color.Transparent
        Me.btnFinish.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnFinish.Flash = True
        Me.btnFinish.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnFinish.Identifier = "Finish"
        Me.btnFinish.Image = Nothing
        Me.btnFinish.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Warn
        Me.btnFinish.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.btnFinish.Location = New System.Drawing.Point(322, 301)
        Me.btnFinish.Margin = New System.Windows.Forms.Padding(10)
        Me.btnFinish.MenuStyle = False
        Me.btnFinish.MinimumAutosizeWidth = 120
        Me.btnFinish.Name = "btnFinish"
        Me.btnFinish.PadAutosizeWidth = 10
        Me.btnFinish.Prefix = Nothing
        Me.btnFinish.Selected = False
        Me.btnFinish.Size = New System.Drawing.Size(120, 35)
        Me.btnFinish.Suffix = Nothing
        Me.btnFinish.TabIndex = 9
        Me.btnFinish.Text = "Finish"
        Me.btnFinish.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'prgStatus
        '
        Me.prgStatus.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.prgStatus.BackColor = System.Drawing.Color.Transparent
        Me.prgStatus.HasBorder = False
        Me.prgStatus.Identifier = "Purging"
        Me.prgStatus.Location = New System.Drawing.Point(107, 158)
        Me.prgStatus.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.prgStatus.Max = 100
        Me.prgStatus.Mode = Renriren.Controls.ProgressBar.ProgressBarMode.Percentage
        Me.prgStatus.Name = "prgStatus"
        Me.prgStatus.Prefix = Nothing
        Me.prgStatus.Size = New System.Drawing.Size(549, 30)
        Me.prgStatus.Suffix = "..."
        Me.prgStatus.TabIndex = 8
        Me.prgStatus.Value = 0
        '
        'lblPurge
        '
        Me.lblPurge.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblPurge.AutoSize = True
        Me.lblPurge.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblPurge.Identifier = "PurgeInfo"
        Me.lblPurge.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Warn
        Me.lblPurge.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblPurge.Location = New System.Drawing.Point(341, 119)
        Me.lblPurge.Margin = New System.Windows.Forms.Padding(3, 0, 3, 20)
        Me.lblPurge.Name = "lblPurge"
        Me.lblPurge.OverrideColor = True
        Me.lblPurge.Prefix = Nothing
        Me.lblPurge.Size = New System.Drawing.Size(81, 19)
        Me.lblPurge.Suffix = Nothing
        Me.lblPurge.TabIndex = 10
        Me.lblPurge.Text = "[Purge Info]"
        Me.lblPurge.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bgwRun
        '
        Me.bgwRun.WorkerReportsProgress = True
        '
        'bgwFinish
        '
        '
        'bgwData
        '
        '
        'lblResult
        '
        Me.lblResult.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblResult.AutoSize = True
        Me.lblResult.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lblResult.Identifier = "PurgeInfo"
        Me.lblResult.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Warn
        Me.lblResult.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblResult.Location = New System.Drawing.Point(352, 80)
        Me.lblResult.Margin = New System.Windows.Forms.Padding(3, 0, 3, 20)
        Me.lblResult.Name = "lblResult"
        Me.lblResult.OverrideColor = False
        Me.lblResult.Prefix = Nothing
        Me.lblResult.Size = New System.Drawing.Size(59, 19)
        Me.lblResult.Suffix = Nothing
        Me.lblResult.TabIndex = 11
        Me.lblResult.Text = "[Result]"
        Me.lblResult.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BumpComplete
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpPage)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.Name = "BumpComplete"
        Me.Size = New System.Drawing.Size(764, 347)
        Me.tlpPage.ResumeLayout(False)
        Me.tlpPage.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tlpPage As Renriren.Controls.TableLayoutPanel
    Friend WithEvents prgStatus As Renriren.Controls.ProgressBar
    Friend WithEvents lblInfo As Renriren.Controls.Label
    Friend WithEvents btnFinish As Renriren.Controls.Button
    Friend WithEvents bgwRun As System.ComponentModel.BackgroundWorker
    Friend WithEvents bgwFinish As System.ComponentModel.BackgroundWorker
    Friend WithEvents bgwData As System.ComponentModel.BackgroundWorker
    Friend WithEvents lblPurge As Renriren.Controls.Label
    Friend WithEvents lblResult As Renriren.Controls.Label
End Class
