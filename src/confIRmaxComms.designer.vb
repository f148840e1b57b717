<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class confIRmaxComms
    Inherits Renriren.Controls.ConfigSection

    'Control overrides dispose to clean up the component list.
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

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Control Designer
    ' It can be modified using the Control Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tlpConfig = New Renriren.Controls.TableLayoutPanel()
        Me.nudMBAddress = New Renriren.Controls.NumericUpDown()
        Me.cmbBaudRate = New Renriren.Controls.ComboBox()
        Me.cmbParity = New Renriren.Controls.ComboBox()
        Me.nudDelay = New Renriren.Controls.NumericUpDown()
        Me.lblMBAddress = New Renriren.Controls.Label()
        Me.lblBaudRate = New Renriren.Controls.Label()
        Me.lblParity = New Renriren.Controls.Label()
        Me.lblDelay = New Renriren.Controls.Label()
        Me.lblUnit = New Renriren.Controls.Label()
        Me.tlpConfig.SuspendLayout()
        CType(Me.nudMBAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpConfig
        '
        Me.tlpConfig.AutoSize = True
        Me.tlpConfig.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpConfig.ColumnCount = 3
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpConfig.Controls.Add(Me.nudMBAddress, 1, 0)
        Me.tlpConfig.Controls.Add(Me.cmbBaudRate, 1, 1)
        Me.tlpConfig.Controls.Add(Me.cmbParity, 1, 2)
        Me.tlpConfig.Controls.Add(Me.nudDelay, 1, 3)
        Me.tlpConfig.Controls.Add(Me.lblMBAddress, 0, 0)
        Me.tlpConfig.Controls.Add(Me.lblBaudRate, 0, 1)
        Me.tlpConfig.Controls.Add(Me.lblParity, 0, 2)
        Me.tlpConfig.Controls.Add(Me.lblDelay, 0, 3)
        Me.tlpConfig.Controls.Add(Me.lblUnit, 2, 3)
        Me.tlpConfig.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.tlpConfig.Location = New System.Drawing.Point(160, 10)
        Me.tlpConfig.Name = "tlpConfig"
        Me.tlpConfig.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tlpConfig.RowCount = 4
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.Size = New System.Drawing.Size(273, 110)
        Me.tlpConfig.TabIndex = 0
        '
        'nudMBAddress
        '
        Me.nudMBAddress.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudMBAddress.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudMBAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudMBAddress.ForeColor = System.Drawing.Color.Black
        Me.nudMBAddress.IsChanged = False
        Me.nudMBAddress.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.nudMBAddress.LicenseType = Renriren.Controls.LicenseManager.LicenseType.BestLogic
        Me.nudMBAddress.Location = New System.Drawing.Point(102, 3)
        Me.nudMBAddress.Name = "nudMBAddress"
        Me.nudMBAddress.Size = New System.Drawing.Size(120, 22)
        Me.nudMBAddress.TabIndex = 8
        Me.nudMBAddress.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'cmbBaudRate
        '
        Me.cmbBaudRate.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbBaudRate.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBaudRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBaudRate.FormattingEnabled = True
        Me.cmbBaudRate.IsChanged = False
        Me.cmbBaudRate.Items.AddRange(New Object() {"9600", "14400", "19200", "28800", "38400"})
        Me.cmbBaudRate.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.cmbBaudRate.LicenseType = Renriren.Controls.LicenseManager.LicenseType.BestLogic
        Me.cmbBaudRate.Location = New System.Drawing.Point(102, 31)
        Me.cmbBaudRate.Name = "cmbBaudRate"
        Me.cmbBaudRate.Size = New System.Drawing.Size(121, 23)
        Me.cmbBaudRate.TabIndex = 9
        Me.cmbBaudRate.TextInputIsAllowed = False
        '
        'cmbParity
        '
        Me.cmbParity.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmbParity.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbParity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbParity.FormattingEnabled = True
        Me.cmbParity.IsChanged = False
        Me.cmbParity.Items.AddRange(New Object() {"None", "Even", "Odd"})
        Me.cmbParity.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.cmbParity.LicenseType = Renriren.Controls.LicenseManager.LicenseType.BestLogic
        Me.cmbParity.Location = New System.Drawing.Point(102, 58)
        Me.cmbParity.Name = "cmbParity"
        Me.cmbParity.Size = New System.Drawing.Size(121, 23)
        Me.cmbParity.TabIndex = 10
        Me.cmbParity.TextInputIsAllowed = False
        '
        'nudDelay
        '
        Me.nudDelay.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.nudDelay.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudDelay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudDelay.ForeColor = System.Drawing.Color.Black
        Me.nudDelay.IsChanged = False
        Me.nudDelay.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.nudDelay.LicenseType = Renriren.Controls.LicenseManager.LicenseType.BestLogic
        Me.nudDelay.Location = New System.Drawing.Point(102, 85)
        Me.nudDelay.Name = "nudDelay"
        Me.nudDelay.Size = New System.Drawing.Size(120, 22)
        Me.nudDelay.TabIndex = 11
        Me.nudDelay.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblMBAddress
        '
        Me.lblMBAddress.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblMBAddress.AutoSize = True
        Me.lblMBAddress.Identifier = "Address"
        Me.lblMBAddress.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.lblMBAddress.LicenseType = Renriren.Controls.LicenseManager.LicenseType.BestLogic
        Me.lblMBAddress.Location = New System.Drawing.Point(48, 7)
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
        Me.lblBaudRate.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.lblBaudRate.LicenseType = Renriren.Controls.LicenseManager.LicenseType.BestLogic
        Me.lblBaudRate.Location = New System.Drawing.Point(36, 35)
        Me.lblBaudRate.Name = "lblBaudRate"
        Me.lblBaudRate.OverrideColor = True
        Me.lblBaudRate.Prefix = Nothing
        Me.lblBaudRate.Size = New System.Drawing.Size(60, 13)
        Me.lblBaudRate.Suffix = Nothing
        Me.lblBaudRate.TabIndex = 3
        Me.lblBaudRate.Text = "Baud Rate"
        '
        'lblParity
        '
        Me.lblParity.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblParity.AutoSize = True
        Me.lblParity.Identifier = "Parity"
        Me.lblParity.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.lblParity.LicenseType = Renriren.Controls.LicenseManager.LicenseType.BestLogic
        Me.lblParity.Location = New System.Drawing.Point(61, 62)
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
        Me.lblDelay.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.lblDelay.LicenseType = Renriren.Controls.LicenseManager.LicenseType.BestLogic
        Me.lblDelay.Location = New System.Drawing.Point(13, 89)
        Me.lblDelay.Name = "lblDelay"
        Me.lblDelay.OverrideColor = True
        Me.lblDelay.Prefix = Nothing
        Me.lblDelay.Size = New System.Drawing.Size(83, 13)
        Me.lblDelay.Suffix = Nothing
        Me.lblDelay.TabIndex = 5
        Me.lblDelay.Text = "Message Delay"
        '
        'lblUnit
        '
        Me.lblUnit.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblUnit.AutoSize = True
        Me.lblUnit.Identifier = "UnitMilliseconds"
        Me.lblUnit.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.lblUnit.LicenseType = Renriren.Controls.LicenseManager.LicenseType.BestLogic
        Me.lblUnit.Location = New System.Drawing.Point(226, 89)
        Me.lblUnit.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblUnit.Name = "lblUnit"
        Me.lblUnit.OverrideColor = True
        Me.lblUnit.Prefix = Nothing
        Me.lblUnit.Size = New System.Drawing.Size(34, 13)
        Me.lblUnit.Suffix = Nothing
        Me.lblUnit.TabIndex = 37
        Me.lblUnit.Text = "[unit]"
        '
        'confIRmaxComms
        '
        Me.Controls.Add(Me.tlpConfig)
        Me.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Identifier = "Modbus"
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Size = New System.Drawing.Size(640, 166)
        Me.tlpConfig.ResumeLayout(False)
        Me.tlpConfig.PerformLayout()
        CType(Me.nudMBAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tlpConfig As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblMBAddress As Renriren.Controls.Label
    Friend WithEvents lblBaudRate As Renriren.Controls.Label
    Friend WithEvents lblParity As Renriren.Controls.Label
    Friend WithEvents lblDelay As Renriren.Controls.Label
    Friend WithEvents nudMBAddress As Renriren.Controls.NumericUpDown
    Friend WithEvents cmbBaudRate As Renriren.Controls.ComboBox
    Friend WithEvents cmbParity As Renriren.Controls.ComboBox
    Friend WithEvents nudDelay As Renriren.Controls.NumericUpDown
    Friend WithEvents lblUnit As Renriren.Controls.Label

End Class
