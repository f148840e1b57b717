Imports Renriren.Controls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class pgIRxxConfiguration
    Inherits ConfigPage

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.bgwWrite = New System.ComponentModel.BackgroundWorker()
        Me.bgwInit = New System.ComponentModel.BackgroundWorker()
        Me.Comms = New DetectorsPro.confIRxxComms()
        Me.AOut = New DetectorsPro.confIRxxAOut()
        Me.Alarm = New DetectorsPro.confIRxxAlarm()
        Me.Misc = New DetectorsPro.confIRxxMisc()
        Me.SuspendLayout()
        '
        'bgwWrite
        '
        Me.bgwWrite.WorkerReportsProgress = True
        '
        'Comms
        '
        Me.Comms.AutoSize = True
        Me.Comms.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Comms.Device = Nothing
        Me.Comms.DisableAutosize = False
        Me.Comms.Dock = System.Windows.Forms.DockStyle.Top
        Me.Comms.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Comms.ForceChanged = False
        Me.Comms.HeaderWidth = 150
        Me.Comms.Identifier = "Modbus"
        Me.Comms.IsChanged = False
        Me.Comms.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.Comms.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.Comms.Location = New System.Drawing.Point(0, 629)
        Me.Comms.Margin = New System.Windows.Forms.Padding(4)
        Me.Comms.Name = "Comms"
        Me.Comms.Prefix = Nothing
        Me.Comms.SectionID = 0
        Me.Comms.Size = New System.Drawing.Size(733, 150)
        Me.Comms.Suffix = Nothing
        Me.Comms.TabIndex = 5
        '
        'AOut
        '
        Me.AOut.AutoSize = True
        Me.AOut.BackColor = System.Drawing.Color.WhiteSmoke
        Me.AOut.Device = Nothing
        Me.AOut.DisableAutosize = False
        Me.AOut.Dock = System.Windows.Forms.DockStyle.Top
        Me.AOut.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.AOut.ForceChanged = False
        Me.AOut.HeaderWidth = 150
        Me.AOut.Identifier = "AnalogueOutput"
        Me.AOut.IsChanged = False
        Me.AOut.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.AOut.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.AOut.Location = New System.Drawing.Point(0, 291)
        Me.AOut.Margin = New System.Windows.Forms.Padding(4)
        Me.AOut.Name = "AOut"
        Me.AOut.Prefix = Nothing
        Me.AOut.SectionID = 0
        Me.AOut.Size = New System.Drawing.Size(733, 338)
        Me.AOut.Suffix = Nothing
        Me.AOut.TabIndex = 4
        '
        'Alarm
        '
        Me.Alarm.AutoSize = True
        Me.Alarm.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Alarm.Device = Nothing
        Me.Alarm.DisableAutosize = False
        Me.Alarm.Dock = System.Windows.Forms.DockStyle.Top
        Me.Alarm.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Alarm.ForceChanged = False
        Me.Alarm.HeaderWidth = 150
        Me.Alarm.Identifier = "Alarm"
        Me.Alarm.IsChanged = False
        Me.Alarm.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.Alarm.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.Alarm.Location = New System.Drawing.Point(0, 171)
        Me.Alarm.Margin = New System.Windows.Forms.Padding(4)
        Me.Alarm.Name = "Alarm"
        Me.Alarm.Prefix = Nothing
        Me.Alarm.SectionID = 0
        Me.Alarm.Size = New System.Drawing.Size(733, 120)
        Me.Alarm.Suffix = Nothing
        Me.Alarm.TabIndex = 3
        '
        'Misc
        '
        Me.Misc.AutoSize = True
        Me.Misc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Misc.Device = Nothing
        Me.Misc.DisableAutosize = False
        Me.Misc.Dock = System.Windows.Forms.DockStyle.Top
        Me.Misc.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Misc.ForceChanged = False
        Me.Misc.HeaderWidth = 150
        Me.Misc.Identifier = "General"
        Me.Misc.IsChanged = False
        Me.Misc.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.None
        Me.Misc.LicenseType = Renriren.Controls.LicenseManager.LicenseType.None
        Me.Misc.Location = New System.Drawing.Point(0, 0)
        Me.Misc.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Misc.Name = "Misc"
        Me.Misc.Prefix = Nothing
        Me.Misc.SectionID = 0
        Me.Misc.Size = New System.Drawing.Size(733, 171)
        Me.Misc.Suffix = Nothing
        Me.Misc.TabIndex = 1
        '
        'pgIRxxConfiguration
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.Controls.Add(Me.Comms)
        Me.Controls.Add(Me.AOut)
        Me.Controls.Add(Me.Alarm)
        Me.Controls.Add(Me.Misc)
        Me.Name = "pgIRxxConfiguration"
        Me.Size = New System.Drawing.Size(733, 852)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Misc As DetectorsPro.confIRxxMisc
    Friend WithEvents Alarm As DetectorsPro.confIRxxAlarm
    Friend WithEvents AOut As confIRxxAOut
    Friend WithEvents Comms As confIRxxComms
    Friend WithEvents bgwWrite As System.ComponentModel.BackgroundWorker
    Friend WithEvents bgwInit As System.ComponentModel.BackgroundWorker
End Class
