<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class confIRxxAlarm
	Inherits Crowcon.Controls.ConfigSection

	'UserControl overrides dispose to clean up the component list.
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

	Friend WithEvents tlpAlarm As Crowcon.Controls.TableLayoutPanel
	Friend WithEvents lblAlarm1 As Crowcon.Controls.Label
	Friend WithEvents lblAlarm2 As Crowcon.Controls.Label
	Friend WithEvents nudOnThresh1 As Crowcon.Controls.NumericUpDown
	Friend WithEvents lblAlarm3 As Crowcon.Controls.Label
	Friend WithEvents nudOnThresh2 As Crowcon.Controls.NumericUpDown
	Friend WithEvents nudOnThresh3 As Crowcon.Controls.NumericUpDown

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<Global.System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
		Me.tlpAlarm = New Crowcon.Controls.TableLayoutPanel()
		Me.nudOnThresh1 = New Crowcon.Controls.NumericUpDown()
		Me.lblAlarm1 = New Crowcon.Controls.Label()
		Me.lblAlarm2 = New Crowcon.Controls.Label()
		Me.lblAlarm3 = New Crowcon.Controls.Label()
		Me.nudOnThresh2 = New Crowcon.Controls.NumericUpDown()
		Me.nudOnThresh3 = New Crowcon.Controls.NumericUpDown()
		Me.tlpAlarm.SuspendLayout()
		CType(Me.nudOnThresh1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.nudOnThresh2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.nudOnThresh3, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'tlpAlarm
		'
		Me.tlpAlarm.AutoSize = True
		Me.tlpAlarm.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.tlpAlarm.ColumnCount = 2
		Me.tlpAlarm.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
		Me.tlpAlarm.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
		Me.tlpAlarm.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
		Me.tlpAlarm.Controls.Add(Me.nudOnThresh1, 1, 0)
		Me.tlpAlarm.Controls.Add(Me.lblAlarm1, 0, 0)
		Me.tlpAlarm.Controls.Add(Me.lblAlarm2, 0, 1)
		Me.tlpAlarm.Controls.Add(Me.lblAlarm3, 0, 2)
		Me.tlpAlarm.Controls.Add(Me.nudOnThresh2, 1, 1)
		Me.tlpAlarm.Controls.Add(Me.nudOnThresh3, 1, 2)
		Me.tlpAlarm.Font = New System.Drawing.Font("Segoe UI", 8.0!)
		Me.tlpAlarm.Location = New System.Drawing.Point(160, 10)
		Me.tlpAlarm.Name = "tlpAlarm"
		Me.tlpAlarm.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
		Me.tlpAlarm.RowCount = 3
		Me.tlpAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle())
		Me.tlpAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle())
		Me.tlpAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle())
		Me.tlpAlarm.Size = New System.Drawing.Size(370, 84)
		Me.tlpAlarm.TabIndex = 0
		'
		'nudOnThresh1
		'
		Me.nudOnThresh1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.nudOnThresh1.BackColor = System.Drawing.Color.WhiteSmoke
		Me.nudOnThresh1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.nudOnThresh1.Font = New System.Drawing.Font("Segoe UI", 8.0!)
		Me.nudOnThresh1.ForeColor = System.Drawing.Color.Black
		Me.nudOnThresh1.InError = False
		Me.nudOnThresh1.IsChanged = False
		Me.nudOnThresh1.LicenseAction = CType(0, Crowcon.Controls.LicenseManager.LicenseAction)
		Me.nudOnThresh1.LicenseType = CType(0, Crowcon.Controls.LicenseManager.LicenseType)
		Me.nudOnThresh1.Location = New System.Drawing.Point(213, 3)
		Me.nudOnThresh1.Name = "nudOnThresh1"
		Me.nudOnThresh1.Size = New System.Drawing.Size(144, 22)
		Me.nudOnThresh1.TabIndex = 9
		Me.nudOnThresh1.UnitString = ""
		Me.nudOnThresh1.Value = New Decimal(New Integer() {0, 0, 0, 0})
		'
		'lblAlarm1
		'
		Me.lblAlarm1.Anchor = System.Windows.Forms.AnchorStyles.Right
		Me.lblAlarm1.AutoSize = True
		Me.lblAlarm1.Font = New System.Drawing.Font("Segoe UI", 8.0!)
		Me.lblAlarm1.Identifier = "Alarm"
		Me.lblAlarm1.LicenseAction = CType(0, Crowcon.Controls.LicenseManager.LicenseAction)
		Me.lblAlarm1.LicenseType = CType(0, Crowcon.Controls.LicenseManager.LicenseType)
		Me.lblAlarm1.Location = New System.Drawing.Point(162, 7)
		Me.lblAlarm1.Margin = New System.Windows.Forms.Padding(30, 0, 3, 0)
		Me.lblAlarm1.Name = "lblAlarm1"
		Me.lblAlarm1.OverrideColor = True
		Me.lblAlarm1.Prefix = Nothing
		Me.lblAlarm1.Size = New System.Drawing.Size(45, 13)
		Me.lblAlarm1.Suffix = " 1"
		Me.lblAlarm1.TabIndex = 0
		Me.lblAlarm1.Text = "Alarm 1"
		'
		'lblAlarm2
		'
		Me.lblAlarm2.Anchor = System.Windows.Forms.AnchorStyles.Right
		Me.lblAlarm2.AutoSize = True
		Me.lblAlarm2.Font = New System.Drawing.Font("Segoe UI", 8.0!)
		Me.lblAlarm2.Identifier = "Alarm"
		Me.lblAlarm2.LicenseAction = CType(0, Crowcon.Controls.LicenseManager.LicenseAction)
		Me.lblAlarm2.LicenseType = CType(0, Crowcon.Controls.LicenseManager.LicenseType)
		Me.lblAlarm2.Location = New System.Drawing.Point(162, 35)
		Me.lblAlarm2.Margin = New System.Windows.Forms.Padding(30, 0, 3, 0)
		Me.lblAlarm2.Name = "lblAlarm2"
		Me.lblAlarm2.OverrideColor = True
		Me.lblAlarm2.Prefix = Nothing
		Me.lblAlarm2.Size = New System.Drawing.Size(45, 13)
		Me.lblAlarm2.Suffix = " 2"
		Me.lblAlarm2.TabIndex = 1
		Me.lblAlarm2.Text = "Alarm 2"
		'
		'lblAlarm3
		'
		Me.lblAlarm3.Anchor = System.Windows.Forms.AnchorStyles.Right
		Me.lblAlarm3.AutoSize = True
		Me.lblAlarm3.Font = New System.Drawing.Font("Segoe UI", 8.0!)
		Me.lblAlarm3.Identifier = "Alarm"
		Me.lblAlarm3.LicenseAction = CType(1, Crowcon.Controls.LicenseManager.LicenseAction)
		Me.lblAlarm3.LicenseType = CType(15, Crowcon.Controls.LicenseManager.LicenseType)
		Me.lblAlarm3.Location = New System.Drawing.Point(162, 63)
		Me.lblAlarm3.Margin = New System.Windows.Forms.Padding(30, 0, 3, 0)
		Me.lblAlarm3.Name = "lblAlarm3"
		Me.lblAlarm3.OverrideColor = True
		Me.lblAlarm3.Prefix = Nothing
		Me.lblAlarm3.Size = New System.Drawing.Size(45, 13)
		Me.lblAlarm3.Suffix = " 3"
		Me.lblAlarm3.TabIndex = 11
		Me.lblAlarm3.Text = "Alarm 3"
		'
		'nudOnThresh2
		'
		Me.nudOnThresh2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.nudOnThresh2.BackColor = System.Drawing.Color.WhiteSmoke
		Me.nudOnThresh2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.nudOnThresh2.Font = New System.Drawing.Font("Segoe UI", 8.0!)
		Me.nudOnThresh2.ForeColor = System.Drawing.Color.Black
		Me.nudOnThresh2.InError = False
		Me.nudOnThresh2.IsChanged = False
		Me.nudOnThresh2.LicenseAction = CType(0, Crowcon.Controls.LicenseManager.LicenseAction)
		Me.nudOnThresh2.LicenseType = CType(0, Crowcon.Controls.LicenseManager.LicenseType)
		Me.nudOnThresh2.Location = New System.Drawing.Point(213, 31)
		Me.nudOnThresh2.Name = "nudOnThresh2"
		Me.nudOnThresh2.Size = New System.Drawing.Size(144, 22)
		Me.nudOnThresh2.TabIndex = 10
		Me.nudOnThresh2.UnitString = ""
		Me.nudOnThresh2.Value = New Decimal(New Integer() {0, 0, 0, 0})
		'
		'nudOnThresh3
		'
		Me.nudOnThresh3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.nudOnThresh3.BackColor = System.Drawing.Color.WhiteSmoke
		Me.nudOnThresh3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.nudOnThresh3.Font = New System.Drawing.Font("Segoe UI", 8.0!)
		Me.nudOnThresh3.ForeColor = System.Drawing.Color.Black
		Me.nudOnThresh3.InError = False
		Me.nudOnThresh3.IsChanged = False
		Me.nudOnThresh3.LicenseAction = CType(1, Crowcon.Controls.LicenseManager.LicenseAction)
		Me.nudOnThresh3.LicenseType = CType(15, Crowcon.Controls.LicenseManager.LicenseType)
		Me.nudOnThresh3.Location = New System.Drawing.Point(213, 59)
		Me.nudOnThresh3.Name = "nudOnThresh3"
		Me.nudOnThresh3.Size = New System.Drawing.Size(144, 22)
		Me.nudOnThresh3.TabIndex = 12
		Me.nudOnThresh3.UnitString = ""
		Me.nudOnThresh3.Value = New Decimal(New Integer() {0, 0, 0, 0})
		'
		'confIRxxAlarm
		'
		Me.Controls.Add(Me.tlpAlarm)
		Me.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
		Me.Identifier = "Alarm"
		Me.Margin = New System.Windows.Forms.Padding(4)
		Me.Name = "confIRxxAlarm"
		Me.Size = New System.Drawing.Size(616, 120)
		Me.tlpAlarm.ResumeLayout(False)
		Me.tlpAlarm.PerformLayout()
		CType(Me.nudOnThresh1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.nudOnThresh2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.nudOnThresh3, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
End Class
