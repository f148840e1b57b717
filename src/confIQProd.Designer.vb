<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class confIQProd
    Inherits Crowcon.Controls.ConfigSection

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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tlpConfig = New Crowcon.Controls.TableLayoutPanel()
        Me.lblDate = New Crowcon.Controls.Label()
        Me.lblSerial = New Crowcon.Controls.Label()
        Me.txtSerial = New Crowcon.Controls.TextBox()
        Me.lblHARTID = New Crowcon.Controls.Label()
        Me.dtpManufacture = New Crowcon.Controls.DateTimePicker()
        Me.lblHARTValue = New Crowcon.Controls.Label()
        Me.tlpConfig.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpConfig
        '
        Me.tlpConfig.AutoSize = True
        Me.tlpConfig.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpConfig.ColumnCount = 2
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.tlpConfig.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tlpConfig.Controls.Add(Me.lblDate, 0, 1)
        Me.tlpConfig.Controls.Add(Me.lblSerial, 0, 0)
        Me.tlpConfig.Controls.Add(Me.txtSerial, 1, 0)
        Me.tlpConfig.Controls.Add(Me.lblHARTID, 0, 2)
        Me.tlpConfig.Controls.Add(Me.dtpManufacture, 1, 1)
        Me.tlpConfig.Controls.Add(Me.lblHARTValue, 1, 2)
        Me.tlpConfig.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.tlpConfig.Location = New System.Drawing.Point(160, 10)
        Me.tlpConfig.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tlpConfig.Name = "tlpConfig"
        Me.tlpConfig.RowCount = 3
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.Size = New System.Drawing.Size(350, 74)
        Me.tlpConfig.TabIndex = 0
        '
        'lblDate
        '
        Me.lblDate.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblDate.AutoSize = True
        Me.lblDate.Identifier = "DateOfManufacture"
        Me.lblDate.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.View
        Me.lblDate.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblDate.Location = New System.Drawing.Point(83, 35)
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
        Me.lblSerial.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.View
        Me.lblSerial.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblSerial.Location = New System.Drawing.Point(118, 7)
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
        Me.txtSerial.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Edit
        Me.txtSerial.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.IQ
        Me.txtSerial.Location = New System.Drawing.Point(203, 3)
        Me.txtSerial.MaxLength = 16
        Me.txtSerial.Name = "txtSerial"
        Me.txtSerial.Prefix = Nothing
        Me.txtSerial.Size = New System.Drawing.Size(144, 22)
        Me.txtSerial.Suffix = Nothing
        Me.txtSerial.TabIndex = 4
        '
        'lblHARTID
        '
        Me.lblHARTID.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblHARTID.AutoSize = True
        Me.lblHARTID.Identifier = "HARTUniqueID"
        Me.lblHARTID.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.View
        Me.lblHARTID.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblHARTID.Location = New System.Drawing.Point(108, 56)
        Me.lblHARTID.Name = "lblHARTID"
        Me.lblHARTID.OverrideColor = True
        Me.lblHARTID.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.lblHARTID.Prefix = Nothing
        Me.lblHARTID.Size = New System.Drawing.Size(89, 18)
        Me.lblHARTID.Suffix = Nothing
        Me.lblHARTID.TabIndex = 3
        Me.lblHARTID.Text = "HART Unique ID"
        '
        'dtpManufacture
        '
        Me.dtpManufacture.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpManufacture.IsChanged = False
        Me.dtpManufacture.IsReadOnly = False
        Me.dtpManufacture.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Edit
        Me.dtpManufacture.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.IQ
        Me.dtpManufacture.Location = New System.Drawing.Point(203, 31)
        Me.dtpManufacture.MinDate = New Date(1970, 1, 1, 0, 0, 0, 0)
        Me.dtpManufacture.Name = "dtpManufacture"
        Me.dtpManufacture.Size = New System.Drawing.Size(144, 22)
        Me.dtpManufacture.TabIndex = 8
        '
        'lblHARTValue
        '
        Me.lblHARTValue.AutoSize = True
        Me.lblHARTValue.Identifier = Nothing
        Me.lblHARTValue.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.View
        Me.lblHARTValue.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblHARTValue.Location = New System.Drawing.Point(203, 56)
        Me.lblHARTValue.Name = "lblHARTValue"
        Me.lblHARTValue.OverrideColor = True
        Me.lblHARTValue.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.lblHARTValue.Prefix = Nothing
        Me.lblHARTValue.Size = New System.Drawing.Size(42, 18)
        Me.lblHARTValue.Suffix = Nothing
        Me.lblHARTValue.TabIndex = 9
        Me.lblHARTValue.Text = "[Value]"
        '
        'confIQProd
        '
        Me.Controls.Add(Me.tlpConfig)
        Me.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Identifier = "Production"
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Size = New System.Drawing.Size(817, 124)
        Me.tlpConfig.ResumeLayout(False)
        Me.tlpConfig.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tlpConfig As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents lblHARTID As Crowcon.Controls.Label
    Friend WithEvents lblDate As Crowcon.Controls.Label
    Friend WithEvents lblSerial As Crowcon.Controls.Label
    Friend WithEvents txtSerial As Crowcon.Controls.TextBox
    Friend WithEvents dtpManufacture As Crowcon.Controls.DateTimePicker
    Friend WithEvents lblHARTValue As Crowcon.Controls.Label
End Class
