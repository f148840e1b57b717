<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pgIQDisplayConfiguration
    Inherits Crowcon.Controls.ConfigPage

    'Component overrides dispose to clean up the component list.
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

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.bgwInit = New System.ComponentModel.BackgroundWorker()
        Me.bgwWrite = New System.ComponentModel.BackgroundWorker()
        Me.Prod = New DetectorsPro.confIQDisplayProd()
        Me.Lang = New Crowcon.Controls.confLanguage()
        Me.SuspendLayout()
        '
        'bgwWrite
        '
        Me.bgwWrite.WorkerReportsProgress = True
        '
        'Prod
        '
        Me.Prod.AutoSize = True
        Me.Prod.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Prod.DisableAutosize = False
        Me.Prod.Dock = System.Windows.Forms.DockStyle.Top
        Me.Prod.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Prod.ForceChanged = False
        Me.Prod.Identifier = "Production"
        Me.Prod.IsChanged = False
        Me.Prod.Location = New System.Drawing.Point(0, 0)
        Me.Prod.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Prod.Name = "Prod"
        Me.Prod.Prefix = Nothing
        Me.Prod.SectionID = 0
        Me.Prod.Size = New System.Drawing.Size(731, 94)
        Me.Prod.Suffix = Nothing
        Me.Prod.TabIndex = 1
        '
        'Lang
        '
        Me.Lang.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Lang.DisableAutosize = False
        Me.Lang.Dock = System.Windows.Forms.DockStyle.Top
        Me.Lang.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lang.ForceChanged = False
        Me.Lang.Identifier = "Language"
        Me.Lang.IsChanged = False
        Me.Lang.Location = New System.Drawing.Point(0, 94)
        Me.Lang.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Lang.Name = "Lang"
        Me.Lang.Prefix = Nothing
        Me.Lang.SectionID = 0
        Me.Lang.Size = New System.Drawing.Size(731, 95)
        Me.Lang.Suffix = Nothing
        Me.Lang.TabIndex = 9
        '
        'pgIQDisplayConfiguration
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.Controls.Add(Me.Lang)
        Me.Controls.Add(Me.Prod)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.Name = "pgIQDisplayConfiguration"
        Me.Size = New System.Drawing.Size(731, 929)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents bgwInit As System.ComponentModel.BackgroundWorker
    Friend WithEvents bgwWrite As System.ComponentModel.BackgroundWorker
    Friend WithEvents Prod As confIQDisplayProd
    Friend WithEvents Lang As Crowcon.Controls.confLanguage
End Class
