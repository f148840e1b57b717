<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AOutSetup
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
        Me.lblCurrent = New Crowcon.Controls.Label()
        Me.tlpButtons = New Crowcon.Controls.FlowLayoutPanel()
        Me.btnSink = New Crowcon.Controls.Button()
        Me.btnSource = New Crowcon.Controls.Button()
        Me.lblStart = New Crowcon.Controls.Label()
        Me.btnCancel = New Crowcon.Controls.Button()
        Me.bgwRun = New System.ComponentModel.BackgroundWorker()
        Me.tlpCalSetup.SuspendLayout()
        Me.tlpButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpCalSetup
        '
        Me.tlpCalSetup.ColumnCount = 1
        Me.tlpCalSetup.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpCalSetup.Controls.Add(Me.lblCurrent, 0, 2)
        Me.tlpCalSetup.Controls.Add(Me.tlpButtons, 0, 1)
        Me.tlpCalSetup.Controls.Add(Me.lblStart, 0, 0)
        Me.tlpCalSetup.Controls.Add(Me.btnCancel, 0, 3)
        Me.tlpCalSetup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpCalSetup.Location = New System.Drawing.Point(0, 0)
        Me.tlpCalSetup.Name = "tlpCalSetup"
        Me.tlpCalSetup.RowCount = 4
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tlpCalSetup.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpCalSetup.Size = New System.Drawing.Size(673, 283)
        Me.tlpCalSetup.TabIndex = 0
        '
        'lblCurrent
        '
        Me.lblCurrent.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblCurrent.AutoSize = True
        Me.lblCurrent.Identifier = Nothing
        Me.lblCurrent.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disabled
        Me.lblCurrent.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Free
        Me.lblCurrent.Location = New System.Drawing.Point(204, 178)
        Me.lblCurrent.Margin = New System.Windows.Forms.Padding(3, 10, 3, 0)
        Me.lblCurrent.Name = "lblCurrent"
        Me.lblCurrent.OverrideColor = True
        Me.lblCurrent.Prefix = Nothing
        Me.lblCurrent.Size = New System.Drawing.Size(264, 13)
        Me.lblCurrent.Suffix = Nothing
        Me.lblCurrent.TabIndex = 7
        Me.lblCurrent.Text = "Select the type of calibration you wish to perform."
        '
        'tlpButtons
        '
        Me.tlpButtons.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.tlpButtons.AutoSize = True
        Me.tlpButtons.Controls.Add(Me.btnSink)
        Me.tlpButtons.Controls.Add(Me.btnSource)
        Me.tlpButtons.Location = New System.Drawing.Point(230, 84)
        Me.tlpButtons.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpButtons.Name = "tlpButtons"
        Me.tlpButtons.Size = New System.Drawing.Size(212, 41)
        Me.tlpButtons.TabIndex = 4
        '
        'btnSink
        '
        Me.btnSink.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnSink.AutosizeWidthOnText = True
        Me.btnSink.BackColor = System.Drawing.Color.Transparent
        Me.btnSink.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSink.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnSink.Identifier = "AOutType_Sink"
        Me.btnSink.Image = Nothing
        Me.btnSink.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disabled
        Me.btnSink.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Free
        Me.btnSink.Location = New System.Drawing.Point(3, 3)
        Me.btnSink.MenuStyle = False
        Me.btnSink.MinimumAutosizeWidth = 100
        Me.btnSink.Name = "btnSink"
        Me.btnSink.PadAutosizeWidth = 5
        Me.btnSink.Prefix = Nothing
        Me.btnSink.Selected = False
        Me.btnSink.Size = New System.Drawing.Size(100, 35)
        Me.btnSink.Suffix = Nothing
        Me.btnSink.TabIndex = 1
        Me.btnSink.Text = "Sink"
        Me.btnSink.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSource
        '
        Me.btnSource.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnSource.AutosizeWidthOnText = True
        Me.btnSource.BackColor = System.Drawing.Color.Transparent
        Me.btnSource.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnSource.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnSource.Identifier = "AOutType_Source"
        Me.btnSource.Image = Nothing
        Me.btnSource.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disabled
        Me.btnSource.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Free
        Me.btnSource.Location = New System.Drawing.Point(109, 3)
        Me.btnSource.MenuStyle = False
        Me.btnSource.MinimumAutosizeWidth = 100
        Me.btnSource.Name = "btnSource"
        Me.btnSource.PadAutosizeWidth = 5
        Me.btnSource.Prefix = Nothing
        Me.btnSource.Selected = False
        Me.btnSource.Size = New System.Drawing.Size(100, 35)
        Me.btnSource.Suffix = Nothing
        Me.btnSource.TabIndex = 2
        Me.btnSource.Text = "Source"
        Me.btnSource.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStart
        '
        Me.lblStart.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblStart.AutoSize = True
        Me.lblStart.Identifier = "AOutSelectType"
        Me.lblStart.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disabled
        Me.lblStart.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Free
        Me.lblStart.Location = New System.Drawing.Point(204, 71)
        Me.lblStart.Margin = New System.Windows.Forms.Padding(3, 10, 3, 0)
        Me.lblStart.Name = "lblStart"
        Me.lblStart.OverrideColor = True
        Me.lblStart.Prefix = Nothing
        Me.lblStart.Size = New System.Drawing.Size(264, 13)
        Me.lblStart.Suffix = Nothing
        Me.lblStart.TabIndex = 6
        Me.lblStart.Text = "Select the type of calibration you wish to perform."
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutosizeWidthOnText = False
        Me.btnCancel.BackColor = System.Drawing.Color.Transparent
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.None
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnCancel.Identifier = "Cancel"
        Me.btnCancel.Image = Nothing
        Me.btnCancel.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Disabled
        Me.btnCancel.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Free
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
        'bgwRun
        '
        '
        'AOutSetup
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpCalSetup)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.Name = "AOutSetup"
        Me.Size = New System.Drawing.Size(673, 283)
        Me.tlpCalSetup.ResumeLayout(False)
        Me.tlpCalSetup.PerformLayout()
        Me.tlpButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tlpCalSetup As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents tlpButtons As Crowcon.Controls.FlowLayoutPanel
    Friend WithEvents btnCancel As Crowcon.Controls.Button
    Friend WithEvents btnSink As Crowcon.Controls.Button
    Friend WithEvents btnSource As Crowcon.Controls.Button
    Friend WithEvents lblStart As Crowcon.Controls.Label
    Friend WithEvents bgwRun As System.ComponentModel.BackgroundWorker
    Friend WithEvents lblCurrent As Crowcon.Controls.Label
End Class
