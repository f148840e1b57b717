<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pgIRmaxConfiguration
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
        Me.Prod = New DetectorsPro.confIRmaxProd()
        Me.Misc = New DetectorsPro.confIRxxMisc()
        Me.Alarm = New DetectorsPro.confIRmaxAlarm()
        Me.AOut = New DetectorsPro.confIRmaxAOut()
        Me.Comms = New DetectorsPro.confIRmaxComms()
        Me.bgwWrite = New System.ComponentModel.BackgroundWorker()
        Me.bgwInit = New System.ComponentModel.BackgroundWorker()
        Me.SuspendLayout()
        '
        'Prod
        '
        Me.Prod.AutoSize = True
        Me.Prod.BackColor = System.Drawing.Color.Transparent
        Me.Prod.Dock = System.Windows.Forms.DockStyle.Top
        Me.Prod.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Prod.Location = New System.Drawing.Point(0, 0)
        Me.Prod.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Prod.Name = "Prod"
        Me.Prod.Size = New System.Drawing.Size(886, 94)
        Me.Prod.TabIndex = 0
        '
        'Misc
        '
        Me.Misc.AutoSize = True
        Me.Misc.BackColor = System.Drawing.Color.Transparent
        Me.Misc.Dock = System.Windows.Forms.DockStyle.Top
        Me.Misc.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Misc.Location = New System.Drawing.Point(0, 94)
        Me.Misc.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Misc.Name = "Misc"
        Me.Misc.Size = New System.Drawing.Size(886, 122)
        Me.Misc.TabIndex = 1
        '
        'Alarm
        '
        Me.Alarm.AutoSize = True
        Me.Alarm.BackColor = System.Drawing.Color.Transparent
        Me.Alarm.Dock = System.Windows.Forms.DockStyle.Top
        Me.Alarm.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Alarm.Location = New System.Drawing.Point(0, 216)
        Me.Alarm.Margin = New System.Windows.Forms.Padding(4)
        Me.Alarm.Name = "Alarm"
        Me.Alarm.Size = New System.Drawing.Size(886, 122)
        Me.Alarm.TabIndex = 3
        '
        'AOut
        '
        Me.AOut.AutoSize = True
        Me.AOut.BackColor = System.Drawing.Color.Transparent
        Me.AOut.Dock = System.Windows.Forms.DockStyle.Top
        Me.AOut.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.AOut.Location = New System.Drawing.Point(0, 338)
        Me.AOut.Margin = New System.Windows.Forms.Padding(4)
        Me.AOut.Name = "AOut"
        Me.AOut.Size = New System.Drawing.Size(886, 178)
        Me.AOut.TabIndex = 4
        '
        'Comms
        '
        Me.Comms.AutoSize = True
        Me.Comms.BackColor = System.Drawing.Color.Transparent
        Me.Comms.Dock = System.Windows.Forms.DockStyle.Top
        Me.Comms.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Comms.Location = New System.Drawing.Point(0, 516)
        Me.Comms.Margin = New System.Windows.Forms.Padding(4)
        Me.Comms.Name = "Comms"
        Me.Comms.Size = New System.Drawing.Size(886, 148)
        Me.Comms.TabIndex = 5
        '
        'bgwWrite
        '
        Me.bgwWrite.WorkerReportsProgress = True
        '
        'pgIRmaxConfiguration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.Controls.Add(Me.Comms)
        Me.Controls.Add(Me.AOut)
        Me.Controls.Add(Me.Alarm)
        Me.Controls.Add(Me.Misc)
        Me.Controls.Add(Me.Prod)
        Me.Name = "pgIRmaxConfiguration"
        Me.Size = New System.Drawing.Size(886, 852)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Prod As DetectorsPro.confIRmaxProd
    Friend WithEvents Misc As DetectorsPro.confIRxxMisc
    Friend WithEvents Alarm As DetectorsPro.confIRmaxAlarm
    Friend WithEvents AOut As DetectorsPro.confIRmaxAOut
    Friend WithEvents Comms As DetectorsPro.confIRmaxComms
    Friend WithEvents bgwWrite As System.ComponentModel.BackgroundWorker
    Friend WithEvents bgwInit As System.ComponentModel.BackgroundWorker
End Class
