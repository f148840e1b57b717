<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class confIQCalBump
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
        Me.lblCalAction = New Renriren.Controls.Label()
        Me.lblCalDue = New Renriren.Controls.Label()
        Me.lblCalNag = New Renriren.Controls.Label()
        Me.lblBumpDue = New Renriren.Controls.Label()
        Me.lblBumpAction = New Renriren.Controls.Label()
        Me.tlpControls = New Renriren.Controls.TableLayoutPanel()
        Me.cmbCalAction = New Renriren.Controls.ComboBox()
        Me.lblTime2 = New Renriren.Controls.Label()
        Me.lblTime3 = New Renriren.Controls.Label()
        Me.lblTime1 = New Renriren.Controls.Label()
        Me.nudCalDue = New Renriren.Controls.NumericUpDown()
        Me.cmbBumpAction = New Renriren.Controls.ComboBox()
        Me.nudBumpDue = New Renriren.Controls.NumericUpDown()
        Me.nudCalNag = New Renriren.Controls.NumericUpDown()
        Me.tlpConfig2 = New Renriren.Controls.TableLayoutPanel()
        Me.lblBumpResponse = New Renriren.Controls.Label()
        Me.lblBumpTime = New Renriren.Controls.Label()
        Me.lblBumpLower = New Renriren.Controls.Label()
        Me.lblBumpUpper = New Renriren.Controls.Label()
        Me.tlpControls2 = New Renriren.Controls.TableLayoutPanel()
        Me.nudBumpReponse = New Renriren.Controls.NumericUpDown()
        Me.nudBumpTime = New Renriren.Controls.NumericUpDown()
        Me.nudBumpLower = New Renriren.Controls.NumericUpDown()
        Me.nudBumpUpper = New Renriren.Controls.NumericUpDown()
        Me.lblUnit2 = New Renriren.Controls.Label()
        Me.lblUnit1 = New Renriren.Controls.Label()
        Me.lblTime5 = New Renriren.Controls.Label()
        Me.lblTime4 = New Renriren.Controls.Label()
        Me.tlpConfig.SuspendLayout()
        Me.tlpControls.SuspendLayout()
        CType(Me.nudCalDue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudBumpDue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCalNag, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpConfig2.SuspendLayout()
        Me.tlpControls2.SuspendLayout()
        CType(Me.nudBumpReponse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudBumpTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudBumpLower, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudBumpUpper, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpConfig
        '
        Me.tlpConfig.AutoSize = True
        Me.tlpConfig.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpConfig.ColumnCount = 2
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tlpConfig.Controls.Add(Me.lblCalAction, 0, 4)
        Me.tlpConfig.Controls.Add(Me.lblCalDue, 0, 0)
        Me.tlpConfig.Controls.Add(Me.lblCalNag, 0, 1)
        Me.tlpConfig.Controls.Add(Me.lblBumpDue, 0, 2)
        Me.tlpConfig.Controls.Add(Me.lblBumpAction, 0, 3)
        Me.tlpConfig.Controls.Add(Me.tlpControls, 1, 0)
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
        Me.tlpConfig.Size = New System.Drawing.Size(350, 140)
        Me.tlpConfig.TabIndex = 0
        '
        'lblCalAction
        '
        Me.lblCalAction.AutoSize = True
        Me.lblCalAction.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCalAction.Identifier = "CalDueAction"
        Me.lblCalAction.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Text
        Me.lblCalAction.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblCalAction.Location = New System.Drawing.Point(3, 120)
        Me.lblCalAction.Margin = New System.Windows.Forms.Padding(3, 8, 3, 7)
        Me.lblCalAction.Name = "lblCalAction"
        Me.lblCalAction.OverrideColor = True
        Me.lblCalAction.Prefix = Nothing
        Me.lblCalAction.Size = New System.Drawing.Size(194, 13)
        Me.lblCalAction.Suffix = Nothing
        Me.lblCalAction.TabIndex = 22
        Me.lblCalAction.Text = "Cal Due Action"
        Me.lblCalAction.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCalDue
        '
        Me.lblCalDue.AutoSize = True
        Me.lblCalDue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCalDue.Identifier = "CalDueInterval"
        Me.lblCalDue.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Text
        Me.lblCalDue.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblCalDue.Location = New System.Drawing.Point(3, 8)
        Me.lblCalDue.Margin = New System.Windows.Forms.Padding(3, 8, 3, 7)
        Me.lblCalDue.Name = "lblCalDue"
        Me.lblCalDue.OverrideColor = True
        Me.lblCalDue.Prefix = Nothing
        Me.lblCalDue.Size = New System.Drawing.Size(194, 13)
        Me.lblCalDue.Suffix = Nothing
        Me.lblCalDue.TabIndex = 0
        Me.lblCalDue.Text = "Calibration Due Interval"
        Me.lblCalDue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCalNag
        '
        Me.lblCalNag.AutoSize = True
        Me.lblCalNag.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCalNag.Identifier = "CalNagInterval"
        Me.lblCalNag.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Text
        Me.lblCalNag.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblCalNag.Location = New System.Drawing.Point(3, 36)
        Me.lblCalNag.Margin = New System.Windows.Forms.Padding(3, 8, 3, 7)
        Me.lblCalNag.Name = "lblCalNag"
        Me.lblCalNag.OverrideColor = True
        Me.lblCalNag.Prefix = Nothing
        Me.lblCalNag.Size = New System.Drawing.Size(194, 13)
        Me.lblCalNag.Suffix = Nothing
        Me.lblCalNag.TabIndex = 1
        Me.lblCalNag.Text = "Calibration Nag Interval"
        Me.lblCalNag.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBumpDue
        '
        Me.lblBumpDue.AutoSize = True
        Me.lblBumpDue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBumpDue.Identifier = "BumpDueInterval"
        Me.lblBumpDue.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Text
        Me.lblBumpDue.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblBumpDue.Location = New System.Drawing.Point(3, 64)
        Me.lblBumpDue.Margin = New System.Windows.Forms.Padding(3, 8, 3, 7)
        Me.lblBumpDue.Name = "lblBumpDue"
        Me.lblBumpDue.OverrideColor = True
        Me.lblBumpDue.Prefix = Nothing
        Me.lblBumpDue.Size = New System.Drawing.Size(194, 13)
        Me.lblBumpDue.Suffix = Nothing
        Me.lblBumpDue.TabIndex = 7
        Me.lblBumpDue.Text = "Bump Due Interval"
        Me.lblBumpDue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBumpAction
        '
        Me.lblBumpAction.AutoSize = True
        Me.lblBumpAction.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBumpAction.Identifier = "BumpDueAction"
        Me.lblBumpAction.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Text
        Me.lblBumpAction.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblBumpAction.Location = New System.Drawing.Point(3, 92)
        Me.lblBumpAction.Margin = New System.Windows.Forms.Padding(3, 8, 3, 7)
        Me.lblBumpAction.Name = "lblBumpAction"
        Me.lblBumpAction.OverrideColor = True
        Me.lblBumpAction.Prefix = Nothing
        Me.lblBumpAction.Size = New System.Drawing.Size(194, 13)
        Me.lblBumpAction.Suffix = Nothing
        Me.lblBumpAction.TabIndex = 8
        Me.lblBumpAction.Text = "Bump Due Action"
        Me.lblBumpAction.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tlpControls
        '
        Me.tlpControls.AutoSize = True
        Me.tlpControls.ColumnCount = 2
        Me.tlpControls.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpControls.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpControls.Controls.Add(Me.cmbCalAction, 0, 4)
        Me.tlpControls.Controls.Add(Me.lblTime2, 1, 1)
        Me.tlpControls.Controls.Add(Me.lblTime3, 1, 2)
        Me.tlpControls.Controls.Add(Me.lblTime1, 1, 0)
        Me.tlpControls.Controls.Add(Me.nudCalDue, 0, 0)
        Me.tlpControls.Controls.Add(Me.cmbBumpAction, 0, 3)
        Me.tlpControls.Controls.Add(Me.nudBumpDue, 0, 2)
        Me.tlpControls.Controls.Add(Me.nudCalNag, 0, 1)
        Me.tlpControls.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpControls.Location = New System.Drawing.Point(200, 0)
        Me.tlpControls.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpControls.Name = "tlpControls"
        Me.tlpControls.RowCount = 5
        Me.tlpConfig.SetRowSpan(Me.tlpControls, 5)
        Me.tlpControls.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpControls.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpControls.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpControls.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpControls.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpControls.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpControls.Size = New System.Drawing.Size(150, 140)
        Me.tlpControls.TabIndex = 21
        '
        'cmbCalAction
        '
        Me.cmbCalAction.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbCalAction.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbCalAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCalAction.FormattingEnabled = True
        Me.cmbCalAction.IsChanged = False
        Me.cmbCalAction.Items.AddRange(New Object() {"Nag", "Warning", "Error"})
        Me.cmbCalAction.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Modify
        Me.cmbCalAction.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbCalAction.Location = New System.Drawing.Point(3, 116)
        Me.cmbCalAction.Name = "cmbCalAction"
        Me.cmbCalAction.Size = New System.Drawing.Size(107, 23)
        Me.cmbCalAction.TabIndex = 24
        Me.cmbCalAction.TextInputIsAllowed = False
        '
        'lblTime2
        '
        Me.lblTime2.AutoSize = True
        Me.lblTime2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTime2.Identifier = "UnitDays"
        Me.lblTime2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Text
        Me.lblTime2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblTime2.Location = New System.Drawing.Point(113, 28)
        Me.lblTime2.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblTime2.Name = "lblTime2"
        Me.lblTime2.OverrideColor = True
        Me.lblTime2.Prefix = Nothing
        Me.lblTime2.Size = New System.Drawing.Size(34, 28)
        Me.lblTime2.Suffix = Nothing
        Me.lblTime2.TabIndex = 19
        Me.lblTime2.Text = "[unit]"
        Me.lblTime2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTime3
        '
        Me.lblTime3.AutoSize = True
        Me.lblTime3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTime3.Identifier = "UnitDays"
        Me.lblTime3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Text
        Me.lblTime3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblTime3.Location = New System.Drawing.Point(113, 56)
        Me.lblTime3.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblTime3.Name = "lblTime3"
        Me.lblTime3.OverrideColor = True
        Me.lblTime3.Prefix = Nothing
        Me.lblTime3.Size = New System.Drawing.Size(34, 28)
        Me.lblTime3.Suffix = Nothing
        Me.lblTime3.TabIndex = 20
        Me.lblTime3.Text = "[unit]"
        Me.lblTime3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTime1
        '
        Me.lblTime1.AutoSize = True
        Me.lblTime1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTime1.Identifier = "UnitDays"
        Me.lblTime1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Text
        Me.lblTime1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblTime1.Location = New System.Drawing.Point(113, 0)
        Me.lblTime1.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblTime1.Name = "lblTime1"
        Me.lblTime1.OverrideColor = True
        Me.lblTime1.Prefix = Nothing
        Me.lblTime1.Size = New System.Drawing.Size(34, 28)
        Me.lblTime1.Suffix = Nothing
        Me.lblTime1.TabIndex = 18
        Me.lblTime1.Text = "[unit]"
        Me.lblTime1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudCalDue
        '
        Me.nudCalDue.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudCalDue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudCalDue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudCalDue.ForeColor = System.Drawing.Color.Black
        Me.nudCalDue.InError = False
        Me.nudCalDue.IsChanged = False
        Me.nudCalDue.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Modify
        Me.nudCalDue.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.nudCalDue.Location = New System.Drawing.Point(3, 3)
        Me.nudCalDue.Maximum = New Decimal(New Integer() {365, 0, 0, 0})
        Me.nudCalDue.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudCalDue.Name = "nudCalDue"
        Me.nudCalDue.Size = New System.Drawing.Size(107, 22)
        Me.nudCalDue.TabIndex = 9
        Me.nudCalDue.UnitString = ""
        Me.nudCalDue.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cmbBumpAction
        '
        Me.cmbBumpAction.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbBumpAction.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBumpAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBumpAction.FormattingEnabled = True
        Me.cmbBumpAction.IsChanged = False
        Me.cmbBumpAction.Items.AddRange(New Object() {"Nag", "Warning", "Error"})
        Me.cmbBumpAction.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Modify
        Me.cmbBumpAction.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.cmbBumpAction.Location = New System.Drawing.Point(3, 87)
        Me.cmbBumpAction.Name = "cmbBumpAction"
        Me.cmbBumpAction.Size = New System.Drawing.Size(107, 23)
        Me.cmbBumpAction.TabIndex = 17
        Me.cmbBumpAction.TextInputIsAllowed = False
        '
        'nudBumpDue
        '
        Me.nudBumpDue.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudBumpDue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudBumpDue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudBumpDue.ForeColor = System.Drawing.Color.Black
        Me.nudBumpDue.InError = False
        Me.nudBumpDue.IsChanged = False
        Me.nudBumpDue.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Modify
        Me.nudBumpDue.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.nudBumpDue.Location = New System.Drawing.Point(3, 59)
        Me.nudBumpDue.Maximum = New Decimal(New Integer() {365, 0, 0, 0})
        Me.nudBumpDue.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudBumpDue.Name = "nudBumpDue"
        Me.nudBumpDue.Size = New System.Drawing.Size(107, 22)
        Me.nudBumpDue.TabIndex = 16
        Me.nudBumpDue.UnitString = ""
        Me.nudBumpDue.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'nudCalNag
        '
        Me.nudCalNag.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudCalNag.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudCalNag.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudCalNag.ForeColor = System.Drawing.Color.Black
        Me.nudCalNag.InError = False
        Me.nudCalNag.IsChanged = False
        Me.nudCalNag.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Modify
        Me.nudCalNag.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.nudCalNag.Location = New System.Drawing.Point(3, 31)
        Me.nudCalNag.Maximum = New Decimal(New Integer() {365, 0, 0, 0})
        Me.nudCalNag.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudCalNag.Name = "nudCalNag"
        Me.nudCalNag.Size = New System.Drawing.Size(107, 22)
        Me.nudCalNag.TabIndex = 10
        Me.nudCalNag.UnitString = ""
        Me.nudCalNag.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'tlpConfig2
        '
        Me.tlpConfig2.AutoSize = True
        Me.tlpConfig2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpConfig2.ColumnCount = 2
        Me.tlpConfig2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tlpConfig2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tlpConfig2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpConfig2.Controls.Add(Me.lblBumpResponse, 0, 0)
        Me.tlpConfig2.Controls.Add(Me.lblBumpTime, 0, 1)
        Me.tlpConfig2.Controls.Add(Me.lblBumpLower, 0, 2)
        Me.tlpConfig2.Controls.Add(Me.lblBumpUpper, 0, 3)
        Me.tlpConfig2.Controls.Add(Me.tlpControls2, 1, 0)
        Me.tlpConfig2.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.tlpConfig2.Location = New System.Drawing.Point(530, 10)
        Me.tlpConfig2.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tlpConfig2.Name = "tlpConfig2"
        Me.tlpConfig2.RowCount = 4
        Me.tlpConfig2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpConfig2.Size = New System.Drawing.Size(350, 113)
        Me.tlpConfig2.TabIndex = 1
        '
        'lblBumpResponse
        '
        Me.lblBumpResponse.AutoSize = True
        Me.lblBumpResponse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBumpResponse.Identifier = "BumpTestResponse"
        Me.lblBumpResponse.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Text
        Me.lblBumpResponse.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblBumpResponse.Location = New System.Drawing.Point(3, 8)
        Me.lblBumpResponse.Margin = New System.Windows.Forms.Padding(3, 8, 3, 7)
        Me.lblBumpResponse.Name = "lblBumpResponse"
        Me.lblBumpResponse.OverrideColor = True
        Me.lblBumpResponse.Prefix = Nothing
        Me.lblBumpResponse.Size = New System.Drawing.Size(194, 13)
        Me.lblBumpResponse.Suffix = Nothing
        Me.lblBumpResponse.TabIndex = 2
        Me.lblBumpResponse.Text = "Bump Test Response to Gas Timeout"
        Me.lblBumpResponse.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBumpTime
        '
        Me.lblBumpTime.AutoSize = True
        Me.lblBumpTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBumpTime.Identifier = "BumpTestTime"
        Me.lblBumpTime.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Text
        Me.lblBumpTime.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblBumpTime.Location = New System.Drawing.Point(3, 36)
        Me.lblBumpTime.Margin = New System.Windows.Forms.Padding(3, 8, 3, 7)
        Me.lblBumpTime.Name = "lblBumpTime"
        Me.lblBumpTime.OverrideColor = True
        Me.lblBumpTime.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.lblBumpTime.Prefix = Nothing
        Me.lblBumpTime.Size = New System.Drawing.Size(194, 13)
        Me.lblBumpTime.Suffix = Nothing
        Me.lblBumpTime.TabIndex = 3
        Me.lblBumpTime.Text = "Bump Test Time"
        Me.lblBumpTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBumpLower
        '
        Me.lblBumpLower.AutoSize = True
        Me.lblBumpLower.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBumpLower.Identifier = "SmartBumpLower"
        Me.lblBumpLower.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Text
        Me.lblBumpLower.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblBumpLower.Location = New System.Drawing.Point(3, 64)
        Me.lblBumpLower.Margin = New System.Windows.Forms.Padding(3, 8, 3, 7)
        Me.lblBumpLower.Name = "lblBumpLower"
        Me.lblBumpLower.OverrideColor = True
        Me.lblBumpLower.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.lblBumpLower.Prefix = Nothing
        Me.lblBumpLower.Size = New System.Drawing.Size(194, 13)
        Me.lblBumpLower.Suffix = Nothing
        Me.lblBumpLower.TabIndex = 5
        Me.lblBumpLower.Text = "Smart Bump Lower Limit"
        Me.lblBumpLower.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblBumpUpper
        '
        Me.lblBumpUpper.AutoSize = True
        Me.lblBumpUpper.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblBumpUpper.Identifier = "SmartBumpUpper"
        Me.lblBumpUpper.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Text
        Me.lblBumpUpper.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblBumpUpper.Location = New System.Drawing.Point(3, 92)
        Me.lblBumpUpper.Margin = New System.Windows.Forms.Padding(3, 8, 3, 7)
        Me.lblBumpUpper.Name = "lblBumpUpper"
        Me.lblBumpUpper.OverrideColor = True
        Me.lblBumpUpper.Padding = New System.Windows.Forms.Padding(20, 0, 0, 0)
        Me.lblBumpUpper.Prefix = Nothing
        Me.lblBumpUpper.Size = New System.Drawing.Size(194, 14)
        Me.lblBumpUpper.Suffix = Nothing
        Me.lblBumpUpper.TabIndex = 6
        Me.lblBumpUpper.Text = "Smart Bump Upper Limit"
        Me.lblBumpUpper.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tlpControls2
        '
        Me.tlpControls2.ColumnCount = 2
        Me.tlpControls2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpControls2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpControls2.Controls.Add(Me.nudBumpReponse, 0, 0)
        Me.tlpControls2.Controls.Add(Me.nudBumpTime, 0, 1)
        Me.tlpControls2.Controls.Add(Me.nudBumpLower, 0, 2)
        Me.tlpControls2.Controls.Add(Me.nudBumpUpper, 0, 3)
        Me.tlpControls2.Controls.Add(Me.lblUnit2, 1, 3)
        Me.tlpControls2.Controls.Add(Me.lblUnit1, 1, 2)
        Me.tlpControls2.Controls.Add(Me.lblTime5, 1, 1)
        Me.tlpControls2.Controls.Add(Me.lblTime4, 1, 0)
        Me.tlpControls2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpControls2.Location = New System.Drawing.Point(200, 0)
        Me.tlpControls2.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpControls2.Name = "tlpControls2"
        Me.tlpControls2.RowCount = 4
        Me.tlpConfig2.SetRowSpan(Me.tlpControls2, 4)
        Me.tlpControls2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpControls2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpControls2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpControls2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpControls2.Size = New System.Drawing.Size(150, 113)
        Me.tlpControls2.TabIndex = 23
        '
        'nudBumpReponse
        '
        Me.nudBumpReponse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudBumpReponse.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudBumpReponse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudBumpReponse.ForeColor = System.Drawing.Color.Black
        Me.nudBumpReponse.InError = False
        Me.nudBumpReponse.IsChanged = False
        Me.nudBumpReponse.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Modify
        Me.nudBumpReponse.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.nudBumpReponse.Location = New System.Drawing.Point(3, 3)
        Me.nudBumpReponse.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.nudBumpReponse.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudBumpReponse.Name = "nudBumpReponse"
        Me.nudBumpReponse.Size = New System.Drawing.Size(107, 22)
        Me.nudBumpReponse.TabIndex = 11
        Me.nudBumpReponse.UnitString = ""
        Me.nudBumpReponse.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'nudBumpTime
        '
        Me.nudBumpTime.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudBumpTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudBumpTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudBumpTime.ForeColor = System.Drawing.Color.Black
        Me.nudBumpTime.InError = False
        Me.nudBumpTime.IsChanged = False
        Me.nudBumpTime.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Modify
        Me.nudBumpTime.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.nudBumpTime.Location = New System.Drawing.Point(3, 31)
        Me.nudBumpTime.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.nudBumpTime.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nudBumpTime.Name = "nudBumpTime"
        Me.nudBumpTime.Size = New System.Drawing.Size(107, 22)
        Me.nudBumpTime.TabIndex = 12
        Me.nudBumpTime.UnitString = ""
        Me.nudBumpTime.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'nudBumpLower
        '
        Me.nudBumpLower.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudBumpLower.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudBumpLower.DecimalPlaces = 2
        Me.nudBumpLower.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudBumpLower.ForeColor = System.Drawing.Color.Black
        Me.nudBumpLower.InError = False
        Me.nudBumpLower.IsChanged = False
        Me.nudBumpLower.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Modify
        Me.nudBumpLower.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.nudBumpLower.Location = New System.Drawing.Point(3, 59)
        Me.nudBumpLower.Name = "nudBumpLower"
        Me.nudBumpLower.Size = New System.Drawing.Size(107, 22)
        Me.nudBumpLower.TabIndex = 14
        Me.nudBumpLower.UnitString = ""
        Me.nudBumpLower.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'nudBumpUpper
        '
        Me.nudBumpUpper.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudBumpUpper.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudBumpUpper.DecimalPlaces = 2
        Me.nudBumpUpper.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nudBumpUpper.ForeColor = System.Drawing.Color.Black
        Me.nudBumpUpper.InError = False
        Me.nudBumpUpper.IsChanged = False
        Me.nudBumpUpper.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Modify
        Me.nudBumpUpper.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.nudBumpUpper.Location = New System.Drawing.Point(3, 87)
        Me.nudBumpUpper.Name = "nudBumpUpper"
        Me.nudBumpUpper.Size = New System.Drawing.Size(107, 22)
        Me.nudBumpUpper.TabIndex = 15
        Me.nudBumpUpper.UnitString = ""
        Me.nudBumpUpper.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblUnit2
        '
        Me.lblUnit2.AutoSize = True
        Me.lblUnit2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblUnit2.Identifier = Nothing
        Me.lblUnit2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Text
        Me.lblUnit2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblUnit2.Location = New System.Drawing.Point(113, 84)
        Me.lblUnit2.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblUnit2.Name = "lblUnit2"
        Me.lblUnit2.OverrideColor = True
        Me.lblUnit2.Prefix = Nothing
        Me.lblUnit2.Size = New System.Drawing.Size(34, 29)
        Me.lblUnit2.Suffix = Nothing
        Me.lblUnit2.TabIndex = 22
        Me.lblUnit2.Text = "[unit]"
        Me.lblUnit2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUnit1
        '
        Me.lblUnit1.AutoSize = True
        Me.lblUnit1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblUnit1.Identifier = Nothing
        Me.lblUnit1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Text
        Me.lblUnit1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblUnit1.Location = New System.Drawing.Point(113, 56)
        Me.lblUnit1.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblUnit1.Name = "lblUnit1"
        Me.lblUnit1.OverrideColor = True
        Me.lblUnit1.Prefix = Nothing
        Me.lblUnit1.Size = New System.Drawing.Size(34, 28)
        Me.lblUnit1.Suffix = Nothing
        Me.lblUnit1.TabIndex = 21
        Me.lblUnit1.Text = "[unit]"
        Me.lblUnit1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTime5
        '
        Me.lblTime5.AutoSize = True
        Me.lblTime5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTime5.Identifier = "UnitSeconds"
        Me.lblTime5.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Text
        Me.lblTime5.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblTime5.Location = New System.Drawing.Point(113, 28)
        Me.lblTime5.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblTime5.Name = "lblTime5"
        Me.lblTime5.OverrideColor = True
        Me.lblTime5.Prefix = Nothing
        Me.lblTime5.Size = New System.Drawing.Size(34, 28)
        Me.lblTime5.Suffix = Nothing
        Me.lblTime5.TabIndex = 20
        Me.lblTime5.Text = "[unit]"
        Me.lblTime5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTime4
        '
        Me.lblTime4.AutoSize = True
        Me.lblTime4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTime4.Identifier = "UnitSeconds"
        Me.lblTime4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Text
        Me.lblTime4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Base
        Me.lblTime4.Location = New System.Drawing.Point(113, 0)
        Me.lblTime4.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblTime4.Name = "lblTime4"
        Me.lblTime4.OverrideColor = True
        Me.lblTime4.Prefix = Nothing
        Me.lblTime4.Size = New System.Drawing.Size(34, 28)
        Me.lblTime4.Suffix = Nothing
        Me.lblTime4.TabIndex = 19
        Me.lblTime4.Text = "[unit]"
        Me.lblTime4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'confIQCalBump
        '
        Me.Controls.Add(Me.tlpConfig)
        Me.Controls.Add(Me.tlpConfig2)
        Me.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Identifier = "CalibrationBump"
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "confIQCalBump"
        Me.Size = New System.Drawing.Size(1113, 170)
        Me.tlpConfig.ResumeLayout(False)
        Me.tlpConfig.PerformLayout()
        Me.tlpControls.ResumeLayout(False)
        Me.tlpControls.PerformLayout()
        CType(Me.nudCalDue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudBumpDue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCalNag, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpConfig2.ResumeLayout(False)
        Me.tlpConfig2.PerformLayout()
        Me.tlpControls2.ResumeLayout(False)
        Me.tlpControls2.PerformLayout()
        CType(Me.nudBumpReponse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudBumpTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudBumpLower, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudBumpUpper, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tlpConfig As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblCalDue As Renriren.Controls.Label
    Friend WithEvents lblCalNag As Renriren.Controls.Label
    Friend WithEvents lblBumpDue As Renriren.Controls.Label
    Friend WithEvents lblBumpAction As Renriren.Controls.Label
    Friend WithEvents nudCalDue As Renriren.Controls.NumericUpDown
    Friend WithEvents nudCalNag As Renriren.Controls.NumericUpDown
    Friend WithEvents nudBumpDue As Renriren.Controls.NumericUpDown
    Friend WithEvents cmbBumpAction As Renriren.Controls.ComboBox
    Friend WithEvents tlpConfig2 As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblBumpResponse As Renriren.Controls.Label
    Friend WithEvents lblBumpTime As Renriren.Controls.Label
    Friend WithEvents lblBumpLower As Renriren.Controls.Label
    Friend WithEvents lblBumpUpper As Renriren.Controls.Label
    Friend WithEvents nudBumpReponse As Renriren.Controls.NumericUpDown
    Friend WithEvents nudBumpTime As Renriren.Controls.NumericUpDown
    Friend WithEvents nudBumpLower As Renriren.Controls.NumericUpDown
    Friend WithEvents nudBumpUpper As Renriren.Controls.NumericUpDown
    Friend WithEvents lblTime3 As Renriren.Controls.Label
    Friend WithEvents lblTime2 As Renriren.Controls.Label
    Friend WithEvents lblTime1 As Renriren.Controls.Label
    Friend WithEvents lblTime4 As Renriren.Controls.Label
    Friend WithEvents lblTime5 As Renriren.Controls.Label
    Friend WithEvents lblUnit1 As Renriren.Controls.Label
    Friend WithEvents lblUnit2 As Renriren.Controls.Label
    Friend WithEvents tlpControls As Renriren.Controls.TableLayoutPanel
    Friend WithEvents tlpControls2 As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblCalAction As Renriren.Controls.Label
    Friend WithEvents cmbCalAction As Renriren.Controls.ComboBox
End Class
