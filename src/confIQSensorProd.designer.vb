<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class confIQSensorProd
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
    Me.lblDate = New Renriren.Controls.Label()
    Me.lblSerial = New Renriren.Controls.Label()
    Me.txtSerial = New Renriren.Controls.TextBox()
    Me.lblSensorSerial = New Renriren.Controls.Label()
    Me.dtpManufacture = New Renriren.Controls.DateTimePicker()
    Me.txtSensorSerial = New Renriren.Controls.TextBox()
    Me.tlpConfig.SuspendLayout
    Me.SuspendLayout
    '
    'tlpConfig
    '
    Me.tlpConfig.AutoSize = true
    Me.tlpConfig.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.tlpConfig.ColumnCount = 2
    Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
    Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
    Me.tlpConfig.Controls.Add(Me.lblDate, 0, 1)
    Me.tlpConfig.Controls.Add(Me.lblSerial, 0, 0)
    Me.tlpConfig.Controls.Add(Me.txtSerial, 1, 0)
    Me.tlpConfig.Controls.Add(Me.lblSensorSerial, 0, 2)
    Me.tlpConfig.Controls.Add(Me.dtpManufacture, 1, 1)
    Me.tlpConfig.Controls.Add(Me.txtSensorSerial, 1, 2)
    Me.tlpConfig.Font = New System.Drawing.Font("Segoe UI", 8!)
    Me.tlpConfig.Location = New System.Drawing.Point(160, 10)
    Me.tlpConfig.Name = "tlpConfig"
    Me.tlpConfig.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
    Me.tlpConfig.RowCount = 3
    Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle)
    Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle)
    Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle)
    Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20!))
    Me.tlpConfig.Size = New System.Drawing.Size(346, 84)
    Me.tlpConfig.TabIndex = 0
    '
    'lblDate
    '
    Me.lblDate.Anchor = System.Windows.Forms.AnchorStyles.Right
    Me.lblDate.AutoSize = true
    Me.lblDate.Identifier = "DateOfManufacture"
    Me.lblDate.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hidden
    Me.lblDate.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Hidden
    Me.lblDate.Location = New System.Drawing.Point(13, 35)
    Me.lblDate.Name = "lblDate"
    Me.lblDate.OverrideColor = true
    Me.lblDate.Prefix = Nothing
    Me.lblDate.Size = New System.Drawing.Size(114, 13)
    Me.lblDate.Suffix = Nothing
    Me.lblDate.TabIndex = 1
    Me.lblDate.Text = "Date of Manufacture"
    '
    'lblSerial
    '
    Me.lblSerial.Anchor = System.Windows.Forms.AnchorStyles.Right
    Me.lblSerial.AutoSize = true
    Me.lblSerial.Identifier = "SerialNumber"
    Me.lblSerial.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hidden
    Me.lblSerial.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Hidden
    Me.lblSerial.Location = New System.Drawing.Point(48, 7)
    Me.lblSerial.Name = "lblSerial"
    Me.lblSerial.OverrideColor = true
    Me.lblSerial.Prefix = Nothing
    Me.lblSerial.Size = New System.Drawing.Size(79, 13)
    Me.lblSerial.Suffix = Nothing
    Me.lblSerial.TabIndex = 0
    Me.lblSerial.Text = "Serial Number"
    '
    'txtSerial
    '
    Me.txtSerial.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
    Me.txtSerial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.txtSerial.Identifier = Nothing
    Me.txtSerial.IsChanged = false
    Me.txtSerial.IsError = false
    Me.txtSerial.IsReadOnly = false
    Me.txtSerial.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Visible
    Me.txtSerial.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[ReadOnly]
    Me.txtSerial.Location = New System.Drawing.Point(133, 3)
    Me.txtSerial.MaxLength = 16
    Me.txtSerial.Name = "txtSerial"
    Me.txtSerial.Prefix = Nothing
    Me.txtSerial.Size = New System.Drawing.Size(200, 22)
    Me.txtSerial.Suffix = Nothing
    Me.txtSerial.TabIndex = 4
    '
    'lblSensorSerial
    '
    Me.lblSensorSerial.Anchor = System.Windows.Forms.AnchorStyles.Right
    Me.lblSensorSerial.AutoSize = true
    Me.lblSensorSerial.Identifier = "Identification"
    Me.lblSensorSerial.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hidden
    Me.lblSensorSerial.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Hidden
    Me.lblSensorSerial.Location = New System.Drawing.Point(51, 63)
    Me.lblSensorSerial.Name = "lblSensorSerial"
    Me.lblSensorSerial.OverrideColor = true
    Me.lblSensorSerial.Prefix = Nothing
    Me.lblSensorSerial.Size = New System.Drawing.Size(76, 13)
    Me.lblSensorSerial.Suffix = Nothing
    Me.lblSensorSerial.TabIndex = 3
    Me.lblSensorSerial.Text = "Identification"
    '
    'dtpManufacture
    '
    Me.dtpManufacture.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
    Me.dtpManufacture.IsChanged = false
    Me.dtpManufacture.IsReadOnly = false
    Me.dtpManufacture.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Visible
    Me.dtpManufacture.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[ReadOnly]
    Me.dtpManufacture.Location = New System.Drawing.Point(133, 31)
    Me.dtpManufacture.MaxDate = New Date(2038, 1, 19, 3, 14, 7, 0)
    Me.dtpManufacture.MinDate = New Date(1970, 1, 1, 0, 0, 0, 0)
    Me.dtpManufacture.Name = "dtpManufacture"
    Me.dtpManufacture.Size = New System.Drawing.Size(200, 22)
    Me.dtpManufacture.TabIndex = 8
    '
    'txtSensorSerial
    '
    Me.txtSensorSerial.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
    Me.txtSensorSerial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.txtSensorSerial.Identifier = Nothing
    Me.txtSensorSerial.IsChanged = false
    Me.txtSensorSerial.IsError = false
    Me.txtSensorSerial.IsReadOnly = false
    Me.txtSensorSerial.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Visible
    Me.txtSensorSerial.LicenseType = Renriren.Controls.LicenseManager.LicenseType.[ReadOnly]
    Me.txtSensorSerial.Location = New System.Drawing.Point(133, 59)
    Me.txtSensorSerial.MaxLength = 16
    Me.txtSensorSerial.Name = "txtSensorSerial"
    Me.txtSensorSerial.Prefix = Nothing
    Me.txtSensorSerial.Size = New System.Drawing.Size(200, 22)
    Me.txtSensorSerial.Suffix = Nothing
    Me.txtSensorSerial.TabIndex = 9
    '
    'confIQSensorProd
    '
    Me.Controls.Add(Me.tlpConfig)
    Me.Font = New System.Drawing.Font("Segoe UI", 10!, System.Drawing.FontStyle.Bold)
    Me.Identifier = "Production"
    Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.Name = "confIQSensorProd"
    Me.Size = New System.Drawing.Size(817, 120)
    Me.tlpConfig.ResumeLayout(false)
    Me.tlpConfig.PerformLayout
    Me.ResumeLayout(false)
    Me.PerformLayout

End Sub

    Friend WithEvents tlpConfig As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblSensorSerial As Renriren.Controls.Label
    Friend WithEvents lblDate As Renriren.Controls.Label
    Friend WithEvents lblSerial As Renriren.Controls.Label
    Friend WithEvents txtSerial As Renriren.Controls.TextBox
    Friend WithEvents dtpManufacture As Renriren.Controls.DateTimePicker
    Friend WithEvents txtSensorSerial As Renriren.Controls.TextBox

End Class
