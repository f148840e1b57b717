<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class confIRxxMisc
    Inherits Crowcon.Controls.ConfigSection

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
        Me.tlpConfig = New Crowcon.Controls.TableLayoutPanel()
        Me.txtIdentification = New Crowcon.Controls.TextBox()
        Me.lblIdentification = New Crowcon.Controls.Label()
        Me.txtName1 = New Crowcon.Controls.TextBox()
        Me.lblGas = New Crowcon.Controls.Label()
        Me.txtUnit1 = New Crowcon.Controls.TextBox()
        Me.lblUnit = New Crowcon.Controls.Label()
        Me.lblCalLevel = New Crowcon.Controls.Label()
        Me.nudCalLevel = New Crowcon.Controls.NumericUpDown()
        Me.cmbZeroSuppression = New Crowcon.Controls.ComboBox()
        Me.lblZeroSuppression = New Crowcon.Controls.Label()
        Me.tlpConfig2 = New Crowcon.Controls.TableLayoutPanel()
        Me.tlpConfig.SuspendLayout()
        CType(Me.nudCalLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpConfig2.SuspendLayout()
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
        Me.tlpConfig.Controls.Add(Me.txtIdentification, 1, 0)
        Me.tlpConfig.Controls.Add(Me.lblIdentification, 0, 0)
        Me.tlpConfig.Controls.Add(Me.txtName1, 1, 1)
        Me.tlpConfig.Controls.Add(Me.lblGas, 0, 1)
        Me.tlpConfig.Controls.Add(Me.txtUnit1, 1, 2)
        Me.tlpConfig.Controls.Add(Me.lblUnit, 0, 2)
        Me.tlpConfig.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.tlpConfig.Location = New System.Drawing.Point(160, 10)
        Me.tlpConfig.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.tlpConfig.Name = "tlpConfig"
        Me.tlpConfig.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tlpConfig.RowCount = 3
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.Size = New System.Drawing.Size(370, 84)
        Me.tlpConfig.TabIndex = 0
        '
        'txtIdentification
        '
        Me.txtIdentification.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIdentification.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtIdentification.Identifier = Nothing
        Me.txtIdentification.IsChanged = False
        Me.txtIdentification.IsError = False
        Me.txtIdentification.IsReadOnly = False
        Me.txtIdentification.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Show
        Me.txtIdentification.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Show
        Me.txtIdentification.Location = New System.Drawing.Point(213, 3)
        Me.txtIdentification.MaxLength = 32
        Me.txtIdentification.Name = "txtIdentification"
        Me.txtIdentification.Prefix = Nothing
        Me.txtIdentification.Size = New System.Drawing.Size(144, 22)
        Me.txtIdentification.Suffix = Nothing
        Me.txtIdentification.TabIndex = 4
        '
        'lblIdentification
        '
        Me.lblIdentification.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblIdentification.AutoSize = True
        Me.lblIdentification.Identifier = "Identification"
        Me.lblIdentification.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Show
        Me.lblIdentification.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Show
        Me.lblIdentification.Location = New System.Drawing.Point(131, 7)
        Me.lblIdentification.Name = "lblIdentification"
        Me.lblIdentification.OverrideColor = True
        Me.lblIdentification.Prefix = Nothing
        Me.lblIdentification.Size = New System.Drawing.Size(76, 13)
        Me.lblIdentification.Suffix = Nothing
        Me.lblIdentification.TabIndex = 0
        Me.lblIdentification.Text = "Identification"
        '
        'txtName1
        '
        Me.txtName1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtName1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtName1.Identifier = Nothing
        Me.txtName1.IsChanged = False
        Me.txtName1.IsError = False
        Me.txtName1.IsReadOnly = False
        Me.txtName1.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Show
        Me.txtName1.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Show
        Me.txtName1.Location = New System.Drawing.Point(213, 31)
        Me.txtName1.MaxLength = 16
        Me.txtName1.Name = "txtName1"
        Me.txtName1.Prefix = Nothing
        Me.txtName1.Size = New System.Drawing.Size(144, 22)
        Me.txtName1.Suffix = Nothing
        Me.txtName1.TabIndex = 13
        '
        'lblGas
        '
        Me.lblGas.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblGas.AutoSize = True
        Me.lblGas.Identifier = "Gas"
        Me.lblGas.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Show
        Me.lblGas.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Show
        Me.lblGas.Location = New System.Drawing.Point(181, 35)
        Me.lblGas.Margin = New System.Windows.Forms.Padding(23, 0, 3, 0)
        Me.lblGas.Name = "lblGas"
        Me.lblGas.OverrideColor = True
        Me.lblGas.Prefix = Nothing
        Me.lblGas.Size = New System.Drawing.Size(26, 13)
        Me.lblGas.Suffix = Nothing
        Me.lblGas.TabIndex = 8
        Me.lblGas.Text = "Gas"
        '
        'txtUnit1
        '
        Me.txtUnit1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUnit1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUnit1.Identifier = Nothing
        Me.txtUnit1.IsChanged = False
        Me.txtUnit1.IsError = False
        Me.txtUnit1.IsReadOnly = False
        Me.txtUnit1.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Show
        Me.txtUnit1.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Show
        Me.txtUnit1.Location = New System.Drawing.Point(213, 59)
        Me.txtUnit1.MaxLength = 16
        Me.txtUnit1.Name = "txtUnit1"
        Me.txtUnit1.Prefix = Nothing
        Me.txtUnit1.Size = New System.Drawing.Size(144, 22)
        Me.txtUnit1.Suffix = Nothing
        Me.txtUnit1.TabIndex = 16
        '
        'lblUnit
        '
        Me.lblUnit.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblUnit.AutoSize = True
        Me.lblUnit.Identifier = "Units"
        Me.lblUnit.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Show
        Me.lblUnit.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Show
        Me.lblUnit.Location = New System.Drawing.Point(173, 63)
        Me.lblUnit.Name = "lblUnit"
        Me.lblUnit.OverrideColor = True
        Me.lblUnit.Prefix = Nothing
        Me.lblUnit.Size = New System.Drawing.Size(34, 13)
        Me.lblUnit.Suffix = Nothing
        Me.lblUnit.TabIndex = 12
        Me.lblUnit.Text = "Units"
        '
        'lblCalLevel
        '
        Me.lblCalLevel.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblCalLevel.AutoSize = True
        Me.lblCalLevel.Identifier = "DefaultCalLevel"
        Me.lblCalLevel.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Show
        Me.lblCalLevel.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Show
        Me.lblCalLevel.Location = New System.Drawing.Point(74, 7)
        Me.lblCalLevel.Margin = New System.Windows.Forms.Padding(20, 0, 3, 0)
        Me.lblCalLevel.Name = "lblCalLevel"
        Me.lblCalLevel.OverrideColor = True
        Me.lblCalLevel.Prefix = Nothing
        Me.lblCalLevel.Size = New System.Drawing.Size(133, 13)
        Me.lblCalLevel.Suffix = Nothing
        Me.lblCalLevel.TabIndex = 1
        Me.lblCalLevel.Text = "Default Calibration Level"
        '
        'nudCalLevel
        '
        Me.nudCalLevel.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudCalLevel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudCalLevel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudCalLevel.ForeColor = System.Drawing.Color.Black
        Me.nudCalLevel.InError = False
        Me.nudCalLevel.IsChanged = False
        Me.nudCalLevel.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Show
        Me.nudCalLevel.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Show
        Me.nudCalLevel.Location = New System.Drawing.Point(213, 3)
        Me.nudCalLevel.Name = "nudCalLevel"
        Me.nudCalLevel.Size = New System.Drawing.Size(144, 22)
        Me.nudCalLevel.TabIndex = 5
        Me.nudCalLevel.UnitString = ""
        Me.nudCalLevel.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'cmbZeroSuppression
        '
        Me.cmbZeroSuppression.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbZeroSuppression.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbZeroSuppression.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbZeroSuppression.FormattingEnabled = True
        Me.cmbZeroSuppression.IsChanged = False
        Me.cmbZeroSuppression.Items.AddRange(New Object() {"None", "Light", "Medium", "Heavy"})
        Me.cmbZeroSuppression.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Show
        Me.cmbZeroSuppression.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Show
        Me.cmbZeroSuppression.Location = New System.Drawing.Point(213, 31)
        Me.cmbZeroSuppression.Name = "cmbZeroSuppression"
        Me.cmbZeroSuppression.Size = New System.Drawing.Size(144, 23)
        Me.cmbZeroSuppression.TabIndex = 7
        Me.cmbZeroSuppression.TextInputIsAllowed = False
        '
        'lblZeroSuppression
        '
        Me.lblZeroSuppression.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblZeroSuppression.AutoSize = True
        Me.lblZeroSuppression.Identifier = "ZeroSuppression"
        Me.lblZeroSuppression.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Show
        Me.lblZeroSuppression.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Show
        Me.lblZeroSuppression.Location = New System.Drawing.Point(110, 37)
        Me.lblZeroSuppression.Margin = New System.Windows.Forms.Padding(20, 0, 3, 0)
        Me.lblZeroSuppression.Name = "lblZeroSuppression"
        Me.lblZeroSuppression.OverrideColor = True
        Me.lblZeroSuppression.Prefix = Nothing
        Me.lblZeroSuppression.Size = New System.Drawing.Size(97, 13)
        Me.lblZeroSuppression.Suffix = Nothing
        Me.lblZeroSuppression.TabIndex = 3
        Me.lblZeroSuppression.Text = "Zero Suppression"
        '
        'tlpConfig2
        '
        Me.tlpConfig2.AutoSize = True
        Me.tlpConfig2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpConfig2.ColumnCount = 2
        Me.tlpConfig2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tlpConfig2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tlpConfig2.Controls.Add(Me.lblCalLevel, 0, 0)
        Me.tlpConfig2.Controls.Add(Me.lblZeroSuppression, 0, 1)
        Me.tlpConfig2.Controls.Add(Me.nudCalLevel, 1, 0)
        Me.tlpConfig2.Controls.Add(Me.cmbZeroSuppression, 1, 1)
        Me.tlpConfig2.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.tlpConfig2.Location = New System.Drawing.Point(160, 94)
        Me.tlpConfig2.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.tlpConfig2.Name = "tlpConfig2"
        Me.tlpConfig2.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tlpConfig2.RowCount = 2
        Me.tlpConfig2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig2.Size = New System.Drawing.Size(370, 60)
        Me.tlpConfig2.TabIndex = 1
        '
        'confIRxxMisc
        '
        Me.Controls.Add(Me.tlpConfig)
        Me.Controls.Add(Me.tlpConfig2)
        Me.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Identifier = "General"
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "confIRxxMisc"
        Me.Size = New System.Drawing.Size(803, 174)
        Me.tlpConfig.ResumeLayout(False)
        Me.tlpConfig.PerformLayout()
        CType(Me.nudCalLevel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpConfig2.ResumeLayout(False)
        Me.tlpConfig2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tlpConfig As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents lblZeroSuppression As Crowcon.Controls.Label
    Friend WithEvents lblCalLevel As Crowcon.Controls.Label
    Friend WithEvents lblIdentification As Crowcon.Controls.Label
    Friend WithEvents txtIdentification As Crowcon.Controls.TextBox
    Friend WithEvents nudCalLevel As Crowcon.Controls.NumericUpDown
    Friend WithEvents lblGas As Crowcon.Controls.Label
    Friend WithEvents lblUnit As Crowcon.Controls.Label
    Friend WithEvents txtName1 As Crowcon.Controls.TextBox
    Friend WithEvents txtUnit1 As Crowcon.Controls.TextBox
    Friend WithEvents cmbZeroSuppression As Crowcon.Controls.ComboBox
    Friend WithEvents tlpConfig2 As Crowcon.Controls.TableLayoutPanel
End Class
