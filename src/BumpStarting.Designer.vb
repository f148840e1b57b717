<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BumpStarting
    Inherits Renriren.Controls.ToolPage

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
        Me.tlpPage = New Renriren.Controls.TableLayoutPanel()
        Me.prgStatus = New Renriren.Controls.ProgressBar()
        Me.lblInfo = New Renriren.Controls.Label()
        Me.bgwRun = New System.ComponentModel.BackgroundWorker()
        Me.tlpPage.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpPage
        '
        Me.tlpPage.ColumnCount = 1
        Me.tlpPage.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPage.Controls.Add(Me.prgStatus, 0, 1)
        Me.tlpPage.Controls.Add(Me.lblInfo, 0, 0)
        Me.tlpPage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpPage.Location = New System.Drawing.Point(0, 0)
        Me.tlpPage.Name = "tlpPage"
        Me.tlpPage.RowCount = 2
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpPage.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpPage.Size = New System.Drawing.Size(694, 320)
        Me.tlpPage.TabIndex = 2
        '
        'prgStatus
        '
        Me.prgStatus.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.prgStatus.BackColor = System.Drawing.Color.Transparent
        Me.prgStatus.HasBorder = False
        Me.prgStatus.Identifier = Nothing
        Me.prgStatus.Location = New System.Drawing.Point(72, 160)
        Me.prgStatus.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.prgStatus.Max = 100
        Me.prgStatus.Mode = Renriren.Controls.ProgressBar.ProgressBarMode.[Default]
        Me.prgStatus.Name = "prgStatus"
        Me.prgStatus.Prefix = Nothing
        Me.prgStatus.Size = New System.Drawing.Size(549, 30)
        Me.prgStatus.Suffix = Nothing
        Me.prgStatus.TabIndex = 8
        Me.prgStatus.Value = 0
        '
        'lblInfo
        '
        Me.lblInfo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Identifier = "BumpStarting"
        Me.lblInfo.Location = New System.Drawing.Point(310, 73)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Prefix = Nothing
        Me.lblInfo.Size = New System.Drawing.Size(74, 13)
        Me.lblInfo.Suffix = Nothing
        Me.lblInfo.TabIndex = 0
        Me.lblInfo.Text = "[Information]"
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bgwRun
        '
        Me.bgwRun.WorkerReportsProgress = True
        '
        'BumpStarting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.tlpPage)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.Name = "BumpStarting"
        Me.Size = New System.Drawing.Size(694, 320)
        Me.tlpPage.ResumeLayout(False)
        Me.tlpPage.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tlpPage As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblInfo As Renriren.Controls.Label
    Friend WithEvents prgStatus As Renriren.Controls.ProgressBar
    Friend WithEvents bgwRun As System.ComponentModel.BackgroundWorker
End Class
