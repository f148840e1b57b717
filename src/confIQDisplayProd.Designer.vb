<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class confIQDisplayProd
    Inherits Crowcon.Controls.ConfigSection

    'Component overrides dispose to clean up the component list.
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

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tlpConfig = New Crowcon.Controls.TableLayoutPanel()
        Me.lblDate = New Crowcon.Controls.Label()
        Me.lblSerial = New Crowcon.Controls.Label()
        Me.txtSerial = New Crowcon.Controls.TextBox()
        Me.dtpManufacture = New Crowcon.Controls.DateTimePicker()
        Me.tlpConfig.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpConfig
        '
        Me.tlpConfig.AutoSize = True
        Me.tlpConfig.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpConfig.ColumnCount = 2
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpConfig.Controls.Add(Me.lblDate, 0, 1)
        Me.tlpConfig.Controls.Add(Me.lblSerial, 0, 0)
        Me.tlpConfig.Controls.Add(Me.txtSerial, 1, 0)
        Me.tlpConfig.Controls.Add(Me.dtpManufacture, 1, 1)
        Me.tlpConfig.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.tlpConfig.Location = New System.Drawing.Point(160, 10)
        Me.tlpConfig.Name = "tlpConfig"
        Me.tlpConfig.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tlpConfig.RowCount = 3
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpConfig.Size = New System.Drawing.Size(346, 56)
        Me.tlpConfig.TabIndex = 0
        '
        'lblDate
        '
        Me.lblDate.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblDate.AutoSize = True
        Me.lblDate.Identifier = "DateOfManufacture"
        Me.lblDate.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblDate.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblDate.Location = New System.Drawing.Point(13, 35)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.OverrideColor = True
        Me.lblDate.Prefix = Nothing
        Me.lblDate.Size = New System.Drawing.Size(114, 13)
        Me.lblDate.Suffix = Nothing
        Me.lblDate.TabIndex = 1
        Me.lblDate.Text = "Date of Manufacture"
        '
        'lblSerial
        '
        Me.lblSerial.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblSerial.AutoSize = True
        Me.lblSerial.Identifier = "SerialNumber"
        Me.lblSerial.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblSerial.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblSerial.Location = New System.Drawing.Point(48, 7)
        Me.lblSerial.Name = "lblSerial"
        Me.lblSerial.OverrideColor = True
        Me.lblSerial.Prefix = Nothing
        Me.lblSerial.Size = New System.Drawing.Size(79, 13)
        Me.lblSerial.Suffix = Nothing
        Me.lblSerial.TabIndex = 0
        Me.lblSerial.Text = "Serial Number"
        '
        'txtSerial
        '
        Me.txtSerial.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSerial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSerial.Identifier = Nothing
        Me.txtSerial.IsChanged = False
        Me.txtSerial.IsError = False
        Me.txtSerial.IsReadOnly = False
        Me.txtSerial.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Hide
        Me.txtSerial.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Config
        Me.txtSerial.Location = New System.Drawing.Point(133, 3)
        Me.txtSerial.MaxLength = 16
        Me.txtSerial.Name = "txtSerial"
        Me.txtSerial.Prefix = Nothing
        Me.txtSerial.Size = New System.Drawing.Size(200, 22)
        Me.txtSerial.Suffix = Nothing
        Me.txtSerial.TabIndex = 4
        '
        'dtpManufacture
        '
        Me.dtpManufacture.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpManufacture.IsChanged = False
        Me.dtpManufacture.IsReadOnly = False
        Me.dtpManufacture.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Hide
        Me.dtpManufacture.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Config
        Me.dtpManufacture.Location = New System.Drawing.Point(133, 31)
        Me.dtpManufacture.MaxDate = New Date(2038, 1, 19, 3, 14, 7, 0)
        Me.dtpManufacture.MinDate = New Date(1970, 1, 1, 0, 0, 0, 0)
        Me.dtpManufacture.Name = "dtpManufacture"
        Me.dtpManufacture.Size = New System.Drawing.Size(200, 22)
        Me.dtpManufacture.TabIndex = 8
        '
        'confIQDisplayProd
        '
        Me.Controls.Add(Me.tlpConfig)
        Me.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Identifier = "Production"
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "confIQDisplayProd"
        Me.Size = New System.Drawing.Size(817, 92)
        Me.tlpConfig.ResumeLayout(False)
        Me.tlpConfig.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tlpConfig As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents lblDate As Crowcon.Controls.Label
    Friend WithEvents lblSerial As Crowcon.Controls.Label
    Friend WithEvents txtSerial As Crowcon.Controls.TextBox
    Friend WithEvents dtpManufacture As Crowcon.Controls.DateTimePicker
End Class
