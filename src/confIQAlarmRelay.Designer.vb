<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class confIQAlarmRelay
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
        Me.tlpAlarm = New Renriren.Controls.TableLayoutPanel()
        Me.lblAlarm1 = New Renriren.Controls.Label()
        Me.lblOnThreshold = New Renriren.Controls.Label()
        Me.lblOnDelay = New Renriren.Controls.Label()
        Me.lblOffDelay = New Renriren.Controls.Label()
        Me.lblOffThreshold = New Renriren.Controls.Label()
        Me.lblRelayDrive = New Renriren.Controls.Label()
        Me.lblLatching = New Renriren.Controls.Label()
        Me.lblDirection = New Renriren.Controls.Label()
        Me.nudOnThresh1 = New Renriren.Controls.NumericUpDown()
        Me.nudOffThresh1 = New Renriren.Controls.NumericUpDown()
        Me.nudOnDelay1 = New Renriren.Controls.NumericUpDown()
        Me.nudOffDelay1 = New Renriren.Controls.NumericUpDown()
        Me.cmbDir1 = New Renriren.Controls.ComboBox()
        Me.cmbLatch1 = New Renriren.Controls.ComboBox()
        Me.cmbRelay1 = New Renriren.Controls.ComboBox()
        Me.nudOnThresh2 = New Renriren.Controls.NumericUpDown()
        Me.nudOffThresh2 = New Renriren.Controls.NumericUpDown()
        Me.cmbDir2 = New Renriren.Controls.ComboBox()
        Me.cmbLatch2 = New Renriren.Controls.ComboBox()
        Me.cmbRelay2 = New Renriren.Controls.ComboBox()
        Me.nudOnDelay2 = New Renriren.Controls.NumericUpDown()
        Me.nudOffDelay2 = New Renriren.Controls.NumericUpDown()
        Me.lblAlarm2 = New Renriren.Controls.Label()
        Me.lblGasUnit3 = New Renriren.Controls.Label()
        Me.lblGasUnit4 = New Renriren.Controls.Label()
        Me.lblTimeUnit3 = New Renriren.Controls.Label()
        Me.lblTimeUnit4 = New Renriren.Controls.Label()
        Me.tlpAlarm.SuspendLayout()
        CType(Me.nudOnThresh1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOffThresh1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOnDelay1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOffDelay1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOnThresh2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOffThresh2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOnDelay2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudOffDelay2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpAlarm
        '
        Me.tlpAlarm.AutoSize = True
        Me.tlpAlarm.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpAlarm.ColumnCount = 4
        Me.tlpAlarm.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tlpAlarm.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tlpAlarm.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tlpAlarm.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpAlarm.Controls.Add(Me.lblAlarm1, 1, 0)
        Me.tlpAlarm.Controls.Add(Me.lblOnThreshold, 0, 1)
        Me.tlpAlarm.Controls.Add(Me.lblOnDelay, 0, 6)
        Me.tlpAlarm.Controls.Add(Me.lblOffDelay, 0, 7)
        Me.tlpAlarm.Controls.Add(Me.lblOffThreshold, 0, 2)
        Me.tlpAlarm.Controls.Add(Me.lblRelayDrive, 0, 5)
        Me.tlpAlarm.Controls.Add(Me.lblLatching, 0, 4)
        Me.tlpAlarm.Controls.Add(Me.lblDirection, 0, 3)
        Me.tlpAlarm.Controls.Add(Me.nudOnThresh1, 1, 1)
        Me.tlpAlarm.Controls.Add(Me.nudOffThresh1, 1, 2)
        Me.tlpAlarm.Controls.Add(Me.nudOnDelay1, 1, 6)
        Me.tlpAlarm.Controls.Add(Me.nudOffDelay1, 1, 7)
        Me.tlpAlarm.Controls.Add(Me.cmbDir1, 1, 3)
        Me.tlpAlarm.Controls.Add(Me.cmbLatch1, 1, 4)
        Me.tlpAlarm.Controls.Add(Me.cmbRelay1, 1, 5)
        Me.tlpAlarm.Controls.Add(Me.nudOnThresh2, 2, 1)
        Me.tlpAlarm.Controls.Add(Me.nudOffThresh2, 2, 2)
        Me.tlpAlarm.Controls.Add(Me.cmbDir2, 2, 3)
        Me.tlpAlarm.Controls.Add(Me.cmbLatch2, 2, 4)
        Me.tlpAlarm.Controls.Add(Me.cmbRelay2, 2, 5)
        Me.tlpAlarm.Controls.Add(Me.nudOnDelay2, 2, 6)
        Me.tlpAlarm.Controls.Add(Me.nudOffDelay2, 2, 7)
        Me.tlpAlarm.Controls.Add(Me.lblAlarm2, 2, 0)
        Me.tlpAlarm.Controls.Add(Me.lblGasUnit3, 3, 1)
        Me.tlpAlarm.Controls.Add(Me.lblGasUnit4, 3, 2)
        Me.tlpAlarm.Controls.Add(Me.lblTimeUnit3, 3, 6)
        Me.tlpAlarm.Controls.Add(Me.lblTimeUnit4, 3, 7)
        Me.tlpAlarm.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.tlpAlarm.Location = New System.Drawing.Point(160, 10)
        Me.tlpAlarm.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tlpAlarm.Name = "tlpAlarm"
        Me.tlpAlarm.RowCount = 8
        Me.tlpAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarm.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpAlarm.Size = New System.Drawing.Size(538, 212)
        Me.tlpAlarm.TabIndex = 0
        '
        'lblAlarm1
        '
        Me.lblAlarm1.AutoSize = True
        Me.lblAlarm1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAlarm1.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblAlarm1.Identifier = "AlarmOne"
        Me.lblAlarm1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Critical
        Me.lblAlarm1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblAlarm1.Location = New System.Drawing.Point(203, 0)
        Me.lblAlarm1.Name = "lblAlarm1"
        Me.lblAlarm1.OverrideColor = True
        Me.lblAlarm1.Prefix = Nothing
        Me.lblAlarm1.Size = New System.Drawing.Size(144, 13)
        Me.lblAlarm1.Suffix = Nothing
        Me.lblAlarm1.TabIndex = 0
        Me.lblAlarm1.Text = "Alarm 1"
        Me.lblAlarm1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOnThreshold
        '
        Me.lblOnThreshold.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblOnThreshold.AutoSize = True
        Me.lblOnThreshold.Identifier = "OnThreshold"
        Me.lblOnThreshold.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Critical
        Me.lblOnThreshold.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblOnThreshold.Location = New System.Drawing.Point(120, 20)
        Me.lblOnThreshold.Name = "lblOnThreshold"
        Me.lblOnThreshold.OverrideColor = True
        Me.lblOnThreshold.Prefix = Nothing
        Me.lblOnThreshold.Size = New System.Drawing.Size(77, 13)
        Me.lblOnThreshold.Suffix = Nothing
        Me.lblOnThreshold.TabIndex = 2
        Me.lblOnThreshold.Text = "On Threshold"
        '
        'lblOnDelay
        '
        Me.lblOnDelay.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblOnDelay.AutoSize = True
        Me.lblOnDelay.Identifier = "OnDelay"
        Me.lblOnDelay.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Critical
        Me.lblOnDelay.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblOnDelay.Location = New System.Drawing.Point(143, 163)
        Me.lblOnDelay.Name = "lblOnDelay"
        Me.lblOnDelay.OverrideColor = True
        Me.lblOnDelay.Prefix = Nothing
        Me.lblOnDelay.Size = New System.Drawing.Size(54, 13)
        Me.lblOnDelay.Suffix = Nothing
        Me.lblOnDelay.TabIndex = 7
        Me.lblOnDelay.Text = "On Delay"
        '
        'lblOffDelay
        '
        Me.lblOffDelay.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblOffDelay.AutoSize = True
        Me.lblOffDelay.Identifier = "OffDelay"
        Me.lblOffDelay.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Critical
        Me.lblOffDelay.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblOffDelay.Location = New System.Drawing.Point(142, 191)
        Me.lblOffDelay.Name = "lblOffDelay"
        Me.lblOffDelay.OverrideColor = True
        Me.lblOffDelay.Prefix = Nothing
        Me.lblOffDelay.Size = New System.Drawing.Size(55, 13)
        Me.lblOffDelay.Suffix = Nothing
        Me.lblOffDelay.TabIndex = 8
        Me.lblOffDelay.Text = "Off Delay"
        '
        'lblOffThreshold
        '
        Me.lblOffThreshold.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblOffThreshold.AutoSize = True
        Me.lblOffThreshold.Identifier = "OffThreshold"
        Me.lblOffThreshold.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Critical
        Me.lblOffThreshold.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblOffThreshold.Location = New System.Drawing.Point(119, 48)
        Me.lblOffThreshold.Name = "lblOffThreshold"
        Me.lblOffThreshold.OverrideColor = True
        Me.lblOffThreshold.Prefix = Nothing
        Me.lblOffThreshold.Size = New System.Drawing.Size(78, 13)
        Me.lblOffThreshold.Suffix = Nothing
        Me.lblOffThreshold.TabIndex = 6
        Me.lblOffThreshold.Text = "Off Threshold"
        '
        'lblRelayDrive
        '
        Me.lblRelayDrive.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblRelayDrive.AutoSize = True
        Me.lblRelayDrive.Identifier = "RelayDrive"
        Me.lblRelayDrive.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Critical
        Me.lblRelayDrive.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblRelayDrive.Location = New System.Drawing.Point(134, 135)
        Me.lblRelayDrive.Name = "lblRelayDrive"
        Me.lblRelayDrive.OverrideColor = True
        Me.lblRelayDrive.Prefix = Nothing
        Me.lblRelayDrive.Size = New System.Drawing.Size(63, 13)
        Me.lblRelayDrive.Suffix = Nothing
        Me.lblRelayDrive.TabIndex = 5
        Me.lblRelayDrive.Text = "Relay Drive"
        '
        'lblLatching
        '
        Me.lblLatching.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblLatching.AutoSize = True
        Me.lblLatching.Identifier = "Latching"
        Me.lblLatching.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Critical
        Me.lblLatching.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblLatching.Location = New System.Drawing.Point(146, 106)
        Me.lblLatching.Name = "lblLatching"
        Me.lblLatching.OverrideColor = True
        Me.lblLatching.Prefix = Nothing
        Me.lblLatching.Size = New System.Drawing.Size(51, 13)
        Me.lblLatching.Suffix = Nothing
        Me.lblLatching.TabIndex = 4
        Me.lblLatching.Text = "Latching"
        '
        'lblDirection
        '
        Me.lblDirection.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblDirection.AutoSize = True
        Me.lblDirection.Identifier = "Direction"
        Me.lblDirection.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Critical
        Me.lblDirection.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblDirection.Location = New System.Drawing.Point(143, 77)
        Me.lblDirection.Name = "lblDirection"
        Me.lblDirection.OverrideColor = True
        Me.lblDirection.Prefix = Nothing
        Me.lblDirection.Size = New System.Drawing.Size(54, 13)
        Me.lblDirection.Suffix = Nothing
        Me.lblDirection.TabIndex = 3
        Me.lblDirection.Text = "Direction"
        '
        'nudOnThresh1
        '
        Me.nudOnThresh1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudOnThresh1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudOnThresh1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudOnThresh1.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.nudOnThresh1.ForeColor = System.Drawing.Color.Black
        Me.nudOnThresh1.InError = False
        Me.nudOnThresh1.IsChanged = False
        Me.nudOnThresh1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hidden
        Me.nudOnThresh1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.nudOnThresh1.Location = New System.Drawing.Point(203, 16)
        Me.nudOnThresh1.Name = "nudOnThresh1"
        Me.nudOnThresh1.Size = New System.Drawing.Size(144, 22)
        Me.nudOnThresh1.TabIndex = 9
        Me.nudOnThresh1.UnitString = ""
        Me.nudOnThresh1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudOffThresh1
        '
        Me.nudOffThresh1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudOffThresh1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudOffThresh1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudOffThresh1.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.nudOffThresh1.ForeColor = System.Drawing.Color.Black
        Me.nudOffThresh1.InError = False
        Me.nudOffThresh1.IsChanged = False
        Me.nudOffThresh1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hidden
        Me.nudOffThresh1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.nudOffThresh1.Location = New System.Drawing.Point(203, 44)
        Me.nudOffThresh1.Name = "nudOffThresh1"
        Me.nudOffThresh1.Size = New System.Drawing.Size(144, 22)
        Me.nudOffThresh1.TabIndex = 11
        Me.nudOffThresh1.UnitString = ""
        Me.nudOffThresh1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudOnDelay1
        '
        Me.nudOnDelay1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudOnDelay1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudOnDelay1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudOnDelay1.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.nudOnDelay1.ForeColor = System.Drawing.Color.Black
        Me.nudOnDelay1.InError = False
        Me.nudOnDelay1.IsChanged = False
        Me.nudOnDelay1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hidden
        Me.nudOnDelay1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.nudOnDelay1.Location = New System.Drawing.Point(203, 159)
        Me.nudOnDelay1.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.nudOnDelay1.Name = "nudOnDelay1"
        Me.nudOnDelay1.Size = New System.Drawing.Size(144, 22)
        Me.nudOnDelay1.TabIndex = 13
        Me.nudOnDelay1.UnitString = ""
        Me.nudOnDelay1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudOffDelay1
        '
        Me.nudOffDelay1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudOffDelay1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudOffDelay1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudOffDelay1.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.nudOffDelay1.ForeColor = System.Drawing.Color.Black
        Me.nudOffDelay1.InError = False
        Me.nudOffDelay1.IsChanged = False
        Me.nudOffDelay1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hidden
        Me.nudOffDelay1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.nudOffDelay1.Location = New System.Drawing.Point(203, 187)
        Me.nudOffDelay1.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.nudOffDelay1.Name = "nudOffDelay1"
        Me.nudOffDelay1.Size = New System.Drawing.Size(144, 22)
        Me.nudOffDelay1.TabIndex = 15
        Me.nudOffDelay1.UnitString = ""
        Me.nudOffDelay1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'cmbDir1
        '
        Me.cmbDir1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbDir1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbDir1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDir1.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.cmbDir1.FormattingEnabled = True
        Me.cmbDir1.IsChanged = False
        Me.cmbDir1.Items.AddRange(New Object() {"Falling", "Rising"})
        Me.cmbDir1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hidden
        Me.cmbDir1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbDir1.Location = New System.Drawing.Point(203, 72)
        Me.cmbDir1.Name = "cmbDir1"
        Me.cmbDir1.Size = New System.Drawing.Size(144, 23)
        Me.cmbDir1.TabIndex = 18
        Me.cmbDir1.TextInputIsAllowed = False
        '
        'cmbLatch1
        '
        Me.cmbLatch1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbLatch1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbLatch1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLatch1.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.cmbLatch1.FormattingEnabled = True
        Me.cmbLatch1.IsChanged = False
        Me.cmbLatch1.Items.AddRange(New Object() {"Latching", "Non-Latching"})
        Me.cmbLatch1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hidden
        Me.cmbLatch1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbLatch1.Location = New System.Drawing.Point(203, 101)
        Me.cmbLatch1.Name = "cmbLatch1"
        Me.cmbLatch1.Size = New System.Drawing.Size(144, 23)
        Me.cmbLatch1.TabIndex = 20
        Me.cmbLatch1.TextInputIsAllowed = False
        '
        'cmbRelay1
        '
        Me.cmbRelay1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbRelay1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbRelay1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRelay1.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.cmbRelay1.FormattingEnabled = True
        Me.cmbRelay1.IsChanged = False
        Me.cmbRelay1.Items.AddRange(New Object() {"De-Energised", "Energised"})
        Me.cmbRelay1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hidden
        Me.cmbRelay1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbRelay1.Location = New System.Drawing.Point(203, 130)
        Me.cmbRelay1.Name = "cmbRelay1"
        Me.cmbRelay1.Size = New System.Drawing.Size(144, 23)
        Me.cmbRelay1.TabIndex = 21
        Me.cmbRelay1.TextInputIsAllowed = False
        '
        'nudOnThresh2
        '
        Me.nudOnThresh2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudOnThresh2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudOnThresh2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudOnThresh2.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.nudOnThresh2.ForeColor = System.Drawing.Color.Black
        Me.nudOnThresh2.InError = False
        Me.nudOnThresh2.IsChanged = False
        Me.nudOnThresh2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hidden
        Me.nudOnThresh2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.nudOnThresh2.Location = New System.Drawing.Point(353, 16)
        Me.nudOnThresh2.Name = "nudOnThresh2"
        Me.nudOnThresh2.Size = New System.Drawing.Size(144, 22)
        Me.nudOnThresh2.TabIndex = 10
        Me.nudOnThresh2.UnitString = ""
        Me.nudOnThresh2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudOffThresh2
        '
        Me.nudOffThresh2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudOffThresh2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudOffThresh2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudOffThresh2.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.nudOffThresh2.ForeColor = System.Drawing.Color.Black
        Me.nudOffThresh2.InError = False
        Me.nudOffThresh2.IsChanged = False
        Me.nudOffThresh2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hidden
        Me.nudOffThresh2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.nudOffThresh2.Location = New System.Drawing.Point(353, 44)
        Me.nudOffThresh2.Name = "nudOffThresh2"
        Me.nudOffThresh2.Size = New System.Drawing.Size(144, 22)
        Me.nudOffThresh2.TabIndex = 12
        Me.nudOffThresh2.UnitString = ""
        Me.nudOffThresh2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'cmbDir2
        '
        Me.cmbDir2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbDir2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbDir2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDir2.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.cmbDir2.FormattingEnabled = True
        Me.cmbDir2.IsChanged = False
        Me.cmbDir2.Items.AddRange(New Object() {"Falling", "Rising"})
        Me.cmbDir2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hidden
        Me.cmbDir2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbDir2.Location = New System.Drawing.Point(353, 72)
        Me.cmbDir2.Name = "cmbDir2"
        Me.cmbDir2.Size = New System.Drawing.Size(144, 23)
        Me.cmbDir2.TabIndex = 19
        Me.cmbDir2.TextInputIsAllowed = False
        '
        'cmbLatch2
        '
        Me.cmbLatch2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbLatch2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbLatch2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLatch2.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.cmbLatch2.FormattingEnabled = True
        Me.cmbLatch2.IsChanged = False
        Me.cmbLatch2.Items.AddRange(New Object() {"Latching", "Non-Latching"})
        Me.cmbLatch2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hidden
        Me.cmbLatch2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbLatch2.Location = New System.Drawing.Point(353, 101)
        Me.cmbLatch2.Name = "cmbLatch2"
        Me.cmbLatch2.Size = New System.Drawing.Size(144, 23)
        Me.cmbLatch2.TabIndex = 31
        Me.cmbLatch2.TextInputIsAllowed = False
        '
        'cmbRelay2
        '
        Me.cmbRelay2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbRelay2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbRelay2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRelay2.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.cmbRelay2.FormattingEnabled = True
        Me.cmbRelay2.IsChanged = False
        Me.cmbRelay2.Items.AddRange(New Object() {"De-Energised", "Energised"})
        Me.cmbRelay2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hidden
        Me.cmbRelay2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbRelay2.Location = New System.Drawing.Point(353, 130)
        Me.cmbRelay2.Name = "cmbRelay2"
        Me.cmbRelay2.Size = New System.Drawing.Size(144, 23)
        Me.cmbRelay2.TabIndex = 22
        Me.cmbRelay2.TextInputIsAllowed = False
        '
        'nudOnDelay2
        '
        Me.nudOnDelay2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudOnDelay2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudOnDelay2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudOnDelay2.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.nudOnDelay2.ForeColor = System.Drawing.Color.Black
        Me.nudOnDelay2.InError = False
        Me.nudOnDelay2.IsChanged = False
        Me.nudOnDelay2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hidden
        Me.nudOnDelay2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.nudOnDelay2.Location = New System.Drawing.Point(353, 159)
        Me.nudOnDelay2.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.nudOnDelay2.Name = "nudOnDelay2"
        Me.nudOnDelay2.Size = New System.Drawing.Size(144, 22)
        Me.nudOnDelay2.TabIndex = 14
        Me.nudOnDelay2.UnitString = ""
        Me.nudOnDelay2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudOffDelay2
        '
        Me.nudOffDelay2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudOffDelay2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudOffDelay2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudOffDelay2.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.nudOffDelay2.ForeColor = System.Drawing.Color.Black
        Me.nudOffDelay2.InError = False
        Me.nudOffDelay2.IsChanged = False
        Me.nudOffDelay2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hidden
        Me.nudOffDelay2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.nudOffDelay2.Location = New System.Drawing.Point(353, 187)
        Me.nudOffDelay2.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.nudOffDelay2.Name = "nudOffDelay2"
        Me.nudOffDelay2.Size = New System.Drawing.Size(144, 22)
        Me.nudOffDelay2.TabIndex = 16
        Me.nudOffDelay2.UnitString = ""
        Me.nudOffDelay2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblAlarm2
        '
        Me.lblAlarm2.AutoSize = True
        Me.lblAlarm2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAlarm2.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblAlarm2.Identifier = "AlarmTwo"
        Me.lblAlarm2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Critical
        Me.lblAlarm2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblAlarm2.Location = New System.Drawing.Point(353, 0)
        Me.lblAlarm2.Name = "lblAlarm2"
        Me.lblAlarm2.OverrideColor = True
        Me.lblAlarm2.Prefix = Nothing
        Me.lblAlarm2.Size = New System.Drawing.Size(144, 13)
        Me.lblAlarm2.Suffix = Nothing
        Me.lblAlarm2.TabIndex = 1
        Me.lblAlarm2.Text = "Alarm 2"
        Me.lblAlarm2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGasUnit3
        '
        Me.lblGasUnit3.AutoSize = True
        Me.lblGasUnit3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGasUnit3.Identifier = Nothing
        Me.lblGasUnit3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Critical
        Me.lblGasUnit3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblGasUnit3.Location = New System.Drawing.Point(500, 13)
        Me.lblGasUnit3.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblGasUnit3.Name = "lblGasUnit3"
        Me.lblGasUnit3.OverrideColor = True
        Me.lblGasUnit3.Prefix = Nothing
        Me.lblGasUnit3.Size = New System.Drawing.Size(35, 28)
        Me.lblGasUnit3.Suffix = Nothing
        Me.lblGasUnit3.TabIndex = 27
        Me.lblGasUnit3.Text = "[unit]"
        Me.lblGasUnit3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGasUnit4
        '
        Me.lblGasUnit4.AutoSize = True
        Me.lblGasUnit4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblGasUnit4.Identifier = Nothing
        Me.lblGasUnit4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Critical
        Me.lblGasUnit4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblGasUnit4.Location = New System.Drawing.Point(500, 41)
        Me.lblGasUnit4.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblGasUnit4.Name = "lblGasUnit4"
        Me.lblGasUnit4.OverrideColor = True
        Me.lblGasUnit4.Prefix = Nothing
        Me.lblGasUnit4.Size = New System.Drawing.Size(35, 28)
        Me.lblGasUnit4.Suffix = Nothing
        Me.lblGasUnit4.TabIndex = 28
        Me.lblGasUnit4.Text = "[unit]"
        Me.lblGasUnit4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTimeUnit3
        '
        Me.lblTimeUnit3.AutoSize = True
        Me.lblTimeUnit3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTimeUnit3.Identifier = "UnitSeconds"
        Me.lblTimeUnit3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Critical
        Me.lblTimeUnit3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblTimeUnit3.Location = New System.Drawing.Point(500, 156)
        Me.lblTimeUnit3.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblTimeUnit3.Name = "lblTimeUnit3"
        Me.lblTimeUnit3.OverrideColor = True
        Me.lblTimeUnit3.Prefix = Nothing
        Me.lblTimeUnit3.Size = New System.Drawing.Size(35, 28)
        Me.lblTimeUnit3.Suffix = Nothing
        Me.lblTimeUnit3.TabIndex = 29
        Me.lblTimeUnit3.Text = "[time]"
        Me.lblTimeUnit3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTimeUnit4
        '
        Me.lblTimeUnit4.AutoSize = True
        Me.lblTimeUnit4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTimeUnit4.Identifier = "UnitSeconds"
        Me.lblTimeUnit4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Critical
        Me.lblTimeUnit4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblTimeUnit4.Location = New System.Drawing.Point(500, 184)
        Me.lblTimeUnit4.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblTimeUnit4.Name = "lblTimeUnit4"
        Me.lblTimeUnit4.OverrideColor = True
        Me.lblTimeUnit4.Prefix = Nothing
        Me.lblTimeUnit4.Size = New System.Drawing.Size(35, 28)
        Me.lblTimeUnit4.Suffix = Nothing
        Me.lblTimeUnit4.TabIndex = 30
        Me.lblTimeUnit4.Text = "[time]"
        Me.lblTimeUnit4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'confIQAlarmRelay
        '
        Me.Controls.Add(Me.tlpAlarm)
        Me.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Identifier = "AlarmRelay"
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "confIQAlarmRelay"
        Me.Size = New System.Drawing.Size(871, 242)
        Me.tlpAlarm.ResumeLayout(False)
        Me.tlpAlarm.PerformLayout()
        CType(Me.nudOnThresh1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOffThresh1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOnDelay1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOffDelay1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOnThresh2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOffThresh2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOnDelay2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudOffDelay2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


    Friend WithEvents tlpAlarm As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblAlarm1 As Renriren.Controls.Label
    Friend WithEvents lblAlarm2 As Renriren.Controls.Label
    Friend WithEvents lblOnThreshold As Renriren.Controls.Label
    Friend WithEvents lblOnDelay As Renriren.Controls.Label
    Friend WithEvents lblOffDelay As Renriren.Controls.Label
    Friend WithEvents lblOffThreshold As Renriren.Controls.Label
    Friend WithEvents lblRelayDrive As Renriren.Controls.Label
    Friend WithEvents lblLatching As Renriren.Controls.Label
    Friend WithEvents lblDirection As Renriren.Controls.Label
    Friend WithEvents nudOnThresh1 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudOnThresh2 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudOffThresh1 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudOffThresh2 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudOnDelay1 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudOnDelay2 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudOffDelay1 As Renriren.Controls.NumericUpDown
    Friend WithEvents nudOffDelay2 As Renriren.Controls.NumericUpDown
    Friend WithEvents cmbDir1 As Renriren.Controls.ComboBox
    Friend WithEvents cmbDir2 As Renriren.Controls.ComboBox
    Friend WithEvents cmbLatch1 As Renriren.Controls.ComboBox
    Friend WithEvents cmbRelay1 As Renriren.Controls.ComboBox
    Friend WithEvents cmbRelay2 As Renriren.Controls.ComboBox
    Friend WithEvents lblGasUnit3 As Renriren.Controls.Label
    Friend WithEvents lblGasUnit4 As Renriren.Controls.Label
    Friend WithEvents lblTimeUnit3 As Renriren.Controls.Label
    Friend WithEvents lblTimeUnit4 As Renriren.Controls.Label
    Friend WithEvents cmbLatch2 As Renriren.Controls.ComboBox

End Class
