<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RelayControl
    Inherits Renriren.Controls.ToolPage

    'Overrides dispose to clean up the component list.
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tlpCentre = New Renriren.Controls.TableLayoutPanel()
        Me.tlpRamp = New Renriren.Controls.TableLayoutPanel()
        Me.tlpControls = New Renriren.Controls.TableLayoutPanel()
        Me.btnCancel = New Renriren.Controls.Button()
        Me.grpAlarm = New Renriren.Controls.GroupBox()
        Me.tlpAlarm = New Renriren.Controls.TableLayoutPanel()
        Me.btnAlarmBothOn = New Renriren.Controls.Button()
        Me.btnAlarmTwo = New Renriren.Controls.Button()
        Me.btnAlarmOne = New Renriren.Controls.Button()
        Me.btnAlarmBothOff = New Renriren.Controls.Button()
        Me.lblAlarmInfo = New Renriren.Controls.Label()
        Me.grpFault = New Renriren.Controls.GroupBox()
        Me.tlpFault = New Renriren.Controls.TableLayoutPanel()
        Me.btnFaultOn = New Renriren.Controls.Button()
        Me.btnFaultOff = New Renriren.Controls.Button()
        Me.lblFaultInfo = New Renriren.Controls.Label()
        Me.bgwData = New System.ComponentModel.BackgroundWorker()
        Me.bgwCancel = New System.ComponentModel.BackgroundWorker()
        Me.tlpCentre.SuspendLayout()
        Me.tlpRamp.SuspendLayout()
        Me.tlpControls.SuspendLayout()
        Me.grpAlarm.SuspendLayout()
        Me.tlpAlarm.SuspendLayout()
        Me.grpFault.SuspendLayout()
        Me.tlpFault.SuspendLayout()
        Me.SuspendLayout()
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
        Me.tlpCentre.Size = New System.Drawing.Size(639, 313)
        Me.tlpCentre.TabIndex = 21
        Me.tlpRamp.AutoSize = True
        Me.tlpRamp.ColumnCount = 1
        Me.tlpRamp.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpRamp.Controls.Add(Me.tlpControls, 0, 1)
        Me.tlpRamp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpRamp.Location = New System.Drawing.Point(76, 3)
        Me.tlpRamp.Name = "tlpRamp"
        Me.tlpRamp.RowCount = 2
        Me.tlpRamp.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpRamp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpRamp.Size = New System.Drawing.Size(487, 307)
        Me.tlpRamp.TabIndex = 19
        Me.tlpControls.AutoSize = True
        Me.tlpControls.ColumnCount = 3
        Me.tlpControls.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tlpControls.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tlpControls.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpControls.Controls.Add(Me.btnCancel, 2, 0)
        Me.tlpControls.Controls.Add(Me.grpAlarm, 0, 0)
        Me.tlpControls.Controls.Add(Me.grpFault, 1, 0)
        Me.tlpControls.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpControls.Location = New System.Drawing.Point(3, 3)
        Me.tlpControls.Name = "tlpControls"
        Me.tlpControls.RowCount = 1
        Me.tlpControls.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpControls.Size = New System.Drawing.Size(481, 301)
        Me.tlpControls.TabIndex = 19
        Me.btnCancel.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCancel.AutosizeWidthOnText = False
        Me.btnCancel.BackColor = System.Drawing.Color.Transparent
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnCancel.Flash = False
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnCancel.Identifier = "Finish"
        Me.btnCancel.Image = Nothing
        Me.btnCancel.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.btnCancel.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.btnCancel.Location = New System.Drawing.Point(403, 273)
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
        Me.grpAlarm.Collapsable = False
        Me.grpAlarm.Collapsed = False
        Me.grpAlarm.Controls.Add(Me.tlpAlarm)
        Me.grpAlarm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpAlarm.Identifier = "RelayAlarm"
        Me.grpAlarm.ListStyle = False
        Me.grpAlarm.Location = New System.Drawing.Point(3, 3)
        Me.grpAlarm.Name = "grpAlarm"
        Me.grpAlarm.Prefix = Nothing
        Me.grpAlarm.Size = New System.Drawing.Size(194, 295)
        Me.grpAlarm.Suffix = Nothing
        Me.grpAlarm.TabIndex = 19
        Me.grpAlarm.TabStop = False
        Me.grpAlarm.Text = "Alarm Relays"
        Me.tlpAlarm.ColumnCount = 1
        Me.tlpAlarm.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpAlarm.Controls.Add(Me.btnAlarmBothOn, 0, 4)
        Me.tlpAlarm.Controls.Add(Me.btnAlarmTwo, 0, 3)
        Me.tlpAlarm.Controls.Add(Me.btnAlarmOne, 0, 2)
        Me.tlpAlarm.Controls.Add(Me.btnAlarmBothOff, 0, 1)
        Me.tlpAlarm.Controls.Add(Me.lblAlarmInfo, 0, 0)
        Me.tlpAlarm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpAlarm.Location = New System.Drawing.Point(3, 18)
        Me.tlpAlarm.Name = "tlpAlarm"
        Me.tlpAlarm.RowCount = 6
        Me.tlpAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpAlarm.Size = New System.Drawing.Size(188, 274)
        Me.tlpAlarm.TabIndex = 0
        Me.btnAlarmBothOn.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnAlarmBothOn.AutosizeWidthOnText = False
        Me.btnAlarmBothOn.BackColor = System.Drawing.Color.Transparent
        Me.btnAlarmBothOn.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAlarmBothOn.Flash = False
        Me.btnAlarmBothOn.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnAlarmBothOn.Identifier = "RelayBothOn"
        Me.btnAlarmBothOn.Image = Nothing
        Me.btnAlarmBothOn.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.btnAlarmBothOn.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.btnAlarmBothOn.Location = New System.Drawing.Point(56, 142)
        Me.btnAlarmBothOn.MenuStyle = False
        Me.btnAlarmBothOn.MinimumAutosizeWidth = 20
        Me.btnAlarmBothOn.Name = "btnAlarmBothOn"
        Me.btnAlarmBothOn.PadAutosizeWidth = 5
        Me.btnAlarmBothOn.Prefix = Nothing
        Me.btnAlarmBothOn.Selected = False
        Me.btnAlarmBothOn.Size = New System.Drawing.Size(75, 25)
        Me.btnAlarmBothOn.Suffix = Nothing
        Me.btnAlarmBothOn.TabIndex = 22
        Me.btnAlarmBothOn.Text = "Both On"
        Me.btnAlarmBothOn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAlarmTwo.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnAlarmTwo.AutosizeWidthOnText = False
        Me.btnAlarmTwo.BackColor = System.Drawing.Color.Transparent
        Me.btnAlarmTwo.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAlarmTwo.Flash = False
        Me.btnAlarmTwo.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnAlarmTwo.Identifier = "RelayTwoOnly"
        Me.btnAlarmTwo.Image = Nothing
        Me.btnAlarmTwo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.btnAlarmTwo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.btnAlarmTwo.Location = New System.Drawing.Point(56, 111)
        Me.btnAlarmTwo.MenuStyle = False
        Me.btnAlarmTwo.MinimumAutosizeWidth = 20
        Me.btnAlarmTwo.Name = "btnAlarmTwo"
        Me.btnAlarmTwo.PadAutosizeWidth = 5
        Me.btnAlarmTwo.Prefix = Nothing
        Me.btnAlarmTwo.Selected = False
        Me.btnAlarmTwo.Size = New System.Drawing.Size(75, 25)
        Me.btnAlarmTwo.Suffix = Nothing
        Me.btnAlarmTwo.TabIndex = 21
        Me.btnAlarmTwo.Text = "Two Only"
        Me.btnAlarmTwo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAlarmOne.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnAlarmOne.AutosizeWidthOnText = False
        Me.btnAlarmOne.BackColor = System.Drawing.Color.Transparent
        Me.btnAlarmOne.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAlarmOne.Flash = False
        Me.btnAlarmOne.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnAlarmOne.Identifier = "RelayOneOnly"
        Me.btnAlarmOne.Image = Nothing
        Me.btnAlarmOne.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.btnAlarmOne.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.btnAlarmOne.Location = New System.Drawing.Point(56, 80)
        Me.btnAlarmOne.MenuStyle = False
        Me.btnAlarmOne.MinimumAutosizeWidth = 20
        Me.btnAlarmOne.Name = "btnAlarmOne"
        Me.btnAlarmOne.PadAutosizeWidth = 5
        Me.btnAlarmOne.Prefix = Nothing
        Me.btnAlarmOne.Selected = False
        Me.btnAlarmOne.Size = New System.Drawing.Size(75, 25)
        Me.btnAlarmOne.Suffix = Nothing
        Me.btnAlarmOne.TabIndex = 20
        Me.btnAlarmOne.Text = "One Only"
        Me.btnAlarmOne.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnAlarmBothOff.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnAlarmBothOff.AutosizeWidthOnText = False
        Me.btnAlarmBothOff.BackColor = System.Drawing.Color.Transparent
        Me.btnAlarmBothOff.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnAlarmBothOff.Flash = False
        Me.btnAlarmBothOff.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnAlarmBothOff.Identifier = "RelayBothOff"
        Me.btnAlarmBothOff.Image = Nothing
        Me.btnAlarmBothOff.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.btnAlarmBothOff.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.btnAlarmBothOff.Location = New System.Drawing.Point(56, 49)
        Me.btnAlarmBothOff.MenuStyle = False
        Me.btnAlarmBothOff.MinimumAutosizeWidth = 20
        Me.btnAlarmBothOff.Name = "btnAlarmBothOff"
        Me.btnAlarmBothOff.PadAutosizeWidth = 5
        Me.btnAlarmBothOff.Prefix = Nothing
        Me.btnAlarmBothOff.Selected = False
        Me.btnAlarmBothOff.Size = New System.Drawing.Size(75, 25)
        Me.btnAlarmBothOff.Suffix = Nothing
        Me.btnAlarmBothOff.TabIndex = 19
        Me.btnAlarmBothOff.Text = "Both Off"
        Me.btnAlarmBothOff.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblAlarmInfo.AutoSize = True
        Me.lblAlarmInfo.Identifier = "RelayAlarmInfo"
        Me.lblAlarmInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblAlarmInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblAlarmInfo.Location = New System.Drawing.Point(10, 10)
        Me.lblAlarmInfo.Margin = New System.Windows.Forms.Padding(10)
        Me.lblAlarmInfo.Name = "lblAlarmInfo"
        Me.lblAlarmInfo.OverrideColor = True
        Me.lblAlarmInfo.Prefix = Nothing
        Me.lblAlarmInfo.Size = New System.Drawing.Size(168, 26)
        Me.lblAlarmInfo.Suffix = Nothing
        Me.lblAlarmInfo.TabIndex = 0
        Me.lblAlarmInfo.Text = "Select the alarm relay state you wish to place the device into:"
        Me.grpFault.Collapsable = False
        Me.grpFault.Collapsed = False
        Me.grpFault.Controls.Add(Me.tlpFault)
        Me.grpFault.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpFault.Identifier = "RelayFault"
        Me.grpFault.ListStyle = False
        Me.grpFault.Location = New System.Drawing.Point(203, 3)
        Me.grpFault.Name = "grpFault"
        Me.grpFault.Prefix = Nothing
        Me.grpFault.Size = New System.Drawing.Size(194, 295)
        Me.grpFault.Suffix = Nothing
        Me.grpFault.TabIndex = 20
        Me.grpFault.TabStop = False
        Me.grpFault.Text = "Fault Relay"
        Me.tlpFault.ColumnCount = 1
        Me.tlpFault.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpFault.Controls.Add(Me.btnFaultOn, 0, 2)
        Me.tlpFault.Controls.Add(Me.btnFaultOff, 0, 1)
        Me.tlpFault.Controls.Add(Me.lblFaultInfo, 0, 0)
        Me.tlpFault.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpFault.Location = New System.Drawing.Point(3, 18)
        Me.tlpFault.Name = "tlpFault"
        Me.tlpFault.RowCount = 4
        Me.tlpFault.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpFault.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpFault.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpFault.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpFault.Size = New System.Drawing.Size(188, 274)
        Me.tlpFault.TabIndex = 0
        Me.btnFaultOn.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnFaultOn.AutosizeWidthOnText = False
        Me.btnFaultOn.BackColor = System.Drawing.Color.Transparent
        Me.btnFaultOn.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnFaultOn.Flash = False
        Me.btnFaultOn.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnFaultOn.Identifier = "On"
        Me.btnFaultOn.Image = Nothing
        Me.btnFaultOn.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.btnFaultOn.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.btnFaultOn.Location = New System.Drawing.Point(56, 80)
        Me.btnFaultOn.MenuStyle = False
        Me.btnFaultOn.MinimumAutosizeWidth = 20
        Me.btnFaultOn.Name = "btnFaultOn"
        Me.btnFaultOn.PadAutosizeWidth = 5
        Me.btnFaultOn.Prefix = Nothing
        Me.btnFaultOn.Selected = False
        Me.btnFaultOn.Size = New System.Drawing.Size(75, 25)
        Me.btnFaultOn.Suffix = Nothing
        Me.btnFaultOn.TabIndex = 20
        Me.btnFaultOn.Text = "On"
        Me.btnFaultOn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnFaultOff.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnFaultOff.AutosizeWidthOnText = False
        Me.btnFaultOff.BackColor = System.Drawing.Color.Transparent
        Me.btnFaultOff.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnFaultOff.Flash = False
        Me.btnFaultOff.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnFaultOff.Identifier = "Off"
        Me.btnFaultOff.Image = Nothing
        Me.btnFaultOff.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.btnFaultOff.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.btnFaultOff.Location = New System.Drawing.Point(56, 49)
        Me.btnFaultOff.MenuStyle = False
        Me.btnFaultOff.MinimumAutosizeWidth = 20
        Me.btnFaultOff.Name = "btnFaultOff"
        Me.btnFaultOff.PadAutosizeWidth = 5
        Me.btnFaultOff.Prefix = Nothing
        Me.btnFaultOff.Selected = False
        Me.btnFaultOff.Size = New System.Drawing.Size(75, 25)
        Me.btnFaultOff.Suffix = Nothing
        Me.btnFaultOff.TabIndex = 19
        Me.btnFaultOff.Text = "Off"
        Me.btnFaultOff.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblFaultInfo.AutoSize = True
        Me.lblFaultInfo.Identifier = "RelayFaultInfo"
        Me.lblFaultInfo.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblFaultInfo.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblFaultInfo.Location = New System.Drawing.Point(10, 10)
        Me.lblFaultInfo.Margin = New System.Windows.Forms.Padding(10)
        Me.lblFaultInfo.Name = "lblFaultInfo"
        Me.lblFaultInfo.OverrideColor = True
        Me.lblFaultInfo.Prefix = Nothing
        Me.lblFaultInfo.Size = New System.Drawing.Size(164, 26)
        Me.lblFaultInfo.Suffix = Nothing
        Me.lblFaultInfo.TabIndex = 0
        Me.lblFaultInfo.Text = "Select the fault relay state you wish to place the device into:"
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpCentre)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.Name = "RelayControl"
        Me.Size = New System.Drawing.Size(639, 313)
        Me.tlpCentre.ResumeLayout(False)
        Me.tlpCentre.PerformLayout()
        Me.tlpRamp.ResumeLayout(False)
        Me.tlpRamp.PerformLayout()
        Me.tlpControls.ResumeLayout(False)
        Me.grpAlarm.ResumeLayout(False)
        Me.tlpAlarm.ResumeLayout(False)
        Me.tlpAlarm.PerformLayout()
        Me.grpFault.ResumeLayout(False)
        Me.tlpFault.ResumeLayout(False)
        Me.tlpFault.PerformLayout()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents tlpCentre As Renriren.Controls.TableLayoutPanel
    Friend WithEvents btnCancel As Renriren.Controls.Button
    Friend WithEvents tlpRamp As Renriren.Controls.TableLayoutPanel
    Friend WithEvents tlpControls As Renriren.Controls.TableLayoutPanel
    Friend WithEvents grpAlarm As Renriren.Controls.GroupBox
    Friend WithEvents tlpAlarm As Renriren.Controls.TableLayoutPanel
    Friend WithEvents btnAlarmBothOn As Renriren.Controls.Button
    Friend WithEvents btnAlarmTwo As Renriren.Controls.Button
    Friend WithEvents btnAlarmOne As Renriren.Controls.Button
    Friend WithEvents btnAlarmBothOff As Renriren.Controls.Button
    Friend WithEvents lblAlarmInfo As Renriren.Controls.Label
    Friend WithEvents grpFault As Renriren.Controls.GroupBox
    Friend WithEvents tlpFault As Renriren.Controls.TableLayoutPanel
    Friend WithEvents btnFaultOn As Renriren.Controls.Button
    Friend WithEvents btnFaultOff As Renriren.Controls.Button
    Friend WithEvents lblFaultInfo As Renriren.Controls.Label
    Friend WithEvents bgwData As System.ComponentModel.BackgroundWorker
    Friend WithEvents bgwCancel As System.ComponentModel.BackgroundWorker
End Class
