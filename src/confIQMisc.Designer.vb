<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class confIQMisc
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
        Me.lblIdentification = New Renriren.Controls.Label()
        Me.txtIdentification = New Renriren.Controls.TextBox()
        Me.lblChange4 = New Renriren.Controls.Label()
        Me.lblChange3 = New Renriren.Controls.Label()
        Me.lblChange2 = New Renriren.Controls.Label()
        Me.radChange4 = New Renriren.Controls.RadioButton()
        Me.radChange3 = New Renriren.Controls.RadioButton()
        Me.radChange2 = New Renriren.Controls.RadioButton()
        Me.radChange1 = New Renriren.Controls.RadioButton()
        Me.lblChange1 = New Renriren.Controls.Label()
        Me.lblActionOnChange = New Renriren.Controls.Label()
        Me.lblFaultInhibit = New Renriren.Controls.Label()
        Me.chkFaultInhibit = New Renriren.Controls.CheckBox()
        Me.cmbZeroSuppression = New Renriren.Controls.ComboBox()
        Me.lblZeroSuppression = New Renriren.Controls.Label()
        Me.txtUnit1 = New Renriren.Controls.TextBox()
        Me.lblUnit = New Renriren.Controls.Label()
        Me.lblName = New Renriren.Controls.Label()
        Me.txtName1 = New Renriren.Controls.TextBox()
        Me.tlpConfig.SuspendLayout()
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
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpConfig.Controls.Add(Me.lblIdentification, 0, 0)
        Me.tlpConfig.Controls.Add(Me.txtIdentification, 1, 0)
        Me.tlpConfig.Controls.Add(Me.lblChange4, 1, 9)
        Me.tlpConfig.Controls.Add(Me.lblChange3, 1, 8)
        Me.tlpConfig.Controls.Add(Me.lblChange2, 1, 7)
        Me.tlpConfig.Controls.Add(Me.radChange4, 0, 9)
        Me.tlpConfig.Controls.Add(Me.radChange3, 0, 8)
        Me.tlpConfig.Controls.Add(Me.radChange2, 0, 7)
        Me.tlpConfig.Controls.Add(Me.radChange1, 0, 6)
        Me.tlpConfig.Controls.Add(Me.lblChange1, 1, 6)
        Me.tlpConfig.Controls.Add(Me.lblActionOnChange, 0, 5)
        Me.tlpConfig.Controls.Add(Me.lblFaultInhibit, 1, 4)
        Me.tlpConfig.Controls.Add(Me.chkFaultInhibit, 0, 4)
        Me.tlpConfig.Controls.Add(Me.cmbZeroSuppression, 1, 3)
        Me.tlpConfig.Controls.Add(Me.lblZeroSuppression, 0, 3)
        Me.tlpConfig.Controls.Add(Me.txtUnit1, 1, 2)
        Me.tlpConfig.Controls.Add(Me.lblUnit, 0, 2)
        Me.tlpConfig.Controls.Add(Me.lblName, 0, 1)
        Me.tlpConfig.Controls.Add(Me.txtName1, 1, 1)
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
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpConfig.Size = New System.Drawing.Size(555, 239)
        Me.tlpConfig.TabIndex = 0
        '
        'lblIdentification
        '
        Me.lblIdentification.AutoSize = True
        Me.lblIdentification.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblIdentification.Identifier = "Identification"
        Me.lblIdentification.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblIdentification.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblIdentification.Location = New System.Drawing.Point(3, 0)
        Me.lblIdentification.Name = "lblIdentification"
        Me.lblIdentification.OverrideColor = True
        Me.lblIdentification.Prefix = Nothing
        Me.lblIdentification.Size = New System.Drawing.Size(194, 28)
        Me.lblIdentification.Suffix = Nothing
        Me.lblIdentification.TabIndex = 0
        Me.lblIdentification.Text = "Identification"
        Me.lblIdentification.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtIdentification
        '
        Me.txtIdentification.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtIdentification.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tlpConfig.SetColumnSpan(Me.txtIdentification, 3)
        Me.txtIdentification.Identifier = Nothing
        Me.txtIdentification.IsChanged = False
        Me.txtIdentification.IsError = False
        Me.txtIdentification.IsReadOnly = False
        Me.txtIdentification.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.txtIdentification.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.txtIdentification.Location = New System.Drawing.Point(203, 3)
        Me.txtIdentification.MaxLength = 32
        Me.txtIdentification.Name = "txtIdentification"
        Me.txtIdentification.Prefix = Nothing
        Me.txtIdentification.Size = New System.Drawing.Size(146, 22)
        Me.txtIdentification.Suffix = Nothing
        Me.txtIdentification.TabIndex = 4
        '
        'lblChange4
        '
        Me.lblChange4.AutoSize = True
        Me.tlpConfig.SetColumnSpan(Me.lblChange4, 4)
        Me.lblChange4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblChange4.Identifier = Nothing
        Me.lblChange4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.lblChange4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.IR
        Me.lblChange4.Location = New System.Drawing.Point(203, 219)
        Me.lblChange4.Name = "lblChange4"
        Me.lblChange4.OverrideColor = True
        Me.lblChange4.Prefix = Nothing
        Me.lblChange4.Size = New System.Drawing.Size(349, 20)
        Me.lblChange4.Suffix = Nothing
        Me.lblChange4.TabIndex = 15
        Me.lblChange4.Text = "Accept same gas type without warning and changed with warning"
        '
        'lblChange3
        '
        Me.lblChange3.AutoSize = True
        Me.tlpConfig.SetColumnSpan(Me.lblChange3, 4)
        Me.lblChange3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblChange3.Identifier = Nothing
        Me.lblChange3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.lblChange3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.IR
        Me.lblChange3.Location = New System.Drawing.Point(203, 199)
        Me.lblChange3.Name = "lblChange3"
        Me.lblChange3.OverrideColor = True
        Me.lblChange3.Prefix = Nothing
        Me.lblChange3.Size = New System.Drawing.Size(349, 20)
        Me.lblChange3.Suffix = Nothing
        Me.lblChange3.TabIndex = 14
        Me.lblChange3.Text = "All changes allowed with warning"
        '
        'lblChange2
        '
        Me.lblChange2.AutoSize = True
        Me.tlpConfig.SetColumnSpan(Me.lblChange2, 4)
        Me.lblChange2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblChange2.Identifier = Nothing
        Me.lblChange2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.lblChange2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.IR
        Me.lblChange2.Location = New System.Drawing.Point(203, 179)
        Me.lblChange2.Name = "lblChange2"
        Me.lblChange2.OverrideColor = True
        Me.lblChange2.Prefix = Nothing
        Me.lblChange2.Size = New System.Drawing.Size(349, 20)
        Me.lblChange2.Suffix = Nothing
        Me.lblChange2.TabIndex = 13
        Me.lblChange2.Text = "Accept same gas type only without warning"
        '
        'radChange4
        '
        Me.radChange4.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.radChange4.AutoSize = True
        Me.radChange4.GroupName = "Change"
        Me.radChange4.GroupNameLevel = Renriren.Controls.RadioButton.Level.None
        Me.radChange4.Identifier = "ChangeSameElseWarning"
        Me.radChange4.IsChanged = False
        Me.radChange4.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.radChange4.LicenseType = Renriren.Controls.LicenseManager.LicenseType.IR
        Me.radChange4.Location = New System.Drawing.Point(182, 222)
        Me.radChange4.Name = "radChange4"
        Me.radChange4.PartnerLabel = Me.lblChange4
        Me.radChange4.Prefix = Nothing
        Me.radChange4.Size = New System.Drawing.Size(15, 14)
        Me.radChange4.Suffix = Nothing
        Me.radChange4.TabIndex = 11
        '
        'radChange3
        '
        Me.radChange3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.radChange3.AutoSize = True
        Me.radChange3.GroupName = "Change"
        Me.radChange3.GroupNameLevel = Renriren.Controls.RadioButton.Level.None
        Me.radChange3.Identifier = "ChangeAllWarning"
        Me.radChange3.IsChanged = False
        Me.radChange3.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.radChange3.LicenseType = Renriren.Controls.LicenseManager.LicenseType.IR
        Me.radChange3.Location = New System.Drawing.Point(182, 202)
        Me.radChange3.Name = "radChange3"
        Me.radChange3.PartnerLabel = Me.lblChange3
        Me.radChange3.Prefix = Nothing
        Me.radChange3.Size = New System.Drawing.Size(15, 14)
        Me.radChange3.Suffix = Nothing
        Me.radChange3.TabIndex = 10
        '
        'radChange2
        '
        Me.radChange2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.radChange2.AutoSize = True
        Me.radChange2.GroupName = "Change"
        Me.radChange2.GroupNameLevel = Renriren.Controls.RadioButton.Level.None
        Me.radChange2.Identifier = "ChangeSameTypeOnly"
        Me.radChange2.IsChanged = False
        Me.radChange2.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.radChange2.LicenseType = Renriren.Controls.LicenseManager.LicenseType.IR
        Me.radChange2.Location = New System.Drawing.Point(182, 182)
        Me.radChange2.Name = "radChange2"
        Me.radChange2.PartnerLabel = Me.lblChange2
        Me.radChange2.Prefix = Nothing
        Me.radChange2.Size = New System.Drawing.Size(15, 14)
        Me.radChange2.Suffix = Nothing
        Me.radChange2.TabIndex = 9
        '
        'radChange1
        '
        Me.radChange1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.radChange1.AutoSize = True
        Me.radChange1.GroupName = "Change"
        Me.radChange1.GroupNameLevel = Renriren.Controls.RadioButton.Level.None
        Me.radChange1.Identifier = "ChangeSameTypeOnlyWarning"
        Me.radChange1.IsChanged = False
        Me.radChange1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.radChange1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.IR
        Me.radChange1.Location = New System.Drawing.Point(182, 162)
        Me.radChange1.Name = "radChange1"
        Me.radChange1.PartnerLabel = Me.lblChange1
        Me.radChange1.Prefix = Nothing
        Me.radChange1.Size = New System.Drawing.Size(15, 14)
        Me.radChange1.Suffix = Nothing
        Me.radChange1.TabIndex = 8
        '
        'lblChange1
        '
        Me.lblChange1.AutoSize = True
        Me.tlpConfig.SetColumnSpan(Me.lblChange1, 4)
        Me.lblChange1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblChange1.Identifier = Nothing
        Me.lblChange1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.lblChange1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.IR
        Me.lblChange1.Location = New System.Drawing.Point(203, 159)
        Me.lblChange1.Name = "lblChange1"
        Me.lblChange1.OverrideColor = True
        Me.lblChange1.Prefix = Nothing
        Me.lblChange1.Size = New System.Drawing.Size(349, 20)
        Me.lblChange1.Suffix = Nothing
        Me.lblChange1.TabIndex = 12
        Me.lblChange1.Text = "Accept same gas type only with warning"
        '
        'lblActionOnChange
        '
        Me.lblActionOnChange.AutoSize = True
        Me.lblActionOnChange.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblActionOnChange.Identifier = "ActionOnSensorChange"
        Me.lblActionOnChange.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblActionOnChange.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblActionOnChange.Location = New System.Drawing.Point(3, 140)
        Me.lblActionOnChange.Name = "lblActionOnChange"
        Me.lblActionOnChange.OverrideColor = True
        Me.lblActionOnChange.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.lblActionOnChange.Prefix = Nothing
        Me.lblActionOnChange.Size = New System.Drawing.Size(194, 19)
        Me.lblActionOnChange.Suffix = Nothing
        Me.lblActionOnChange.TabIndex = 2
        Me.lblActionOnChange.Text = "Action on Sensor Change"
        Me.lblActionOnChange.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFaultInhibit
        '
        Me.lblFaultInhibit.AutoSize = True
        Me.tlpConfig.SetColumnSpan(Me.lblFaultInhibit, 3)
        Me.lblFaultInhibit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFaultInhibit.Identifier = "FaultRelayOnInhibit"
        Me.lblFaultInhibit.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.lblFaultInhibit.LicenseType = Renriren.Controls.LicenseManager.LicenseType.IR
        Me.lblFaultInhibit.Location = New System.Drawing.Point(203, 123)
        Me.lblFaultInhibit.Margin = New System.Windows.Forms.Padding(3, 10, 3, 0)
        Me.lblFaultInhibit.Name = "lblFaultInhibit"
        Me.lblFaultInhibit.OverrideColor = True
        Me.lblFaultInhibit.Prefix = Nothing
        Me.lblFaultInhibit.Size = New System.Drawing.Size(164, 17)
        Me.lblFaultInhibit.Suffix = Nothing
        Me.lblFaultInhibit.TabIndex = 1
        Me.lblFaultInhibit.Text = "Set Fault Relay when in Inhibit"
        '
        'chkFaultInhibit
        '
        Me.chkFaultInhibit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkFaultInhibit.AutoSize = True
        Me.chkFaultInhibit.Identifier = Nothing
        Me.chkFaultInhibit.IsChanged = False
        Me.chkFaultInhibit.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.chkFaultInhibit.LicenseType = Renriren.Controls.LicenseManager.LicenseType.IR
        Me.chkFaultInhibit.Location = New System.Drawing.Point(182, 123)
        Me.chkFaultInhibit.Margin = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.chkFaultInhibit.Name = "chkFaultInhibit"
        Me.chkFaultInhibit.PartnerLabel = Me.lblFaultInhibit
        Me.chkFaultInhibit.Prefix = Nothing
        Me.chkFaultInhibit.Size = New System.Drawing.Size(15, 14)
        Me.chkFaultInhibit.Suffix = Nothing
        Me.chkFaultInhibit.TabIndex = 17
        Me.chkFaultInhibit.UseVisualStyleBackColor = True
        Me.chkFaultInhibit.WordWrap = False
        '
        'cmbZeroSuppression
        '
        Me.cmbZeroSuppression.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.tlpConfig.SetColumnSpan(Me.cmbZeroSuppression, 3)
        Me.cmbZeroSuppression.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbZeroSuppression.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbZeroSuppression.FormattingEnabled = True
        Me.cmbZeroSuppression.IsChanged = False
        Me.cmbZeroSuppression.Items.AddRange(New Object() {"None", "Light", "Medium", "Heavy"})
        Me.cmbZeroSuppression.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.cmbZeroSuppression.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.cmbZeroSuppression.Location = New System.Drawing.Point(203, 87)
        Me.cmbZeroSuppression.Name = "cmbZeroSuppression"
        Me.cmbZeroSuppression.Size = New System.Drawing.Size(151, 23)
        Me.cmbZeroSuppression.TabIndex = 7
        Me.cmbZeroSuppression.TextInputIsAllowed = False
        '
        'lblZeroSuppression
        '
        Me.lblZeroSuppression.AutoSize = True
        Me.lblZeroSuppression.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblZeroSuppression.Identifier = "ZeroSuppression"
        Me.lblZeroSuppression.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblZeroSuppression.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblZeroSuppression.Location = New System.Drawing.Point(3, 84)
        Me.lblZeroSuppression.Name = "lblZeroSuppression"
        Me.lblZeroSuppression.OverrideColor = True
        Me.lblZeroSuppression.Prefix = Nothing
        Me.lblZeroSuppression.Size = New System.Drawing.Size(194, 29)
        Me.lblZeroSuppression.Suffix = Nothing
        Me.lblZeroSuppression.TabIndex = 3
        Me.lblZeroSuppression.Text = "Zero Suppression"
        Me.lblZeroSuppression.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUnit1
        '
        Me.txtUnit1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtUnit1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUnit1.Identifier = Nothing
        Me.txtUnit1.IsChanged = False
        Me.txtUnit1.IsError = False
        Me.txtUnit1.IsReadOnly = False
        Me.txtUnit1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.txtUnit1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.txtUnit1.Location = New System.Drawing.Point(203, 59)
        Me.txtUnit1.MaxLength = 4
        Me.txtUnit1.Name = "txtUnit1"
        Me.txtUnit1.Prefix = Nothing
        Me.txtUnit1.Size = New System.Drawing.Size(100, 22)
        Me.txtUnit1.Suffix = Nothing
        Me.txtUnit1.TabIndex = 16
        '
        'lblUnit
        '
        Me.lblUnit.AutoSize = True
        Me.lblUnit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblUnit.Identifier = "DisplayUnits"
        Me.lblUnit.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblUnit.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblUnit.Location = New System.Drawing.Point(3, 56)
        Me.lblUnit.Name = "lblUnit"
        Me.lblUnit.OverrideColor = True
        Me.lblUnit.Prefix = Nothing
        Me.lblUnit.Size = New System.Drawing.Size(194, 28)
        Me.lblUnit.Suffix = Nothing
        Me.lblUnit.TabIndex = 12
        Me.lblUnit.Text = "Units"
        Me.lblUnit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblName.Identifier = "DisplayName"
        Me.lblName.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblName.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.lblName.Location = New System.Drawing.Point(3, 28)
        Me.lblName.Name = "lblName"
        Me.lblName.OverrideColor = True
        Me.lblName.Prefix = Nothing
        Me.lblName.Size = New System.Drawing.Size(194, 28)
        Me.lblName.Suffix = Nothing
        Me.lblName.TabIndex = 11
        Me.lblName.Text = "Name"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtName1
        '
        Me.txtName1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtName1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtName1.Identifier = Nothing
        Me.txtName1.IsChanged = False
        Me.txtName1.IsError = False
        Me.txtName1.IsReadOnly = False
        Me.txtName1.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.txtName1.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.txtName1.Location = New System.Drawing.Point(203, 31)
        Me.txtName1.MaxLength = 16
        Me.txtName1.Name = "txtName1"
        Me.txtName1.Prefix = Nothing
        Me.txtName1.Size = New System.Drawing.Size(100, 22)
        Me.txtName1.Suffix = Nothing
        Me.txtName1.TabIndex = 13
        '
        'confIQMisc
        '
        Me.Controls.Add(Me.tlpConfig)
        Me.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Identifier = "General"
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "confIQMisc"
        Me.Size = New System.Drawing.Size(816, 269)
        Me.tlpConfig.ResumeLayout(False)
        Me.tlpConfig.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tlpConfig As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblZeroSuppression As Renriren.Controls.Label
    Friend WithEvents lblActionOnChange As Renriren.Controls.Label
    Friend WithEvents lblIdentification As Renriren.Controls.Label
    Friend WithEvents txtIdentification As Renriren.Controls.TextBox
    Friend WithEvents lblName As Renriren.Controls.Label
    Friend WithEvents lblUnit As Renriren.Controls.Label
    Friend WithEvents txtName1 As Renriren.Controls.TextBox
    Friend WithEvents txtUnit1 As Renriren.Controls.TextBox
    Friend WithEvents cmbZeroSuppression As Renriren.Controls.ComboBox
    Friend WithEvents radChange1 As Renriren.Controls.RadioButton
    Friend WithEvents radChange2 As Renriren.Controls.RadioButton
    Friend WithEvents radChange3 As Renriren.Controls.RadioButton
    Friend WithEvents radChange4 As Renriren.Controls.RadioButton
    Friend WithEvents lblChange1 As Renriren.Controls.Label
    Friend WithEvents lblChange2 As Renriren.Controls.Label
    Friend WithEvents lblChange3 As Renriren.Controls.Label
    Friend WithEvents lblChange4 As Renriren.Controls.Label
    Friend WithEvents chkFaultInhibit As Renriren.Controls.CheckBox
    Friend WithEvents lblFaultInhibit As Renriren.Controls.Label
End Class
