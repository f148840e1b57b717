<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pgIrmaxIModuleConfiguration
    Inherits Crowcon.Controls.ConfigPage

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
        Me.Prod = New DetectorsPro.confIrmaxIModuleProd()
        Me.bgwWrite = New System.ComponentModel.BackgroundWorker()
        Me.bgwInit = New System.ComponentModel.BackgroundWorker()
        Me.SuspendLayout()
        '
        'Prod
        '
        Me.Prod.AutoSize = True
        Me.Prod.BackColor = System.Drawing.Color.Transparent
        Me.Prod.Device = Nothing
        Me.Prod.DisableAutosize = False
        Me.Prod.Dock = System.Windows.Forms.DockStyle.Top
        Me.Prod.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Prod.ForceChanged = False
        Me.Prod.HeaderWidth = 150
        Me.Prod.Identifier = "Production"
        Me.Prod.IsChanged = False
        Me.Prod.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.Prod.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.View
        Me.Prod.Location = New System.Drawing.Point(0, 0)
        Me.Prod.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Prod.Name = "Prod"
        Me.Prod.Prefix = Nothing
        Me.Prod.SectionID = CType(0, UShort)
        Me.Prod.Size = New System.Drawing.Size(818, 120)
        Me.Prod.Suffix = Nothing
        Me.Prod.TabIndex = 0
        '
        'bgwWrite
        '
        Me.bgwWrite.WorkerReportsProgress = True
        '
        'bgwInit
        '
        '
        'pgIrmaxIModuleConfiguration
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.Controls.Add(Me.Prod)
        Me.Name = "pgIrmaxIModuleConfiguration"
        Me.Size = New System.Drawing.Size(818, 852)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Prod As confIrmaxIModuleProd
    Friend WithEvents bgwWrite As System.ComponentModel.BackgroundWorker
    Friend WithEvents bgwInit As System.ComponentModel.BackgroundWorker
End Class
