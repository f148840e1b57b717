<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class swpIQMainExtract
    Inherits Crowcon.Controls.ServiceWizardPage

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(swpIQMainExtract))
        Me.lblNoDevice = New Crowcon.Controls.Label()
        Me.tlpPage = New Crowcon.Controls.TableLayoutPanel()
        Me.srvDefault = New Crowcon.Controls.srvCustomItem()
        Me.srvExtract = New Crowcon.Controls.srvCustomItem()
        Me.tlpPage.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblNoDevice
        '
        Me.lblNoDevice.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblNoDevice.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblNoDevice.Identifier = "ExtractOrDefault"
        Me.lblNoDevice.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Show
        Me.lblNoDevice.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.ver100
        Me.lblNoDevice.Location = New System.Drawing.Point(3, 0)
        Me.lblNoDevice.Name = "lblNoDevice"
        Me.lblNoDevice.OverrideColor = True
        Me.lblNoDevice.Padding = New System.Windows.Forms.Padding(20, 75, 0, 50)
        Me.lblNoDevice.Prefix = Nothing
        Me.lblNoDevice.Size = New System.Drawing.Size(602, 144)
        Me.lblNoDevice.Suffix = Nothing
        Me.lblNoDevice.TabIndex = 4
        Me.lblNoDevice.Text = "Is the old unit functional?"
        Me.lblNoDevice.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlpPage
        '
        Me.tlpPage.AutoSize = True
        Me.tlpPage.ColumnCount = 1
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPage.Controls.Add(Me.srvDefault, 0, 2)
        Me.tlpPage.Controls.Add(Me.srvExtract, 0, 1)
        Me.tlpPage.Controls.Add(Me.lblNoDevice, 0, 0)
        Me.tlpPage.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlpPage.Location = New System.Drawing.Point(0, 0)
        Me.tlpPage.Name = "tlpPage"
        Me.tlpPage.RowCount = 4
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpPage.Size = New System.Drawing.Size(608, 444)
        Me.tlpPage.TabIndex = 5
        '
        'srvDefault
        '
        Me.srvDefault.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.srvDefault.AutoSize = True
        Me.srvDefault.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.srvDefault.ButtonImage = CType(resources.GetObject("srvDefault.ButtonImage"), System.Drawing.Image)
        Me.srvDefault.Devices = ""
        Me.srvDefault.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.srvDefault.Header = "LoadDefaults"
        Me.srvDefault.Location = New System.Drawing.Point(4, 284)
        Me.srvDefault.Margin = New System.Windows.Forms.Padding(0)
        Me.srvDefault.MaximumSize = New System.Drawing.Size(600, 140)
        Me.srvDefault.MinimumSize = New System.Drawing.Size(600, 140)
        Me.srvDefault.Name = "srvDefault"
        Me.srvDefault.Padding = New System.Windows.Forms.Padding(0, 0, 20, 0)
        Me.srvDefault.ProcessType = Crowcon.Controls.pgServicing.ProcessType.IQCalibration
        Me.srvDefault.Size = New System.Drawing.Size(600, 140)
        Me.srvDefault.TabIndex = 6
        '
        'srvExtract
        '
        Me.srvExtract.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.srvExtract.AutoSize = True
        Me.srvExtract.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.srvExtract.ButtonImage = CType(resources.GetObject("srvExtract.ButtonImage"), System.Drawing.Image)
        Me.srvExtract.Devices = ""
        Me.srvExtract.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.srvExtract.Header = "ExtractOldConfiguration"
        Me.srvExtract.Location = New System.Drawing.Point(4, 144)
        Me.srvExtract.Margin = New System.Windows.Forms.Padding(0)
        Me.srvExtract.MaximumSize = New System.Drawing.Size(600, 140)
        Me.srvExtract.MinimumSize = New System.Drawing.Size(600, 140)
        Me.srvExtract.Name = "srvExtract"
        Me.srvExtract.Padding = New System.Windows.Forms.Padding(0, 0, 20, 0)
        Me.srvExtract.ProcessType = Crowcon.Controls.pgServicing.ProcessType.IQCalibration
        Me.srvExtract.Size = New System.Drawing.Size(600, 140)
        Me.srvExtract.TabIndex = 5
        '
        'swpIQMainExtract
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpPage)
        Me.Name = "swpIQMainExtract"
        Me.Size = New System.Drawing.Size(608, 464)
        Me.tlpPage.ResumeLayout(False)
        Me.tlpPage.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblNoDevice As Crowcon.Controls.Label
    Friend WithEvents tlpPage As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents srvDefault As Crowcon.Controls.srvCustomItem
    Friend WithEvents srvExtract As Crowcon.Controls.srvCustomItem
End Class
