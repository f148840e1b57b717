<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sumIQSensor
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
        Me.components = New System.ComponentModel.Container()
        Me.tmrRefresh = New System.Windows.Forms.Timer(Me.components)
        Me.bgwRefresh = New System.ComponentModel.BackgroundWorker()
        Me.tlpIQ = New Renriren.Controls.TableLayoutPanel()
        Me.tlpInfo = New Renriren.Controls.TableLayoutPanel()
        Me.lblName = New Renriren.Controls.Label()
        Me.lblSerial = New Renriren.Controls.Label()
        Me.lblVersion = New Renriren.Controls.Label()
        Me.lblDeviceSerial = New Renriren.Controls.Label()
        Me.lblDeviceVersion = New Renriren.Controls.Label()
        Me.imgIQ = New Renriren.Controls.PictureBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.sectSensor = New DetectorsPro.sumSection()
        Me.tlpRight = New System.Windows.Forms.TableLayoutPanel()
        Me.sectCalBump = New DetectorsPro.sumSection()
        Me.sectOutput = New DetectorsPro.sumSection()
        Me.btnRefresh = New Renriren.Controls.Button()
        Me.bgwInit = New System.ComponentModel.BackgroundWorker()
        Me.tlpIQ.SuspendLayout()
        Me.tlpInfo.SuspendLayout()
        CType(Me.imgIQ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tlpRight.SuspendLayout()
        Me.SuspendLayout()
        '
        'tmrRefresh
        '
        Me.tmrRefresh.Interval = 1000
        '
        'bgwRefresh
        '
        '
        'tlpIQ
        '
        Me.tlpIQ.ColumnCount = 3
        Me.tlpIQ.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpIQ.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpIQ.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpIQ.Controls.Add(Me.tlpInfo, 0, 1)
        Me.tlpIQ.Controls.Add(Me.imgIQ, 1, 2)
        Me.tlpIQ.Controls.Add(Me.TableLayoutPanel1, 0, 2)
        Me.tlpIQ.Controls.Add(Me.tlpRight, 2, 2)
        Me.tlpIQ.Controls.Add(Me.btnRefresh, 2, 3)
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
        Me.tlpIQ.Size = New System.Drawing.Size(788, 559)
        Me.tlpIQ.TabIndex = 1
        '
        'tlpInfo
        '
        Me.tlpInfo.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.tlpInfo.AutoSize = True
        Me.tlpInfo.ColumnCount = 2
        Me.tlpIQ.SetColumnSpan(Me.tlpInfo, 3)
        Me.tlpInfo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpInfo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpInfo.Controls.Add(Me.lblName, 0, 0)
        Me.tlpInfo.Controls.Add(Me.lblSerial, 0, 1)
        Me.tlpInfo.Controls.Add(Me.lblVersion, 0, 2)
        Me.tlpInfo.Controls.Add(Me.lblDeviceSerial, 1, 1)
        Me.tlpInfo.Controls.Add(Me.lblDeviceVersion, 1, 2)
        Me.tlpInfo.Location = New System.Drawing.Point(266, 105)
        Me.tlpInfo.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.tlpInfo.Name = "tlpInfo"
        Me.tlpInfo.RowCount = 3
        Me.tlpInfo.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpInfo.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpInfo.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpInfo.Size = New System.Drawing.Size(263, 87)
        Me.tlpInfo.TabIndex = 6
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.tlpInfo.SetColumnSpan(Me.lblName, 2)
        Me.lblName.Font = New System.Drawing.Font("Segoe UI", 24.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Identifier = Nothing
        Me.lblName.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblName.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Unspecified
        Me.lblName.Location = New System.Drawing.Point(3, 0)
        Me.lblName.Name = "lblName"
        Me.lblName.OverrideColor = True
        Me.lblName.Prefix = Nothing
        Me.lblName.Size = New System.Drawing.Size(257, 45)
        Me.lblName.Suffix = Nothing
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "[FriendlyName]"
        '
        'lblSerial
        '
        Me.lblSerial.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblSerial.AutoSize = True
        Me.lblSerial.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lblSerial.Identifier = Nothing
        Me.lblSerial.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblSerial.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Unspecified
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
        Me.lblVersion.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblVersion.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Unspecified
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
        Me.lblDeviceSerial.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblDeviceSerial.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Unspecified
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
        Me.lblDeviceVersion.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.lblDeviceVersion.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Unspecified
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
        Me.imgIQ.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.imgIQ.BackgroundImage = My.Resources.XgardIQSensor_256_2
        Me.imgIQ.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.imgIQ.Image = Nothing
        Me.imgIQ.Location = New System.Drawing.Point(281, 198)
        Me.imgIQ.Name = "imgIQ"
        Me.imgIQ.Size = New System.Drawing.Size(226, 256)
        Me.imgIQ.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.imgIQ.TabIndex = 7
        Me.imgIQ.TabStop = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.sectSensor, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(13, 195)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.MinimumSize = New System.Drawing.Size(265, 48)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(265, 48)
        Me.TableLayoutPanel1.TabIndex = 13
        '
        'sectSensor
        '
        Me.sectSensor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sectSensor.AutoSize = True
        Me.sectSensor.Identifier = Nothing
        Me.sectSensor.Location = New System.Drawing.Point(3, 3)
        Me.sectSensor.MinimumSize = New System.Drawing.Size(200, 0)
        Me.sectSensor.Name = "sectSensor"
        Me.sectSensor.Prefix = Nothing
        Me.sectSensor.Size = New System.Drawing.Size(259, 42)
        Me.sectSensor.Suffix = Nothing
        Me.sectSensor.TabIndex = 8
        '
        'tlpRight
        '
        Me.tlpRight.AutoSize = True
        Me.tlpRight.ColumnCount = 1
        Me.tlpRight.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpRight.Controls.Add(Me.sectCalBump, 0, 0)
        Me.tlpRight.Controls.Add(Me.sectOutput, 0, 2)
        Me.tlpRight.Location = New System.Drawing.Point(510, 195)
        Me.tlpRight.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpRight.MinimumSize = New System.Drawing.Size(265, 48)
        Me.tlpRight.Name = "tlpRight"
        Me.tlpRight.RowCount = 3
        Me.tlpRight.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpRight.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpRight.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpRight.Size = New System.Drawing.Size(265, 96)
        Me.tlpRight.TabIndex = 14
        '
        'sectCalBump
        '
        Me.sectCalBump.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sectCalBump.AutoSize = True
        Me.sectCalBump.Identifier = Nothing
        Me.sectCalBump.Location = New System.Drawing.Point(3, 3)
        Me.sectCalBump.MinimumSize = New System.Drawing.Size(200, 0)
        Me.sectCalBump.Name = "sectCalBump"
        Me.sectCalBump.Prefix = Nothing
        Me.sectCalBump.Size = New System.Drawing.Size(259, 42)
        Me.sectCalBump.Suffix = Nothing
        Me.sectCalBump.TabIndex = 12
        '
        'sectOutput
        '
        Me.sectOutput.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sectOutput.AutoSize = True
        Me.sectOutput.Identifier = Nothing
        Me.sectOutput.Location = New System.Drawing.Point(3, 51)
        Me.sectOutput.MinimumSize = New System.Drawing.Size(200, 0)
        Me.sectOutput.Name = "sectOutput"
        Me.sectOutput.Prefix = Nothing
        Me.sectOutput.Size = New System.Drawing.Size(259, 42)
        Me.sectOutput.Suffix = Nothing
        Me.sectOutput.TabIndex = 11
        '
        'btnRefresh
        '
        Me.btnRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefresh.AutosizeWidthOnText = False
        Me.btnRefresh.BackColor = System.Drawing.Color.Transparent
        Me.btnRefresh.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnRefresh.Flash = False
        Me.btnRefresh.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnRefresh.Identifier = ""
        Me.btnRefresh.Image = Nothing
        Me.btnRefresh.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Show
        Me.btnRefresh.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Unspecified
        Me.btnRefresh.Location = New System.Drawing.Point(732, 503)
        Me.btnRefresh.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.btnRefresh.MenuStyle = False
        Me.btnRefresh.MinimumAutosizeWidth = 120
        Me.btnRefresh.MinimumSize = New System.Drawing.Size(48, 48)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.PadAutosizeWidth = 5
        Me.btnRefresh.Prefix = Nothing
        Me.btnRefresh.Selected = False
        Me.btnRefresh.Size = New System.Drawing.Size(48, 48)
        Me.btnRefresh.Suffix = Nothing
        Me.btnRefresh.TabIndex = 16
        Me.btnRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bgwInit
        '
        '
        'sumIQSensor
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpIQ)
        Me.Name = "sumIQSensor"
        Me.Size = New System.Drawing.Size(788, 559)
        Me.tlpIQ.ResumeLayout(False)
        Me.tlpIQ.PerformLayout()
        Me.tlpInfo.ResumeLayout(False)
        Me.tlpInfo.PerformLayout()
        CType(Me.imgIQ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.tlpRight.ResumeLayout(False)
        Me.tlpRight.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpIQ As Renriren.Controls.TableLayoutPanel
    Friend WithEvents tlpInfo As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblName As Renriren.Controls.Label
    Friend WithEvents lblSerial As Renriren.Controls.Label
    Friend WithEvents lblVersion As Renriren.Controls.Label
    Friend WithEvents lblDeviceSerial As Renriren.Controls.Label
    Friend WithEvents lblDeviceVersion As Renriren.Controls.Label
    Friend WithEvents imgIQ As Renriren.Controls.PictureBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents sectSensor As sumSection
    Friend WithEvents tlpRight As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents sectCalBump As sumSection
    Friend WithEvents sectOutput As sumSection
    Friend WithEvents tmrRefresh As System.Windows.Forms.Timer
    Friend WithEvents bgwRefresh As System.ComponentModel.BackgroundWorker
    Protected Friend WithEvents btnRefresh As Renriren.Controls.Button
    Friend WithEvents bgwInit As System.ComponentModel.BackgroundWorker
End Class
