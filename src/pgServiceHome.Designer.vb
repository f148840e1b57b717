<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pgServiceHome
    Inherits Crowcon.Controls.ServiceWizard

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pgServiceHome))
        Me.scrContent = New Crowcon.Controls.ScrollBar()
        Me.pnlItems = New Crowcon.Controls.FlowLayoutPanel()
        Me.srvHistory = New Crowcon.Controls.srvItem()
        Me.FirmwareTool = New Crowcon.Controls.srvItem()
        Me.SerialTool = New Crowcon.Controls.srvItem()
        Me.IQMainTool = New Crowcon.Controls.srvItem()
        Me.IQDisplayTool = New Crowcon.Controls.srvItem()
        Me.IRPL_MirrorRep = New Crowcon.Controls.srvItem()
        Me.pnlItems.SuspendLayout()
        Me.SuspendLayout()
        '
        'scrContent
        '
        Me.scrContent.Control = Me.pnlItems
        Me.scrContent.Dock = System.Windows.Forms.DockStyle.Right
        Me.scrContent.Location = New System.Drawing.Point(956, 0)
        Me.scrContent.Name = "scrContent"
        Me.scrContent.Orientation = Crowcon.Controls.ScrollBar.ScrollBarOrientation.Vertical
        Me.scrContent.Size = New System.Drawing.Size(18, 476)
        Me.scrContent.TabIndex = 4
        Me.scrContent.Text = "ScrollBar1"
        Me.scrContent.Value = 0
        '
        'pnlItems
        '
        Me.pnlItems.AutoScroll = True
        Me.pnlItems.Controls.Add(Me.srvHistory)
        Me.pnlItems.Controls.Add(Me.FirmwareTool)
        Me.pnlItems.Controls.Add(Me.SerialTool)
        Me.pnlItems.Controls.Add(Me.IQMainTool)
        Me.pnlItems.Controls.Add(Me.IQDisplayTool)
        Me.pnlItems.Controls.Add(Me.IRPL_MirrorRep)
        Me.pnlItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlItems.Location = New System.Drawing.Point(0, 0)
        Me.pnlItems.Name = "pnlItems"
        Me.pnlItems.Size = New System.Drawing.Size(974, 476)
        Me.pnlItems.TabIndex = 5
        '
        'srvHistory
        '
        Me.srvHistory.AutoSize = True
        Me.srvHistory.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.srvHistory.ButtonImage = CType(resources.GetObject("srvHistory.ButtonImage"), System.Drawing.Image)
        Me.srvHistory.Description = "[DescriptionOfProcess]"
        Me.srvHistory.Devices = ""
        Me.srvHistory.Dock = System.Windows.Forms.DockStyle.Top
        Me.srvHistory.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.srvHistory.Header = "ServiceWizard_ViewHistory"
        Me.srvHistory.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.PreventOperation
        Me.srvHistory.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Service
        Me.srvHistory.Location = New System.Drawing.Point(4, 4)
        Me.srvHistory.Margin = New System.Windows.Forms.Padding(4)
        Me.srvHistory.MaximumSize = New System.Drawing.Size(400, 140)
        Me.srvHistory.MinimumSize = New System.Drawing.Size(400, 140)
        Me.srvHistory.Name = "srvHistory"
        Me.srvHistory.ProcessType = Crowcon.Controls.pgServicing.ProcessType.NoProcess
        Me.srvHistory.Size = New System.Drawing.Size(400, 140)
        Me.srvHistory.TabIndex = 4
        '
        'FirmwareTool
        '
        Me.FirmwareTool.AutoSize = True
        Me.FirmwareTool.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.FirmwareTool.ButtonImage = CType(resources.GetObject("FirmwareTool.ButtonImage"), System.Drawing.Image)
        Me.FirmwareTool.Description = "[DescriptionOfProcess]"
        Me.FirmwareTool.Devices = "COMPATIBLE_REPROG"
        Me.FirmwareTool.Dock = System.Windows.Forms.DockStyle.Top
        Me.FirmwareTool.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FirmwareTool.Header = "SERVICEWIZARD_FIRMWARE"
        Me.FirmwareTool.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.PreventOperation
        Me.FirmwareTool.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Service
        Me.FirmwareTool.Location = New System.Drawing.Point(412, 4)
        Me.FirmwareTool.Margin = New System.Windows.Forms.Padding(4)
        Me.FirmwareTool.MaximumSize = New System.Drawing.Size(400, 140)
        Me.FirmwareTool.MinimumSize = New System.Drawing.Size(400, 140)
        Me.FirmwareTool.Name = "FirmwareTool"
        Me.FirmwareTool.ProcessType = Crowcon.Controls.pgServicing.ProcessType.Firmware
        Me.FirmwareTool.Size = New System.Drawing.Size(400, 140)
        Me.FirmwareTool.TabIndex = 1
        '
        'SerialTool
        '
        Me.SerialTool.AutoSize = True
        Me.SerialTool.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.SerialTool.ButtonImage = CType(resources.GetObject("SerialTool.ButtonImage"), System.Drawing.Image)
        Me.SerialTool.Description = "[DescriptionOfProcess]"
        Me.SerialTool.Devices = "COMPATIBLE_ALLDEVICES"
        Me.SerialTool.Dock = System.Windows.Forms.DockStyle.Top
        Me.SerialTool.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.SerialTool.Header = "SERVICEWIZARD_SERIAL"
        Me.SerialTool.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.PreventOperation
        Me.SerialTool.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Service
        Me.SerialTool.Location = New System.Drawing.Point(4, 152)
        Me.SerialTool.Margin = New System.Windows.Forms.Padding(4)
        Me.SerialTool.MaximumSize = New System.Drawing.Size(400, 140)
        Me.SerialTool.MinimumSize = New System.Drawing.Size(400, 140)
        Me.SerialTool.Name = "SerialTool"
        Me.SerialTool.ProcessType = Crowcon.Controls.pgServicing.ProcessType.SerialNumber
        Me.SerialTool.Size = New System.Drawing.Size(400, 140)
        Me.SerialTool.TabIndex = 0
        Me.SerialTool.Visible = False
        '
        'IQMainTool
        '
        Me.IQMainTool.AutoSize = True
        Me.IQMainTool.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.IQMainTool.ButtonImage = CType(resources.GetObject("IQMainTool.ButtonImage"), System.Drawing.Image)
        Me.IQMainTool.Description = "[DescriptionOfProcess]"
        Me.IQMainTool.Devices = "COMPATIBLE_XGARDIQ"
        Me.IQMainTool.Dock = System.Windows.Forms.DockStyle.Top
        Me.IQMainTool.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.IQMainTool.Header = "SERVICEWIZARD_REPLACEXGARDIQMAINBOARD"
        Me.IQMainTool.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.PreventOperation
        Me.IQMainTool.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Service
        Me.IQMainTool.Location = New System.Drawing.Point(412, 152)
        Me.IQMainTool.Margin = New System.Windows.Forms.Padding(4)
        Me.IQMainTool.MaximumSize = New System.Drawing.Size(400, 140)
        Me.IQMainTool.MinimumSize = New System.Drawing.Size(400, 140)
        Me.IQMainTool.Name = "IQMainTool"
        Me.IQMainTool.ProcessType = Crowcon.Controls.pgServicing.ProcessType.XgardIQPCB1
        Me.IQMainTool.Size = New System.Drawing.Size(400, 140)
        Me.IQMainTool.TabIndex = 2
        '
        'IQDisplayTool
        '
        Me.IQDisplayTool.AutoSize = True
        Me.IQDisplayTool.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.IQDisplayTool.ButtonImage = CType(resources.GetObject("IQDisplayTool.ButtonImage"), System.Drawing.Image)
        Me.IQDisplayTool.Description = "[DescriptionOfProcess]"
        Me.IQDisplayTool.Devices = "COMPATIBLE_XGARDIQ"
        Me.IQDisplayTool.Dock = System.Windows.Forms.DockStyle.Top
        Me.IQDisplayTool.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.IQDisplayTool.Header = "SERVICEWIZARD_REPLACEXGARDIQDISPLAYBOARD"
        Me.IQDisplayTool.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.PreventOperation
        Me.IQDisplayTool.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Service
        Me.IQDisplayTool.Location = New System.Drawing.Point(4, 300)
        Me.IQDisplayTool.Margin = New System.Windows.Forms.Padding(4)
        Me.IQDisplayTool.MaximumSize = New System.Drawing.Size(400, 140)
        Me.IQDisplayTool.MinimumSize = New System.Drawing.Size(400, 140)
        Me.IQDisplayTool.Name = "IQDisplayTool"
        Me.IQDisplayTool.ProcessType = Crowcon.Controls.pgServicing.ProcessType.XgardIQPCB2
        Me.IQDisplayTool.Size = New System.Drawing.Size(400, 140)
        Me.IQDisplayTool.TabIndex = 3
        Me.IQDisplayTool.Visible = False
        '
        'IRPL_MirrorRep
        '
        Me.IRPL_MirrorRep.AutoSize = True
        Me.IRPL_MirrorRep.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.IRPL_MirrorRep.ButtonImage = CType(resources.GetObject("IRPL_MirrorRep.ButtonImage"), System.Drawing.Image)
        Me.IRPL_MirrorRep.Description = "[DescriptionOfProcess]"
        Me.IRPL_MirrorRep.Devices = "COMPATIBLE_IRPLUS"
        Me.IRPL_MirrorRep.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.IRPL_MirrorRep.Header = "MirrorReplacement"
        Me.IRPL_MirrorRep.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.AllowView
        Me.IRPL_MirrorRep.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Period
        Me.IRPL_MirrorRep.Location = New System.Drawing.Point(412, 300)
        Me.IRPL_MirrorRep.Margin = New System.Windows.Forms.Padding(4)
        Me.IRPL_MirrorRep.MaximumSize = New System.Drawing.Size(400, 140)
        Me.IRPL_MirrorRep.MinimumSize = New System.Drawing.Size(400, 140)
        Me.IRPL_MirrorRep.Name = "IRPL_MirrorRep"
        Me.IRPL_MirrorRep.ProcessType = Crowcon.Controls.pgServicing.ProcessType.IRPL_MirrorRep
        Me.IRPL_MirrorRep.Size = New System.Drawing.Size(400, 140)
        Me.IRPL_MirrorRep.TabIndex = 5
        '
        'pgServiceHome
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.scrContent)
        Me.Controls.Add(Me.pnlItems)
        Me.Name = "pgServiceHome"
        Me.Size = New System.Drawing.Size(974, 476)
        Me.pnlItems.ResumeLayout(False)
        Me.pnlItems.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SerialTool As Crowcon.Controls.srvItem
    Friend WithEvents FirmwareTool As Crowcon.Controls.srvItem
    Friend WithEvents IQMainTool As Crowcon.Controls.srvItem
    Friend WithEvents IQDisplayTool As Crowcon.Controls.srvItem
    Friend WithEvents scrContent As Crowcon.Controls.ScrollBar
    Friend WithEvents pnlItems As Crowcon.Controls.FlowLayoutPanel
    Friend WithEvents srvHistory As Crowcon.Controls.srvItem
    Friend WithEvents IRPL_MirrorRep As Crowcon.Controls.srvItem
End Class
