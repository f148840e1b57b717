<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class swpIQMainSameDevice
    Inherits Crowcon.Controls.ServiceWizardPage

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(swpIQMainSameDevice))
        Me.lblSameDevice = New Crowcon.Controls.Label()
        Me.srvBack = New Crowcon.Controls.srvCustomItem()
        Me.srvContinue = New Crowcon.Controls.srvCustomItem()
        Me.tlpPage = New Crowcon.Controls.TableLayoutPanel()
        Me.tlpPage.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblSameDevice
        '
        Me.lblSameDevice.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblSameDevice.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblSameDevice.Identifier = "ConfigSameDevice"
        Me.lblSameDevice.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Required
        Me.lblSameDevice.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Software
        Me.lblSameDevice.Location = New System.Drawing.Point(3, 0)
        Me.lblSameDevice.Name = "lblSameDevice"
        Me.lblSameDevice.OverrideColor = True
        Me.lblSameDevice.Padding = New System.Windows.Forms.Padding(20, 75, 0, 50)
        Me.lblSameDevice.Prefix = Nothing
        Me.lblSameDevice.Size = New System.Drawing.Size(629, 144)
        Me.lblSameDevice.Suffix = Nothing
        Me.lblSameDevice.TabIndex = 7
        Me.lblSameDevice.Text = "The new device appears to be the same as the old device.  Are you sure you have s" & _
    "elected the correct one?"
        Me.lblSameDevice.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'srvBack
        '
        Me.srvBack.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.srvBack.AutoSize = True
        Me.srvBack.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.srvBack.ButtonImage = CType(resources.GetObject("srvBack.ButtonImage"), System.Drawing.Image)
        Me.srvBack.Devices = Nothing
        Me.srvBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.srvBack.Header = "ConfigSameDeviceNegative"
        Me.srvBack.Location = New System.Drawing.Point(17, 284)
        Me.srvBack.Margin = New System.Windows.Forms.Padding(0)
        Me.srvBack.MaximumSize = New System.Drawing.Size(600, 140)
        Me.srvBack.MinimumSize = New System.Drawing.Size(600, 140)
        Me.srvBack.Name = "srvBack"
        Me.srvBack.Padding = New System.Windows.Forms.Padding(0, 0, 20, 0)
        Me.srvBack.ProcessType = Crowcon.Controls.pgServicing.ProcessType.None
        Me.srvBack.Size = New System.Drawing.Size(600, 140)
        Me.srvBack.TabIndex = 6
        '
        'srvContinue
        '
        Me.srvContinue.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.srvContinue.AutoSize = True
        Me.srvContinue.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.srvContinue.ButtonImage = CType(resources.GetObject("srvContinue.ButtonImage"), System.Drawing.Image)
        Me.srvContinue.Devices = Nothing
        Me.srvContinue.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.srvContinue.Header = "ConfigSameDevicePositive"
        Me.srvContinue.Location = New System.Drawing.Point(17, 144)
        Me.srvContinue.Margin = New System.Windows.Forms.Padding(0)
        Me.srvContinue.MaximumSize = New System.Drawing.Size(600, 140)
        Me.srvContinue.MinimumSize = New System.Drawing.Size(600, 140)
        Me.srvContinue.Name = "srvContinue"
        Me.srvContinue.Padding = New System.Windows.Forms.Padding(0, 0, 20, 0)
        Me.srvContinue.ProcessType = Crowcon.Controls.pgServicing.ProcessType.None
        Me.srvContinue.Size = New System.Drawing.Size(600, 140)
        Me.srvContinue.TabIndex = 5
        '
        'tlpPage
        '
        Me.tlpPage.AutoSize = True
        Me.tlpPage.ColumnCount = 1
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPage.Controls.Add(Me.lblSameDevice, 0, 0)
        Me.tlpPage.Controls.Add(Me.srvBack, 0, 2)
        Me.tlpPage.Controls.Add(Me.srvContinue, 0, 1)
        Me.tlpPage.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlpPage.Location = New System.Drawing.Point(0, 0)
        Me.tlpPage.Name = "tlpPage"
        Me.tlpPage.RowCount = 3
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.Size = New System.Drawing.Size(635, 424)
        Me.tlpPage.TabIndex = 8
        '
        'swpIQMainSameDevice
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpPage)
        Me.Name = "swpIQMainSameDevice"
        Me.Size = New System.Drawing.Size(635, 477)
        Me.tlpPage.ResumeLayout(False)
        Me.tlpPage.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents srvBack As Crowcon.Controls.srvCustomItem
    Friend WithEvents srvContinue As Crowcon.Controls.srvCustomItem
    Friend WithEvents lblSameDevice As Crowcon.Controls.Label
    Friend WithEvents tlpPage As Crowcon.Controls.TableLayoutPanel

End Class
