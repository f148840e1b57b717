<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class confIrmaxIModuleProd
    Inherits Crowcon.Controls.ConfigSection

    'ConfigSection overrides dispose to clean up the component list.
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

    ' NOTE: The following procedure is required by the Component Designer
    ' It can be modified using the Component Designer.  Do not modify it
    ' using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tlpConfig = New Crowcon.Controls.TableLayoutPanel()
        Me.lblModuleSerial = New Crowcon.Controls.Label()
        Me.txtModuleSerial = New Crowcon.Controls.TextBox()
        Me.lblDate = New Crowcon.Controls.Label()
        Me.lblSerial = New Crowcon.Controls.Label()
        Me.txtSerial = New Crowcon.Controls.TextBox()
        Me.txtDate = New Crowcon.Controls.TextBox()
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
        Me.tlpConfig.Controls.Add(Me.lblModuleSerial, 0, 2)
        Me.tlpConfig.Controls.Add(Me.txtModuleSerial, 1, 2)
        Me.tlpConfig.Controls.Add(Me.lblDate, 0, 1)
        Me.tlpConfig.Controls.Add(Me.lblSerial, 0, 0)
        Me.tlpConfig.Controls.Add(Me.txtSerial, 1, 0)
        Me.tlpConfig.Controls.Add(Me.txtDate, 1, 1)
        Me.tlpConfig.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.tlpConfig.Location = New System.Drawing.Point(160, 10)
        Me.tlpConfig.Name = "tlpConfig"
        Me.tlpConfig.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tlpConfig.RowCount = 3
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpConfig.Size = New System.Drawing.Size(370, 84)
        Me.tlpConfig.TabIndex = 0
        '
        'lblModuleSerial
        '
        Me.lblModuleSerial.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblModuleSerial.AutoSize = True
        Me.lblModuleSerial.Identifier = "SerialNumber"
        Me.lblModuleSerial.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblModuleSerial.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.View
        Me.lblModuleSerial.Location = New System.Drawing.Point(131, 63)
        Me.lblModuleSerial.Name = "lblModuleSerial"
        Me.lblModuleSerial.OverrideColor = True
        Me.lblModuleSerial.Prefix = "Module"
        Me.lblModuleSerial.Size = New System.Drawing.Size(76, 13)
        Me.lblModuleSerial.Suffix = Nothing
        Me.lblModuleSerial.TabIndex = 6
        Me.lblModuleSerial.Text = "SerialNumber"
        '
        'txtModuleSerial
        '
        Me.txtModuleSerial.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtModuleSerial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtModuleSerial.Identifier = Nothing
        Me.txtModuleSerial.IsChanged = False
        Me.txtModuleSerial.IsError = False
        Me.txtModuleSerial.IsReadOnly = False
        Me.txtModuleSerial.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Write
        Me.txtModuleSerial.LicenseType = CType((Crowcon.Controls.LicenseManager.LicenseType.Production Or (Crowcon.Controls.LicenseManager.LicenseType.Diagnostics Or Crowcon.Controls.LicenseManager.LicenseType.Administrator)), Crowcon.Controls.LicenseManager.LicenseType)
        Me.txtModuleSerial.Location = New System.Drawing.Point(213, 59)
        Me.txtModuleSerial.MaxLength = 16
        Me.txtModuleSerial.Name = "txtModuleSerial"
        Me.txtModuleSerial.Prefix = Nothing
        Me.txtModuleSerial.Size = New System.Drawing.Size(144, 22)
        Me.txtModuleSerial.Suffix = Nothing
        Me.txtModuleSerial.TabIndex = 7
        '
        'lblDate
        '
        Me.lblDate.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblDate.AutoSize = True
        Me.lblDate.Identifier = "DateOfManufacture"
        Me.lblDate.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblDate.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.View
        Me.lblDate.Location = New System.Drawing.Point(93, 35)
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
        Me.lblSerial.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.View
        Me.lblSerial.Location = New System.Drawing.Point(128, 7)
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
        Me.txtSerial.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Write
        Me.txtSerial.LicenseType = CType((Crowcon.Controls.LicenseManager.LicenseType.Production Or (Crowcon.Controls.LicenseManager.LicenseType.Diagnostics Or Crowcon.Controls.LicenseManager.LicenseType.Administrator)), Crowcon.Controls.LicenseManager.LicenseType)
        Me.txtSerial.Location = New System.Drawing.Point(213, 3)
        Me.txtSerial.MaxLength = 16
        Me.txtSerial.Name = "txtSerial"
        Me.txtSerial.Prefix = Nothing
        Me.txtSerial.Size = New System.Drawing.Size(144, 22)
        Me.txtSerial.Suffix = Nothing
        Me.txtSerial.TabIndex = 4
        '
        'txtDate
        '
        Me.txtDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDate.Identifier = Nothing
        Me.txtDate.IsChanged = False
        Me.txtDate.IsError = False
        Me.txtDate.IsReadOnly = False
        Me.txtDate.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Write
        Me.txtDate.LicenseType = CType((Crowcon.Controls.LicenseManager.LicenseType.Production Or (Crowcon.Controls.LicenseManager.LicenseType.Diagnostics Or Crowcon.Controls.LicenseManager.LicenseType.Administrator)), Crowcon.Controls.LicenseManager.LicenseType)
        Me.txtDate.Location = New System.Drawing.Point(213, 31)
        Me.txtDate.MaxLength = 8
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Prefix = Nothing
        Me.txtDate.Size = New System.Drawing.Size(144, 22)
        Me.txtDate.Suffix = Nothing
        Me.txtDate.TabIndex = 5
        '
        'confIrmaxIModuleProd
        '
        Me.Controls.Add(Me.tlpConfig)
        Me.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Identifier = "Production"
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "confIrmaxIModuleProd"
        Me.Size = New System.Drawing.Size(817, 120)
        Me.tlpConfig.ResumeLayout(False)
        Me.tlpConfig.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tlpConfig As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents lblDate As Crowcon.Controls.Label
    Friend WithEvents lblSerial As Crowcon.Controls.Label
    Friend WithEvents txtSerial As Crowcon.Controls.TextBox
    Friend WithEvents txtDate As Crowcon.Controls.TextBox
    Friend WithEvents lblModuleSerial As Crowcon.Controls.Label
    Friend WithEvents txtModuleSerial As Crowcon.Controls.TextBox
End Class
