<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sumIQDisplay
    Inherits Renriren.Controls.Page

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
        Me.tlpIQ = New Renriren.Controls.TableLayoutPanel()
        Me.tlpInfo = New Renriren.Controls.TableLayoutPanel()
        Me.lblXgardIQ = New Renriren.Controls.Label()
        Me.lblSerial = New Renriren.Controls.Label()
        Me.lblVersion = New Renriren.Controls.Label()
        Me.lblDeviceSerial = New Renriren.Controls.Label()
        Me.lblDeviceVersion = New Renriren.Controls.Label()
        Me.imgIQ = New Renriren.Controls.PictureBox()
        Me.tlpIQ.SuspendLayout()
        Me.tlpInfo.SuspendLayout()
        CType(Me.imgIQ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpIQ
        '
        Me.tlpIQ.ColumnCount = 3
        Me.tlpIQ.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpIQ.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpIQ.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpIQ.Controls.Add(Me.tlpInfo, 1, 1)
        Me.tlpIQ.Controls.Add(Me.imgIQ, 1, 2)
        Me.tlpIQ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpIQ.Location = New System.Drawing.Point(0, 0)
        Me.tlpIQ.Name = "tlpIQ"
        Me.tlpIQ.Padding = New System.Windows.Forms.Padding(5)
        Me.tlpIQ.RowCount = 4
        Me.tlpIQ.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpIQ.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpIQ.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpIQ.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpIQ.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpIQ.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpIQ.Size = New System.Drawing.Size(710, 552)
        Me.tlpIQ.TabIndex = 1
        '
        'tlpInfo
        '
        Me.tlpInfo.AutoSize = True
        Me.tlpInfo.ColumnCount = 2
        Me.tlpInfo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpInfo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpInfo.Controls.Add(Me.lblXgardIQ, 0, 0)
        Me.tlpInfo.Controls.Add(Me.lblSerial, 0, 1)
        Me.tlpInfo.Controls.Add(Me.lblVersion, 0, 2)
        Me.tlpInfo.Controls.Add(Me.lblDeviceSerial, 1, 1)
        Me.tlpInfo.Controls.Add(Me.lblDeviceVersion, 1, 2)
        Me.tlpInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tlpInfo.Location = New System.Drawing.Point(222, 101)
        Me.tlpInfo.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.tlpInfo.Name = "tlpInfo"
        Me.tlpInfo.RowCount = 3
        Me.tlpInfo.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpInfo.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpInfo.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpInfo.Size = New System.Drawing.Size(273, 87)
        Me.tlpInfo.TabIndex = 6
        '
        'lblXgardIQ
        '
        Me.lblXgardIQ.AutoSize = True
        Me.tlpInfo.SetColumnSpan(Me.lblXgardIQ, 2)
        Me.lblXgardIQ.Font = New System.Drawing.Font("Segoe UI", 24.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblXgardIQ.Identifier = Nothing
        Me.lblXgardIQ.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.lblXgardIQ.LicenseType = Renriren.Controls.LicenseManager.LicenseType.ID
        Me.lblXgardIQ.Location = New System.Drawing.Point(3, 0)
        Me.lblXgardIQ.Name = "lblXgardIQ"
        Me.lblXgardIQ.OverrideColor = True
        Me.lblXgardIQ.Prefix = Nothing
        Me.lblXgardIQ.Size = New System.Drawing.Size(267, 45)
        Me.lblXgardIQ.Suffix = Nothing
        Me.lblXgardIQ.TabIndex = 0
        Me.lblXgardIQ.Text = "XgardIQ Display"
        '
        'lblSerial
        '
        Me.lblSerial.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblSerial.AutoSize = True
        Me.lblSerial.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lblSerial.Identifier = Nothing
        Me.lblSerial.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.lblSerial.LicenseType = Renriren.Controls.LicenseManager.LicenseType.ID
        Me.lblSerial.Location = New System.Drawing.Point(17, 45)
        Me.lblSerial.Name = "lblSerial"
        Me.lblSerial.OverrideColor = True
        Me.lblSerial.Prefix = Nothing
        Me.lblSerial.Size = New System.Drawing.Size(49, 21)
        Me.lblSerial.Suffix = Nothing
        Me.lblSerial.TabIndex = 1
        Me.lblSerial.Text = "Serial"
        '
        'lblVersion
        '
        Me.lblVersion.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lblVersion.Identifier = Nothing
        Me.lblVersion.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.lblVersion.LicenseType = Renriren.Controls.LicenseManager.LicenseType.ID
        Me.lblVersion.Location = New System.Drawing.Point(3, 66)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.OverrideColor = True
        Me.lblVersion.Prefix = Nothing
        Me.lblVersion.Size = New System.Drawing.Size(63, 21)
        Me.lblVersion.Suffix = Nothing
        Me.lblVersion.TabIndex = 2
        Me.lblVersion.Text = "Version"
        '
        'lblDeviceSerial
        '
        Me.lblDeviceSerial.AutoSize = True
        Me.lblDeviceSerial.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblDeviceSerial.Identifier = Nothing
        Me.lblDeviceSerial.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.lblDeviceSerial.LicenseType = Renriren.Controls.LicenseManager.LicenseType.ID
        Me.lblDeviceSerial.Location = New System.Drawing.Point(72, 45)
        Me.lblDeviceSerial.Name = "lblDeviceSerial"
        Me.lblDeviceSerial.OverrideColor = True
        Me.lblDeviceSerial.Prefix = Nothing
        Me.lblDeviceSerial.Size = New System.Drawing.Size(65, 21)
        Me.lblDeviceSerial.Suffix = Nothing
        Me.lblDeviceSerial.TabIndex = 3
        Me.lblDeviceSerial.Text = "[Serial]"
        '
        'lblDeviceVersion
        '
        Me.lblDeviceVersion.AutoSize = True
        Me.lblDeviceVersion.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblDeviceVersion.Identifier = Nothing
        Me.lblDeviceVersion.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.lblDeviceVersion.LicenseType = Renriren.Controls.LicenseManager.LicenseType.ID
        Me.lblDeviceVersion.Location = New System.Drawing.Point(72, 66)
        Me.lblDeviceVersion.Name = "lblDeviceVersion"
        Me.lblDeviceVersion.OverrideColor = True
        Me.lblDeviceVersion.Prefix = Nothing
        Me.lblDeviceVersion.Size = New System.Drawing.Size(80, 21)
        Me.lblDeviceVersion.Suffix = Nothing
        Me.lblDeviceVersion.TabIndex = 4
        Me.lblDeviceVersion.Text = "[Version]"
        '
        'imgIQ
        '
        Me.imgIQ.Image = My.Resources.Resources.XgardIQDisplay_256
        Me.imgIQ.Location = New System.Drawing.Point(215, 194)
        Me.imgIQ.Name = "imgIQ"
        Me.imgIQ.Size = New System.Drawing.Size(256, 256)
        Me.imgIQ.TabIndex = 7
        Me.imgIQ.TabStop = False
        '
        'sumIQDisplay
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpIQ)
        Me.Name = "sumIQDisplay"
        Me.Size = New System.Drawing.Size(710, 552)
        Me.tlpIQ.ResumeLayout(False)
        Me.tlpIQ.PerformLayout()
        Me.tlpInfo.ResumeLayout(False)
        Me.tlpInfo.PerformLayout()
        CType(Me.imgIQ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tlpIQ As Renriren.Controls.TableLayoutPanel
    Friend WithEvents tlpInfo As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblXgardIQ As Renriren.Controls.Label
    Friend WithEvents lblSerial As Renriren.Controls.Label
    Friend WithEvents lblVersion As Renriren.Controls.Label
    Friend WithEvents lblDeviceSerial As Renriren.Controls.Label
    Friend WithEvents lblDeviceVersion As Renriren.Controls.Label
    Friend WithEvents imgIQ As Renriren.Controls.PictureBox
End Class
