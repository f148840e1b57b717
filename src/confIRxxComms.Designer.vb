<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class confIRxxComms
    Inherits Crowcon.Controls.ConfigSection

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.tlpConfig = New Crowcon.Controls.TableLayoutPanel()
        Me.nudMBAddress = New Crowcon.Controls.NumericUpDown()
        Me.cmbBaudRate = New Crowcon.Controls.ComboBox()
        Me.cmbParity = New Crowcon.Controls.ComboBox()
        Me.nudDelay = New Crowcon.Controls.NumericUpDown()
        Me.lblMBAddress = New Crowcon.Controls.Label()
        Me.lblBaudRate = New Crowcon.Controls.Label()
        Me.lblParity = New Crowcon.Controls.Label()
        Me.lblDelay = New Crowcon.Controls.Label()
        Me.tlpConfig.SuspendLayout()
        CType(Me.nudMBAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDelay, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.tlpConfig.Controls.Add(Me.nudMBAddress, 1, 0)
        Me.tlpConfig.Controls.Add(Me.cmbBaudRate, 1, 1)
        Me.tlpConfig.Controls.Add(Me.cmbParity, 1, 2)
        Me.tlpConfig.Controls.Add(Me.nudDelay, 1, 3)
        Me.tlpConfig.Controls.Add(Me.lblMBAddress, 0, 0)
        Me.tlpConfig.Controls.Add(Me.lblBaudRate, 0, 1)
        Me.tlpConfig.Controls.Add(Me.lblParity, 0, 2)
        Me.tlpConfig.Controls.Add(Me.lblDelay, 0, 3)
        Me.tlpConfig.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.tlpConfig.Location = New System.Drawing.Point(160, 10)
        Me.tlpConfig.Name = "tlpConfig"
        Me.tlpConfig.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tlpConfig.RowCount = 4
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpConfig.Size = New System.Drawing.Size(370, 114)
        Me.tlpConfig.TabIndex = 0
        '
        'nudMBAddress
        '
        Me.nudMBAddress.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudMBAddress.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudMBAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudMBAddress.ForeColor = System.Drawing.Color.Black
        Me.nudMBAddress.InError = False
        Me.nudMBAddress.IsChanged = False
        Me.nudMBAddress.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Allow
        Me.nudMBAddress.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.View
        Me.nudMBAddress.Location = New System.Drawing.Point(213, 3)
        Me.nudMBAddress.Name = "nudMBAddress"
        Me.nudMBAddress.Size = New System.Drawing.Size(144, 22)
        Me.nudMBAddress.TabIndex = 8
        Me.nudMBAddress.UnitString = ""
        Me.nudMBAddress.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'cmbBaudRate
        '
        Me.cmbBaudRate.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbBaudRate.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBaudRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBaudRate.FormattingEnabled = True
        Me.cmbBaudRate.IsChanged = False
        Me.cmbBaudRate.Items.AddRange(New Object() {"9600", "14400", "19200", "28800", "38400"})
        Me.cmbBaudRate.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disable
        Me.cmbBaudRate.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Advisors
        Me.cmbBaudRate.Location = New System.Drawing.Point(213, 31)
        Me.cmbBaudRate.Name = "cmbBaudRate"
        Me.cmbBaudRate.SelectedTag = Nothing
        Me.cmbBaudRate.Size = New System.Drawing.Size(144, 23)
        Me.cmbBaudRate.TabIndex = 9
        Me.cmbBaudRate.TextInputIsAllowed = False
        '
        'cmbParity
        '
        Me.cmbParity.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbParity.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbParity.FormattingEnabled = True
        Me.cmbParity.IsChanged = False
        Me.cmbParity.Items.AddRange(New Object() {"None", "Even", "Odd"})
        Me.cmbParity.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.SelectOnly
        Me.cmbParity.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Administrators
        Me.cmbParity.Location = New System.Drawing.Point(213, 60)
        Me.cmbParity.Name = "cmbParity"
        Me.cmbParity.SelectedTag = Nothing
        Me.cmbParity.Size = New System.Drawing.Size(144, 23)
        Me.cmbParity.TabIndex = 10
        Me.cmbParity.TextInputIsAllowed = False
        '
        'nudDelay
        '
        Me.nudDelay.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudDelay.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudDelay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudDelay.ForeColor = System.Drawing.Color.Black
        Me.nudDelay.InError = False
        Me.nudDelay.IsChanged = False
        Me.nudDelay.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.SelectOnly
        Me.nudDelay.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Administrators
        Me.nudDelay.Location = New System.Drawing.Point(213, 89)
        Me.nudDelay.Minimum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.nudDelay.Name = "nudDelay"
        Me.nudDelay.Size = New System.Drawing.Size(144, 22)
        Me.nudDelay.TabIndex = 11
        Me.nudDelay.UnitString = ""
        Me.nudDelay.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'lblMBAddress
        '
        Me.lblMBAddress.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblMBAddress.AutoSize = True
        Me.lblMBAddress.Identifier = "Address"
        Me.lblMBAddress.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Allow
        Me.lblMBAddress.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.View
        Me.lblMBAddress.Location = New System.Drawing.Point(159, 7)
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
        Me.lblBaudRate.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Allow
        Me.lblBaudRate.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.View
        Me.lblBaudRate.Location = New System.Drawing.Point(148, 36)
        Me.lblBaudRate.Name = "lblBaudRate"
        Me.lblBaudRate.OverrideColor = True
        Me.lblBaudRate.Prefix = Nothing
        Me.lblBaudRate.Size = New System.Drawing.Size(59, 13)
        Me.lblBaudRate.Suffix = Nothing
        Me.lblBaudRate.TabIndex = 3
        Me.lblBaudRate.Text = "Baud Rate"
        '
        'lblParity
        '
        Me.lblParity.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblParity.AutoSize = True
        Me.lblParity.Identifier = "Parity"
        Me.lblParity.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Allow
        Me.lblParity.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.View
        Me.lblParity.Location = New System.Drawing.Point(172, 65)
        Me.lblParity.Name = "lblParity"
        Me.lblParity.OverrideColor = True
        Me.lblParity.Prefix = Nothing
        Me.lblParity.Size = New System.Drawing.Size(35, 13)
        Me.lblParity.Suffix = Nothing
        Me.lblParity.TabIndex = 4
        Me.lblParity.Text = "Parity"
        '
        'lblDelay
        '
        Me.lblDelay.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblDelay.AutoSize = True
        Me.lblDelay.Identifier = "MessageDelay"
        Me.lblDelay.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Allow
        Me.lblDelay.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.View
        Me.lblDelay.Location = New System.Drawing.Point(124, 93)
        Me.lblDelay.Name = "lblDelay"
        Me.lblDelay.OverrideColor = True
        Me.lblDelay.Prefix = Nothing
        Me.lblDelay.Size = New System.Drawing.Size(83, 13)
        Me.lblDelay.Suffix = Nothing
        Me.lblDelay.TabIndex = 5
        Me.lblDelay.Text = "Message Delay"
        '
        'confIRxxComms
        '
        Me.Controls.Add(Me.tlpConfig)
        Me.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Identifier = "Modbus"
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "confIRxxComms"
        Me.Size = New System.Drawing.Size(640, 150)
        Me.tlpConfig.ResumeLayout(False)
        Me.tlpConfig.PerformLayout()
        CType(Me.nudMBAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tlpConfig As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents lblMBAddress As Crowcon.Controls.Label
    Friend WithEvents lblBaudRate As Crowcon.Controls.Label
    Friend WithEvents lblParity As Crowcon.Controls.Label
    Friend WithEvents lblDelay As Crowcon.Controls.Label
    Friend WithEvents nudMBAddress As Crowcon.Controls.NumericUpDown
    Friend WithEvents cmbBaudRate As Crowcon.Controls.ComboBox
    Friend WithEvents cmbParity As Crowcon.Controls.ComboBox
    Friend WithEvents nudDelay As Crowcon.Controls.NumericUpDown
End Class
