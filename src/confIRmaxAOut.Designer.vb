<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class confIRmaxAOut
    Inherits Renriren.Controls.ConfigSection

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
        Me.tlpConfig = New Renriren.Controls.TableLayoutPanel()
        Me.lblUnit8 = New Renriren.Controls.Label()
        Me.lblUnit7 = New Renriren.Controls.Label()
        Me.lblUnit6 = New Renriren.Controls.Label()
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
        Me.nudFault = New Renriren.Controls.NumericUpDown()
        Me.nudWarning = New Renriren.Controls.NumericUpDown()
        Me.nudInhibit = New Renriren.Controls.NumericUpDown()
        Me.lblFault = New Renriren.Controls.Label()
        Me.lblWarning = New Renriren.Controls.Label()
        Me.lblInhibit = New Renriren.Controls.Label()
        Me.lblUnit1 = New Renriren.Controls.Label()
        Me.nudPowerOn = New Renriren.Controls.NumericUpDown()
        Me.lblPowerOn = New Renriren.Controls.Label()
        Me.lblUnit2 = New Renriren.Controls.Label()
        Me.lblUnit3 = New Renriren.Controls.Label()
        Me.lblTime1 = New Renriren.Controls.Label()
        Me.lblUnit4 = New Renriren.Controls.Label()
        Me.lblUnit5 = New Renriren.Controls.Label()
        Me.tlpConfig.SuspendLayout()
        CType(Me.nudSignalRange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLower, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudUpper, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTimeout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudObscuration, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFault, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudInhibit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPowerOn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpConfig
        '
        Me.tlpConfig.AutoSize = True
        Me.tlpConfig.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpConfig.ColumnCount = 6
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpConfig.Controls.Add(Me.lblUnit8, 5, 3)
        Me.tlpConfig.Controls.Add(Me.lblUnit7, 5, 2)
        Me.tlpConfig.Controls.Add(Me.lblUnit6, 5, 1)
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
        Me.tlpConfig.Controls.Add(Me.nudFault, 4, 0)
        Me.tlpConfig.Controls.Add(Me.nudWarning, 4, 1)
        Me.tlpConfig.Controls.Add(Me.nudInhibit, 4, 2)
        Me.tlpConfig.Controls.Add(Me.lblFault, 3, 0)
        Me.tlpConfig.Controls.Add(Me.lblWarning, 3, 1)
        Me.tlpConfig.Controls.Add(Me.lblInhibit, 3, 2)
        Me.tlpConfig.Controls.Add(Me.lblUnit1, 2, 0)
        Me.tlpConfig.Controls.Add(Me.nudPowerOn, 4, 3)
        Me.tlpConfig.Controls.Add(Me.lblPowerOn, 3, 3)
        Me.tlpConfig.Controls.Add(Me.lblUnit2, 2, 1)
        Me.tlpConfig.Controls.Add(Me.lblUnit3, 2, 2)
        Me.tlpConfig.Controls.Add(Me.lblTime1, 2, 3)
        Me.tlpConfig.Controls.Add(Me.lblUnit4, 2, 4)
        Me.tlpConfig.Controls.Add(Me.lblUnit5, 5, 0)
        Me.tlpConfig.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.tlpConfig.Location = New System.Drawing.Point(160, 10)
        Me.tlpConfig.Name = "tlpConfig"
        Me.tlpConfig.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tlpConfig.RowCount = 5
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.Size = New System.Drawing.Size(623, 140)
        Me.tlpConfig.TabIndex = 0
        '
        'lblUnit8
        '
        Me.lblUnit8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblUnit8.AutoSize = True
        Me.lblUnit8.Identifier = Nothing
        Me.lblUnit8.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblUnit8.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblUnit8.Location = New System.Drawing.Point(576, 91)
        Me.lblUnit8.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblUnit8.Name = "lblUnit8"
        Me.lblUnit8.OverrideColor = True
        Me.lblUnit8.Prefix = Nothing
        Me.lblUnit8.Size = New System.Drawing.Size(34, 13)
        Me.lblUnit8.Suffix = Nothing
        Me.lblUnit8.TabIndex = 40
        Me.lblUnit8.Text = "[unit]"
        '
        'lblUnit7
        '
        Me.lblUnit7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblUnit7.AutoSize = True
        Me.lblUnit7.Identifier = Nothing
        Me.lblUnit7.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblUnit7.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblUnit7.Location = New System.Drawing.Point(576, 63)
        Me.lblUnit7.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblUnit7.Name = "lblUnit7"
        Me.lblUnit7.OverrideColor = True
        Me.lblUnit7.Prefix = Nothing
        Me.lblUnit7.Size = New System.Drawing.Size(34, 13)
        Me.lblUnit7.Suffix = Nothing
        Me.lblUnit7.TabIndex = 39
        Me.lblUnit7.Text = "[unit]"
        '
        'lblUnit6
        '
        Me.lblUnit6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblUnit6.AutoSize = True
        Me.lblUnit6.Identifier = Nothing
        Me.lblUnit6.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblUnit6.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblUnit6.Location = New System.Drawing.Point(576, 35)
        Me.lblUnit6.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblUnit6.Name = "lblUnit6"
        Me.lblUnit6.OverrideColor = True
        Me.lblUnit6.Prefix = Nothing
        Me.lblUnit6.Size = New System.Drawing.Size(34, 13)
        Me.lblUnit6.Suffix = Nothing
        Me.lblUnit6.TabIndex = 38
        Me.lblUnit6.Text = "[unit]"
        '
        'lblSignalRange
        '
        Me.lblSignalRange.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblSignalRange.AutoSize = True
        Me.lblSignalRange.Identifier = "SignalRange"
        Me.lblSignalRange.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblSignalRange.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblSignalRange.Location = New System.Drawing.Point(92, 7)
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
        Me.nudSignalRange.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.nudSignalRange.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudSignalRange.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudSignalRange.ForeColor = System.Drawing.Color.Black
        Me.nudSignalRange.IsChanged = False
        Me.nudSignalRange.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.nudSignalRange.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.nudSignalRange.Location = New System.Drawing.Point(173, 3)
        Me.nudSignalRange.Name = "nudSignalRange"
        Me.nudSignalRange.Size = New System.Drawing.Size(120, 22)
        Me.nudSignalRange.TabIndex = 20
        Me.nudSignalRange.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblOutputLow
        '
        Me.lblOutputLow.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblOutputLow.AutoSize = True
        Me.lblOutputLow.Identifier = "OutputLimitLower"
        Me.lblOutputLow.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblOutputLow.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblOutputLow.Location = New System.Drawing.Point(61, 35)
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
        Me.nudLower.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.nudLower.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudLower.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudLower.DecimalPlaces = 3
        Me.nudLower.ForeColor = System.Drawing.Color.Black
        Me.nudLower.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudLower.IsChanged = False
        Me.nudLower.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.nudLower.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.nudLower.Location = New System.Drawing.Point(173, 31)
        Me.nudLower.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudLower.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudLower.Name = "nudLower"
        Me.nudLower.Size = New System.Drawing.Size(120, 22)
        Me.nudLower.TabIndex = 21
        Me.nudLower.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblOutputHigh
        '
        Me.lblOutputHigh.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblOutputHigh.AutoSize = True
        Me.lblOutputHigh.Identifier = "OutputLimitUpper"
        Me.lblOutputHigh.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblOutputHigh.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblOutputHigh.Location = New System.Drawing.Point(60, 63)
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
        Me.nudUpper.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.nudUpper.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudUpper.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudUpper.DecimalPlaces = 3
        Me.nudUpper.ForeColor = System.Drawing.Color.Black
        Me.nudUpper.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudUpper.IsChanged = False
        Me.nudUpper.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.nudUpper.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.nudUpper.Location = New System.Drawing.Point(173, 59)
        Me.nudUpper.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudUpper.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudUpper.Name = "nudUpper"
        Me.nudUpper.Size = New System.Drawing.Size(120, 22)
        Me.nudUpper.TabIndex = 27
        Me.nudUpper.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblTimeout
        '
        Me.lblTimeout.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblTimeout.AutoSize = True
        Me.lblTimeout.Identifier = "OutputHoldTimeout"
        Me.lblTimeout.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblTimeout.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblTimeout.Location = New System.Drawing.Point(50, 91)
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
        Me.nudTimeout.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.nudTimeout.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudTimeout.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudTimeout.DecimalPlaces = 3
        Me.nudTimeout.ForeColor = System.Drawing.Color.Black
        Me.nudTimeout.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudTimeout.IsChanged = False
        Me.nudTimeout.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.nudTimeout.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.nudTimeout.Location = New System.Drawing.Point(173, 87)
        Me.nudTimeout.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudTimeout.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudTimeout.Name = "nudTimeout"
        Me.nudTimeout.Size = New System.Drawing.Size(120, 22)
        Me.nudTimeout.TabIndex = 29
        Me.nudTimeout.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblObscuration
        '
        Me.lblObscuration.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblObscuration.AutoSize = True
        Me.lblObscuration.Identifier = "ObscurationWarningLevel"
        Me.lblObscuration.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblObscuration.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblObscuration.Location = New System.Drawing.Point(20, 119)
        Me.lblObscuration.Margin = New System.Windows.Forms.Padding(10, 0, 3, 0)
        Me.lblObscuration.Name = "lblObscuration"
        Me.lblObscuration.OverrideColor = True
        Me.lblObscuration.Prefix = Nothing
        Me.lblObscuration.Size = New System.Drawing.Size(147, 13)
        Me.lblObscuration.Suffix = Nothing
        Me.lblObscuration.TabIndex = 30
        Me.lblObscuration.Text = "Obscuration Warning Level"
        '
        'nudObscuration
        '
        Me.nudObscuration.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.nudObscuration.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudObscuration.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudObscuration.DecimalPlaces = 3
        Me.nudObscuration.ForeColor = System.Drawing.Color.Black
        Me.nudObscuration.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudObscuration.IsChanged = False
        Me.nudObscuration.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.nudObscuration.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.nudObscuration.Location = New System.Drawing.Point(173, 115)
        Me.nudObscuration.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudObscuration.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudObscuration.Name = "nudObscuration"
        Me.nudObscuration.Size = New System.Drawing.Size(120, 22)
        Me.nudObscuration.TabIndex = 31
        Me.nudObscuration.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudFault
        '
        Me.nudFault.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.nudFault.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudFault.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudFault.DecimalPlaces = 3
        Me.nudFault.ForeColor = System.Drawing.Color.Black
        Me.nudFault.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudFault.IsChanged = False
        Me.nudFault.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.nudFault.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.nudFault.Location = New System.Drawing.Point(453, 3)
        Me.nudFault.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudFault.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudFault.Name = "nudFault"
        Me.nudFault.Size = New System.Drawing.Size(120, 22)
        Me.nudFault.TabIndex = 22
        Me.nudFault.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudWarning
        '
        Me.nudWarning.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.nudWarning.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudWarning.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudWarning.DecimalPlaces = 3
        Me.nudWarning.ForeColor = System.Drawing.Color.Black
        Me.nudWarning.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudWarning.IsChanged = False
        Me.nudWarning.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.nudWarning.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.nudWarning.Location = New System.Drawing.Point(453, 31)
        Me.nudWarning.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudWarning.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudWarning.Name = "nudWarning"
        Me.nudWarning.Size = New System.Drawing.Size(120, 22)
        Me.nudWarning.TabIndex = 23
        Me.nudWarning.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudInhibit
        '
        Me.nudInhibit.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.nudInhibit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudInhibit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudInhibit.DecimalPlaces = 3
        Me.nudInhibit.ForeColor = System.Drawing.Color.Black
        Me.nudInhibit.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudInhibit.IsChanged = False
        Me.nudInhibit.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.nudInhibit.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.nudInhibit.Location = New System.Drawing.Point(453, 59)
        Me.nudInhibit.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudInhibit.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudInhibit.Name = "nudInhibit"
        Me.nudInhibit.Size = New System.Drawing.Size(120, 22)
        Me.nudInhibit.TabIndex = 24
        Me.nudInhibit.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblFault
        '
        Me.lblFault.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblFault.AutoSize = True
        Me.lblFault.Identifier = "LevelFault"
        Me.lblFault.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblFault.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblFault.Location = New System.Drawing.Point(386, 7)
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
        Me.lblWarning.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblWarning.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblWarning.Location = New System.Drawing.Point(367, 35)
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
        Me.lblInhibit.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblInhibit.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblInhibit.Location = New System.Drawing.Point(378, 63)
        Me.lblInhibit.Margin = New System.Windows.Forms.Padding(20, 0, 3, 0)
        Me.lblInhibit.Name = "lblInhibit"
        Me.lblInhibit.OverrideColor = True
        Me.lblInhibit.Prefix = Nothing
        Me.lblInhibit.Size = New System.Drawing.Size(69, 13)
        Me.lblInhibit.Suffix = Nothing
        Me.lblInhibit.TabIndex = 3
        Me.lblInhibit.Text = "Inhibit Level"
        '
        'lblUnit1
        '
        Me.lblUnit1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblUnit1.AutoSize = True
        Me.lblUnit1.Identifier = Nothing
        Me.lblUnit1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblUnit1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblUnit1.Location = New System.Drawing.Point(296, 7)
        Me.lblUnit1.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblUnit1.Name = "lblUnit1"
        Me.lblUnit1.OverrideColor = True
        Me.lblUnit1.Prefix = Nothing
        Me.lblUnit1.Size = New System.Drawing.Size(34, 13)
        Me.lblUnit1.Suffix = Nothing
        Me.lblUnit1.TabIndex = 32
        Me.lblUnit1.Text = "[unit]"
        '
        'nudPowerOn
        '
        Me.nudPowerOn.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.nudPowerOn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudPowerOn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudPowerOn.DecimalPlaces = 3
        Me.nudPowerOn.ForeColor = System.Drawing.Color.Black
        Me.nudPowerOn.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudPowerOn.IsChanged = False
        Me.nudPowerOn.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.nudPowerOn.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.nudPowerOn.Location = New System.Drawing.Point(453, 87)
        Me.nudPowerOn.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudPowerOn.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudPowerOn.Name = "nudPowerOn"
        Me.nudPowerOn.Size = New System.Drawing.Size(120, 22)
        Me.nudPowerOn.TabIndex = 25
        Me.nudPowerOn.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblPowerOn
        '
        Me.lblPowerOn.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblPowerOn.AutoSize = True
        Me.lblPowerOn.Identifier = "LevelPowerOn"
        Me.lblPowerOn.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblPowerOn.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblPowerOn.Location = New System.Drawing.Point(353, 91)
        Me.lblPowerOn.Margin = New System.Windows.Forms.Padding(20, 0, 3, 0)
        Me.lblPowerOn.Name = "lblPowerOn"
        Me.lblPowerOn.OverrideColor = True
        Me.lblPowerOn.Prefix = Nothing
        Me.lblPowerOn.Size = New System.Drawing.Size(94, 13)
        Me.lblPowerOn.Suffix = Nothing
        Me.lblPowerOn.TabIndex = 4
        Me.lblPowerOn.Text = "Power-on Inhibit"
        '
        'lblUnit2
        '
        Me.lblUnit2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblUnit2.AutoSize = True
        Me.lblUnit2.Identifier = Nothing
        Me.lblUnit2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblUnit2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblUnit2.Location = New System.Drawing.Point(296, 35)
        Me.lblUnit2.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblUnit2.Name = "lblUnit2"
        Me.lblUnit2.OverrideColor = True
        Me.lblUnit2.Prefix = Nothing
        Me.lblUnit2.Size = New System.Drawing.Size(34, 13)
        Me.lblUnit2.Suffix = Nothing
        Me.lblUnit2.TabIndex = 33
        Me.lblUnit2.Text = "[unit]"
        '
        'lblUnit3
        '
        Me.lblUnit3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblUnit3.AutoSize = True
        Me.lblUnit3.Identifier = Nothing
        Me.lblUnit3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblUnit3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblUnit3.Location = New System.Drawing.Point(296, 63)
        Me.lblUnit3.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblUnit3.Name = "lblUnit3"
        Me.lblUnit3.OverrideColor = True
        Me.lblUnit3.Prefix = Nothing
        Me.lblUnit3.Size = New System.Drawing.Size(34, 13)
        Me.lblUnit3.Suffix = Nothing
        Me.lblUnit3.TabIndex = 34
        Me.lblUnit3.Text = "[unit]"
        '
        'lblTime1
        '
        Me.lblTime1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTime1.AutoSize = True
        Me.lblTime1.Identifier = "UnitMins"
        Me.lblTime1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblTime1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblTime1.Location = New System.Drawing.Point(296, 91)
        Me.lblTime1.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblTime1.Name = "lblTime1"
        Me.lblTime1.OverrideColor = True
        Me.lblTime1.Prefix = Nothing
        Me.lblTime1.Size = New System.Drawing.Size(34, 13)
        Me.lblTime1.Suffix = Nothing
        Me.lblTime1.TabIndex = 35
        Me.lblTime1.Text = "[unit]"
        '
        'lblUnit4
        '
        Me.lblUnit4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblUnit4.AutoSize = True
        Me.lblUnit4.Identifier = "UnitPercent"
        Me.lblUnit4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblUnit4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblUnit4.Location = New System.Drawing.Point(296, 119)
        Me.lblUnit4.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblUnit4.Name = "lblUnit4"
        Me.lblUnit4.OverrideColor = True
        Me.lblUnit4.Prefix = Nothing
        Me.lblUnit4.Size = New System.Drawing.Size(34, 13)
        Me.lblUnit4.Suffix = Nothing
        Me.lblUnit4.TabIndex = 36
        Me.lblUnit4.Text = "[unit]"
        '
        'lblUnit5
        '
        Me.lblUnit5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblUnit5.AutoSize = True
        Me.lblUnit5.Identifier = Nothing
        Me.lblUnit5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Inherit
        Me.lblUnit5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Inherit
        Me.lblUnit5.Location = New System.Drawing.Point(576, 7)
        Me.lblUnit5.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblUnit5.Name = "lblUnit5"
        Me.lblUnit5.OverrideColor = True
        Me.lblUnit5.Prefix = Nothing
        Me.lblUnit5.Size = New System.Drawing.Size(34, 13)
        Me.lblUnit5.Suffix = Nothing
        Me.lblUnit5.TabIndex = 37
        Me.lblUnit5.Text = "[unit]"
        '
        'confIRmaxAOut
        '
        Me.Controls.Add(Me.tlpConfig)
        Me.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Identifier = "AnalogueOutput"
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Size = New System.Drawing.Size(917, 196)
        Me.tlpConfig.ResumeLayout(False)
        Me.tlpConfig.PerformLayout()
        CType(Me.nudSignalRange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLower, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudUpper, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTimeout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudObscuration, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFault, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudWarning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudInhibit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPowerOn, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents lblUnit8 As Renriren.Controls.Label
    Friend WithEvents lblUnit7 As Renriren.Controls.Label
    Friend WithEvents lblUnit6 As Renriren.Controls.Label
    Friend WithEvents lblUnit1 As Renriren.Controls.Label
    Friend WithEvents lblUnit2 As Renriren.Controls.Label
    Friend WithEvents lblUnit3 As Renriren.Controls.Label
    Friend WithEvents lblTime1 As Renriren.Controls.Label
    Friend WithEvents lblUnit4 As Renriren.Controls.Label
    Friend WithEvents lblUnit5 As Renriren.Controls.Label

End Class
