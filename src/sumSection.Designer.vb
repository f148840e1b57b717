<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sumSection
    Inherits Renriren.Controls.Page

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
        Me.tlpData = New Renriren.Controls.TableLayoutPanel()
        Me.lblHeader = New Renriren.Controls.Label()
        Me.pnlSection = New Renriren.Controls.Panel()
        Me.tlpData.SuspendLayout()
        Me.pnlSection.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpData
        '
        Me.tlpData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tlpData.AutoSize = True
        Me.tlpData.ColumnCount = 2
        Me.tlpData.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpData.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpData.Controls.Add(Me.lblHeader, 0, 0)
        Me.tlpData.Location = New System.Drawing.Point(0, 0)
        Me.tlpData.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpData.Name = "tlpData"
        Me.tlpData.Padding = New System.Windows.Forms.Padding(5, 5, 5, 10)
        Me.tlpData.RowCount = 1
        Me.tlpData.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpData.Size = New System.Drawing.Size(130, 42)
        Me.tlpData.TabIndex = 0
        '
        'lblHeader
        '
        Me.lblHeader.AutoSize = True
        Me.tlpData.SetColumnSpan(Me.lblHeader, 2)
        Me.lblHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHeader.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.Identifier = Nothing
        Me.lblHeader.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hide
        Me.lblHeader.LicenseType = Renriren.Controls.LicenseManager.LicenseType.ID
        Me.lblHeader.Location = New System.Drawing.Point(8, 5)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.OverrideColor = True
        Me.lblHeader.Padding = New System.Windows.Forms.Padding(3)
        Me.lblHeader.Prefix = Nothing
        Me.lblHeader.Size = New System.Drawing.Size(114, 27)
        Me.lblHeader.Suffix = Nothing
        Me.lblHeader.TabIndex = 1
        Me.lblHeader.Text = "Header"
        '
        'pnlSection
        '
        Me.pnlSection.AutoSize = True
        Me.pnlSection.BackgroundStyle = Renriren.Controls.Panel.PanelBackgroundStyle.Dark
        Me.pnlSection.BorderBottom = True
        Me.pnlSection.BorderLeft = True
        Me.pnlSection.BorderRight = True
        Me.pnlSection.BorderTop = True
        Me.pnlSection.Controls.Add(Me.tlpData)
        Me.pnlSection.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSection.Highlight = False
        Me.pnlSection.Location = New System.Drawing.Point(0, 0)
        Me.pnlSection.Name = "pnlSection"
        Me.pnlSection.Size = New System.Drawing.Size(130, 42)
        Me.pnlSection.TabIndex = 1
        '
        'sumSection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.Controls.Add(Me.pnlSection)
        Me.Name = "sumSection"
        Me.Size = New System.Drawing.Size(130, 42)
        Me.tlpData.ResumeLayout(False)
        Me.tlpData.PerformLayout()
        Me.pnlSection.ResumeLayout(False)
        Me.pnlSection.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tlpData As Renriren.Controls.TableLayoutPanel
    Friend WithEvents lblHeader As Renriren.Controls.Label
    Friend WithEvents pnlSection As Renriren.Controls.Panel
End Class
