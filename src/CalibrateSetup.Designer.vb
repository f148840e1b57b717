<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CalibrateSetup
    Inherits Crowcon.Controls.ToolPage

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
        Me.tlpCalSetup = New Crowcon.Controls.TableLayoutPanel()
        Me.btnCancel = New Crowcon.Controls.Button()
        Me.tlpButtons = New Crowcon.Controls.FlowLayoutPanel()
        Me.btnField = New Crowcon.Controls.Button()
        Me.btnProd = New Crowcon.Controls.Button()
        Me.btnProdQuick = New Crowcon.Controls.Button()
        Me.lblStart = New Crowcon.Controls.Label()
        Me.tlpCalSetup.SuspendLayout()
        Me.tlpButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpCalSetup
        '
        Me.tlpCalSetup.ColumnCount = 1
        Me.tlpCalSetup.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpCalSetup.Controls.Add(Me.btnCancel, 0, 2)
        Me.tlpCalSetup.Controls.Add(Me.tlpButtons, 0, 1)
        Me.tlpCalSetup.Controls.Add(Me.lblStart, 0, 0)
        Me.tlpCalSetup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpCalSetup.Location = New System.Drawing.Point(0, 0)
        Me.tlpCalSetup.Name = "tlpCalSetup"
        Me.tlpCalSetup.RowCount = 3
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpCalSetup.Size = New System.Drawing.Size(673, 283)
        Me.tlpCalSetup.TabIndex = 0
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutosizeWidthOnText = False
        Me.btnCancel.BackColor = System.Drawing.Color.Transparent
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnCancel.Flash = False
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnCancel.Identifier = "Cancel"
        Me.btnCancel.Image = Nothing
        Me.btnCancel.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Enable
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
        'tlpButtons
        '
        Me.tlpButtons.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tlpButtons.AutoSize = True
        Me.tlpButtons.Controls.Add(Me.btnField)
        Me.tlpButtons.Controls.Add(Me.btnProd)
        Me.tlpButtons.Controls.Add(Me.btnProdQuick)
        Me.tlpButtons.Location = New System.Drawing.Point(110, 100)
        Me.tlpButtons.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpButtons.Name = "tlpButtons"
        Me.tlpButtons.Size = New System.Drawing.Size(452, 82)
        Me.tlpButtons.TabIndex = 4
        '
        'btnField
        '
        Me.btnField.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnField.AutosizeWidthOnText = True
        Me.btnField.BackColor = System.Drawing.Color.Transparent
        Me.btnField.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnField.Flash = False
        Me.btnField.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnField.Identifier = "CalPerformField"
        Me.btnField.Image = Nothing
        Me.btnField.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Enable
        Me.btnField.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Undefined
        Me.btnField.Location = New System.Drawing.Point(3, 3)
        Me.btnField.MenuStyle = False
        Me.btnField.MinimumAutosizeWidth = 220
        Me.btnField.Name = "btnField"
        Me.btnField.PadAutosizeWidth = 5
        Me.btnField.Prefix = Nothing
        Me.btnField.Selected = False
        Me.btnField.Size = New System.Drawing.Size(220, 35)
        Me.btnField.Suffix = Nothing
        Me.btnField.TabIndex = 1
        Me.btnField.Text = "Perform Field Calibration"
        Me.btnField.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnProd
        '
        Me.btnProd.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProd.AutosizeWidthOnText = True
        Me.btnProd.BackColor = System.Drawing.Color.Transparent
        Me.btnProd.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnProd.Flash = False
        Me.btnProd.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnProd.Identifier = "CalPerformProd"
        Me.btnProd.Image = Nothing
        Me.btnProd.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Enable
        Me.btnProd.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Undefined
        Me.btnProd.Location = New System.Drawing.Point(229, 3)
        Me.btnProd.MenuStyle = False
        Me.btnProd.MinimumAutosizeWidth = 220
        Me.btnProd.Name = "btnProd"
        Me.btnProd.PadAutosizeWidth = 5
        Me.btnProd.Prefix = Nothing
        Me.btnProd.Selected = False
        Me.btnProd.Size = New System.Drawing.Size(220, 35)
        Me.btnProd.Suffix = Nothing
        Me.btnProd.TabIndex = 2
        Me.btnProd.Text = "Perform Production Calibration"
        Me.btnProd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnProdQuick
        '
        Me.btnProdQuick.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnProdQuick.AutosizeWidthOnText = True
        Me.btnProdQuick.BackColor = System.Drawing.Color.Transparent
        Me.btnProdQuick.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnProdQuick.Flash = False
        Me.btnProdQuick.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnProdQuick.Identifier = "CalPerformProd"
        Me.btnProdQuick.Image = Nothing
        Me.btnProdQuick.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Enable
        Me.btnProdQuick.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Undefined
        Me.btnProdQuick.Location = New System.Drawing.Point(3, 44)
        Me.btnProdQuick.MenuStyle = False
        Me.btnProdQuick.MinimumAutosizeWidth = 220
        Me.btnProdQuick.Name = "btnProdQuick"
        Me.btnProdQuick.PadAutosizeWidth = 5
        Me.btnProdQuick.Prefix = Nothing
        Me.btnProdQuick.Selected = False
        Me.btnProdQuick.Size = New System.Drawing.Size(256, 35)
        Me.btnProdQuick.Suffix = " (Unbuffered)"
        Me.btnProdQuick.TabIndex = 3
        Me.btnProdQuick.Text = "Perform Production Calibration (Unbuffered)"
        Me.btnProdQuick.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStart
        '
        Me.lblStart.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblStart.AutoSize = True
        Me.lblStart.Font = New System.Drawing.Font("Segoe UI", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lblStart.Identifier = "CalStartProcess"
        Me.lblStart.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Enable
        Me.lblStart.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Undefined
        Me.lblStart.Location = New System.Drawing.Point(101, 81)
        Me.lblStart.Margin = New System.Windows.Forms.Padding(3, 10, 3, 0)
        Me.lblStart.Name = "lblStart"
        Me.lblStart.OverrideColor = True
        Me.lblStart.Prefix = Nothing
        Me.lblStart.Size = New System.Drawing.Size(470, 19)
        Me.lblStart.Suffix = Nothing
        Me.lblStart.TabIndex = 6
        Me.lblStart.Text = "Apply gas to your detector, then click below to start the calibration process."
        '
        'CalibrateSetup
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpCalSetup)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.Name = "CalibrateSetup"
        Me.Size = New System.Drawing.Size(673, 283)
        Me.tlpCalSetup.ResumeLayout(False)
        Me.tlpCalSetup.PerformLayout()
        Me.tlpButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tlpCalSetup As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents tlpButtons As Crowcon.Controls.FlowLayoutPanel
    Friend WithEvents btnCancel As Crowcon.Controls.Button
    Friend WithEvents btnField As Crowcon.Controls.Button
    Friend WithEvents btnProd As Crowcon.Controls.Button
    Friend WithEvents lblStart As Crowcon.Controls.Label
    Friend WithEvents btnProdQuick As Crowcon.Controls.Button
End Class
