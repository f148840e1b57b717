<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pgIQConfiguration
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
        Me.bgwInit = New System.ComponentModel.BackgroundWorker()
        Me.Comms = New DetectorsPro.confIQComms()
        Me.Cal = New DetectorsPro.confIQCalBump()
        Me.Alarm = New DetectorsPro.confIQAlarmRelay()
        Me.AOut = New DetectorsPro.confIQAOut()
        Me.Misc = New DetectorsPro.confIQMisc()
        Me.bgwWrite = New System.ComponentModel.BackgroundWorker()
        Me.Prod = New DetectorsPro.confIQProd()
        Me.Time = New Renriren.Controls.confTime()
        Me.Delimiter = New Renriren.Controls.Panel()
        Me.Lang = New Renriren.Controls.confLanguage()
        Me.bgwTime = New System.ComponentModel.BackgroundWorker()
        Me.SuspendLayout()
        '
        'Comms
        '
        Me.Comms.AutoSize = True
        Me.Comms.BackColor = System.Drawing.Color.Transparent
        Me.Comms.Device = Nothing
        Me.Comms.DisableAutosize = False
        Me.Comms.Dock = System.Windows.Forms.DockStyle.Top
        Me.Comms.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Comms.ForceChanged = False
        Me.Comms.HeaderWidth = 150
        Me.Comms.Identifier = "Communications"
        Me.Comms.IsChanged = False
        Me.Comms.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.Comms.LicenseType = Renriren.Controls.LicenseManager.LicenseType.NoLimit
        Me.Comms.Location = New System.Drawing.Point(0, 1263)
        Me.Comms.Margin = New System.Windows.Forms.Padding(4)
        Me.Comms.Name = "Comms"
        Me.Comms.Prefix = Nothing
        Me.Comms.SectionID = 0
        Me.Comms.Size = New System.Drawing.Size(885, 128)
        Me.Comms.Suffix = Nothing
        Me.Comms.TabIndex = 4
        '
        'Cal
        '
        Me.Cal.AutoSize = True
        Me.Cal.BackColor = System.Drawing.Color.Transparent
        Me.Cal.Device = Nothing
        Me.Cal.DisableAutosize = False
        Me.Cal.Dock = System.Windows.Forms.DockStyle.Top
        Me.Cal.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Cal.ForceChanged = False
        Me.Cal.HeaderWidth = 150
        Me.Cal.Identifier = "CalibrationBump"
        Me.Cal.IsChanged = False
        Me.Cal.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.Cal.LicenseType = Renriren.Controls.LicenseManager.LicenseType.NoLimit
        Me.Cal.Location = New System.Drawing.Point(0, 738)
        Me.Cal.Margin = New System.Windows.Forms.Padding(4)
        Me.Cal.Name = "Cal"
        Me.Cal.Prefix = Nothing
        Me.Cal.SectionID = 0
        Me.Cal.Size = New System.Drawing.Size(885, 283)
        Me.Cal.Suffix = Nothing
        Me.Cal.TabIndex = 3
        '
        'Alarm
        '
        Me.Alarm.AutoSize = True
        Me.Alarm.BackColor = System.Drawing.Color.Transparent
        Me.Alarm.Device = Nothing
        Me.Alarm.DisableAutosize = False
        Me.Alarm.Dock = System.Windows.Forms.DockStyle.Top
        Me.Alarm.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Alarm.ForceChanged = False
        Me.Alarm.HeaderWidth = 150
        Me.Alarm.Identifier = "AlarmRelay"
        Me.Alarm.IsChanged = False
        Me.Alarm.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.Alarm.LicenseType = Renriren.Controls.LicenseManager.LicenseType.NoLimit
        Me.Alarm.Location = New System.Drawing.Point(0, 1021)
        Me.Alarm.Margin = New System.Windows.Forms.Padding(4)
        Me.Alarm.Name = "Alarm"
        Me.Alarm.Prefix = Nothing
        Me.Alarm.SectionID = 0
        Me.Alarm.Size = New System.Drawing.Size(885, 242)
        Me.Alarm.Suffix = Nothing
        Me.Alarm.TabIndex = 2
        '
        'AOut
        '
        Me.AOut.AutoSize = True
        Me.AOut.BackColor = System.Drawing.Color.Transparent
        Me.AOut.Device = Nothing
        Me.AOut.DisableAutosize = False
        Me.AOut.Dock = System.Windows.Forms.DockStyle.Top
        Me.AOut.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.AOut.ForceChanged = False
        Me.AOut.HeaderWidth = 150
        Me.AOut.Identifier = "AnalogueOutput"
        Me.AOut.IsChanged = False
        Me.AOut.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.AOut.LicenseType = Renriren.Controls.LicenseManager.LicenseType.NoLimit
        Me.AOut.Location = New System.Drawing.Point(0, 473)
        Me.AOut.Margin = New System.Windows.Forms.Padding(4)
        Me.AOut.Name = "AOut"
        Me.AOut.Prefix = Nothing
        Me.AOut.SectionID = 0
        Me.AOut.Size = New System.Drawing.Size(885, 265)
        Me.AOut.Suffix = Nothing
        Me.AOut.TabIndex = 1
        '
        'Misc
        '
        Me.Misc.AutoSize = True
        Me.Misc.BackColor = System.Drawing.Color.Transparent
        Me.Misc.Device = Nothing
        Me.Misc.DisableAutosize = False
        Me.Misc.Dock = System.Windows.Forms.DockStyle.Top
        Me.Misc.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Misc.ForceChanged = False
        Me.Misc.HeaderWidth = 150
        Me.Misc.Identifier = "General"
        Me.Misc.IsChanged = False
        Me.Misc.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.Misc.LicenseType = Renriren.Controls.LicenseManager.LicenseType.NoLimit
        Me.Misc.Location = New System.Drawing.Point(0, 104)
        Me.Misc.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Misc.Name = "Misc"
        Me.Misc.Prefix = Nothing
        Me.Misc.SectionID = 0
        Me.Misc.Size = New System.Drawing.Size(885, 269)
        Me.Misc.Suffix = Nothing
        Me.Misc.TabIndex = 0
        '
        'bgwWrite
        '
        Me.bgwWrite.WorkerReportsProgress = True
        '
        'Prod
        '
        Me.Prod.BackColor = System.Drawing.Color.Transparent
        Me.Prod.Device = Nothing
        Me.Prod.DisableAutosize = False
        Me.Prod.Dock = System.Windows.Forms.DockStyle.Top
        Me.Prod.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Prod.ForceChanged = False
        Me.Prod.HeaderWidth = 150
        Me.Prod.Identifier = "Production"
        Me.Prod.IsChanged = False
        Me.Prod.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.Prod.LicenseType = Renriren.Controls.LicenseManager.LicenseType.NoLimit
        Me.Prod.Location = New System.Drawing.Point(0, 0)
        Me.Prod.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Prod.Name = "Prod"
        Me.Prod.Prefix = Nothing
        Me.Prod.SectionID = 0
        Me.Prod.Size = New System.Drawing.Size(885, 104)
        Me.Prod.Suffix = Nothing
        Me.Prod.TabIndex = 5
        '
        'Time
        '
        Me.Time.AutoSize = True
        Me.Time.BackColor = System.Drawing.Color.Transparent
        Me.Time.Device = Nothing
        Me.Time.DisableAutosize = False
        Me.Time.Dock = System.Windows.Forms.DockStyle.Top
        Me.Time.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Time.ForceChanged = False
        Me.Time.HeaderWidth = 150
        Me.Time.Identifier = "Time"
        Me.Time.IsChanged = False
        Me.Time.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.Time.LicenseType = Renriren.Controls.LicenseManager.LicenseType.NoLimit
        Me.Time.Location = New System.Drawing.Point(0, 1391)
        Me.Time.Margin = New System.Windows.Forms.Padding(4)
        Me.Time.Name = "Time"
        Me.Time.Prefix = Nothing
        Me.Time.SectionID = 0
        Me.Time.Size = New System.Drawing.Size(885, 126)
        Me.Time.Suffix = Nothing
        Me.Time.TabIndex = 7
        '
        'Delimiter
        '
        Me.Delimiter.BackgroundStyle = Renriren.Controls.Panel.PanelBackgroundStyle.Gradient
        Me.Delimiter.BorderBottom = False
        Me.Delimiter.BorderLeft = False
        Me.Delimiter.BorderRight = False
        Me.Delimiter.BorderTop = False
        Me.Delimiter.Dock = System.Windows.Forms.DockStyle.Top
        Me.Delimiter.Highlight = False
        Me.Delimiter.Location = New System.Drawing.Point(0, 0)
        Me.Delimiter.Name = "Delimiter"
        Me.Delimiter.Size = New System.Drawing.Size(885, 0)
        Me.Delimiter.TabIndex = 0
        '
        'Lang
        '
        Me.Lang.BackColor = System.Drawing.Color.Transparent
        Me.Lang.Device = Nothing
        Me.Lang.DisableAutosize = False
        Me.Lang.Dock = System.Windows.Forms.DockStyle.Top
        Me.Lang.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Lang.ForceChanged = False
        Me.Lang.HeaderWidth = 150
        Me.Lang.Identifier = "Language"
        Me.Lang.IsChanged = False
        Me.Lang.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Enable
        Me.Lang.LicenseType = Renriren.Controls.LicenseManager.LicenseType.NoLimit
        Me.Lang.Location = New System.Drawing.Point(0, 373)
        Me.Lang.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Lang.Name = "Lang"
        Me.Lang.Prefix = Nothing
        Me.Lang.SectionID = 0
        Me.Lang.Size = New System.Drawing.Size(885, 100)
        Me.Lang.Suffix = Nothing
        Me.Lang.TabIndex = 8
        '
        'bgwTime
        '
        Me.bgwTime.WorkerReportsProgress = True
        '
        'pgIQConfiguration
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.Controls.Add(Me.Time)
        Me.Controls.Add(Me.Comms)
        Me.Controls.Add(Me.Alarm)
        Me.Controls.Add(Me.Cal)
        Me.Controls.Add(Me.AOut)
        Me.Controls.Add(Me.Lang)
        Me.Controls.Add(Me.Misc)
        Me.Controls.Add(Me.Prod)
        Me.Controls.Add(Me.Delimiter)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.Name = "pgIQConfiguration"
        Me.Size = New System.Drawing.Size(885, 511)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Misc As confIQMisc
    Friend WithEvents AOut As confIQAOut
    Friend WithEvents Alarm As confIQAlarmRelay
    Friend WithEvents Cal As confIQCalBump
    Friend WithEvents Comms As confIQComms
    Friend WithEvents bgwInit As System.ComponentModel.BackgroundWorker
    Friend WithEvents bgwWrite As System.ComponentModel.BackgroundWorker
    Friend WithEvents Prod As confIQProd
    Friend WithEvents Time As Renriren.Controls.confTime
    Friend WithEvents Lang As Renriren.Controls.confLanguage
    Friend WithEvents Delimiter As Renriren.Controls.Panel
    Friend WithEvents bgwTime As System.ComponentModel.BackgroundWorker
End Class
