<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class confIRxxGas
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
        Me.lblWarning = New Renriren.Controls.Label()
        Me.lblChar = New Renriren.Controls.Label()
        Me.cmbChar = New Renriren.Controls.ComboBox()
        Me.tlpConfig.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpConfig
        '
        Me.tlpConfig.AutoSize = True
        Me.tlpConfig.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpConfig.ColumnCount = 2
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 250.0!))
        Me.tlpConfig.Controls.Add(Me.lblWarning, 0, 1)
        Me.tlpConfig.Controls.Add(Me.lblChar, 0, 0)
        Me.tlpConfig.Controls.Add(Me.cmbChar, 1, 0)
        Me.tlpConfig.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.tlpConfig.Location = New System.Drawing.Point(160, 10)
        Me.tlpConfig.Name = "tlpConfig"
        Me.tlpConfig.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tlpConfig.RowCount = 2
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.Size = New System.Drawing.Size(470, 55)
        Me.tlpConfig.TabIndex = 0
        '
        'lblWarning
        '
        Me.lblWarning.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblWarning.AutoSize = True
        Me.tlpConfig.SetColumnSpan(Me.lblWarning, 2)
        Me.lblWarning.Identifier = ""
        Me.lblWarning.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.ViewEdit
        Me.lblWarning.LicenseType = Renriren.Controls.LicenseManager.LicenseType.SharedConfig
        Me.lblWarning.Location = New System.Drawing.Point(47, 29)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.OverrideColor = False
        Me.lblWarning.Prefix = Nothing
        Me.lblWarning.Size = New System.Drawing.Size(410, 26)
        Me.lblWarning.Suffix = Nothing
        Me.lblWarning.TabIndex = 12
        Me.lblWarning.Text = "Note that changing the selected gas will require the device to go through the pro" &
    "duction calibration process."
        '
        'lblChar
        '
        Me.lblChar.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblChar.AutoSize = True
        Me.lblChar.Identifier = ""
        Me.lblChar.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.ViewEdit
        Me.lblChar.LicenseType = Renriren.Controls.LicenseManager.LicenseType.SharedConfig
        Me.lblChar.Location = New System.Drawing.Point(116, 8)
        Me.lblChar.Name = "lblChar"
        Me.lblChar.OverrideColor = True
        Me.lblChar.Prefix = Nothing
        Me.lblChar.Size = New System.Drawing.Size(91, 13)
        Me.lblChar.Suffix = Nothing
        Me.lblChar.TabIndex = 0
        Me.lblChar.Text = "Characterisation"
        '
        'cmbChar
        '
        Me.cmbChar.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbChar.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbChar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbChar.FormattingEnabled = True
        Me.cmbChar.IsChanged = False
        Me.cmbChar.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Edit
        Me.cmbChar.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Level2Technician
        Me.cmbChar.Location = New System.Drawing.Point(213, 3)
        Me.cmbChar.Name = "cmbChar"
        Me.cmbChar.Size = New System.Drawing.Size(244, 23)
        Me.cmbChar.TabIndex = 11
        Me.cmbChar.TextInputIsAllowed = False
        '
        'confIRxxGas
        '
        Me.Controls.Add(Me.tlpConfig)
        Me.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Identifier = "Gas"
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "confIRxxGas"
        Me.SectionID = 4
        Me.Size = New System.Drawing.Size(817, 92)
        Me.tlpConfig.ResumeLayout(False)
        Me.tlpConfig.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tlpConfig As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblChar As Renriren.Controls.Label
    Friend WithEvents lblWarning As Renriren.Controls.Label
    Friend WithEvents cmbChar As Renriren.Controls.ComboBox
End Class
