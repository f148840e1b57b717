<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sumIRxx
    Inherits Crowcon.Controls.Page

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(sumIRxx))
        Me.tlpIQ = New Crowcon.Controls.TableLayoutPanel()
        Me.btnRefresh = New Crowcon.Controls.Button()
        Me.tlpInfo = New Crowcon.Controls.TableLayoutPanel()
        Me.lblXgardIQ = New Crowcon.Controls.Label()
        Me.lblSerial = New Crowcon.Controls.Label()
        Me.lblVersion = New Crowcon.Controls.Label()
        Me.lblDeviceSerial = New Crowcon.Controls.Label()
        Me.lblDeviceVersion = New Crowcon.Controls.Label()
        Me.imgIRx = New Crowcon.Controls.PictureBox()
        Me.tlpLeft = New System.Windows.Forms.TableLayoutPanel()
        Me.sectHost = New DetectorsPro.sumSection()
        Me.sectSensor = New DetectorsPro.sumSection()
        Me.tlpRight = New System.Windows.Forms.TableLayoutPanel()
        Me.sectOutput = New DetectorsPro.sumSection()
        Me.tmrUpdate = New System.Windows.Forms.Timer(Me.components)
        Me.bgwUpdate = New System.ComponentModel.BackgroundWorker()
        Me.tlpIQ.SuspendLayout()
        Me.tlpInfo.SuspendLayout()
        CType(Me.imgIRx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpLeft.SuspendLayout()
        Me.tlpRight.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpIQ
        '
        Me.tlpIQ.ColumnCount = 3
        Me.tlpIQ.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpIQ.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpIQ.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpIQ.Controls.Add(Me.btnRefresh, 2, 3)
        Me.tlpIQ.Controls.Add(Me.tlpInfo, 1, 1)
        Me.tlpIQ.Controls.Add(Me.imgIRx, 1, 2)
        Me.tlpIQ.Controls.Add(Me.tlpLeft, 0, 2)
        Me.tlpIQ.Controls.Add(Me.tlpRight, 2, 2)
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
        'btnRefresh
        '
        Me.btnRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefresh.AutosizeWidthOnText = False
        Me.btnRefresh.BackColor = System.Drawing.Color.Transparent
        Me.btnRefresh.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnRefresh.Flash = False
        Me.btnRefresh.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnRefresh.Identifier = ""
        Me.btnRefresh.Image = CType(resources.GetObject("btnRefresh.Image"), System.Drawing.Image)
        Me.btnRefresh.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Hide
        Me.btnRefresh.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.btnRefresh.Location = New System.Drawing.Point(654, 496)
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
        Me.btnRefresh.TabIndex = 17
        Me.btnRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.tlpInfo.Location = New System.Drawing.Point(234, 101)
        Me.tlpInfo.Margin = New System.Windows.Forms.Padding(10, 3, 3, 3)
        Me.tlpInfo.Name = "tlpInfo"
        Me.tlpInfo.RowCount = 3
        Me.tlpInfo.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpInfo.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpInfo.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpInfo.Size = New System.Drawing.Size(249, 87)
        Me.tlpInfo.TabIndex = 6
        '
        'lblXgardIQ
        '
        Me.lblXgardIQ.AutoSize = True
        Me.tlpInfo.SetColumnSpan(Me.lblXgardIQ, 2)
        Me.lblXgardIQ.Font = New System.Drawing.Font("Segoe UI", 24.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblXgardIQ.Identifier = Nothing
        Me.lblXgardIQ.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Hide
        Me.lblXgardIQ.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblXgardIQ.Location = New System.Drawing.Point(3, 0)
        Me.lblXgardIQ.Name = "lblXgardIQ"
        Me.lblXgardIQ.OverrideColor = True
        Me.lblXgardIQ.Prefix = Nothing
        Me.lblXgardIQ.Size = New System.Drawing.Size(110, 45)
        Me.lblXgardIQ.Suffix = Nothing
        Me.lblXgardIQ.TabIndex = 0
        Me.lblXgardIQ.Text = "[IRxx]"
        '
        'lblSerial
        '
        Me.lblSerial.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblSerial.AutoSize = True
        Me.lblSerial.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.lblSerial.Identifier = Nothing
        Me.lblSerial.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Hide
        Me.lblSerial.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblSerial.Location = New System.Drawing.Point(16, 45)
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
        Me.lblVersion.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Hide
        Me.lblVersion.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblVersion.Location = New System.Drawing.Point(3, 66)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.OverrideColor = True
        Me.lblVersion.Prefix = Nothing
        Me.lblVersion.Size = New System.Drawing.Size(62, 21)
        Me.lblVersion.Suffix = Nothing
        Me.lblVersion.TabIndex = 2
        Me.lblVersion.Text = "Version"
        '
        'lblDeviceSerial
        '
        Me.lblDeviceSerial.AutoSize = True
        Me.lblDeviceSerial.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblDeviceSerial.Identifier = Nothing
        Me.lblDeviceSerial.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Hide
        Me.lblDeviceSerial.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblDeviceSerial.Location = New System.Drawing.Point(71, 45)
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
        Me.lblDeviceVersion.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Hide
        Me.lblDeviceVersion.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        Me.lblDeviceVersion.Location = New System.Drawing.Point(71, 66)
        Me.lblDeviceVersion.Name = "lblDeviceVersion"
        Me.lblDeviceVersion.OverrideColor = True
        Me.lblDeviceVersion.Prefix = Nothing
        Me.lblDeviceVersion.Size = New System.Drawing.Size(79, 21)
        Me.lblDeviceVersion.Suffix = Nothing
        Me.lblDeviceVersion.TabIndex = 4
        Me.lblDeviceVersion.Text = "[Version]"
        '
        'imgIRx
        '
        Me.imgIRx.Image = Nothing
        Me.imgIRx.Location = New System.Drawing.Point(227, 194)
        Me.imgIRx.Name = "imgIRx"
        Me.imgIRx.Size = New System.Drawing.Size(256, 256)
        Me.imgIRx.TabIndex = 7
        Me.imgIRx.TabStop = False
        '
        'tlpLeft
        '
        Me.tlpLeft.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlpLeft.AutoSize = True
        Me.tlpLeft.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.tlpLeft.ColumnCount = 1
        Me.tlpLeft.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpLeft.Controls.Add(Me.sectHost, 0, 0)
        Me.tlpLeft.Controls.Add(Me.sectSensor, 0, 1)
        Me.tlpLeft.Location = New System.Drawing.Point(5, 191)
        Me.tlpLeft.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpLeft.MinimumSize = New System.Drawing.Size(265, 144)
        Me.tlpLeft.Name = "tlpLeft"
        Me.tlpLeft.RowCount = 2
        Me.tlpLeft.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpLeft.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpLeft.Size = New System.Drawing.Size(265, 144)
        Me.tlpLeft.TabIndex = 14
        '
        'sectHost
        '
        Me.sectHost.AutoScroll = True
        Me.sectHost.AutoSize = True
        Me.sectHost.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.sectHost.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sectHost.Identifier = Nothing
        Me.sectHost.Location = New System.Drawing.Point(3, 3)
        Me.sectHost.MinimumSize = New System.Drawing.Size(200, 0)
        Me.sectHost.Name = "sectHost"
        Me.sectHost.Prefix = Nothing
        Me.sectHost.Size = New System.Drawing.Size(259, 42)
        Me.sectHost.Suffix = Nothing
        Me.sectHost.TabIndex = 8
        '
        'sectSensor
        '
        Me.sectSensor.AutoScroll = True
        Me.sectSensor.AutoSize = True
        Me.sectSensor.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.sectSensor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sectSensor.Identifier = Nothing
        Me.sectSensor.Location = New System.Drawing.Point(3, 51)
        Me.sectSensor.MinimumSize = New System.Drawing.Size(200, 0)
        Me.sectSensor.Name = "sectSensor"
        Me.sectSensor.Prefix = Nothing
        Me.sectSensor.Size = New System.Drawing.Size(259, 90)
        Me.sectSensor.Suffix = Nothing
        Me.sectSensor.TabIndex = 12
        '
        'tlpRight
        '
        Me.tlpRight.AutoSize = True
        Me.tlpRight.ColumnCount = 1
        Me.tlpRight.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpRight.Controls.Add(Me.sectOutput, 0, 1)
        Me.tlpRight.Location = New System.Drawing.Point(486, 191)
        Me.tlpRight.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpRight.MinimumSize = New System.Drawing.Size(265, 144)
        Me.tlpRight.Name = "tlpRight"
        Me.tlpRight.RowCount = 2
        Me.tlpRight.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpRight.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpRight.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpRight.Size = New System.Drawing.Size(265, 144)
        Me.tlpRight.TabIndex = 15
        '
        'sectOutput
        '
        Me.sectOutput.AutoScroll = True
        Me.sectOutput.AutoSize = True
        Me.sectOutput.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sectOutput.Identifier = Nothing
        Me.sectOutput.Location = New System.Drawing.Point(3, 3)
        Me.sectOutput.MinimumSize = New System.Drawing.Size(200, 0)
        Me.sectOutput.Name = "sectOutput"
        Me.sectOutput.Prefix = Nothing
        Me.sectOutput.Size = New System.Drawing.Size(259, 138)
        Me.sectOutput.Suffix = Nothing
        Me.sectOutput.TabIndex = 11
        '
        'tmrUpdate
        '
        Me.tmrUpdate.Interval = 2000
        '
        'sumIRxx
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpIQ)
        Me.Name = "sumIRxx"
        Me.Size = New System.Drawing.Size(710, 552)
        Me.tlpIQ.ResumeLayout(False)
        Me.tlpIQ.PerformLayout()
        Me.tlpInfo.ResumeLayout(False)
        Me.tlpInfo.PerformLayout()
        CType(Me.imgIRx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpLeft.ResumeLayout(False)
        Me.tlpLeft.PerformLayout()
        Me.tlpRight.ResumeLayout(False)
        Me.tlpRight.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpIQ As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents tlpInfo As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents lblXgardIQ As Crowcon.Controls.Label
    Friend WithEvents lblSerial As Crowcon.Controls.Label
    Friend WithEvents lblVersion As Crowcon.Controls.Label
    Friend WithEvents lblDeviceSerial As Crowcon.Controls.Label
    Friend WithEvents lblDeviceVersion As Crowcon.Controls.Label
    Friend WithEvents imgIRx As Crowcon.Controls.PictureBox
    Friend WithEvents tlpLeft As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents sectHost As sumSection
    Friend WithEvents sectSensor As sumSection
    Friend WithEvents tlpRight As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents sectOutput As sumSection
    Friend WithEvents tmrUpdate As System.Windows.Forms.Timer
    Friend WithEvents bgwUpdate As System.ComponentModel.BackgroundWorker
    Protected Friend WithEvents btnRefresh As Crowcon.Controls.Button
End Class
