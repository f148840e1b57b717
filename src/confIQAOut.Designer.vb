<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class confIQAOut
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
        Me.lblZeroLimit = New Renriren.Controls.Label()
        Me.nudZeroLimit = New Renriren.Controls.NumericUpDown()
        Me.lblUnit1 = New Renriren.Controls.Label()
        Me.lblUnit2 = New Renriren.Controls.Label()
        Me.radPow1 = New Renriren.Controls.RadioButton()
        Me.radInh1 = New Renriren.Controls.RadioButton()
        Me.radWarn1 = New Renriren.Controls.RadioButton()
        Me.radFault1 = New Renriren.Controls.RadioButton()
        Me.lbl1mA = New Renriren.Controls.Label()
        Me.lblAOutMode = New Renriren.Controls.Label()
        Me.lblPowerOn = New Renriren.Controls.Label()
        Me.lblInhibit = New Renriren.Controls.Label()
        Me.lblWarning = New Renriren.Controls.Label()
        Me.lblFault = New Renriren.Controls.Label()
        Me.lblSource = New Renriren.Controls.Label()
        Me.lblSink = New Renriren.Controls.Label()
        Me.lblAutoDetect = New Renriren.Controls.Label()
        Me.radSource = New Renriren.Controls.RadioButton()
        Me.radSink = New Renriren.Controls.RadioButton()
        Me.radAuto = New Renriren.Controls.RadioButton()
        Me.lblClean = New Renriren.Controls.Label()
        Me.lbl3mA = New Renriren.Controls.Label()
        Me.lbl2mA = New Renriren.Controls.Label()
        Me.radInh4 = New Renriren.Controls.RadioButton()
        Me.radPow4 = New Renriren.Controls.RadioButton()
        Me.radFault3 = New Renriren.Controls.RadioButton()
        Me.radWarn3 = New Renriren.Controls.RadioButton()
        Me.radInh3 = New Renriren.Controls.RadioButton()
        Me.radPow3 = New Renriren.Controls.RadioButton()
        Me.radFault2 = New Renriren.Controls.RadioButton()
        Me.radWarn2 = New Renriren.Controls.RadioButton()
        Me.radInh2 = New Renriren.Controls.RadioButton()
        Me.radPow2 = New Renriren.Controls.RadioButton()
        Me.tlpConfig.SuspendLayout()
        CType(Me.nudSignalRange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudZeroLimit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpConfig
        '
        Me.tlpConfig.AutoSize = True
        Me.tlpConfig.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpConfig.ColumnCount = 6
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpConfig.Controls.Add(Me.lblSignalRange, 0, 0)
        Me.tlpConfig.Controls.Add(Me.nudSignalRange, 1, 0)
        Me.tlpConfig.Controls.Add(Me.lblZeroLimit, 0, 1)
        Me.tlpConfig.Controls.Add(Me.nudZeroLimit, 1, 1)
        Me.tlpConfig.Controls.Add(Me.lblUnit1, 4, 0)
        Me.tlpConfig.Controls.Add(Me.lblUnit2, 4, 1)
        Me.tlpConfig.Controls.Add(Me.radPow1, 1, 9)
        Me.tlpConfig.Controls.Add(Me.radInh1, 1, 8)
        Me.tlpConfig.Controls.Add(Me.radWarn1, 1, 7)
        Me.tlpConfig.Controls.Add(Me.radFault1, 1, 6)
        Me.tlpConfig.Controls.Add(Me.lbl1mA, 1, 5)
        Me.tlpConfig.Controls.Add(Me.lblAOutMode, 0, 2)
        Me.tlpConfig.Controls.Add(Me.lblPowerOn, 0, 9)
        Me.tlpConfig.Controls.Add(Me.lblInhibit, 0, 8)
        Me.tlpConfig.Controls.Add(Me.lblWarning, 0, 7)
        Me.tlpConfig.Controls.Add(Me.lblFault, 0, 6)
        Me.tlpConfig.Controls.Add(Me.lblSource, 2, 2)
        Me.tlpConfig.Controls.Add(Me.lblSink, 2, 3)
        Me.tlpConfig.Controls.Add(Me.lblAutoDetect, 2, 4)
        Me.tlpConfig.Controls.Add(Me.radSource, 1, 2)
        Me.tlpConfig.Controls.Add(Me.radSink, 1, 3)
        Me.tlpConfig.Controls.Add(Me.radAuto, 1, 4)
        Me.tlpConfig.Controls.Add(Me.lblClean, 5, 5)
        Me.tlpConfig.Controls.Add(Me.lbl3mA, 4, 5)
        Me.tlpConfig.Controls.Add(Me.lbl2mA, 3, 5)
        Me.tlpConfig.Controls.Add(Me.radInh4, 5, 8)
        Me.tlpConfig.Controls.Add(Me.radPow4, 5, 9)
        Me.tlpConfig.Controls.Add(Me.radFault3, 4, 6)
        Me.tlpConfig.Controls.Add(Me.radWarn3, 4, 7)
        Me.tlpConfig.Controls.Add(Me.radInh3, 4, 8)
        Me.tlpConfig.Controls.Add(Me.radPow3, 4, 9)
        Me.tlpConfig.Controls.Add(Me.radFault2, 3, 6)
        Me.tlpConfig.Controls.Add(Me.radWarn2, 3, 7)
        Me.tlpConfig.Controls.Add(Me.radInh2, 3, 8)
        Me.tlpConfig.Controls.Add(Me.radPow2, 3, 9)
        Me.tlpConfig.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.tlpConfig.Location = New System.Drawing.Point(160, 10)
        Me.tlpConfig.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tlpConfig.Name = "tlpConfig"
        Me.tlpConfig.RowCount = 10
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.Size = New System.Drawing.Size(366, 235)
        Me.tlpConfig.TabIndex = 0
        '
        'lblSignalRange
        '
        Me.lblSignalRange.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblSignalRange.AutoSize = True
        Me.lblSignalRange.Identifier = "SignalRange"
        Me.lblSignalRange.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Grey
        Me.lblSignalRange.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Base]
        Me.lblSignalRange.Location = New System.Drawing.Point(115, 7)
        Me.lblSignalRange.Margin = New System.Windows.Forms.Padding(3, 0, 10, 0)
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
        Me.nudSignalRange.AutoSize = True
        Me.nudSignalRange.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudSignalRange.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tlpConfig.SetColumnSpan(Me.nudSignalRange, 3)
        Me.nudSignalRange.DecimalPlaces = 2
        Me.nudSignalRange.ForeColor = System.Drawing.Color.Black
        Me.nudSignalRange.InError = False
        Me.nudSignalRange.IsChanged = False
        Me.nudSignalRange.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Release
        Me.nudSignalRange.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Base]
        Me.nudSignalRange.Location = New System.Drawing.Point(203, 3)
        Me.nudSignalRange.Name = "nudSignalRange"
        Me.nudSignalRange.Size = New System.Drawing.Size(64, 22)
        Me.nudSignalRange.TabIndex = 20
        Me.nudSignalRange.UnitString = ""
        Me.nudSignalRange.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblZeroLimit
        '
        Me.lblZeroLimit.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblZeroLimit.AutoSize = True
        Me.lblZeroLimit.Identifier = "ZeroLimit"
        Me.lblZeroLimit.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Grey
        Me.lblZeroLimit.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Base]
        Me.lblZeroLimit.Location = New System.Drawing.Point(133, 35)
        Me.lblZeroLimit.Margin = New System.Windows.Forms.Padding(3, 0, 10, 0)
        Me.lblZeroLimit.Name = "lblZeroLimit"
        Me.lblZeroLimit.OverrideColor = True
        Me.lblZeroLimit.Prefix = Nothing
        Me.lblZeroLimit.Size = New System.Drawing.Size(57, 13)
        Me.lblZeroLimit.Suffix = Nothing
        Me.lblZeroLimit.TabIndex = 5
        Me.lblZeroLimit.Text = "Zero Limit"
        '
        'nudZeroLimit
        '
        Me.nudZeroLimit.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudZeroLimit.AutoSize = True
        Me.nudZeroLimit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudZeroLimit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tlpConfig.SetColumnSpan(Me.nudZeroLimit, 3)
        Me.nudZeroLimit.DecimalPlaces = 3
        Me.nudZeroLimit.ForeColor = System.Drawing.Color.Black
        Me.nudZeroLimit.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudZeroLimit.InError = False
        Me.nudZeroLimit.IsChanged = False
        Me.nudZeroLimit.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Release
        Me.nudZeroLimit.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Base]
        Me.nudZeroLimit.Location = New System.Drawing.Point(203, 31)
        Me.nudZeroLimit.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudZeroLimit.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudZeroLimit.Name = "nudZeroLimit"
        Me.nudZeroLimit.Size = New System.Drawing.Size(64, 22)
        Me.nudZeroLimit.TabIndex = 21
        Me.nudZeroLimit.UnitString = ""
        Me.nudZeroLimit.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblUnit1
        '
        Me.lblUnit1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblUnit1.AutoSize = True
        Me.lblUnit1.Identifier = Nothing
        Me.lblUnit1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Grey
        Me.lblUnit1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Base]
        Me.lblUnit1.Location = New System.Drawing.Point(270, 7)
        Me.lblUnit1.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblUnit1.Name = "lblUnit1"
        Me.lblUnit1.OverrideColor = True
        Me.lblUnit1.Prefix = Nothing
        Me.lblUnit1.Size = New System.Drawing.Size(34, 13)
        Me.lblUnit1.Suffix = Nothing
        Me.lblUnit1.TabIndex = 26
        Me.lblUnit1.Text = "[unit]"
        '
        'lblUnit2
        '
        Me.lblUnit2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblUnit2.AutoSize = True
        Me.lblUnit2.Identifier = "UnitMilliamps"
        Me.lblUnit2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Grey
        Me.lblUnit2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Base]
        Me.lblUnit2.Location = New System.Drawing.Point(270, 35)
        Me.lblUnit2.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblUnit2.Name = "lblUnit2"
        Me.lblUnit2.OverrideColor = True
        Me.lblUnit2.Prefix = Nothing
        Me.lblUnit2.Size = New System.Drawing.Size(34, 13)
        Me.lblUnit2.Suffix = Nothing
        Me.lblUnit2.TabIndex = 27
        Me.lblUnit2.Text = "[unit]"
        '
        'radPow1
        '
        Me.radPow1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.radPow1.AutoSize = True
        Me.tlpConfig.SetColumnSpan(Me.radPow1, 2)
        Me.radPow1.GroupName = "PowerOn"
        Me.radPow1.GroupNameLevel = Renriren.Controls.RadioButton.Level.Instance
        Me.radPow1.Identifier = Nothing
        Me.radPow1.IsChanged = False
        Me.radPow1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Release
        Me.radPow1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Base]
        Me.radPow1.Location = New System.Drawing.Point(210, 218)
        Me.radPow1.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.radPow1.Name = "radPow1"
        Me.radPow1.PartnerLabel = Nothing
        Me.radPow1.Prefix = Nothing
        Me.radPow1.Size = New System.Drawing.Size(15, 14)
        Me.radPow1.Suffix = Nothing
        Me.radPow1.TabIndex = 16
        Me.radPow1.UseVisualStyleBackColor = True
        '
        'radInh1
        '
        Me.radInh1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.radInh1.AutoSize = True
        Me.tlpConfig.SetColumnSpan(Me.radInh1, 2)
        Me.radInh1.GroupName = "Inhibit"
        Me.radInh1.GroupNameLevel = Renriren.Controls.RadioButton.Level.Instance
        Me.radInh1.Identifier = Nothing
        Me.radInh1.IsChanged = False
        Me.radInh1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Release
        Me.radInh1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Base]
        Me.radInh1.Location = New System.Drawing.Point(210, 194)
        Me.radInh1.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.radInh1.Name = "radInh1"
        Me.radInh1.PartnerLabel = Nothing
        Me.radInh1.Prefix = Nothing
        Me.radInh1.Size = New System.Drawing.Size(15, 14)
        Me.radInh1.Suffix = Nothing
        Me.radInh1.TabIndex = 12
        Me.radInh1.UseVisualStyleBackColor = True
        '
        'radWarn1
        '
        Me.radWarn1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.radWarn1.AutoSize = True
        Me.tlpConfig.SetColumnSpan(Me.radWarn1, 2)
        Me.radWarn1.GroupName = "Warning"
        Me.radWarn1.GroupNameLevel = Renriren.Controls.RadioButton.Level.Instance
        Me.radWarn1.Identifier = Nothing
        Me.radWarn1.IsChanged = False
        Me.radWarn1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Release
        Me.radWarn1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Base]
        Me.radWarn1.Location = New System.Drawing.Point(210, 170)
        Me.radWarn1.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.radWarn1.Name = "radWarn1"
        Me.radWarn1.PartnerLabel = Nothing
        Me.radWarn1.Prefix = Nothing
        Me.radWarn1.Size = New System.Drawing.Size(15, 14)
        Me.radWarn1.Suffix = Nothing
        Me.radWarn1.TabIndex = 9
        Me.radWarn1.UseVisualStyleBackColor = True
        '
        'radFault1
        '
        Me.radFault1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.radFault1.AutoSize = True
        Me.tlpConfig.SetColumnSpan(Me.radFault1, 2)
        Me.radFault1.GroupName = "Fault"
        Me.radFault1.GroupNameLevel = Renriren.Controls.RadioButton.Level.Instance
        Me.radFault1.Identifier = Nothing
        Me.radFault1.IsChanged = False
        Me.radFault1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Release
        Me.radFault1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Base]
        Me.radFault1.Location = New System.Drawing.Point(210, 146)
        Me.radFault1.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.radFault1.Name = "radFault1"
        Me.radFault1.PartnerLabel = Nothing
        Me.radFault1.Prefix = Nothing
        Me.radFault1.Size = New System.Drawing.Size(15, 14)
        Me.radFault1.Suffix = Nothing
        Me.radFault1.TabIndex = 6
        Me.radFault1.UseVisualStyleBackColor = True
        '
        'lbl1mA
        '
        Me.lbl1mA.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lbl1mA.AutoSize = True
        Me.tlpConfig.SetColumnSpan(Me.lbl1mA, 2)
        Me.lbl1mA.Identifier = "UnitMilliamps"
        Me.lbl1mA.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Grey
        Me.lbl1mA.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Base]
        Me.lbl1mA.Location = New System.Drawing.Point(203, 126)
        Me.lbl1mA.Margin = New System.Windows.Forms.Padding(3, 10, 3, 0)
        Me.lbl1mA.Name = "lbl1mA"
        Me.lbl1mA.OverrideColor = True
        Me.lbl1mA.Prefix = "1"
        Me.lbl1mA.Size = New System.Drawing.Size(29, 13)
        Me.lbl1mA.Suffix = Nothing
        Me.lbl1mA.TabIndex = 22
        Me.lbl1mA.Text = "1mA"
        '
        'lblAOutMode
        '
        Me.lblAOutMode.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblAOutMode.AutoSize = True
        Me.lblAOutMode.Identifier = "AOutMode"
        Me.lblAOutMode.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Grey
        Me.lblAOutMode.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Base]
        Me.lblAOutMode.Location = New System.Drawing.Point(59, 59)
        Me.lblAOutMode.Margin = New System.Windows.Forms.Padding(3, 0, 10, 0)
        Me.lblAOutMode.Name = "lblAOutMode"
        Me.lblAOutMode.OverrideColor = True
        Me.lblAOutMode.Prefix = Nothing
        Me.lblAOutMode.Size = New System.Drawing.Size(131, 13)
        Me.lblAOutMode.Suffix = Nothing
        Me.lblAOutMode.TabIndex = 29
        Me.lblAOutMode.Text = "Analogue Output Mode"
        '
        'lblPowerOn
        '
        Me.lblPowerOn.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblPowerOn.AutoSize = True
        Me.lblPowerOn.Identifier = "LevelPowerOn"
        Me.lblPowerOn.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Grey
        Me.lblPowerOn.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Base]
        Me.lblPowerOn.Location = New System.Drawing.Point(96, 219)
        Me.lblPowerOn.Margin = New System.Windows.Forms.Padding(3, 5, 10, 0)
        Me.lblPowerOn.Name = "lblPowerOn"
        Me.lblPowerOn.OverrideColor = True
        Me.lblPowerOn.Prefix = Nothing
        Me.lblPowerOn.Size = New System.Drawing.Size(94, 13)
        Me.lblPowerOn.Suffix = Nothing
        Me.lblPowerOn.TabIndex = 4
        Me.lblPowerOn.Text = "Power-on Inhibit"
        '
        'lblInhibit
        '
        Me.lblInhibit.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblInhibit.AutoSize = True
        Me.lblInhibit.Identifier = "LevelInhibit"
        Me.lblInhibit.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Grey
        Me.lblInhibit.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Base]
        Me.lblInhibit.Location = New System.Drawing.Point(121, 195)
        Me.lblInhibit.Margin = New System.Windows.Forms.Padding(3, 5, 10, 0)
        Me.lblInhibit.Name = "lblInhibit"
        Me.lblInhibit.OverrideColor = True
        Me.lblInhibit.Prefix = Nothing
        Me.lblInhibit.Size = New System.Drawing.Size(69, 13)
        Me.lblInhibit.Suffix = Nothing
        Me.lblInhibit.TabIndex = 3
        Me.lblInhibit.Text = "Inhibit Level"
        '
        'lblWarning
        '
        Me.lblWarning.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblWarning.AutoSize = True
        Me.lblWarning.Identifier = "LevelWarning"
        Me.lblWarning.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Grey
        Me.lblWarning.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Base]
        Me.lblWarning.Location = New System.Drawing.Point(110, 171)
        Me.lblWarning.Margin = New System.Windows.Forms.Padding(3, 5, 10, 0)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.OverrideColor = True
        Me.lblWarning.Prefix = Nothing
        Me.lblWarning.Size = New System.Drawing.Size(80, 13)
        Me.lblWarning.Suffix = Nothing
        Me.lblWarning.TabIndex = 2
        Me.lblWarning.Text = "Warning Level"
        '
        'lblFault
        '
        Me.lblFault.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblFault.AutoSize = True
        Me.lblFault.Identifier = "LevelFault"
        Me.lblFault.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Grey
        Me.lblFault.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Base]
        Me.lblFault.Location = New System.Drawing.Point(129, 147)
        Me.lblFault.Margin = New System.Windows.Forms.Padding(3, 5, 10, 0)
        Me.lblFault.Name = "lblFault"
        Me.lblFault.OverrideColor = True
        Me.lblFault.Prefix = Nothing
        Me.lblFault.Size = New System.Drawing.Size(61, 13)
        Me.lblFault.Suffix = Nothing
        Me.lblFault.TabIndex = 1
        Me.lblFault.Text = "Fault Level"
        '
        'lblSource
        '
        Me.lblSource.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSource.AutoSize = True
        Me.tlpConfig.SetColumnSpan(Me.lblSource, 4)
        Me.lblSource.Identifier = Nothing
        Me.lblSource.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Release
        Me.lblSource.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Base]
        Me.lblSource.Location = New System.Drawing.Point(224, 59)
        Me.lblSource.Name = "lblSource"
        Me.lblSource.OverrideColor = True
        Me.lblSource.Prefix = Nothing
        Me.lblSource.Size = New System.Drawing.Size(42, 13)
        Me.lblSource.Suffix = Nothing
        Me.lblSource.TabIndex = 32
        Me.lblSource.Text = "Source"
        '
        'lblSink
        '
        Me.lblSink.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSink.AutoSize = True
        Me.tlpConfig.SetColumnSpan(Me.lblSink, 4)
        Me.lblSink.Identifier = Nothing
        Me.lblSink.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Release
        Me.lblSink.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Base]
        Me.lblSink.Location = New System.Drawing.Point(224, 79)
        Me.lblSink.Name = "lblSink"
        Me.lblSink.OverrideColor = True
        Me.lblSink.Prefix = Nothing
        Me.lblSink.Size = New System.Drawing.Size(29, 13)
        Me.lblSink.Suffix = Nothing
        Me.lblSink.TabIndex = 33
        Me.lblSink.Text = "Sink"
        '
        'lblAutoDetect
        '
        Me.lblAutoDetect.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblAutoDetect.AutoSize = True
        Me.tlpConfig.SetColumnSpan(Me.lblAutoDetect, 4)
        Me.lblAutoDetect.Identifier = Nothing
        Me.lblAutoDetect.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Release
        Me.lblAutoDetect.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Base]
        Me.lblAutoDetect.Location = New System.Drawing.Point(224, 99)
        Me.lblAutoDetect.Name = "lblAutoDetect"
        Me.lblAutoDetect.OverrideColor = True
        Me.lblAutoDetect.Prefix = Nothing
        Me.lblAutoDetect.Size = New System.Drawing.Size(137, 13)
        Me.lblAutoDetect.Suffix = Nothing
        Me.lblAutoDetect.TabIndex = 34
        Me.lblAutoDetect.Text = "Auto-Detect at Power-On"
        '
        'radSource
        '
        Me.radSource.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.radSource.AutoSize = True
        Me.radSource.GroupName = "AOutMode"
        Me.radSource.GroupNameLevel = Renriren.Controls.RadioButton.Level.Instance
        Me.radSource.Identifier = "AOutType_Source"
        Me.radSource.IsChanged = False
        Me.radSource.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Release
        Me.radSource.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Base]
        Me.radSource.Location = New System.Drawing.Point(203, 59)
        Me.radSource.Name = "radSource"
        Me.radSource.PartnerLabel = Me.lblSource
        Me.radSource.Prefix = Nothing
        Me.radSource.Size = New System.Drawing.Size(15, 14)
        Me.radSource.Suffix = Nothing
        Me.radSource.TabIndex = 35
        Me.radSource.UseVisualStyleBackColor = True
        '
        'radSink
        '
        Me.radSink.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.radSink.AutoSize = True
        Me.radSink.GroupName = "AOutMode"
        Me.radSink.GroupNameLevel = Renriren.Controls.RadioButton.Level.Instance
        Me.radSink.Identifier = "AOutType_Sink"
        Me.radSink.IsChanged = False
        Me.radSink.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Release
        Me.radSink.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Base]
        Me.radSink.Location = New System.Drawing.Point(203, 79)
        Me.radSink.Name = "radSink"
        Me.radSink.PartnerLabel = Me.lblSink
        Me.radSink.Prefix = Nothing
        Me.radSink.Size = New System.Drawing.Size(15, 14)
        Me.radSink.Suffix = Nothing
        Me.radSink.TabIndex = 36
        Me.radSink.UseVisualStyleBackColor = True
        '
        'radAuto
        '
        Me.radAuto.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.radAuto.AutoSize = True
        Me.radAuto.GroupName = "AOutMode"
        Me.radAuto.GroupNameLevel = Renriren.Controls.RadioButton.Level.Instance
        Me.radAuto.Identifier = "AOutType_AutoDetect"
        Me.radAuto.IsChanged = False
        Me.radAuto.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Release
        Me.radAuto.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Base]
        Me.radAuto.Location = New System.Drawing.Point(203, 99)
        Me.radAuto.Name = "radAuto"
        Me.radAuto.PartnerLabel = Me.lblAutoDetect
        Me.radAuto.Prefix = Nothing
        Me.radAuto.Size = New System.Drawing.Size(15, 14)
        Me.radAuto.Suffix = Nothing
        Me.radAuto.TabIndex = 37
        Me.radAuto.UseVisualStyleBackColor = True
        '
        'lblClean
        '
        Me.lblClean.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblClean.AutoSize = True
        Me.lblClean.Identifier = "CleanAir"
        Me.lblClean.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Grey
        Me.lblClean.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Base]
        Me.lblClean.Location = New System.Drawing.Point(310, 126)
        Me.lblClean.Margin = New System.Windows.Forms.Padding(3, 10, 3, 0)
        Me.lblClean.Name = "lblClean"
        Me.lblClean.OverrideColor = True
        Me.lblClean.Prefix = Nothing
        Me.lblClean.Size = New System.Drawing.Size(53, 13)
        Me.lblClean.Suffix = Nothing
        Me.lblClean.TabIndex = 25
        Me.lblClean.Text = "Clean Air"
        '
        'lbl3mA
        '
        Me.lbl3mA.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lbl3mA.AutoSize = True
        Me.lbl3mA.Identifier = "UnitMilliamps"
        Me.lbl3mA.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Grey
        Me.lbl3mA.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Base]
        Me.lbl3mA.Location = New System.Drawing.Point(274, 126)
        Me.lbl3mA.Margin = New System.Windows.Forms.Padding(3, 10, 3, 0)
        Me.lbl3mA.Name = "lbl3mA"
        Me.lbl3mA.OverrideColor = True
        Me.lbl3mA.Prefix = "3"
        Me.lbl3mA.Size = New System.Drawing.Size(29, 13)
        Me.lbl3mA.Suffix = Nothing
        Me.lbl3mA.TabIndex = 24
        Me.lbl3mA.Text = "3mA"
        '
        'lbl2mA
        '
        Me.lbl2mA.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lbl2mA.AutoSize = True
        Me.lbl2mA.Identifier = "UnitMilliamps"
        Me.lbl2mA.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Grey
        Me.lbl2mA.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Base]
        Me.lbl2mA.Location = New System.Drawing.Point(238, 126)
        Me.lbl2mA.Margin = New System.Windows.Forms.Padding(3, 10, 3, 0)
        Me.lbl2mA.Name = "lbl2mA"
        Me.lbl2mA.OverrideColor = True
        Me.lbl2mA.Prefix = "2"
        Me.lbl2mA.Size = New System.Drawing.Size(29, 13)
        Me.lbl2mA.Suffix = Nothing
        Me.lbl2mA.TabIndex = 23
        Me.lbl2mA.Text = "2mA"
        '
        'radInh4
        '
        Me.radInh4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.radInh4.AutoSize = True
        Me.radInh4.GroupName = "Inhibit"
        Me.radInh4.GroupNameLevel = Renriren.Controls.RadioButton.Level.Instance
        Me.radInh4.Identifier = Nothing
        Me.radInh4.IsChanged = False
        Me.radInh4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Release
        Me.radInh4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Base]
        Me.radInh4.Location = New System.Drawing.Point(329, 194)
        Me.radInh4.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.radInh4.Name = "radInh4"
        Me.radInh4.PartnerLabel = Nothing
        Me.radInh4.Prefix = Nothing
        Me.radInh4.Size = New System.Drawing.Size(15, 14)
        Me.radInh4.Suffix = Nothing
        Me.radInh4.TabIndex = 15
        Me.radInh4.UseVisualStyleBackColor = True
        '
        'radPow4
        '
        Me.radPow4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.radPow4.AutoSize = True
        Me.radPow4.GroupName = "PowerOn"
        Me.radPow4.GroupNameLevel = Renriren.Controls.RadioButton.Level.Instance
        Me.radPow4.Identifier = Nothing
        Me.radPow4.IsChanged = False
        Me.radPow4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Release
        Me.radPow4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Base]
        Me.radPow4.Location = New System.Drawing.Point(329, 218)
        Me.radPow4.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.radPow4.Name = "radPow4"
        Me.radPow4.PartnerLabel = Nothing
        Me.radPow4.Prefix = Nothing
        Me.radPow4.Size = New System.Drawing.Size(15, 14)
        Me.radPow4.Suffix = Nothing
        Me.radPow4.TabIndex = 19
        Me.radPow4.UseVisualStyleBackColor = True
        '
        'radFault3
        '
        Me.radFault3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.radFault3.AutoSize = True
        Me.radFault3.GroupName = "Fault"
        Me.radFault3.GroupNameLevel = Renriren.Controls.RadioButton.Level.Instance
        Me.radFault3.Identifier = Nothing
        Me.radFault3.IsChanged = False
        Me.radFault3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Release
        Me.radFault3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Base]
        Me.radFault3.Location = New System.Drawing.Point(281, 146)
        Me.radFault3.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.radFault3.Name = "radFault3"
        Me.radFault3.PartnerLabel = Nothing
        Me.radFault3.Prefix = Nothing
        Me.radFault3.Size = New System.Drawing.Size(15, 14)
        Me.radFault3.Suffix = Nothing
        Me.radFault3.TabIndex = 8
        Me.radFault3.UseVisualStyleBackColor = True
        '
        'radWarn3
        '
        Me.radWarn3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.radWarn3.AutoSize = True
        Me.radWarn3.GroupName = "Warning"
        Me.radWarn3.GroupNameLevel = Renriren.Controls.RadioButton.Level.Instance
        Me.radWarn3.Identifier = Nothing
        Me.radWarn3.IsChanged = False
        Me.radWarn3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Release
        Me.radWarn3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Base]
        Me.radWarn3.Location = New System.Drawing.Point(281, 170)
        Me.radWarn3.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.radWarn3.Name = "radWarn3"
        Me.radWarn3.PartnerLabel = Nothing
        Me.radWarn3.Prefix = Nothing
        Me.radWarn3.Size = New System.Drawing.Size(15, 14)
        Me.radWarn3.Suffix = Nothing
        Me.radWarn3.TabIndex = 11
        Me.radWarn3.UseVisualStyleBackColor = True
        '
        'radInh3
        '
        Me.radInh3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.radInh3.AutoSize = True
        Me.radInh3.GroupName = "Inhibit"
        Me.radInh3.GroupNameLevel = Renriren.Controls.RadioButton.Level.Instance
        Me.radInh3.Identifier = Nothing
        Me.radInh3.IsChanged = False
        Me.radInh3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Release
        Me.radInh3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Base]
        Me.radInh3.Location = New System.Drawing.Point(281, 194)
        Me.radInh3.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.radInh3.Name = "radInh3"
        Me.radInh3.PartnerLabel = Nothing
        Me.radInh3.Prefix = Nothing
        Me.radInh3.Size = New System.Drawing.Size(15, 14)
        Me.radInh3.Suffix = Nothing
        Me.radInh3.TabIndex = 14
        Me.radInh3.UseVisualStyleBackColor = True
        '
        'radPow3
        '
        Me.radPow3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.radPow3.AutoSize = True
        Me.radPow3.GroupName = "PowerOn"
        Me.radPow3.GroupNameLevel = Renriren.Controls.RadioButton.Level.Instance
        Me.radPow3.Identifier = Nothing
        Me.radPow3.IsChanged = False
        Me.radPow3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Release
        Me.radPow3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Base]
        Me.radPow3.Location = New System.Drawing.Point(281, 218)
        Me.radPow3.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.radPow3.Name = "radPow3"
        Me.radPow3.PartnerLabel = Nothing
        Me.radPow3.Prefix = Nothing
        Me.radPow3.Size = New System.Drawing.Size(15, 14)
        Me.radPow3.Suffix = Nothing
        Me.radPow3.TabIndex = 18
        Me.radPow3.UseVisualStyleBackColor = True
        '
        'radFault2
        '
        Me.radFault2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.radFault2.AutoSize = True
        Me.radFault2.GroupName = "Fault"
        Me.radFault2.GroupNameLevel = Renriren.Controls.RadioButton.Level.Instance
        Me.radFault2.Identifier = Nothing
        Me.radFault2.IsChanged = False
        Me.radFault2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Release
        Me.radFault2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Base]
        Me.radFault2.Location = New System.Drawing.Point(245, 146)
        Me.radFault2.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.radFault2.Name = "radFault2"
        Me.radFault2.PartnerLabel = Nothing
        Me.radFault2.Prefix = Nothing
        Me.radFault2.Size = New System.Drawing.Size(15, 14)
        Me.radFault2.Suffix = Nothing
        Me.radFault2.TabIndex = 7
        Me.radFault2.UseVisualStyleBackColor = True
        '
        'radWarn2
        '
        Me.radWarn2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.radWarn2.AutoSize = True
        Me.radWarn2.GroupName = "Warning"
        Me.radWarn2.GroupNameLevel = Renriren.Controls.RadioButton.Level.Instance
        Me.radWarn2.Identifier = Nothing
        Me.radWarn2.IsChanged = False
        Me.radWarn2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Release
        Me.radWarn2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Base]
        Me.radWarn2.Location = New System.Drawing.Point(245, 170)
        Me.radWarn2.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.radWarn2.Name = "radWarn2"
        Me.radWarn2.PartnerLabel = Nothing
        Me.radWarn2.Prefix = Nothing
        Me.radWarn2.Size = New System.Drawing.Size(15, 14)
        Me.radWarn2.Suffix = Nothing
        Me.radWarn2.TabIndex = 10
        Me.radWarn2.UseVisualStyleBackColor = True
        '
        'radInh2
        '
        Me.radInh2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.radInh2.AutoSize = True
        Me.radInh2.GroupName = "Inhibit"
        Me.radInh2.GroupNameLevel = Renriren.Controls.RadioButton.Level.Instance
        Me.radInh2.Identifier = Nothing
        Me.radInh2.IsChanged = False
        Me.radInh2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Release
        Me.radInh2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Base]
        Me.radInh2.Location = New System.Drawing.Point(245, 194)
        Me.radInh2.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.radInh2.Name = "radInh2"
        Me.radInh2.PartnerLabel = Nothing
        Me.radInh2.Prefix = Nothing
        Me.radInh2.Size = New System.Drawing.Size(15, 14)
        Me.radInh2.Suffix = Nothing
        Me.radInh2.TabIndex = 13
        Me.radInh2.UseVisualStyleBackColor = True
        '
        'radPow2
        '
        Me.radPow2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.radPow2.AutoSize = True
        Me.radPow2.GroupName = "PowerOn"
        Me.radPow2.GroupNameLevel = Renriren.Controls.RadioButton.Level.Instance
        Me.radPow2.Identifier = Nothing
        Me.radPow2.IsChanged = False
        Me.radPow2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Release
        Me.radPow2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[Base]
        Me.radPow2.Location = New System.Drawing.Point(245, 218)
        Me.radPow2.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.radPow2.Name = "radPow2"
        Me.radPow2.PartnerLabel = Nothing
        Me.radPow2.Prefix = Nothing
        Me.radPow2.Size = New System.Drawing.Size(15, 14)
        Me.radPow2.Suffix = Nothing
        Me.radPow2.TabIndex = 17
        Me.radPow2.UseVisualStyleBackColor = True
        '
        'confIQAOut
        '
        Me.Controls.Add(Me.tlpConfig)
        Me.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Identifier = "AnalogueOutput"
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "confIQAOut"
        Me.Size = New System.Drawing.Size(643, 265)
        Me.tlpConfig.ResumeLayout(False)
        Me.tlpConfig.PerformLayout()
        CType(Me.nudSignalRange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudZeroLimit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tlpConfig As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblSignalRange As Renriren.Controls.Label
    Friend WithEvents lblFault As Renriren.Controls.Label
    Friend WithEvents lblWarning As Renriren.Controls.Label
    Friend WithEvents lblInhibit As Renriren.Controls.Label
    Friend WithEvents lblPowerOn As Renriren.Controls.Label
    Friend WithEvents lblZeroLimit As Renriren.Controls.Label
    Friend WithEvents radFault1 As Renriren.Controls.RadioButton
    Friend WithEvents radFault2 As Renriren.Controls.RadioButton
    Friend WithEvents radFault3 As Renriren.Controls.RadioButton
    Friend WithEvents radWarn1 As Renriren.Controls.RadioButton
    Friend WithEvents radWarn2 As Renriren.Controls.RadioButton
    Friend WithEvents radWarn3 As Renriren.Controls.RadioButton
    Friend WithEvents radInh1 As Renriren.Controls.RadioButton
    Friend WithEvents radInh2 As Renriren.Controls.RadioButton
    Friend WithEvents radInh3 As Renriren.Controls.RadioButton
    Friend WithEvents radInh4 As Renriren.Controls.RadioButton
    Friend WithEvents radPow1 As Renriren.Controls.RadioButton
    Friend WithEvents radPow2 As Renriren.Controls.RadioButton
    Friend WithEvents radPow3 As Renriren.Controls.RadioButton
    Friend WithEvents radPow4 As Renriren.Controls.RadioButton
    Friend WithEvents nudSignalRange As Renriren.Controls.NumericUpDown
    Friend WithEvents nudZeroLimit As Renriren.Controls.NumericUpDown
    Friend WithEvents lbl1mA As Renriren.Controls.Label
    Friend WithEvents lbl2mA As Renriren.Controls.Label
    Friend WithEvents lbl3mA As Renriren.Controls.Label
    Friend WithEvents lblClean As Renriren.Controls.Label
    Friend WithEvents lblUnit1 As Renriren.Controls.Label
    Friend WithEvents lblUnit2 As Renriren.Controls.Label
    Friend WithEvents lblAOutMode As Renriren.Controls.Label
    Friend WithEvents lblSource As Renriren.Controls.Label
    Friend WithEvents lblSink As Renriren.Controls.Label
    Friend WithEvents lblAutoDetect As Renriren.Controls.Label
    Friend WithEvents radSource As Renriren.Controls.RadioButton
    Friend WithEvents radSink As Renriren.Controls.RadioButton
    Friend WithEvents radAuto As Renriren.Controls.RadioButton
End Class
