<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class BumpSetup
    Inherits Crowcon.Controls.ToolPage

    'Form overrides dispose to clean up the component list.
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
        Me.tlpCalSetup = New Crowcon.Controls.TableLayoutPanel()
        Me.lblSmartBump = New Crowcon.Controls.Label()
        Me.lblSpeedyBump = New Crowcon.Controls.Label()
        Me.lblSpeedy = New Crowcon.Controls.Label()
        Me.lblSmart = New Crowcon.Controls.Label()
        Me.radSpeedy = New Crowcon.Controls.RadioButton()
        Me.radSmart = New Crowcon.Controls.RadioButton()
        Me.btnCancel = New Crowcon.Controls.Button()
        Me.btnContinue = New Crowcon.Controls.Button()
        Me.lblContinue = New Crowcon.Controls.Label()
        Me.lblStart = New Crowcon.Controls.Label()
        Me.bgwRun = New System.ComponentModel.BackgroundWorker()
        Me.tlpCalSetup.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpCalSetup
        '
        Me.tlpCalSetup.ColumnCount = 4
        Me.tlpCalSetup.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpCalSetup.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpCalSetup.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 300.0!))
        Me.tlpCalSetup.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpCalSetup.Controls.Add(Me.lblSmartBump, 2, 3)
        Me.tlpCalSetup.Controls.Add(Me.lblSpeedyBump, 2, 1)
        Me.tlpCalSetup.Controls.Add(Me.lblSpeedy, 1, 2)
        Me.tlpCalSetup.Controls.Add(Me.lblSmart, 1, 4)
        Me.tlpCalSetup.Controls.Add(Me.radSpeedy, 1, 1)
        Me.tlpCalSetup.Controls.Add(Me.radSmart, 1, 3)
        Me.tlpCalSetup.Controls.Add(Me.btnCancel, 0, 7)
        Me.tlpCalSetup.Controls.Add(Me.btnContinue, 1, 6)
        Me.tlpCalSetup.Controls.Add(Me.lblContinue, 0, 5)
        Me.tlpCalSetup.Controls.Add(Me.lblStart, 0, 0)
        Me.tlpCalSetup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpCalSetup.Location = New System.Drawing.Point(0, 0)
        Me.tlpCalSetup.Name = "tlpCalSetup"
        Me.tlpCalSetup.RowCount = 8
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpCalSetup.Size = New System.Drawing.Size(673, 283)
        Me.tlpCalSetup.TabIndex = 0
        '
        'lblSmartBump
        '
        Me.lblSmartBump.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSmartBump.AutoSize = True
        Me.lblSmartBump.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblSmartBump.Identifier = ""
        Me.lblSmartBump.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblSmartBump.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Undefined
        Me.lblSmartBump.Location = New System.Drawing.Point(199, 110)
        Me.lblSmartBump.Margin = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.lblSmartBump.Name = "lblSmartBump"
        Me.lblSmartBump.OverrideColor = True
        Me.lblSmartBump.Prefix = Nothing
        Me.lblSmartBump.Size = New System.Drawing.Size(45, 13)
        Me.lblSmartBump.Suffix = Nothing
        Me.lblSmartBump.TabIndex = 16
        Me.lblSmartBump.Text = "[Smart]"
        '
        'lblSpeedyBump
        '
        Me.lblSpeedyBump.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSpeedyBump.AutoSize = True
        Me.lblSpeedyBump.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblSpeedyBump.Identifier = ""
        Me.lblSpeedyBump.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblSpeedyBump.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Undefined
        Me.lblSpeedyBump.Location = New System.Drawing.Point(199, 57)
        Me.lblSpeedyBump.Margin = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.lblSpeedyBump.Name = "lblSpeedyBump"
        Me.lblSpeedyBump.OverrideColor = True
        Me.lblSpeedyBump.Prefix = Nothing
        Me.lblSpeedyBump.Size = New System.Drawing.Size(53, 13)
        Me.lblSpeedyBump.Suffix = Nothing
        Me.lblSpeedyBump.TabIndex = 15
        Me.lblSpeedyBump.Text = "[Speedy]"
        '
        'lblSpeedy
        '
        Me.lblSpeedy.AutoSize = True
        Me.tlpCalSetup.SetColumnSpan(Me.lblSpeedy, 2)
        Me.lblSpeedy.Identifier = "BumpSpeedyInfo"
        Me.lblSpeedy.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblSpeedy.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Undefined
        Me.lblSpeedy.Location = New System.Drawing.Point(179, 74)
        Me.lblSpeedy.Name = "lblSpeedy"
        Me.lblSpeedy.OverrideColor = True
        Me.lblSpeedy.Prefix = Nothing
        Me.lblSpeedy.Size = New System.Drawing.Size(306, 26)
        Me.lblSpeedy.Suffix = Nothing
        Me.lblSpeedy.TabIndex = 9
        Me.lblSpeedy.Text = "This form of bump test will be deemed as successful if the device enters alarm on" &
    "e before the timeout period."
        '
        'lblSmart
        '
        Me.lblSmart.AutoSize = True
        Me.tlpCalSetup.SetColumnSpan(Me.lblSmart, 2)
        Me.lblSmart.Identifier = "BumpSmartInfo"
        Me.lblSmart.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblSmart.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Undefined
        Me.lblSmart.Location = New System.Drawing.Point(179, 127)
        Me.lblSmart.Name = "lblSmart"
        Me.lblSmart.OverrideColor = True
        Me.lblSmart.Prefix = Nothing
        Me.lblSmart.Size = New System.Drawing.Size(313, 39)
        Me.lblSmart.Suffix = Nothing
        Me.lblSmart.TabIndex = 10
        Me.lblSmart.Text = "This form of bump test will be deemed as successful if the device is within the d" &
    "efined success limits at the end of the timeout period."
        '
        'radSpeedy
        '
        Me.radSpeedy.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.radSpeedy.AutoSize = True
        Me.radSpeedy.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Bold)
        Me.radSpeedy.GroupName = "Bump"
        Me.radSpeedy.GroupNameLevel = Crowcon.Controls.RadioButton.Level.Datum
        Me.radSpeedy.Identifier = "SPEEDY"
        Me.radSpeedy.IsChanged = False
        Me.radSpeedy.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.radSpeedy.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Undefined
        Me.radSpeedy.Location = New System.Drawing.Point(179, 57)
        Me.radSpeedy.Margin = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.radSpeedy.Name = "radSpeedy"
        Me.radSpeedy.PartnerLabel = Me.lblSpeedyBump
        Me.radSpeedy.Prefix = Nothing
        Me.radSpeedy.Size = New System.Drawing.Size(14, 14)
        Me.radSpeedy.Suffix = Nothing
        Me.radSpeedy.TabIndex = 11
        Me.radSpeedy.UseVisualStyleBackColor = True
        '
        'radSmart
        '
        Me.radSmart.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.radSmart.AutoSize = True
        Me.radSmart.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Bold)
        Me.radSmart.GroupName = "Bump"
        Me.radSmart.GroupNameLevel = Crowcon.Controls.RadioButton.Level.Datum
        Me.radSmart.Identifier = "SMART"
        Me.radSmart.IsChanged = False
        Me.radSmart.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.radSmart.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Undefined
        Me.radSmart.Location = New System.Drawing.Point(179, 110)
        Me.radSmart.Margin = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.radSmart.Name = "radSmart"
        Me.radSmart.PartnerLabel = Me.lblSmartBump
        Me.radSmart.Prefix = Nothing
        Me.radSmart.Size = New System.Drawing.Size(14, 14)
        Me.radSmart.Suffix = Nothing
        Me.radSmart.TabIndex = 12
        Me.radSmart.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutosizeWidthOnText = False
        Me.btnCancel.BackColor = System.Drawing.Color.Transparent
        Me.tlpCalSetup.SetColumnSpan(Me.btnCancel, 4)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnCancel.Flash = False
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnCancel.Identifier = "Cancel"
        Me.btnCancel.Image = Nothing
        Me.btnCancel.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.btnCancel.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Undefined
        Me.btnCancel.Location = New System.Drawing.Point(595, 255)
        Me.btnCancel.MenuStyle = False
        Me.btnCancel.MinimumAutosizeWidth = 20
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.PadAutosizeWidth = 5
        Me.btnCancel.Prefix = Nothing
        Me.btnCancel.Selected = False
        Me.btnCancel.Size = New System.Drawing.Size(75, 25)
        Me.btnCancel.Suffix = Nothing
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnContinue
        '
        Me.btnContinue.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnContinue.AutosizeWidthOnText = False
        Me.btnContinue.BackColor = System.Drawing.Color.Transparent
        Me.tlpCalSetup.SetColumnSpan(Me.btnContinue, 2)
        Me.btnContinue.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnContinue.Flash = True
        Me.btnContinue.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnContinue.Identifier = "Next"
        Me.btnContinue.Image = Nothing
        Me.btnContinue.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.btnContinue.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Undefined
        Me.btnContinue.Location = New System.Drawing.Point(270, 202)
        Me.btnContinue.MenuStyle = False
        Me.btnContinue.MinimumAutosizeWidth = 20
        Me.btnContinue.Name = "btnContinue"
        Me.btnContinue.PadAutosizeWidth = 5
        Me.btnContinue.Prefix = Nothing
        Me.btnContinue.Selected = False
        Me.btnContinue.Size = New System.Drawing.Size(132, 31)
        Me.btnContinue.Suffix = Nothing
        Me.btnContinue.TabIndex = 13
        Me.btnContinue.Text = "Next"
        Me.btnContinue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblContinue
        '
        Me.lblContinue.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblContinue.AutoSize = True
        Me.tlpCalSetup.SetColumnSpan(Me.lblContinue, 4)
        Me.lblContinue.Identifier = "BumpStartNextInfo"
        Me.lblContinue.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblContinue.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Undefined
        Me.lblContinue.Location = New System.Drawing.Point(160, 176)
        Me.lblContinue.Margin = New System.Windows.Forms.Padding(3, 10, 3, 10)
        Me.lblContinue.Name = "lblContinue"
        Me.lblContinue.OverrideColor = True
        Me.lblContinue.Prefix = Nothing
        Me.lblContinue.Size = New System.Drawing.Size(353, 13)
        Me.lblContinue.Suffix = Nothing
        Me.lblContinue.TabIndex = 14
        Me.lblContinue.Text = "Click 'Next' to continue.  Do not apply gas until prompted to do so."
        Me.lblContinue.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblStart
        '
        Me.lblStart.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblStart.AutoSize = True
        Me.tlpCalSetup.SetColumnSpan(Me.lblStart, 4)
        Me.lblStart.Identifier = "BumpSetupInfo"
        Me.lblStart.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.None
        Me.lblStart.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Undefined
        Me.lblStart.Location = New System.Drawing.Point(210, 34)
        Me.lblStart.Margin = New System.Windows.Forms.Padding(3, 10, 3, 0)
        Me.lblStart.Name = "lblStart"
        Me.lblStart.OverrideColor = True
        Me.lblStart.Prefix = Nothing
        Me.lblStart.Size = New System.Drawing.Size(253, 13)
        Me.lblStart.Suffix = Nothing
        Me.lblStart.TabIndex = 6
        Me.lblStart.Text = "Select which type of bump you wish to perform:"
        '
        'bgwRun
        '
        '
        'BumpSetup
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpCalSetup)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.Name = "BumpSetup"
        Me.Size = New System.Drawing.Size(673, 283)
        Me.tlpCalSetup.ResumeLayout(False)
        Me.tlpCalSetup.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tlpCalSetup As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents btnCancel As Crowcon.Controls.Button
    Friend WithEvents lblStart As Crowcon.Controls.Label
    Friend WithEvents bgwRun As System.ComponentModel.BackgroundWorker
    Friend WithEvents lblSpeedy As Crowcon.Controls.Label
    Friend WithEvents lblSmart As Crowcon.Controls.Label
    Friend WithEvents radSpeedy As Crowcon.Controls.RadioButton
    Friend WithEvents radSmart As Crowcon.Controls.RadioButton
    Friend WithEvents btnContinue As Crowcon.Controls.Button
    Friend WithEvents lblContinue As Crowcon.Controls.Label
    Friend WithEvents lblSmartBump As Crowcon.Controls.Label
    Friend WithEvents lblSpeedyBump As Crowcon.Controls.Label
End Class
