<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class confIQGas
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
        Me.lblGas = New Renriren.Controls.Label()
        Me.cmbGas = New Renriren.Controls.ComboBox()
        Me.colGas = New System.Windows.Forms.ColumnHeader()
        Me.colRange = New System.Windows.Forms.ColumnHeader()
        Me.colIssue = New System.Windows.Forms.ColumnHeader()
        Me.tlpConfig.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpConfig
        '
        Me.tlpConfig.AutoSize = True
        Me.tlpConfig.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpConfig.ColumnCount = 1
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpConfig.Controls.Add(Me.lblGas, 0, 0)
        Me.tlpConfig.Controls.Add(Me.cmbGas, 0, 1)
        Me.tlpConfig.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.tlpConfig.Location = New System.Drawing.Point(160, 10)
        Me.tlpConfig.Name = "tlpConfig"
        Me.tlpConfig.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tlpConfig.RowCount = 2
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpConfig.Size = New System.Drawing.Size(347, 58)
        Me.tlpConfig.TabIndex = 1
        '
        'lblGas
        '
        Me.lblGas.AutoSize = True
        Me.lblGas.Identifier = "SelectGasInfo"
        Me.lblGas.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.lblGas.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Disabled
        Me.lblGas.Location = New System.Drawing.Point(13, 10)
        Me.lblGas.Margin = New System.Windows.Forms.Padding(3, 10, 3, 0)
        Me.lblGas.Name = "lblGas"
        Me.lblGas.OverrideColor = True
        Me.lblGas.Prefix = Nothing
        Me.lblGas.Size = New System.Drawing.Size(248, 13)
        Me.lblGas.Suffix = Nothing
        Me.lblGas.TabIndex = 0
        Me.lblGas.Text = "Select which gas you wish the device to detect:"
        '
        'cmbGas
        '
        Me.cmbGas.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbGas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGas.FormattingEnabled = True
        Me.cmbGas.IsChanged = False
        Me.cmbGas.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.EnabledIfInstalled
        Me.cmbGas.LicenseType = Renriren.Controls.LicenseManager.LicenseType.User
        Me.cmbGas.Location = New System.Drawing.Point(13, 32)
        Me.cmbGas.Name = "cmbGas"
        Me.cmbGas.Size = New System.Drawing.Size(321, 23)
        Me.cmbGas.TabIndex = 1
        Me.cmbGas.TextInputIsAllowed = False
        '
        'colGas
        '
        Me.colGas.Text = "Gas"
        Me.colGas.Width = 200
        '
        'colRange
        '
        Me.colRange.Text = "Range"
        Me.colRange.Width = 80
        '
        'colIssue
        '
        Me.colIssue.Text = "Version"
        Me.colIssue.Width = 80
        '
        'confIQGas
        '
        Me.Controls.Add(Me.tlpConfig)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Identifier = "GasSelection"
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Size = New System.Drawing.Size(781, 114)
        Me.tlpConfig.ResumeLayout(False)
        Me.tlpConfig.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout

End Sub
    Friend WithEvents tlpConfig As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblGas As Renriren.Controls.Label
    Friend WithEvents colGas As ColumnHeader
    Friend WithEvents colRange As ColumnHeader
    Friend WithEvents colIssue As ColumnHeader
    Friend WithEvents cmbGas As Renriren.Controls.ComboBox
End Class
