<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class confIRxxAOut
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
        Me.lblSignalRange = New Renriren.Controls.Label()
        Me.nudSignalRange = New Renriren.Controls.NumericUpDown()
        Me.lblOutputLow = New Renriren.Controls.Label()
        Me.nudLower = New Renriren.Controls.NumericUpDown()
        Me.lblOutputHigh = New Renriren.Controls.Label()
        Me.nudUpper = New Renriren.Controls.NumericUpDown()
        Me.lblTimeout = New Renriren.Controls.Label()
        Me.nudTimeout = New Renriren.Controls.NumericUpDown()
        Me.lblObscuration = New Renriren.Controls.Label()
        Me.nudObscuration = New Renriren.Controls.NumericUpDown()
        Me.tlpConfig2 = New Renriren.Controls.TableLayoutPanel()
        Me.lblImodObscurationWarning = New Renriren.Controls.Label()
        Me.lblImodObscurationFault = New Renriren.Controls.Label()
        Me.lblFault = New Renriren.Controls.Label()
        Me.lblWarning = New Renriren.Controls.Label()
        Me.lblInhibit = New Renriren.Controls.Label()
        Me.lblPowerOn = New Renriren.Controls.Label()
        Me.nudFault = New Renriren.Controls.NumericUpDown()
        Me.nudWarning = New Renriren.Controls.NumericUpDown()
        Me.nudInhibit = New Renriren.Controls.NumericUpDown()
        Me.nudPowerOn = New Renriren.Controls.NumericUpDown()
        Me.nudImodObsWarning = New Renriren.Controls.NumericUpDown()
        Me.nudImodObsFault = New Renriren.Controls.NumericUpDown()
        Me.tlpConfig.SuspendLayout()
        CType(Me.nudSignalRange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLower, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudUpper, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTimeout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudObscuration, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpConfig2.SuspendLayout()
        CType(Me.nudFault, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudInhibit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPowerOn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudImodObsWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudImodObsFault, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpConfig
        '
        Me.tlpConfig.AutoSize = True
        Me.tlpConfig.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpConfig.ColumnCount = 2
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpConfig.Controls.Add(Me.lblSignalRange, 0, 0)
        Me.tlpConfig.Controls.Add(Me.nudSignalRange, 1, 0)
        Me.tlpConfig.Controls.Add(Me.lblOutputLow, 0, 1)
        Me.tlpConfig.Controls.Add(Me.nudLower, 1, 1)
        Me.tlpConfig.Controls.Add(Me.lblOutputHigh, 0, 2)
        Me.tlpConfig.Controls.Add(Me.nudUpper, 1, 2)
        Me.tlpConfig.Controls.Add(Me.lblTimeout, 0, 3)
        Me.tlpConfig.Controls.Add(Me.nudTimeout, 1, 3)
        Me.tlpConfig.Controls.Add(Me.lblObscuration, 0, 4)
        Me.tlpConfig.Controls.Add(Me.nudObscuration, 1, 4)
        Me.tlpConfig.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.tlpConfig.Location = New System.Drawing.Point(160, 10)
        Me.tlpConfig.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.tlpConfig.Name = "tlpConfig"
        Me.tlpConfig.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tlpConfig.RowCount = 5
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.Size = New System.Drawing.Size(370, 140)
        Me.tlpConfig.TabIndex = 0
        '
        'lblSignalRange
        '
        Me.lblSignalRange.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblSignalRange.AutoSize = True
        Me.lblSignalRange.Identifier = "SignalRange"
        Me.lblSignalRange.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.AllowAlways
        Me.lblSignalRange.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblSignalRange.Location = New System.Drawing.Point(132, 7)
        Me.lblSignalRange.Margin = New System.Windows.Forms.Padding(10, 0, 3, 0)
        Me.lblSignalRange.Name = "lblSignalRange"
        Me.lblSignalRange.OverrideColor = True
        Me.lblSignalRange.Prefix = Nothing
        Me.lblSignalRange.Size = New System.Drawing.Size(75, 13)
        Me.lblSignalRange.Suffix = Nothing
        Me.lblSignalRange.TabIndex = 0
        Me.lblSignalRange.Text = "Signal Range"
        '
        'nudSignalRange
        '
        Me.nudSignalRange.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudSignalRange.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudSignalRange.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudSignalRange.ForeColor = System.Drawing.Color.Black
        Me.nudSignalRange.InError = False
        Me.nudSignalRange.IsChanged = False
        Me.nudSignalRange.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.AllowAlways
        Me.nudSignalRange.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.nudSignalRange.Location = New System.Drawing.Point(213, 3)
        Me.nudSignalRange.Name = "nudSignalRange"
        Me.nudSignalRange.Size = New System.Drawing.Size(144, 22)
        Me.nudSignalRange.TabIndex = 20
        Me.nudSignalRange.UnitString = ""
        Me.nudSignalRange.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblOutputLow
        '
        Me.lblOutputLow.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblOutputLow.AutoSize = True
        Me.lblOutputLow.Identifier = "OutputLimitLower"
        Me.lblOutputLow.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.AllowAlways
        Me.lblOutputLow.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblOutputLow.Location = New System.Drawing.Point(101, 35)
        Me.lblOutputLow.Margin = New System.Windows.Forms.Padding(10, 0, 3, 0)
        Me.lblOutputLow.Name = "lblOutputLow"
        Me.lblOutputLow.OverrideColor = True
        Me.lblOutputLow.Prefix = Nothing
        Me.lblOutputLow.Size = New System.Drawing.Size(106, 13)
        Me.lblOutputLow.Suffix = Nothing
        Me.lblOutputLow.TabIndex = 5
        Me.lblOutputLow.Text = "Lower Output Limit"
        '
        'nudLower
        '
        Me.nudLower.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudLower.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudLower.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudLower.DecimalPlaces = 3
        Me.nudLower.ForeColor = System.Drawing.Color.Black
        Me.nudLower.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudLower.InError = False
        Me.nudLower.IsChanged = False
        Me.nudLower.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.AllowAlways
        Me.nudLower.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.nudLower.Location = New System.Drawing.Point(213, 31)
        Me.nudLower.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudLower.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudLower.Name = "nudLower"
        Me.nudLower.Size = New System.Drawing.Size(144, 22)
        Me.nudLower.TabIndex = 21
        Me.nudLower.UnitString = ""
        Me.nudLower.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblOutputHigh
        '
        Me.lblOutputHigh.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblOutputHigh.AutoSize = True
        Me.lblOutputHigh.Identifier = "OutputLimitUpper"
        Me.lblOutputHigh.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.AllowAlways
        Me.lblOutputHigh.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblOutputHigh.Location = New System.Drawing.Point(100, 63)
        Me.lblOutputHigh.Margin = New System.Windows.Forms.Padding(10, 0, 3, 0)
        Me.lblOutputHigh.Name = "lblOutputHigh"
        Me.lblOutputHigh.OverrideColor = True
        Me.lblOutputHigh.Prefix = Nothing
        Me.lblOutputHigh.Size = New System.Drawing.Size(107, 13)
        Me.lblOutputHigh.Suffix = Nothing
        Me.lblOutputHigh.TabIndex = 26
        Me.lblOutputHigh.Text = "Upper Output Limit"
        '
        'nudUpper
        '
        Me.nudUpper.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudUpper.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudUpper.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudUpper.DecimalPlaces = 3
        Me.nudUpper.ForeColor = System.Drawing.Color.Black
        Me.nudUpper.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudUpper.InError = False
        Me.nudUpper.IsChanged = False
        Me.nudUpper.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.AllowAlways
        Me.nudUpper.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.nudUpper.Location = New System.Drawing.Point(213, 59)
        Me.nudUpper.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudUpper.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudUpper.Name = "nudUpper"
        Me.nudUpper.Size = New System.Drawing.Size(144, 22)
        Me.nudUpper.TabIndex = 27
        Me.nudUpper.UnitString = ""
        Me.nudUpper.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblTimeout
        '
        Me.lblTimeout.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTimeout.AutoSize = True
        Me.lblTimeout.Identifier = "OutputHoldTimeout"
        Me.lblTimeout.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.AllowAlways
        Me.lblTimeout.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblTimeout.Location = New System.Drawing.Point(90, 91)
        Me.lblTimeout.Margin = New System.Windows.Forms.Padding(10, 0, 3, 0)
        Me.lblTimeout.Name = "lblTimeout"
        Me.lblTimeout.OverrideColor = True
        Me.lblTimeout.Prefix = Nothing
        Me.lblTimeout.Size = New System.Drawing.Size(117, 13)
        Me.lblTimeout.Suffix = Nothing
        Me.lblTimeout.TabIndex = 28
        Me.lblTimeout.Text = "Output Hold Timeout"
        '
        'nudTimeout
        '
        Me.nudTimeout.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudTimeout.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudTimeout.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudTimeout.DecimalPlaces = 3
        Me.nudTimeout.ForeColor = System.Drawing.Color.Black
        Me.nudTimeout.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudTimeout.InError = False
        Me.nudTimeout.IsChanged = False
        Me.nudTimeout.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.AllowAlways
        Me.nudTimeout.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.nudTimeout.Location = New System.Drawing.Point(213, 87)
        Me.nudTimeout.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudTimeout.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudTimeout.Name = "nudTimeout"
        Me.nudTimeout.Size = New System.Drawing.Size(144, 22)
        Me.nudTimeout.TabIndex = 29
        Me.nudTimeout.UnitString = ""
        Me.nudTimeout.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblObscuration
        '
        Me.lblObscuration.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblObscuration.AutoSize = True
        Me.lblObscuration.Identifier = ""
        Me.lblObscuration.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.AllowAlways
        Me.lblObscuration.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblObscuration.Location = New System.Drawing.Point(28, 113)
        Me.lblObscuration.Margin = New System.Windows.Forms.Padding(10, 0, 3, 0)
        Me.lblObscuration.Name = "lblObscuration"
        Me.lblObscuration.OverrideColor = True
        Me.lblObscuration.Prefix = Nothing
        Me.lblObscuration.Size = New System.Drawing.Size(179, 26)
        Me.lblObscuration.Suffix = Nothing
        Me.lblObscuration.TabIndex = 30
        Me.lblObscuration.Text = "Obscuration Warning Below Gas Reading of"
        Me.lblObscuration.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'nudObscuration
        '
        Me.nudObscuration.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudObscuration.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudObscuration.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudObscuration.DecimalPlaces = 3
        Me.nudObscuration.ForeColor = System.Drawing.Color.Black
        Me.nudObscuration.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudObscuration.InError = False
        Me.nudObscuration.IsChanged = False
        Me.nudObscuration.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.AllowAlways
        Me.nudObscuration.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.nudObscuration.Location = New System.Drawing.Point(213, 115)
        Me.nudObscuration.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudObscuration.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudObscuration.Name = "nudObscuration"
        Me.nudObscuration.Size = New System.Drawing.Size(144, 22)
        Me.nudObscuration.TabIndex = 31
        Me.nudObscuration.UnitString = ""
        Me.nudObscuration.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'tlpConfig2
        '
        Me.tlpConfig2.AutoSize = True
        Me.tlpConfig2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpConfig2.ColumnCount = 2
        Me.tlpConfig2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tlpConfig2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tlpConfig2.Controls.Add(Me.lblImodObscurationWarning, 0, 4)
        Me.tlpConfig2.Controls.Add(Me.lblImodObscurationFault, 0, 5)
        Me.tlpConfig2.Controls.Add(Me.lblFault, 0, 0)
        Me.tlpConfig2.Controls.Add(Me.lblWarning, 0, 1)
        Me.tlpConfig2.Controls.Add(Me.lblInhibit, 0, 2)
        Me.tlpConfig2.Controls.Add(Me.lblPowerOn, 0, 3)
        Me.tlpConfig2.Controls.Add(Me.nudFault, 1, 0)
        Me.tlpConfig2.Controls.Add(Me.nudWarning, 1, 1)
        Me.tlpConfig2.Controls.Add(Me.nudInhibit, 1, 2)
        Me.tlpConfig2.Controls.Add(Me.nudPowerOn, 1, 3)
        Me.tlpConfig2.Controls.Add(Me.nudImodObsWarning, 1, 4)
        Me.tlpConfig2.Controls.Add(Me.nudImodObsFault, 1, 5)
        Me.tlpConfig2.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.tlpConfig2.Location = New System.Drawing.Point(160, 150)
        Me.tlpConfig2.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.tlpConfig2.Name = "tlpConfig2"
        Me.tlpConfig2.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tlpConfig2.RowCount = 6
        Me.tlpConfig2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig2.Size = New System.Drawing.Size(370, 168)
        Me.tlpConfig2.TabIndex = 1
        '
        'lblImodObscurationWarning
        '
        Me.lblImodObscurationWarning.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblImodObscurationWarning.AutoSize = True
        Me.lblImodObscurationWarning.Identifier = ""
        Me.lblImodObscurationWarning.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.AllowAlways
        Me.lblImodObscurationWarning.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblImodObscurationWarning.Location = New System.Drawing.Point(34, 119)
        Me.lblImodObscurationWarning.Margin = New System.Windows.Forms.Padding(20, 0, 3, 0)
        Me.lblImodObscurationWarning.Name = "lblImodObscurationWarning"
        Me.lblImodObscurationWarning.OverrideColor = True
        Me.lblImodObscurationWarning.Prefix = Nothing
        Me.lblImodObscurationWarning.Size = New System.Drawing.Size(173, 13)
        Me.lblImodObscurationWarning.Suffix = Nothing
        Me.lblImodObscurationWarning.TabIndex = 27
        Me.lblImodObscurationWarning.Text = "Obscuration Warning Threshold"
        '
        'lblImodObscurationFault
        '
        Me.lblImodObscurationFault.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblImodObscurationFault.AutoSize = True
        Me.lblImodObscurationFault.Identifier = ""
        Me.lblImodObscurationFault.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.AllowAlways
        Me.lblImodObscurationFault.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblImodObscurationFault.Location = New System.Drawing.Point(53, 147)
        Me.lblImodObscurationFault.Margin = New System.Windows.Forms.Padding(20, 0, 3, 0)
        Me.lblImodObscurationFault.Name = "lblImodObscurationFault"
        Me.lblImodObscurationFault.OverrideColor = True
        Me.lblImodObscurationFault.Prefix = Nothing
        Me.lblImodObscurationFault.Size = New System.Drawing.Size(154, 13)
        Me.lblImodObscurationFault.Suffix = Nothing
        Me.lblImodObscurationFault.TabIndex = 26
        Me.lblImodObscurationFault.Text = "Obscuration Fault Threshold"
        '
        'lblFault
        '
        Me.lblFault.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblFault.AutoSize = True
        Me.lblFault.Identifier = "LevelFault"
        Me.lblFault.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.AllowAlways
        Me.lblFault.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblFault.Location = New System.Drawing.Point(146, 7)
        Me.lblFault.Margin = New System.Windows.Forms.Padding(20, 0, 3, 0)
        Me.lblFault.Name = "lblFault"
        Me.lblFault.OverrideColor = True
        Me.lblFault.Prefix = Nothing
        Me.lblFault.Size = New System.Drawing.Size(61, 13)
        Me.lblFault.Suffix = Nothing
        Me.lblFault.TabIndex = 1
        Me.lblFault.Text = "Fault Level"
        '
        'lblWarning
        '
        Me.lblWarning.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblWarning.AutoSize = True
        Me.lblWarning.Identifier = "LevelWarning"
        Me.lblWarning.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.AllowAlways
        Me.lblWarning.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblWarning.Location = New System.Drawing.Point(127, 35)
        Me.lblWarning.Margin = New System.Windows.Forms.Padding(20, 0, 3, 0)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.OverrideColor = True
        Me.lblWarning.Prefix = Nothing
        Me.lblWarning.Size = New System.Drawing.Size(80, 13)
        Me.lblWarning.Suffix = Nothing
        Me.lblWarning.TabIndex = 2
        Me.lblWarning.Text = "Warning Level"
        '
        'lblInhibit
        '
        Me.lblInhibit.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblInhibit.AutoSize = True
        Me.lblInhibit.Identifier = "LevelInhibit"
        Me.lblInhibit.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.AllowAlways
        Me.lblInhibit.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblInhibit.Location = New System.Drawing.Point(138, 63)
        Me.lblInhibit.Margin = New System.Windows.Forms.Padding(20, 0, 3, 0)
        Me.lblInhibit.Name = "lblInhibit"
        Me.lblInhibit.OverrideColor = True
        Me.lblInhibit.Prefix = Nothing
        Me.lblInhibit.Size = New System.Drawing.Size(69, 13)
        Me.lblInhibit.Suffix = Nothing
        Me.lblInhibit.TabIndex = 3
        Me.lblInhibit.Text = "Inhibit Level"
        '
        'lblPowerOn
        '
        Me.lblPowerOn.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblPowerOn.AutoSize = True
        Me.lblPowerOn.Identifier = "LevelPowerOn"
        Me.lblPowerOn.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.AllowAlways
        Me.lblPowerOn.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.lblPowerOn.Location = New System.Drawing.Point(113, 91)
        Me.lblPowerOn.Margin = New System.Windows.Forms.Padding(20, 0, 3, 0)
        Me.lblPowerOn.Name = "lblPowerOn"
        Me.lblPowerOn.OverrideColor = True
        Me.lblPowerOn.Prefix = Nothing
        Me.lblPowerOn.Size = New System.Drawing.Size(94, 13)
        Me.lblPowerOn.Suffix = Nothing
        Me.lblPowerOn.TabIndex = 4
        Me.lblPowerOn.Text = "Power-on Inhibit"
        '
        'nudFault
        '
        Me.nudFault.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudFault.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudFault.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudFault.DecimalPlaces = 3
        Me.nudFault.ForeColor = System.Drawing.Color.Black
        Me.nudFault.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudFault.InError = False
        Me.nudFault.IsChanged = False
        Me.nudFault.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.AllowAlways
        Me.nudFault.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.nudFault.Location = New System.Drawing.Point(213, 3)
        Me.nudFault.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudFault.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudFault.Name = "nudFault"
        Me.nudFault.Size = New System.Drawing.Size(144, 22)
        Me.nudFault.TabIndex = 22
        Me.nudFault.UnitString = ""
        Me.nudFault.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudWarning
        '
        Me.nudWarning.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudWarning.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudWarning.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudWarning.DecimalPlaces = 3
        Me.nudWarning.ForeColor = System.Drawing.Color.Black
        Me.nudWarning.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudWarning.InError = False
        Me.nudWarning.IsChanged = False
        Me.nudWarning.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.AllowAlways
        Me.nudWarning.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.nudWarning.Location = New System.Drawing.Point(213, 31)
        Me.nudWarning.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudWarning.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudWarning.Name = "nudWarning"
        Me.nudWarning.Size = New System.Drawing.Size(144, 22)
        Me.nudWarning.TabIndex = 23
        Me.nudWarning.UnitString = ""
        Me.nudWarning.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudInhibit
        '
        Me.nudInhibit.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudInhibit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudInhibit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudInhibit.DecimalPlaces = 3
        Me.nudInhibit.ForeColor = System.Drawing.Color.Black
        Me.nudInhibit.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudInhibit.InError = False
        Me.nudInhibit.IsChanged = False
        Me.nudInhibit.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.AllowAlways
        Me.nudInhibit.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.nudInhibit.Location = New System.Drawing.Point(213, 59)
        Me.nudInhibit.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudInhibit.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudInhibit.Name = "nudInhibit"
        Me.nudInhibit.Size = New System.Drawing.Size(144, 22)
        Me.nudInhibit.TabIndex = 24
        Me.nudInhibit.UnitString = ""
        Me.nudInhibit.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudPowerOn
        '
        Me.nudPowerOn.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudPowerOn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudPowerOn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudPowerOn.DecimalPlaces = 3
        Me.nudPowerOn.ForeColor = System.Drawing.Color.Black
        Me.nudPowerOn.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudPowerOn.InError = False
        Me.nudPowerOn.IsChanged = False
        Me.nudPowerOn.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.AllowAlways
        Me.nudPowerOn.LicenseType = Renriren.Controls.LicenseManager.LicenseType.All
        Me.nudPowerOn.Location = New System.Drawing.Point(213, 87)
        Me.nudPowerOn.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudPowerOn.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudPowerOn.Name = "nudPowerOn"
        Me.nudPowerOn.Size = New System.Drawing.Size(144, 22)
        Me.nudPowerOn.TabIndex = 25
        Me.nudPowerOn.UnitString = ""
        Me.nudPowerOn.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudImodObsWarning
        '
        Me.nudImodObsWarning.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudImodObsWarning.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudImodObsWarning.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudImodObsWarning.ForeColor = System.Drawing.Color.Black
        Me.nudImodObsWarning.InError = False
        Me.nudImodObsWarning.IsChanged = False
        Me.nudImodObsWarning.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.WarnOnWrite
        Me.nudImodObsWarning.LicenseType = Renriren.Controls.LicenseManager.LicenseType.INDI
        Me.nudImodObsWarning.Location = New System.Drawing.Point(213, 115)
        Me.nudImodObsWarning.Name = "nudImodObsWarning"
        Me.nudImodObsWarning.Size = New System.Drawing.Size(144, 22)
        Me.nudImodObsWarning.TabIndex = 28
        Me.nudImodObsWarning.UnitString = "%"
        Me.nudImodObsWarning.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudImodObsFault
        '
        Me.nudImodObsFault.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudImodObsFault.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudImodObsFault.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudImodObsFault.ForeColor = System.Drawing.Color.Black
        Me.nudImodObsFault.InError = False
        Me.nudImodObsFault.IsChanged = False
        Me.nudImodObsFault.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.WarnOnWrite
        Me.nudImodObsFault.LicenseType = Renriren.Controls.LicenseManager.LicenseType.INDI
        Me.nudImodObsFault.Location = New System.Drawing.Point(213, 143)
        Me.nudImodObsFault.Name = "nudImodObsFault"
        Me.nudImodObsFault.Size = New System.Drawing.Size(144, 22)
        Me.nudImodObsFault.TabIndex = 29
        Me.nudImodObsFault.UnitString = "%"
        Me.nudImodObsFault.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'confIRxxAOut
        '
        Me.Controls.Add(Me.tlpConfig)
        Me.Controls.Add(Me.tlpConfig2)
        Me.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Identifier = "AnalogueOutput"
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "confIRxxAOut"
        Me.Size = New System.Drawing.Size(620, 338)
        Me.tlpConfig.ResumeLayout(False)
        Me.tlpConfig.PerformLayout()
        CType(Me.nudSignalRange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLower, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudUpper, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTimeout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudObscuration, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpConfig2.ResumeLayout(False)
        Me.tlpConfig2.PerformLayout()
        CType(Me.nudFault, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudWarning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudInhibit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPowerOn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudImodObsWarning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudImodObsFault, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tlpConfig As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblSignalRange As Renriren.Controls.Label
    Friend WithEvents lblFault As Renriren.Controls.Label
    Friend WithEvents lblWarning As Renriren.Controls.Label
    Friend WithEvents lblInhibit As Renriren.Controls.Label
    Friend WithEvents lblPowerOn As Renriren.Controls.Label
    Friend WithEvents lblOutputLow As Renriren.Controls.Label
    Friend WithEvents nudSignalRange As Renriren.Controls.NumericUpDown
    Friend WithEvents nudLower As Renriren.Controls.NumericUpDown
    Friend WithEvents nudFault As Renriren.Controls.NumericUpDown
    Friend WithEvents nudWarning As Renriren.Controls.NumericUpDown
    Friend WithEvents nudInhibit As Renriren.Controls.NumericUpDown
    Friend WithEvents nudPowerOn As Renriren.Controls.NumericUpDown
    Friend WithEvents lblObscuration As Renriren.Controls.Label
    Friend WithEvents lblOutputHigh As Renriren.Controls.Label
    Friend WithEvents nudUpper As Renriren.Controls.NumericUpDown
    Friend WithEvents lblTimeout As Renriren.Controls.Label
    Friend WithEvents nudTimeout As Renriren.Controls.NumericUpDown
    Friend WithEvents nudObscuration As Renriren.Controls.NumericUpDown
    Friend WithEvents tlpConfig2 As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblImodObscurationWarning As Renriren.Controls.Label
    Friend WithEvents lblImodObscurationFault As Renriren.Controls.Label
    Friend WithEvents nudImodObsWarning As Renriren.Controls.NumericUpDown
    Friend WithEvents nudImodObsFault As Renriren.Controls.NumericUpDown

End Class
