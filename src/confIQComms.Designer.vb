<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class confIQComms
  Inherits Renriren.Controls.ConfigSection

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
    Me.tlpConfig = New Renriren.Controls.TableLayoutPanel()
    Me.lblModbus = New Renriren.Controls.Label()
    Me.lblHART = New Renriren.Controls.Label()
    Me.lblMBAddress = New Renriren.Controls.Label()
    Me.lblBaudRate = New Renriren.Controls.Label()
    Me.lblDelay = New Renriren.Controls.Label()
    Me.lblHARTAddress = New Renriren.Controls.Label()
    Me.lblHARTLoop = New Renriren.Controls.Label()
    Me.nudMBAddress = New Renriren.Controls.NumericUpDown()
    Me.cmbBaudRate = New Renriren.Controls.ComboBox()
    Me.nudDelay = New Renriren.Controls.NumericUpDown()
    Me.nudHARTAddress = New Renriren.Controls.NumericUpDown()
    Me.cmbLoopMode = New Renriren.Controls.ComboBox()
    Me.lblUnit = New Renriren.Controls.Label()
    Me.tlpConfig.SuspendLayout()
    CType(Me.nudMBAddress, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.nudDelay, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.nudHARTAddress, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'tlpConfig
    '
    Me.tlpConfig.AutoSize = True
    Me.tlpConfig.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.tlpConfig.ColumnCount = 5
    Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
    Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
    Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
    Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
    Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.tlpConfig.Controls.Add(Me.lblModbus, 1, 0)
    Me.tlpConfig.Controls.Add(Me.lblHART, 3, 0)
    Me.tlpConfig.Controls.Add(Me.lblMBAddress, 0, 1)
    Me.tlpConfig.Controls.Add(Me.lblBaudRate, 0, 2)
    Me.tlpConfig.Controls.Add(Me.lblDelay, 0, 4)
    Me.tlpConfig.Controls.Add(Me.lblHARTAddress, 2, 1)
    Me.tlpConfig.Controls.Add(Me.lblHARTLoop, 2, 2)
    Me.tlpConfig.Controls.Add(Me.nudMBAddress, 1, 1)
    Me.tlpConfig.Controls.Add(Me.cmbBaudRate, 1, 2)
    Me.tlpConfig.Controls.Add(Me.nudDelay, 1, 4)
    Me.tlpConfig.Controls.Add(Me.nudHARTAddress, 3, 1)
    Me.tlpConfig.Controls.Add(Me.cmbLoopMode, 3, 2)
    Me.tlpConfig.Controls.Add(Me.lblUnit, 2, 4)
    Me.tlpConfig.Font = New System.Drawing.Font("Segoe UI", 8.0!)
    Me.tlpConfig.Location = New System.Drawing.Point(160, 10)
    Me.tlpConfig.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
    Me.tlpConfig.Name = "tlpConfig"
    Me.tlpConfig.RowCount = 5
    Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
    Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
    Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
    Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
    Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
    Me.tlpConfig.Size = New System.Drawing.Size(556, 98)
    Me.tlpConfig.TabIndex = 0
    '
    'lblModbus
    '
    Me.lblModbus.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.lblModbus.AutoSize = True
    Me.lblModbus.Identifier = "Modbus"
    Me.lblModbus.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
    Me.lblModbus.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Dependent
    Me.lblModbus.Location = New System.Drawing.Point(238, 0)
    Me.lblModbus.Name = "lblModbus"
    Me.lblModbus.OverrideColor = True
    Me.lblModbus.Prefix = Nothing
    Me.lblModbus.Size = New System.Drawing.Size(50, 13)
    Me.lblModbus.Suffix = Nothing
    Me.lblModbus.TabIndex = 0
    Me.lblModbus.Text = "Modbus"
    '
    'lblHART
    '
    Me.lblHART.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.lblHART.AutoSize = True
    Me.lblHART.Identifier = "HART"
    Me.lblHART.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
    Me.lblHART.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Dependent
    Me.lblHART.Location = New System.Drawing.Point(475, 0)
    Me.lblHART.Name = "lblHART"
    Me.lblHART.OverrideColor = True
    Me.lblHART.Prefix = Nothing
    Me.lblHART.Size = New System.Drawing.Size(34, 13)
    Me.lblHART.Suffix = Nothing
    Me.lblHART.TabIndex = 1
    Me.lblHART.Text = "HART"
    '
    'lblMBAddress
    '
    Me.lblMBAddress.Anchor = System.Windows.Forms.AnchorStyles.Right
    Me.lblMBAddress.AutoSize = True
    Me.lblMBAddress.Identifier = "Address"
    Me.lblMBAddress.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
    Me.lblMBAddress.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Dependent
    Me.lblMBAddress.Location = New System.Drawing.Point(149, 20)
    Me.lblMBAddress.Name = "lblMBAddress"
    Me.lblMBAddress.OverrideColor = True
    Me.lblMBAddress.Prefix = Nothing
    Me.lblMBAddress.Size = New System.Drawing.Size(48, 13)
    Me.lblMBAddress.Suffix = Nothing
    Me.lblMBAddress.TabIndex = 2
    Me.lblMBAddress.Text = "Address"
    '
    'lblBaudRate
    '
    Me.lblBaudRate.Anchor = System.Windows.Forms.AnchorStyles.Right
    Me.lblBaudRate.AutoSize = True
    Me.lblBaudRate.Identifier = "BaudRate"
    Me.lblBaudRate.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
    Me.lblBaudRate.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Dependent
    Me.lblBaudRate.Location = New System.Drawing.Point(137, 49)
    Me.lblBaudRate.Name = "lblBaudRate"
    Me.lblBaudRate.OverrideColor = True
    Me.lblBaudRate.Prefix = Nothing
    Me.lblBaudRate.Size = New System.Drawing.Size(60, 13)
    Me.lblBaudRate.Suffix = Nothing
    Me.lblBaudRate.TabIndex = 3
    Me.lblBaudRate.Text = "Baud Rate"
    '
    'lblDelay
    '
    Me.lblDelay.Anchor = System.Windows.Forms.AnchorStyles.Right
    Me.lblDelay.AutoSize = True
    Me.lblDelay.Identifier = "MessageDelay"
    Me.lblDelay.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
    Me.lblDelay.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Dependent
    Me.lblDelay.Location = New System.Drawing.Point(114, 77)
    Me.lblDelay.Name = "lblDelay"
    Me.lblDelay.OverrideColor = True
    Me.lblDelay.Prefix = Nothing
    Me.lblDelay.Size = New System.Drawing.Size(83, 13)
    Me.lblDelay.Suffix = Nothing
    Me.lblDelay.TabIndex = 5
    Me.lblDelay.Text = "Message Delay"
    '
    'lblHARTAddress
    '
    Me.lblHARTAddress.Anchor = System.Windows.Forms.AnchorStyles.Right
    Me.lblHARTAddress.AutoSize = True
    Me.lblHARTAddress.Identifier = "Address"
    Me.lblHARTAddress.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
    Me.lblHARTAddress.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Dependent
    Me.lblHARTAddress.Location = New System.Drawing.Point(348, 20)
    Me.lblHARTAddress.Name = "lblHARTAddress"
    Me.lblHARTAddress.OverrideColor = True
    Me.lblHARTAddress.Padding = New System.Windows.Forms.Padding(30, 0, 0, 0)
    Me.lblHARTAddress.Prefix = Nothing
    Me.lblHARTAddress.Size = New System.Drawing.Size(78, 13)
    Me.lblHARTAddress.Suffix = Nothing
    Me.lblHARTAddress.TabIndex = 6
    Me.lblHARTAddress.Text = "Address"
    '
    'lblHARTLoop
    '
    Me.lblHARTLoop.Anchor = System.Windows.Forms.AnchorStyles.Right
    Me.lblHARTLoop.AutoSize = True
    Me.lblHARTLoop.Identifier = "LoopMode"
    Me.lblHARTLoop.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
    Me.lblHARTLoop.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Dependent
    Me.lblHARTLoop.Location = New System.Drawing.Point(330, 49)
    Me.lblHARTLoop.Name = "lblHARTLoop"
    Me.lblHARTLoop.OverrideColor = True
    Me.lblHARTLoop.Padding = New System.Windows.Forms.Padding(30, 0, 0, 0)
    Me.lblHARTLoop.Prefix = Nothing
    Me.lblHARTLoop.Size = New System.Drawing.Size(96, 13)
    Me.lblHARTLoop.Suffix = Nothing
    Me.lblHARTLoop.TabIndex = 7
    Me.lblHARTLoop.Text = "Loop Mode"
    '
    'nudMBAddress
    '
    Me.nudMBAddress.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.nudMBAddress.BackColor = System.Drawing.Color.WhiteSmoke
    Me.nudMBAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.nudMBAddress.ForeColor = System.Drawing.Color.Black
    Me.nudMBAddress.InError = False
    Me.nudMBAddress.IsChanged = False
    Me.nudMBAddress.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.ReadOnly
    Me.nudMBAddress.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Dependent
    Me.nudMBAddress.Location = New System.Drawing.Point(203, 16)
    Me.nudMBAddress.Maximum = New Decimal(New Integer() {247, 0, 0, 0})
    Me.nudMBAddress.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
    Me.nudMBAddress.Name = "nudMBAddress"
    Me.nudMBAddress.Size = New System.Drawing.Size(120, 22)
    Me.nudMBAddress.TabIndex = 8
    Me.nudMBAddress.UnitString = ""
    Me.nudMBAddress.Value = New Decimal(New Integer() {1, 0, 0, 0})
    '
    'cmbBaudRate
    '
    Me.cmbBaudRate.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.cmbBaudRate.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
    Me.cmbBaudRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cmbBaudRate.FormattingEnabled = True
    Me.cmbBaudRate.IsChanged = False
    Me.cmbBaudRate.Items.AddRange(New Object() {"9600", "14400", "19200", "28800", "38400"})
    Me.cmbBaudRate.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.ReadOnly
    Me.cmbBaudRate.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Independent
    Me.cmbBaudRate.Location = New System.Drawing.Point(203, 44)
    Me.cmbBaudRate.Name = "cmbBaudRate"
    Me.cmbBaudRate.Size = New System.Drawing.Size(121, 23)
    Me.cmbBaudRate.TabIndex = 9
    Me.cmbBaudRate.TextInputIsAllowed = False
    '
    'nudDelay
    '
    Me.nudDelay.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.nudDelay.BackColor = System.Drawing.Color.WhiteSmoke
    Me.nudDelay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.nudDelay.ForeColor = System.Drawing.Color.Black
    Me.nudDelay.InError = False
    Me.nudDelay.IsChanged = False
    Me.nudDelay.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.ReadOnly
    Me.nudDelay.LicenseType = Renriren.Controls.LicenseManager.LicenseType.PM
    Me.nudDelay.Location = New System.Drawing.Point(203, 73)
    Me.nudDelay.Name = "nudDelay"
    Me.nudDelay.Size = New System.Drawing.Size(120, 22)
    Me.nudDelay.TabIndex = 11
    Me.nudDelay.UnitString = ""
    Me.nudDelay.Value = New Decimal(New Integer() {0, 0, 0, 0})
    '
    'nudHARTAddress
    '
    Me.nudHARTAddress.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.nudHARTAddress.BackColor = System.Drawing.Color.WhiteSmoke
    Me.nudHARTAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.nudHARTAddress.ForeColor = System.Drawing.Color.Black
    Me.nudHARTAddress.InError = False
    Me.nudHARTAddress.IsChanged = False
    Me.nudHARTAddress.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.ReadOnly
    Me.nudHARTAddress.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Dependent
    Me.nudHARTAddress.Location = New System.Drawing.Point(432, 16)
    Me.nudHARTAddress.Maximum = New Decimal(New Integer() {63, 0, 0, 0})
    Me.nudHARTAddress.Name = "nudHARTAddress"
    Me.nudHARTAddress.Size = New System.Drawing.Size(120, 22)
    Me.nudHARTAddress.TabIndex = 12
    Me.nudHARTAddress.UnitString = ""
    Me.nudHARTAddress.Value = New Decimal(New Integer() {0, 0, 0, 0})
    '
    'cmbLoopMode
    '
    Me.cmbLoopMode.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.cmbLoopMode.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
    Me.cmbLoopMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cmbLoopMode.FormattingEnabled = True
    Me.cmbLoopMode.IsChanged = False
    Me.cmbLoopMode.Items.AddRange(New Object() {"Disabled", "Enabled"})
    Me.cmbLoopMode.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.ReadOnly
    Me.cmbLoopMode.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Dependent
    Me.cmbLoopMode.Location = New System.Drawing.Point(432, 44)
    Me.cmbLoopMode.Name = "cmbLoopMode"
    Me.cmbLoopMode.Size = New System.Drawing.Size(121, 23)
    Me.cmbLoopMode.TabIndex = 13
    Me.cmbLoopMode.TextInputIsAllowed = False
    '
    'lblUnit
    '
    Me.lblUnit.Anchor = System.Windows.Forms.AnchorStyles.Left
    Me.lblUnit.AutoSize = True
    Me.lblUnit.Identifier = "UnitMilliseconds"
    Me.lblUnit.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
    Me.lblUnit.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Dependent
    Me.lblUnit.Location = New System.Drawing.Point(327, 77)
    Me.lblUnit.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
    Me.lblUnit.Name = "lblUnit"
    Me.lblUnit.OverrideColor = True
    Me.lblUnit.Prefix = Nothing
    Me.lblUnit.Size = New System.Drawing.Size(34, 13)
    Me.lblUnit.Suffix = Nothing
    Me.lblUnit.TabIndex = 14
    Me.lblUnit.Text = "[unit]"
    '
    'confIQComms
    '
    Me.Controls.Add(Me.tlpConfig)
    Me.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
    Me.Identifier = "Communications"
    Me.Margin = New System.Windows.Forms.Padding(4)
    Me.Name = "confIQComms"
    Me.Size = New System.Drawing.Size(846, 128)
    Me.tlpConfig.ResumeLayout(False)
    Me.tlpConfig.PerformLayout()
    CType(Me.nudMBAddress, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.nudDelay, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.nudHARTAddress, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub

  Friend WithEvents tlpConfig As Renriren.Controls.TableLayoutPanel
  Friend WithEvents lblModbus As Renriren.Controls.Label
  Friend WithEvents lblHART As Renriren.Controls.Label
  Friend WithEvents lblMBAddress As Renriren.Controls.Label
  Friend WithEvents lblBaudRate As Renriren.Controls.Label
  Friend WithEvents lblDelay As Renriren.Controls.Label
  Friend WithEvents lblHARTAddress As Renriren.Controls.Label
  Friend WithEvents lblHARTLoop As Renriren.Controls.Label
  Friend WithEvents nudMBAddress As Renriren.Controls.NumericUpDown
  Friend WithEvents cmbBaudRate As Renriren.Controls.ComboBox
  Friend WithEvents nudDelay As Renriren.Controls.NumericUpDown
  Friend WithEvents nudHARTAddress As Renriren.Controls.NumericUpDown
  Friend WithEvents cmbLoopMode As Renriren.Controls.ComboBox
  Friend WithEvents lblUnit As Renriren.Controls.Label

End Class
