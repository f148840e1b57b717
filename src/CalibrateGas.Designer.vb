<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CalibrateGas
    Inherits Crowcon.Controls.ToolPage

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CalibrateGas))
        Me.tlpCalSetup = New Crowcon.Controls.TableLayoutPanel()
        Me.lblCross2 = New Crowcon.Controls.Label()
        Me.lblCross1 = New Crowcon.Controls.Label()
        Me.lblSelectGas = New Crowcon.Controls.Label()
        Me.flpValue = New Crowcon.Controls.FlowLayoutPanel()
        Me.nudValue = New Crowcon.Controls.NumericUpDown()
        Me.lblCalInfo = New Crowcon.Controls.Label()
        Me.radTarget = New Crowcon.Controls.RadioButton()
        Me.lblTarget = New Crowcon.Controls.Label()
        Me.radCross2 = New Crowcon.Controls.RadioButton()
        Me.radCross1 = New Crowcon.Controls.RadioButton()
        Me.btnCancel = New Crowcon.Controls.Button()
        Me.btnNext = New Crowcon.Controls.Button()
        Me.lblStart = New Crowcon.Controls.Label()
        Me.chkInhibit = New Crowcon.Controls.CheckBox()
        Me.lblInhibitInfo = New Crowcon.Controls.Label()
        Me.bgwRun = New System.ComponentModel.BackgroundWorker()
        Me.tlpCalSetup.SuspendLayout()
        Me.flpValue.SuspendLayout()
        CType(Me.nudValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tlpCalSetup
        '
        Me.tlpCalSetup.ColumnCount = 2
        Me.tlpCalSetup.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.tlpCalSetup.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.tlpCalSetup.Controls.Add(Me.lblCross2, 1, 3)
        Me.tlpCalSetup.Controls.Add(Me.lblCross1, 1, 2)
        Me.tlpCalSetup.Controls.Add(Me.lblSelectGas, 0, 0)
        Me.tlpCalSetup.Controls.Add(Me.flpValue, 0, 5)
        Me.tlpCalSetup.Controls.Add(Me.lblCalInfo, 0, 4)
        Me.tlpCalSetup.Controls.Add(Me.radTarget, 0, 1)
        Me.tlpCalSetup.Controls.Add(Me.radCross2, 0, 3)
        Me.tlpCalSetup.Controls.Add(Me.radCross1, 0, 2)
        Me.tlpCalSetup.Controls.Add(Me.lblTarget, 1, 1)
        Me.tlpCalSetup.Controls.Add(Me.btnCancel, 1, 10)
        Me.tlpCalSetup.Controls.Add(Me.btnNext, 1, 9)
        Me.tlpCalSetup.Controls.Add(Me.lblStart, 1, 8)
        Me.tlpCalSetup.Controls.Add(Me.chkInhibit, 0, 8)
        Me.tlpCalSetup.Controls.Add(Me.lblInhibitInfo, 0, 7)
        Me.tlpCalSetup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpCalSetup.Location = New System.Drawing.Point(0, 0)
        Me.tlpCalSetup.Name = "tlpCalSetup"
        Me.tlpCalSetup.RowCount = 12
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpCalSetup.Size = New System.Drawing.Size(673, 419)
        Me.tlpCalSetup.TabIndex = 0
        '
        'lblCross2
        '
        Me.lblCross2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblCross2.AutoSize = True
        Me.lblCross2.Identifier = Nothing
        Me.lblCross2.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Hide
        Me.lblCross2.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Unspecified
        Me.lblCross2.Location = New System.Drawing.Point(272, 128)
        Me.lblCross2.Name = "lblCross2"
        Me.lblCross2.OverrideColor = True
        Me.lblCross2.Prefix = Nothing
        Me.lblCross2.Size = New System.Drawing.Size(69, 13)
        Me.lblCross2.Suffix = Nothing
        Me.lblCross2.TabIndex = 13
        Me.lblCross2.Text = "[Cross Cal 2]"
        '
        'lblCross1
        '
        Me.lblCross1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblCross1.AutoSize = True
        Me.lblCross1.Identifier = Nothing
        Me.lblCross1.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Hide
        Me.lblCross1.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Unspecified
        Me.lblCross1.Location = New System.Drawing.Point(272, 108)
        Me.lblCross1.Name = "lblCross1"
        Me.lblCross1.OverrideColor = True
        Me.lblCross1.Prefix = Nothing
        Me.lblCross1.Size = New System.Drawing.Size(69, 13)
        Me.lblCross1.Suffix = Nothing
        Me.lblCross1.TabIndex = 12
        Me.lblCross1.Text = "[Cross Cal 1]"
        '
        'lblSelectGas
        '
        Me.lblSelectGas.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblSelectGas.AutoSize = True
        Me.tlpCalSetup.SetColumnSpan(Me.lblSelectGas, 2)
        Me.lblSelectGas.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblSelectGas.Identifier = "CalSelectGas"
        Me.lblSelectGas.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Hide
        Me.lblSelectGas.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Unspecified
        Me.lblSelectGas.Location = New System.Drawing.Point(260, 66)
        Me.lblSelectGas.Margin = New System.Windows.Forms.Padding(3, 20, 3, 0)
        Me.lblSelectGas.Name = "lblSelectGas"
        Me.lblSelectGas.OverrideColor = True
        Me.lblSelectGas.Prefix = Nothing
        Me.lblSelectGas.Size = New System.Drawing.Size(152, 19)
        Me.lblSelectGas.Suffix = Nothing
        Me.lblSelectGas.TabIndex = 7
        Me.lblSelectGas.Text = "Select your desired gas:"
        '
        'flpValue
        '
        Me.flpValue.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.flpValue.AutoSize = True
        Me.tlpCalSetup.SetColumnSpan(Me.flpValue, 2)
        Me.flpValue.Controls.Add(Me.nudValue)
        Me.flpValue.Location = New System.Drawing.Point(273, 174)
        Me.flpValue.Margin = New System.Windows.Forms.Padding(0)
        Me.flpValue.Name = "flpValue"
        Me.flpValue.Size = New System.Drawing.Size(126, 28)
        Me.flpValue.TabIndex = 1
        '
        'nudValue
        '
        Me.nudValue.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nudValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudValue.DecimalPlaces = 2
        Me.nudValue.ForeColor = System.Drawing.Color.Black
        Me.nudValue.InError = False
        Me.nudValue.IsChanged = False
        Me.nudValue.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Hide
        Me.nudValue.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Unspecified
        Me.nudValue.Location = New System.Drawing.Point(3, 3)
        Me.nudValue.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.nudValue.Name = "nudValue"
        Me.nudValue.Size = New System.Drawing.Size(120, 22)
        Me.nudValue.TabIndex = 1
        Me.nudValue.UnitString = ""
        Me.nudValue.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblCalInfo
        '
        Me.lblCalInfo.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblCalInfo.AutoSize = True
        Me.tlpCalSetup.SetColumnSpan(Me.lblCalInfo, 2)
        Me.lblCalInfo.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblCalInfo.Identifier = "CalEnterCalLevel"
        Me.lblCalInfo.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Hide
        Me.lblCalInfo.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Unspecified
        Me.lblCalInfo.Location = New System.Drawing.Point(166, 155)
        Me.lblCalInfo.Margin = New System.Windows.Forms.Padding(3, 10, 3, 0)
        Me.lblCalInfo.Name = "lblCalInfo"
        Me.lblCalInfo.OverrideColor = True
        Me.lblCalInfo.Prefix = Nothing
        Me.lblCalInfo.Size = New System.Drawing.Size(340, 19)
        Me.lblCalInfo.Suffix = Nothing
        Me.lblCalInfo.TabIndex = 0
        Me.lblCalInfo.Text = "Enter your desired calibration level into the box below:"
        '
        'radTarget
        '
        Me.radTarget.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.radTarget.AutoSize = True
        Me.radTarget.Checked = True
        Me.radTarget.CheckState = System.Windows.Forms.CheckState.Checked
        Me.radTarget.GroupName = "Group"
        Me.radTarget.GroupNameLevel = Crowcon.Controls.RadioButton.Level.Unspecified
        Me.radTarget.Identifier = Nothing
        Me.radTarget.IsChanged = False
        Me.radTarget.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Hide
        Me.radTarget.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Unspecified
        Me.radTarget.Location = New System.Drawing.Point(251, 88)
        Me.radTarget.Name = "radTarget"
        Me.radTarget.PartnerLabel = Me.lblTarget
        Me.radTarget.Prefix = Nothing
        Me.radTarget.Size = New System.Drawing.Size(15, 14)
        Me.radTarget.Suffix = Nothing
        Me.radTarget.TabIndex = 8
        Me.radTarget.UseVisualStyleBackColor = True
        '
        'lblTarget
        '
        Me.lblTarget.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTarget.AutoSize = True
        Me.lblTarget.Identifier = Nothing
        Me.lblTarget.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Hide
        Me.lblTarget.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Unspecified
        Me.lblTarget.Location = New System.Drawing.Point(272, 88)
        Me.lblTarget.Name = "lblTarget"
        Me.lblTarget.OverrideColor = True
        Me.lblTarget.Prefix = Nothing
        Me.lblTarget.Size = New System.Drawing.Size(45, 13)
        Me.lblTarget.Suffix = Nothing
        Me.lblTarget.TabIndex = 11
        Me.lblTarget.Text = "[Target]"
        '
        'radCross2
        '
        Me.radCross2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.radCross2.AutoSize = True
        Me.radCross2.GroupName = "Group"
        Me.radCross2.GroupNameLevel = Crowcon.Controls.RadioButton.Level.Unspecified
        Me.radCross2.Identifier = Nothing
        Me.radCross2.IsChanged = False
        Me.radCross2.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Hide
        Me.radCross2.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Unspecified
        Me.radCross2.Location = New System.Drawing.Point(251, 128)
        Me.radCross2.Name = "radCross2"
        Me.radCross2.PartnerLabel = Me.lblCross2
        Me.radCross2.Prefix = Nothing
        Me.radCross2.Size = New System.Drawing.Size(15, 14)
        Me.radCross2.Suffix = Nothing
        Me.radCross2.TabIndex = 10
        Me.radCross2.UseVisualStyleBackColor = True
        '
        'radCross1
        '
        Me.radCross1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.radCross1.AutoSize = True
        Me.radCross1.GroupName = "Group"
        Me.radCross1.GroupNameLevel = Crowcon.Controls.RadioButton.Level.Unspecified
        Me.radCross1.Identifier = Nothing
        Me.radCross1.IsChanged = False
        Me.radCross1.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Hide
        Me.radCross1.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Unspecified
        Me.radCross1.Location = New System.Drawing.Point(251, 108)
        Me.radCross1.Name = "radCross1"
        Me.radCross1.PartnerLabel = Me.lblCross1
        Me.radCross1.Prefix = Nothing
        Me.radCross1.Size = New System.Drawing.Size(15, 14)
        Me.radCross1.Suffix = Nothing
        Me.radCross1.TabIndex = 9
        Me.radCross1.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutosizeWidthOnText = False
        Me.btnCancel.BackColor = System.Drawing.Color.Transparent
        Me.tlpCalSetup.SetColumnSpan(Me.btnCancel, 2)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnCancel.Flash = False
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnCancel.Identifier = "Cancel"
        Me.btnCancel.Image = Nothing
        Me.btnCancel.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Hide
        Me.btnCancel.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Unspecified
        Me.btnCancel.Location = New System.Drawing.Point(595, 391)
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
        'btnNext
        '
        Me.btnNext.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnNext.AutosizeWidthOnText = True
        Me.btnNext.BackColor = System.Drawing.Color.Transparent
        Me.tlpCalSetup.SetColumnSpan(Me.btnNext, 2)
        Me.btnNext.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnNext.Flash = True
        Me.btnNext.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnNext.Identifier = "Next"
        Me.btnNext.Image = Nothing
        Me.btnNext.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Hide
        Me.btnNext.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Unspecified
        Me.btnNext.Location = New System.Drawing.Point(296, 293)
        Me.btnNext.MenuStyle = False
        Me.btnNext.MinimumAutosizeWidth = 80
        Me.btnNext.Name = "btnNext"
        Me.btnNext.PadAutosizeWidth = 5
        Me.btnNext.Prefix = Nothing
        Me.btnNext.Selected = False
        Me.btnNext.Size = New System.Drawing.Size(80, 37)
        Me.btnNext.Suffix = ""
        Me.btnNext.TabIndex = 3
        Me.btnNext.Text = "Next"
        Me.btnNext.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStart
        '
        Me.lblStart.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblStart.AutoSize = True
        Me.tlpCalSetup.SetColumnSpan(Me.lblStart, 2)
        Me.lblStart.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblStart.Identifier = "NextToContinue"
        Me.lblStart.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Hide
        Me.lblStart.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Unspecified
        Me.lblStart.Location = New System.Drawing.Point(266, 271)
        Me.lblStart.Margin = New System.Windows.Forms.Padding(3, 10, 3, 0)
        Me.lblStart.Name = "lblStart"
        Me.lblStart.OverrideColor = True
        Me.lblStart.Prefix = Nothing
        Me.lblStart.Size = New System.Drawing.Size(140, 19)
        Me.lblStart.Suffix = Nothing
        Me.lblStart.TabIndex = 6
        Me.lblStart.Text = "Click next to proceed."
        '
        'chkInhibit
        '
        Me.chkInhibit.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkInhibit.AutoSize = True
        Me.chkInhibit.Checked = True
        Me.chkInhibit.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tlpCalSetup.SetColumnSpan(Me.chkInhibit, 2)
        Me.chkInhibit.Identifier = "InhibitAOut"
        Me.chkInhibit.IsChanged = False
        Me.chkInhibit.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Hide
        Me.chkInhibit.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Unspecified
        Me.chkInhibit.Location = New System.Drawing.Point(259, 241)
        Me.chkInhibit.Name = "chkInhibit"
        Me.chkInhibit.PartnerLabel = Nothing
        Me.chkInhibit.Prefix = Nothing
        Me.chkInhibit.Size = New System.Drawing.Size(154, 17)
        Me.chkInhibit.Suffix = Nothing
        Me.chkInhibit.TabIndex = 14
        Me.chkInhibit.Text = "Inhibit Analogue Output"
        Me.chkInhibit.UseVisualStyleBackColor = True
        Me.chkInhibit.WordWrap = False
        '
        'lblInhibitInfo
        '
        Me.lblInhibitInfo.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblInhibitInfo.AutoSize = True
        Me.tlpCalSetup.SetColumnSpan(Me.lblInhibitInfo, 2)
        Me.lblInhibitInfo.Identifier = "CalInhibitInfo"
        Me.lblInhibitInfo.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Hide
        Me.lblInhibitInfo.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Unspecified
        Me.lblInhibitInfo.Location = New System.Drawing.Point(53, 212)
        Me.lblInhibitInfo.Margin = New System.Windows.Forms.Padding(3, 10, 3, 0)
        Me.lblInhibitInfo.Name = "lblInhibitInfo"
        Me.lblInhibitInfo.OverrideColor = True
        Me.lblInhibitInfo.Prefix = Nothing
        Me.lblInhibitInfo.Size = New System.Drawing.Size(566, 26)
        Me.lblInhibitInfo.Suffix = Nothing
        Me.lblInhibitInfo.TabIndex = 15
        Me.lblInhibitInfo.Text = resources.GetString("lblInhibitInfo.Text")
        '
        'bgwRun
        '
        '
        'CalibrateGas
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpCalSetup)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.Name = "CalibrateGas"
        Me.Size = New System.Drawing.Size(673, 419)
        Me.tlpCalSetup.ResumeLayout(False)
        Me.tlpCalSetup.PerformLayout()
        Me.flpValue.ResumeLayout(False)
        CType(Me.nudValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpCalSetup As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents lblCalInfo As Crowcon.Controls.Label
    Friend WithEvents flpValue As Crowcon.Controls.FlowLayoutPanel
    Friend WithEvents nudValue As Crowcon.Controls.NumericUpDown
    Friend WithEvents btnCancel As Crowcon.Controls.Button
    Friend WithEvents lblStart As Crowcon.Controls.Label
    Friend WithEvents bgwRun As System.ComponentModel.BackgroundWorker
    Friend WithEvents lblCross2 As Crowcon.Controls.Label
    Friend WithEvents lblCross1 As Crowcon.Controls.Label
    Friend WithEvents lblSelectGas As Crowcon.Controls.Label
    Friend WithEvents btnNext As Crowcon.Controls.Button
    Friend WithEvents radTarget As Crowcon.Controls.RadioButton
    Friend WithEvents lblTarget As Crowcon.Controls.Label
    Friend WithEvents radCross2 As Crowcon.Controls.RadioButton
    Friend WithEvents radCross1 As Crowcon.Controls.RadioButton
    Friend WithEvents chkInhibit As Crowcon.Controls.CheckBox
    Friend WithEvents lblInhibitInfo As Crowcon.Controls.Label
End Class
