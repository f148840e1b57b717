<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pgIQSensorConfiguration
    Inherits Renriren.Controls.ConfigPage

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
    Me.Gas = New DetectorsPro.confIQGas()
    Me.bgwInit = New System.ComponentModel.BackgroundWorker()
    Me.bgwWrite = New System.ComponentModel.BackgroundWorker()
    Me.Prod = New DetectorsPro.confIQSensorProd()
    Me.SuspendLayout
    '
    'Gas
    '
    Me.Gas.AutoSize = true
    Me.Gas.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Gas.Device = Nothing
    Me.Gas.DisableAutosize = false
    Me.Gas.Dock = System.Windows.Forms.DockStyle.Top
    Me.Gas.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0,Byte))
    Me.Gas.ForceChanged = false
    Me.Gas.HeaderWidth = 150
    Me.Gas.Identifier = "GasSelection"
    Me.Gas.IsChanged = false
    Me.Gas.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hidden
    Me.Gas.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Hidden
    Me.Gas.Location = New System.Drawing.Point(0, 120)
    Me.Gas.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.Gas.Name = "Gas"
    Me.Gas.Prefix = Nothing
    Me.Gas.SectionID = 0
    Me.Gas.Size = New System.Drawing.Size(731, 94)
    Me.Gas.Suffix = Nothing
    Me.Gas.TabIndex = 0
    '
    'bgwWrite
    '
    Me.bgwWrite.WorkerReportsProgress = true
    '
    'Prod
    '
    Me.Prod.AutoSize = true
    Me.Prod.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Prod.Device = Nothing
    Me.Prod.DisableAutosize = false
    Me.Prod.Dock = System.Windows.Forms.DockStyle.Top
    Me.Prod.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0,Byte))
    Me.Prod.ForceChanged = false
    Me.Prod.HeaderWidth = 150
    Me.Prod.Identifier = "Production"
    Me.Prod.IsChanged = false
    Me.Prod.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hidden
    Me.Prod.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Hidden
    Me.Prod.Location = New System.Drawing.Point(0, 0)
    Me.Prod.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.Prod.Name = "Prod"
    Me.Prod.Prefix = Nothing
    Me.Prod.SectionID = 0
    Me.Prod.Size = New System.Drawing.Size(731, 120)
    Me.Prod.Suffix = Nothing
    Me.Prod.TabIndex = 1
    '
    'pgIQSensorConfiguration
    '
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
    Me.AutoScroll = true
    Me.Controls.Add(Me.Gas)
    Me.Controls.Add(Me.Prod)
    Me.Font = New System.Drawing.Font("Segoe UI", 8!)
    Me.Name = "pgIQSensorConfiguration"
    Me.Size = New System.Drawing.Size(731, 929)
    Me.ResumeLayout(false)
    Me.PerformLayout

End Sub
    Friend WithEvents Gas As DetectorsPro.confIQGas
    Friend WithEvents bgwInit As System.ComponentModel.BackgroundWorker
    Friend WithEvents bgwWrite As System.ComponentModel.BackgroundWorker
    Friend WithEvents Prod As DetectorsPro.confIQSensorProd

End Class
