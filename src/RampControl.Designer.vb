<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RampControl
    Inherits Renriren.Controls.ToolPage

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RampControl))
        Me.btnRampApply = New Renriren.Controls.Button()
        Me.chkRampAuto = New Renriren.Controls.CheckBox()
        Me.lblRampMax = New Renriren.Controls.Label()
        Me.lblRampMin = New Renriren.Controls.Label()
        Me.nudRamp = New Renriren.Controls.NumericUpDown()
        Me.tmrRamp = New System.Windows.Forms.Timer(Me.components)
        Me.bgwRamp = New System.ComponentModel.BackgroundWorker()
        Me.bgwClearRamp = New System.ComponentModel.BackgroundWorker()
        Me.btnCancel = New Renriren.Controls.Button()
        Me.tlpRamp = New Renriren.Controls.TableLayoutPanel()
        Me.tlpControls = New Renriren.Controls.TableLayoutPanel()
        Me.grpOptions = New Renriren.Controls.GroupBox()
        Me.tlpOptions = New Renriren.Controls.TableLayoutPanel()
        Me.lblAutoInfo = New Renriren.Controls.Label()
        Me.chkIncludeAlarmRelays = New Renriren.Controls.CheckBox()
        Me.grpValue = New Renriren.Controls.GroupBox()
        Me.tlpValue = New Renriren.Controls.TableLayoutPanel()
        Me.trkRamp = New Renriren.Controls.TrackBar()
        Me.tlpCentre = New Renriren.Controls.TableLayoutPanel()
        CType(Me.nudRamp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpRamp.SuspendLayout()
        Me.tlpControls.SuspendLayout()
        Me.grpOptions.SuspendLayout()
        Me.tlpOptions.SuspendLayout()
        Me.grpValue.SuspendLayout()
        Me.tlpValue.SuspendLayout()
        Me.tlpCentre.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnRampApply
        '
        Me.btnRampApply.AutosizeWidthOnText = False
        Me.btnRampApply.BackColor = System.Drawing.Color.Transparent
        Me.btnRampApply.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnRampApply.Enabled = False
        Me.btnRampApply.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnRampApply.Identifier = "Apply"
        Me.btnRampApply.Image = Nothing
        Me.btnRampApply.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Read
        Me.btnRampApply.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Normal
        Me.btnRampApply.Location = New System.Drawing.Point(39, 120)
        Me.btnRampApply.MenuStyle = False
        Me.btnRampApply.MinimumAutosizeWidth = 20
        Me.btnRampApply.Name = "btnRampApply"
        Me.btnRampApply.PadAutosizeWidth = 5
        Me.btnRampApply.Prefix = Nothing
        Me.btnRampApply.Selected = False
        Me.btnRampApply.Size = New System.Drawing.Size(64, 25)
        Me.btnRampApply.Suffix = Nothing
        Me.btnRampApply.TabIndex = 17
        Me.btnRampApply.Text = "Apply"
        Me.btnRampApply.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkRampAuto
        '
        Me.chkRampAuto.AutoSize = True
        Me.chkRampAuto.Identifier = "RampAutoApply"
        Me.chkRampAuto.IsChanged = False
        Me.chkRampAuto.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Read
        Me.chkRampAuto.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Normal
        Me.chkRampAuto.Location = New System.Drawing.Point(30, 85)
        Me.chkRampAuto.Margin = New System.Windows.Forms.Padding(30, 10, 3, 3)
        Me.chkRampAuto.Name = "chkRampAuto"
        Me.chkRampAuto.PartnerLabel = Nothing
        Me.chkRampAuto.Prefix = Nothing
        Me.chkRampAuto.Size = New System.Drawing.Size(172, 17)
        Me.chkRampAuto.Suffix = Nothing
        Me.chkRampAuto.TabIndex = 16
        Me.chkRampAuto.Text = "Automatically apply changes"
        Me.chkRampAuto.UseVisualStyleBackColor = True
        Me.chkRampAuto.WordWrap = False
        '
        'lblRampMax
        '
        Me.lblRampMax.AutoSize = True
        Me.lblRampMax.Identifier = Nothing
        Me.lblRampMax.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Read
        Me.lblRampMax.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Normal
        Me.lblRampMax.Location = New System.Drawing.Point(39, 0)
        Me.lblRampMax.Name = "lblRampMax"
        Me.lblRampMax.OverrideColor = True
        Me.lblRampMax.Prefix = Nothing
        Me.lblRampMax.Size = New System.Drawing.Size(34, 13)
        Me.lblRampMax.Suffix = Nothing
        Me.lblRampMax.TabIndex = 13
        Me.lblRampMax.Text = "[Max]"
        '
        'lblRampMin
        '
        Me.lblRampMin.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblRampMin.AutoSize = True
        Me.lblRampMin.Identifier = Nothing
        Me.lblRampMin.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Read
        Me.lblRampMin.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Normal
        Me.lblRampMin.Location = New System.Drawing.Point(39, 222)
        Me.lblRampMin.Name = "lblRampMin"
        Me.lblRampMin.OverrideColor = True
        Me.lblRampMin.Prefix = Nothing
        Me.lblRampMin.Size = New System.Drawing.Size(33, 13)
        Me.lblRampMin.Suffix = Nothing
        Me.lblRampMin.TabIndex = 14
        Me.lblRampMin.Text = "[Min]"
        '
        'nudRamp
        '
        Me.nudRamp.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.nudRamp.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudRamp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudRamp.ForeColor = System.Drawing.Color.Black
        Me.nudRamp.IsChanged = False
        Me.nudRamp.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Read
        Me.nudRamp.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Normal
        Me.nudRamp.Location = New System.Drawing.Point(55, 92)
        Me.nudRamp.Name = "nudRamp"
        Me.nudRamp.Size = New System.Drawing.Size(64, 22)
        Me.nudRamp.TabIndex = 15
        Me.nudRamp.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'tmrRamp
        '
        Me.tmrRamp.Interval = 1000
        '
        'bgwRamp
        '
        '
        'bgwClearRamp
        '
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCancel.AutosizeWidthOnText = False
        Me.btnCancel.BackColor = System.Drawing.Color.Transparent
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnCancel.Enabled = False
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnCancel.Identifier = "Finish"
        Me.btnCancel.Image = Nothing
        Me.btnCancel.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Read
        Me.btnCancel.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Normal
        Me.btnCancel.Location = New System.Drawing.Point(559, 234)
        Me.btnCancel.MenuStyle = False
        Me.btnCancel.MinimumAutosizeWidth = 20
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.PadAutosizeWidth = 5
        Me.btnCancel.Prefix = Nothing
        Me.btnCancel.Selected = False
        Me.btnCancel.Size = New System.Drawing.Size(75, 25)
        Me.btnCancel.Suffix = Nothing
        Me.btnCancel.TabIndex = 18
        Me.btnCancel.Text = "Exit"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlpRamp
        '
        Me.tlpRamp.AutoSize = True
        Me.tlpRamp.ColumnCount = 1
        Me.tlpRamp.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpRamp.Controls.Add(Me.tlpControls, 0, 1)
        Me.tlpRamp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpRamp.Location = New System.Drawing.Point(46, 3)
        Me.tlpRamp.Name = "tlpRamp"
        Me.tlpRamp.RowCount = 2
        Me.tlpRamp.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpRamp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpRamp.Size = New System.Drawing.Size(643, 268)
        Me.tlpRamp.TabIndex = 19
        '
        'tlpControls
        '
        Me.tlpControls.AutoSize = True
        Me.tlpControls.ColumnCount = 3
        Me.tlpControls.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpControls.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tlpControls.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpControls.Controls.Add(Me.grpOptions, 0, 0)
        Me.tlpControls.Controls.Add(Me.btnCancel, 2, 0)
        Me.tlpControls.Controls.Add(Me.grpValue, 1, 0)
        Me.tlpControls.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpControls.Location = New System.Drawing.Point(3, 3)
        Me.tlpControls.Name = "tlpControls"
        Me.tlpControls.RowCount = 1
        Me.tlpControls.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpControls.Size = New System.Drawing.Size(637, 262)
        Me.tlpControls.TabIndex = 19
        '
        'grpOptions
        '
        Me.grpOptions.Collapsable = False
        Me.grpOptions.Collapsed = False
        Me.grpOptions.Controls.Add(Me.tlpOptions)
        Me.grpOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpOptions.Identifier = "Options"
        Me.grpOptions.ListStyle = False
        Me.grpOptions.Location = New System.Drawing.Point(3, 3)
        Me.grpOptions.MaximumSize = New System.Drawing.Size(400, 0)
        Me.grpOptions.Name = "grpOptions"
        Me.grpOptions.Prefix = Nothing
        Me.grpOptions.Size = New System.Drawing.Size(400, 256)
        Me.grpOptions.Suffix = Nothing
        Me.grpOptions.TabIndex = 0
        Me.grpOptions.TabStop = False
        Me.grpOptions.Text = "Options"
        '
        'tlpOptions
        '
        Me.tlpOptions.AutoSize = True
        Me.tlpOptions.ColumnCount = 1
        Me.tlpOptions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpOptions.Controls.Add(Me.lblAutoInfo, 0, 0)
        Me.tlpOptions.Controls.Add(Me.chkRampAuto, 0, 1)
        Me.tlpOptions.Controls.Add(Me.chkIncludeAlarmRelays, 0, 2)
        Me.tlpOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpOptions.Location = New System.Drawing.Point(3, 18)
        Me.tlpOptions.Name = "tlpOptions"
        Me.tlpOptions.RowCount = 3
        Me.tlpOptions.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpOptions.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpOptions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpOptions.Size = New System.Drawing.Size(394, 235)
        Me.tlpOptions.TabIndex = 17
        '
        'lblAutoInfo
        '
        Me.lblAutoInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAutoInfo.Identifier = "RampAutoInfo"
        Me.lblAutoInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Read
        Me.lblAutoInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Normal
        Me.lblAutoInfo.Location = New System.Drawing.Point(10, 10)
        Me.lblAutoInfo.Margin = New System.Windows.Forms.Padding(10, 10, 10, 0)
        Me.lblAutoInfo.Name = "lblAutoInfo"
        Me.lblAutoInfo.OverrideColor = True
        Me.lblAutoInfo.Prefix = Nothing
        Me.lblAutoInfo.Size = New System.Drawing.Size(374, 65)
        Me.lblAutoInfo.Suffix = Nothing
        Me.lblAutoInfo.TabIndex = 17
        Me.lblAutoInfo.Text = resources.GetString("lblAutoInfo.Text")
        '
        'chkIncludeAlarmRelays
        '
        Me.chkIncludeAlarmRelays.AutoSize = True
        Me.chkIncludeAlarmRelays.Identifier = "RampIncludeLogic"
        Me.chkIncludeAlarmRelays.IsChanged = False
        Me.chkIncludeAlarmRelays.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Read
        Me.chkIncludeAlarmRelays.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Normal
        Me.chkIncludeAlarmRelays.Location = New System.Drawing.Point(30, 115)
        Me.chkIncludeAlarmRelays.Margin = New System.Windows.Forms.Padding(30, 10, 3, 3)
        Me.chkIncludeAlarmRelays.Name = "chkIncludeAlarmRelays"
        Me.chkIncludeAlarmRelays.PartnerLabel = Nothing
        Me.chkIncludeAlarmRelays.Prefix = Nothing
        Me.chkIncludeAlarmRelays.Size = New System.Drawing.Size(217, 17)
        Me.chkIncludeAlarmRelays.Suffix = Nothing
        Me.chkIncludeAlarmRelays.TabIndex = 18
        Me.chkIncludeAlarmRelays.Text = "Include alarm logic && relay triggering"
        Me.chkIncludeAlarmRelays.UseVisualStyleBackColor = True
        Me.chkIncludeAlarmRelays.WordWrap = False
        '
        'grpValue
        '
        Me.grpValue.Collapsable = False
        Me.grpValue.Collapsed = False
        Me.grpValue.Controls.Add(Me.tlpValue)
        Me.grpValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpValue.Identifier = "RampValue"
        Me.grpValue.ListStyle = False
        Me.grpValue.Location = New System.Drawing.Point(409, 3)
        Me.grpValue.Name = "grpValue"
        Me.grpValue.Prefix = Nothing
        Me.grpValue.Size = New System.Drawing.Size(144, 256)
        Me.grpValue.Suffix = Nothing
        Me.grpValue.TabIndex = 1
        Me.grpValue.TabStop = False
        Me.grpValue.Text = "Ramp Value"
        '
        'tlpValue
        '
        Me.tlpValue.ColumnCount = 2
        Me.tlpValue.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpValue.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpValue.Controls.Add(Me.btnRampApply, 1, 2)
        Me.tlpValue.Controls.Add(Me.nudRamp, 1, 1)
        Me.tlpValue.Controls.Add(Me.lblRampMax, 1, 0)
        Me.tlpValue.Controls.Add(Me.lblRampMin, 1, 3)
        Me.tlpValue.Controls.Add(Me.trkRamp, 0, 0)
        Me.tlpValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpValue.Location = New System.Drawing.Point(3, 18)
        Me.tlpValue.Name = "tlpValue"
        Me.tlpValue.RowCount = 4
        Me.tlpValue.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpValue.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpValue.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpValue.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpValue.Size = New System.Drawing.Size(138, 235)
        Me.tlpValue.TabIndex = 18
        '
        'trkRamp
        '
        Me.trkRamp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.trkRamp.Location = New System.Drawing.Point(3, 3)
        Me.trkRamp.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.trkRamp.Minimum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.trkRamp.Name = "trkRamp"
        Me.trkRamp.Orientation = Renriren.Controls.TrackBar.TrackBarOrientation.Vertical
        Me.tlpValue.SetRowSpan(Me.trkRamp, 4)
        Me.trkRamp.Size = New System.Drawing.Size(30, 229)
        Me.trkRamp.TabIndex = 18
        Me.trkRamp.Text = "trkRamp"
        Me.trkRamp.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'tlpCentre
        '
        Me.tlpCentre.ColumnCount = 3
        Me.tlpCentre.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpCentre.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpCentre.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpCentre.Controls.Add(Me.tlpRamp, 1, 0)
        Me.tlpCentre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpCentre.Location = New System.Drawing.Point(0, 0)
        Me.tlpCentre.Name = "tlpCentre"
        Me.tlpCentre.RowCount = 1
        Me.tlpCentre.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpCentre.Size = New System.Drawing.Size(736, 274)
        Me.tlpCentre.TabIndex = 20
        '
        'RampControl
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpCentre)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.Name = "RampControl"
        Me.Size = New System.Drawing.Size(736, 274)
        CType(Me.nudRamp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpRamp.ResumeLayout(False)
        Me.tlpRamp.PerformLayout()
        Me.tlpControls.ResumeLayout(False)
        Me.grpOptions.ResumeLayout(False)
        Me.grpOptions.PerformLayout()
        Me.tlpOptions.ResumeLayout(False)
        Me.tlpOptions.PerformLayout()
        Me.grpValue.ResumeLayout(False)
        Me.tlpValue.ResumeLayout(False)
        Me.tlpValue.PerformLayout()
        Me.tlpCentre.ResumeLayout(False)
        Me.tlpCentre.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnRampApply As Renriren.Controls.Button
    Friend WithEvents chkRampAuto As Renriren.Controls.CheckBox
    Friend WithEvents lblRampMax As Renriren.Controls.Label
    Friend WithEvents lblRampMin As Renriren.Controls.Label
    Friend WithEvents nudRamp As Renriren.Controls.NumericUpDown
    Friend WithEvents tmrRamp As Timer
    Friend WithEvents bgwRamp As System.ComponentModel.BackgroundWorker
    Friend WithEvents bgwClearRamp As System.ComponentModel.BackgroundWorker
    Friend WithEvents btnCancel As Renriren.Controls.Button
    Friend WithEvents tlpValue As Renriren.Controls.TableLayoutPanel
    Friend WithEvents tlpRamp As Renriren.Controls.TableLayoutPanel
    Friend WithEvents tlpControls As Renriren.Controls.TableLayoutPanel
    Friend WithEvents grpOptions As Renriren.Controls.GroupBox
    Friend WithEvents tlpOptions As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblAutoInfo As Renriren.Controls.Label
    Friend WithEvents chkIncludeAlarmRelays As Renriren.Controls.CheckBox
    Friend WithEvents grpValue As Renriren.Controls.GroupBox
    Friend WithEvents tlpCentre As Renriren.Controls.TableLayoutPanel
    Friend WithEvents trkRamp As Renriren.Controls.TrackBar
End Class
