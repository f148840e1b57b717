<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class pgLogIQ
    Inherits Crowcon.Controls.Page

    'Page overrides dispose to clean up the component list.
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
        grpInfo = New Crowcon.Controls.GroupBox()
        tlpMetrics = New Crowcon.Controls.TableLayoutPanel()
        lblTotal = New Crowcon.Controls.Label()
        lblTotalVal = New Crowcon.Controls.Label()
        lblSeek = New Crowcon.Controls.Label()
        lblSeekVal = New Crowcon.Controls.Label()
        lblStatus = New Crowcon.Controls.Label()
        lblStatusVal = New Crowcon.Controls.Label()
        lblProgress = New Crowcon.Controls.Label()
        prgStatus = New Crowcon.Controls.ProgressBar()
        grpSeek = New Crowcon.Controls.GroupBox()
        tlpSeek = New Crowcon.Controls.TableLayoutPanel()
        flpFrom = New Crowcon.Controls.FlowLayoutPanel()
        cmbFrom = New Crowcon.Controls.ComboBox()
        nudFrom = New Crowcon.Controls.NumericUpDown()
        dtpFrom = New Crowcon.Controls.DateTimePicker()
        flpTo = New Crowcon.Controls.FlowLayoutPanel()
        cmbTo = New Crowcon.Controls.ComboBox()
        nudTo = New Crowcon.Controls.NumericUpDown()
        dtpTo = New Crowcon.Controls.DateTimePicker()
        lblTo = New Crowcon.Controls.Label()
        lblFrom = New Crowcon.Controls.Label()
        btnClear = New Crowcon.Controls.Button()
        btnCancel = New Crowcon.Controls.Button()
        btnSeek = New Crowcon.Controls.Button()
        btnRead = New Crowcon.Controls.Button()
        bgwIQLogInit = New System.ComponentModel.BackgroundWorker()
        bgwIQSeek = New System.ComponentModel.BackgroundWorker()
        bgwIQRead = New System.ComponentModel.BackgroundWorker()
        bgwIQCancel = New System.ComponentModel.BackgroundWorker()
        bgwIQClear = New System.ComponentModel.BackgroundWorker()
        tlpButtons = New Crowcon.Controls.TableLayoutPanel()
        grpInfo.SuspendLayout()
        tlpMetrics.SuspendLayout()
        grpSeek.SuspendLayout()
        tlpSeek.SuspendLayout()
        flpFrom.SuspendLayout()
        CType(nudFrom, ComponentModel.ISupportInitialize).BeginInit()
        flpTo.SuspendLayout()
        CType(nudTo, ComponentModel.ISupportInitialize).BeginInit()
        tlpButtons.SuspendLayout()
        SuspendLayout()
        ' 
        ' grpInfo
        ' 
        grpInfo.AutoSize = True
        grpInfo.AutoSizeMode = AutoSizeMode.GrowAndShrink
        grpInfo.Collapsable = False
        grpInfo.Collapsed = False
        grpInfo.Controls.Add(tlpMetrics)
        grpInfo.Dock = DockStyle.Top
        grpInfo.Font = New Font("Segoe UI", 10F)
        grpInfo.Identifier = "LogInfo"
        grpInfo.ListStyle = False
        grpInfo.Location = New Point(0, 0)
        grpInfo.Name = "grpInfo"
        grpInfo.Prefix = Nothing
        grpInfo.Size = New Size(315, 96)
        grpInfo.Suffix = Nothing
        grpInfo.TabIndex = 1
        grpInfo.TabStop = False
        grpInfo.Text = "Log Info"
        ' 
        ' tlpMetrics
        ' 
        tlpMetrics.AutoSize = True
        tlpMetrics.AutoSizeMode = AutoSizeMode.GrowAndShrink
        tlpMetrics.ColumnCount = 2
        tlpMetrics.ColumnStyles.Add(New ColumnStyle())
        tlpMetrics.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        tlpMetrics.Controls.Add(lblTotal, 0, 0)
        tlpMetrics.Controls.Add(lblTotalVal, 1, 0)
        tlpMetrics.Controls.Add(lblSeek, 0, 1)
        tlpMetrics.Controls.Add(lblSeekVal, 1, 1)
        tlpMetrics.Controls.Add(lblStatus, 0, 2)
        tlpMetrics.Controls.Add(lblStatusVal, 1, 2)
        tlpMetrics.Controls.Add(lblProgress, 0, 3)
        tlpMetrics.Controls.Add(prgStatus, 1, 3)
        tlpMetrics.Dock = DockStyle.Fill
        tlpMetrics.Font = New Font("Segoe UI", 8F)
        tlpMetrics.Location = New Point(3, 21)
        tlpMetrics.Name = "tlpMetrics"
        tlpMetrics.RowCount = 5
        tlpMetrics.RowStyles.Add(New RowStyle())
        tlpMetrics.RowStyles.Add(New RowStyle())
        tlpMetrics.RowStyles.Add(New RowStyle())
        tlpMetrics.RowStyles.Add(New RowStyle())
        tlpMetrics.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        tlpMetrics.Size = New Size(309, 72)
        tlpMetrics.TabIndex = 0
        ' 
        ' lblTotal
        ' 
        lblTotal.AutoSize = True
        lblTotal.Dock = DockStyle.Fill
        lblTotal.Identifier = "TotalLogs"
        lblTotal.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.No
        lblTotal.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        lblTotal.Location = New Point(3, 0)
        lblTotal.Name = "lblTotal"
        lblTotal.OverrideColor = True
        lblTotal.Prefix = Nothing
        lblTotal.Size = New Size(71, 13)
        lblTotal.Suffix = Nothing
        lblTotal.TabIndex = 0
        lblTotal.Text = "Total Logs"
        ' 
        ' lblTotalVal
        ' 
        lblTotalVal.AutoSize = True
        lblTotalVal.Dock = DockStyle.Fill
        lblTotalVal.Identifier = Nothing
        lblTotalVal.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.No
        lblTotalVal.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        lblTotalVal.Location = New Point(80, 0)
        lblTotalVal.Name = "lblTotalVal"
        lblTotalVal.OverrideColor = True
        lblTotalVal.Prefix = Nothing
        lblTotalVal.Size = New Size(226, 13)
        lblTotalVal.Suffix = Nothing
        lblTotalVal.TabIndex = 1
        lblTotalVal.Text = "0"
        ' 
        ' lblSeek
        ' 
        lblSeek.AutoSize = True
        lblSeek.Dock = DockStyle.Fill
        lblSeek.Identifier = "LogsInSeek"
        lblSeek.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.No
        lblSeek.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        lblSeek.Location = New Point(3, 13)
        lblSeek.Name = "lblSeek"
        lblSeek.OverrideColor = True
        lblSeek.Prefix = Nothing
        lblSeek.Size = New Size(71, 13)
        lblSeek.Suffix = Nothing
        lblSeek.TabIndex = 2
        lblSeek.Text = "Logs in Seek"
        ' 
        ' lblSeekVal
        ' 
        lblSeekVal.AutoSize = True
        lblSeekVal.Dock = DockStyle.Fill
        lblSeekVal.Identifier = Nothing
        lblSeekVal.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.No
        lblSeekVal.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        lblSeekVal.Location = New Point(80, 13)
        lblSeekVal.Name = "lblSeekVal"
        lblSeekVal.OverrideColor = True
        lblSeekVal.Prefix = Nothing
        lblSeekVal.Size = New Size(226, 13)
        lblSeekVal.Suffix = Nothing
        lblSeekVal.TabIndex = 3
        lblSeekVal.Text = "0"
        ' 
        ' lblStatus
        ' 
        lblStatus.AutoSize = True
        lblStatus.Dock = DockStyle.Fill
        lblStatus.Identifier = "Status"
        lblStatus.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.No
        lblStatus.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        lblStatus.Location = New Point(3, 26)
        lblStatus.Name = "lblStatus"
        lblStatus.OverrideColor = True
        lblStatus.Prefix = Nothing
        lblStatus.Size = New Size(71, 13)
        lblStatus.Suffix = Nothing
        lblStatus.TabIndex = 4
        lblStatus.Text = "Status"
        ' 
        ' lblStatusVal
        ' 
        lblStatusVal.AutoSize = True
        lblStatusVal.Dock = DockStyle.Fill
        lblStatusVal.Identifier = "Idle"
        lblStatusVal.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.No
        lblStatusVal.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        lblStatusVal.Location = New Point(80, 26)
        lblStatusVal.Name = "lblStatusVal"
        lblStatusVal.OverrideColor = True
        lblStatusVal.Prefix = Nothing
        lblStatusVal.Size = New Size(226, 13)
        lblStatusVal.Suffix = Nothing
        lblStatusVal.TabIndex = 5
        lblStatusVal.Text = "Idle"
        ' 
        ' lblProgress
        ' 
        lblProgress.AutoSize = True
        lblProgress.Dock = DockStyle.Fill
        lblProgress.Identifier = "Progress"
        lblProgress.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.No
        lblProgress.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        lblProgress.Location = New Point(3, 39)
        lblProgress.Name = "lblProgress"
        lblProgress.OverrideColor = True
        lblProgress.Prefix = Nothing
        lblProgress.Size = New Size(71, 13)
        lblProgress.Suffix = Nothing
        lblProgress.TabIndex = 6
        lblProgress.Text = "Progress"
        ' 
        ' prgStatus
        ' 
        prgStatus.BackColor = Color.Transparent
        prgStatus.Dock = DockStyle.Fill
        prgStatus.HasBorder = False
        prgStatus.Identifier = Nothing
        prgStatus.Location = New Point(80, 39)
        prgStatus.Margin = New Padding(3, 0, 3, 0)
        prgStatus.Max = 100
        prgStatus.Mode = Crowcon.Controls.ProgressBar.ProgressBarMode.Determinate
        prgStatus.Name = "prgStatus"
        prgStatus.Prefix = Nothing
        prgStatus.Size = New Size(226, 13)
        prgStatus.Suffix = Nothing
        prgStatus.TabIndex = 7
        prgStatus.Value = 0
        ' 
        ' grpSeek
        ' 
        grpSeek.AutoSize = True
        grpSeek.AutoSizeMode = AutoSizeMode.GrowAndShrink
        grpSeek.Collapsable = False
        grpSeek.Collapsed = False
        grpSeek.Controls.Add(tlpSeek)
        grpSeek.Dock = DockStyle.Top
        grpSeek.Font = New Font("Segoe UI", 10F)
        grpSeek.Identifier = "SeekControl"
        grpSeek.ListStyle = False
        grpSeek.Location = New Point(0, 96)
        grpSeek.Name = "grpSeek"
        grpSeek.Prefix = Nothing
        grpSeek.Size = New Size(315, 84)
        grpSeek.Suffix = Nothing
        grpSeek.TabIndex = 0
        grpSeek.TabStop = False
        grpSeek.Text = "Seek Control"
        ' 
        ' tlpSeek
        ' 
        tlpSeek.AutoSize = True
        tlpSeek.AutoSizeMode = AutoSizeMode.GrowAndShrink
        tlpSeek.BackColor = Color.Transparent
        tlpSeek.ColumnCount = 2
        tlpSeek.ColumnStyles.Add(New ColumnStyle())
        tlpSeek.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        tlpSeek.Controls.Add(flpFrom, 1, 0)
        tlpSeek.Controls.Add(flpTo, 1, 1)
        tlpSeek.Controls.Add(lblTo, 0, 0)
        tlpSeek.Controls.Add(lblFrom, 0, 1)
        tlpSeek.Dock = DockStyle.Fill
        tlpSeek.Font = New Font("Segoe UI", 8F)
        tlpSeek.Location = New Point(3, 21)
        tlpSeek.Name = "tlpSeek"
        tlpSeek.RowCount = 2
        tlpSeek.RowStyles.Add(New RowStyle(SizeType.Absolute, 30F))
        tlpSeek.RowStyles.Add(New RowStyle(SizeType.Absolute, 30F))
        tlpSeek.RowStyles.Add(New RowStyle(SizeType.Absolute, 20F))
        tlpSeek.Size = New Size(309, 60)
        tlpSeek.TabIndex = 0
        ' 
        ' flpFrom
        ' 
        flpFrom.AutoSize = True
        flpFrom.AutoSizeMode = AutoSizeMode.GrowAndShrink
        flpFrom.Controls.Add(cmbFrom)
        flpFrom.Controls.Add(nudFrom)
        flpFrom.Controls.Add(dtpFrom)
        flpFrom.Dock = DockStyle.Fill
        flpFrom.Location = New Point(39, 0)
        flpFrom.Margin = New Padding(0)
        flpFrom.Name = "flpFrom"
        flpFrom.Size = New Size(270, 30)
        flpFrom.TabIndex = 2
        ' 
        ' cmbFrom
        ' 
        cmbFrom.DrawMode = DrawMode.OwnerDrawFixed
        cmbFrom.DropDownStyle = ComboBoxStyle.DropDownList
        cmbFrom.FormattingEnabled = True
        cmbFrom.IsChanged = False
        cmbFrom.Items.AddRange(New Object() {"Start of Log", "Date", "Power-Ons Ago"})
        cmbFrom.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.No
        cmbFrom.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        cmbFrom.Location = New Point(3, 3)
        cmbFrom.Name = "cmbFrom"
        cmbFrom.Size = New Size(113, 23)
        cmbFrom.TabIndex = 2
        cmbFrom.TextInputIsAllowed = False
        ' 
        ' nudFrom
        ' 
        nudFrom.BackColor = Color.WhiteSmoke
        nudFrom.BorderStyle = BorderStyle.FixedSingle
        nudFrom.ForeColor = Color.Black
        nudFrom.IsChanged = False
        nudFrom.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.No
        nudFrom.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        nudFrom.Location = New Point(122, 3)
        nudFrom.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        nudFrom.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        nudFrom.Name = "nudFrom"
        nudFrom.Size = New Size(42, 22)
        nudFrom.TabIndex = 4
        nudFrom.Value = New Decimal(New Integer() {1, 0, 0, 0})
        ' 
        ' dtpFrom
        ' 
        dtpFrom.IsChanged = False
        dtpFrom.IsReadOnly = False
        dtpFrom.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.No
        dtpFrom.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        dtpFrom.Location = New Point(3, 32)
        dtpFrom.MaxDate = New Date(2038, 1, 19, 3, 14, 7, 0)
        dtpFrom.MinDate = New Date(1970, 1, 1, 0, 0, 0, 0)
        dtpFrom.Name = "dtpFrom"
        dtpFrom.Size = New Size(120, 22)
        dtpFrom.TabIndex = 6
        ' 
        ' flpTo
        ' 
        flpTo.AutoSize = True
        flpTo.AutoSizeMode = AutoSizeMode.GrowAndShrink
        flpTo.Controls.Add(cmbTo)
        flpTo.Controls.Add(nudTo)
        flpTo.Controls.Add(dtpTo)
        flpTo.Dock = DockStyle.Fill
        flpTo.Location = New Point(39, 30)
        flpTo.Margin = New Padding(0)
        flpTo.Name = "flpTo"
        flpTo.Size = New Size(270, 30)
        flpTo.TabIndex = 3
        ' 
        ' cmbTo
        ' 
        cmbTo.DrawMode = DrawMode.OwnerDrawFixed
        cmbTo.DropDownStyle = ComboBoxStyle.DropDownList
        cmbTo.FormattingEnabled = True
        cmbTo.IsChanged = False
        cmbTo.Items.AddRange(New Object() {"End Of Log", "Date", "Power-Ons Ago"})
        cmbTo.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.No
        cmbTo.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        cmbTo.Location = New Point(3, 3)
        cmbTo.Name = "cmbTo"
        cmbTo.Size = New Size(113, 23)
        cmbTo.TabIndex = 3
        cmbTo.TextInputIsAllowed = False
        ' 
        ' nudTo
        ' 
        nudTo.BackColor = Color.WhiteSmoke
        nudTo.BorderStyle = BorderStyle.FixedSingle
        nudTo.ForeColor = Color.Black
        nudTo.IsChanged = False
        nudTo.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.No
        nudTo.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        nudTo.Location = New Point(122, 3)
        nudTo.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        nudTo.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        nudTo.Name = "nudTo"
        nudTo.Size = New Size(42, 22)
        nudTo.TabIndex = 5
        nudTo.Value = New Decimal(New Integer() {1, 0, 0, 0})
        ' 
        ' dtpTo
        ' 
        dtpTo.IsChanged = False
        dtpTo.IsReadOnly = False
        dtpTo.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.No
        dtpTo.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        dtpTo.Location = New Point(3, 32)
        dtpTo.MaxDate = New Date(2038, 1, 19, 3, 14, 7, 0)
        dtpTo.MinDate = New Date(1970, 1, 1, 0, 0, 0, 0)
        dtpTo.Name = "dtpTo"
        dtpTo.Size = New Size(120, 22)
        dtpTo.TabIndex = 7
        ' 
        ' lblTo
        ' 
        lblTo.AutoSize = True
        lblTo.Dock = DockStyle.Fill
        lblTo.Identifier = "From"
        lblTo.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.No
        lblTo.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        lblTo.Location = New Point(3, 0)
        lblTo.Name = "lblTo"
        lblTo.OverrideColor = True
        lblTo.Prefix = Nothing
        lblTo.Size = New Size(33, 30)
        lblTo.Suffix = Nothing
        lblTo.TabIndex = 1
        lblTo.Text = "To"
        lblTo.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' lblFrom
        ' 
        lblFrom.AutoSize = True
        lblFrom.Dock = DockStyle.Fill
        lblFrom.Identifier = "To"
        lblFrom.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.No
        lblFrom.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        lblFrom.Location = New Point(3, 30)
        lblFrom.Name = "lblFrom"
        lblFrom.OverrideColor = True
        lblFrom.Prefix = Nothing
        lblFrom.Size = New Size(33, 30)
        lblFrom.Suffix = Nothing
        lblFrom.TabIndex = 0
        lblFrom.Text = "From"
        lblFrom.TextAlign = ContentAlignment.MiddleRight
        ' 
        ' btnClear
        ' 
        btnClear.Anchor = AnchorStyles.Left
        btnClear.AutosizeWidthOnText = False
        btnClear.BackColor = Color.Transparent
        btnClear.DialogResult = DialogResult.None
        btnClear.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Pixel)
        btnClear.Identifier = "Clear"
        btnClear.Image = Nothing
        btnClear.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.Yes
        btnClear.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.Renriren
        btnClear.Location = New Point(237, 3)
        btnClear.MenuStyle = False
        btnClear.MinimumAutosizeWidth = 20
        btnClear.Name = "btnClear"
        btnClear.PadAutosizeWidth = 5
        btnClear.Prefix = Nothing
        btnClear.Selected = False
        btnClear.Size = New Size(75, 23)
        btnClear.Suffix = Nothing
        btnClear.TabIndex = 7
        btnClear.Text = "Clear"
        btnClear.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' btnCancel
        ' 
        btnCancel.Anchor = AnchorStyles.Right
        btnCancel.AutosizeWidthOnText = False
        btnCancel.BackColor = Color.Transparent
        btnCancel.DialogResult = DialogResult.None
        btnCancel.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Pixel)
        btnCancel.Identifier = "Cancel"
        btnCancel.Image = Nothing
        btnCancel.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.No
        btnCancel.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        btnCancel.Location = New Point(159, 3)
        btnCancel.MenuStyle = False
        btnCancel.MinimumAutosizeWidth = 20
        btnCancel.Name = "btnCancel"
        btnCancel.PadAutosizeWidth = 5
        btnCancel.Prefix = Nothing
        btnCancel.Selected = False
        btnCancel.Size = New Size(72, 23)
        btnCancel.Suffix = Nothing
        btnCancel.TabIndex = 6
        btnCancel.Text = "Cancel"
        btnCancel.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' btnSeek
        ' 
        btnSeek.Anchor = AnchorStyles.Right
        btnSeek.AutosizeWidthOnText = False
        btnSeek.BackColor = Color.Transparent
        btnSeek.DialogResult = DialogResult.None
        btnSeek.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Pixel)
        btnSeek.Identifier = "Seek"
        btnSeek.Image = Nothing
        btnSeek.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.No
        btnSeek.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        btnSeek.Location = New Point(3, 3)
        btnSeek.MenuStyle = False
        btnSeek.MinimumAutosizeWidth = 20
        btnSeek.Name = "btnSeek"
        btnSeek.PadAutosizeWidth = 5
        btnSeek.Prefix = Nothing
        btnSeek.Selected = False
        btnSeek.Size = New Size(72, 23)
        btnSeek.Suffix = Nothing
        btnSeek.TabIndex = 4
        btnSeek.Text = "Seek"
        btnSeek.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' btnRead
        ' 
        btnRead.Anchor = AnchorStyles.Left
        btnRead.AutosizeWidthOnText = False
        btnRead.BackColor = Color.Transparent
        btnRead.DialogResult = DialogResult.None
        btnRead.Font = New Font("Segoe UI", 12F, FontStyle.Regular, GraphicsUnit.Pixel)
        btnRead.Identifier = "Read"
        btnRead.Image = Nothing
        btnRead.LicenseAction = Crowcon.Controls.LicenseManager.LicenseAction.No
        btnRead.LicenseType = Crowcon.Controls.LicenseManager.LicenseType.None
        btnRead.Location = New Point(81, 3)
        btnRead.MenuStyle = False
        btnRead.MinimumAutosizeWidth = 20
        btnRead.Name = "btnRead"
        btnRead.PadAutosizeWidth = 5
        btnRead.Prefix = Nothing
        btnRead.Selected = False
        btnRead.Size = New Size(72, 23)
        btnRead.Suffix = Nothing
        btnRead.TabIndex = 5
        btnRead.Text = "Read"
        btnRead.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' tlpButtons
        ' 
        tlpButtons.AutoSize = True
        tlpButtons.AutoSizeMode = AutoSizeMode.GrowAndShrink
        tlpButtons.ColumnCount = 4
        tlpButtons.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 25F))
        tlpButtons.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 25F))
        tlpButtons.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 25F))
        tlpButtons.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 25F))
        tlpButtons.Controls.Add(btnSeek, 0, 0)
        tlpButtons.Controls.Add(btnRead, 1, 0)
        tlpButtons.Controls.Add(btnCancel, 2, 0)
        tlpButtons.Controls.Add(btnClear, 3, 0)
        tlpButtons.Dock = DockStyle.Top
        tlpButtons.Location = New Point(0, 180)
        tlpButtons.Name = "tlpButtons"
        tlpButtons.RowCount = 1
        tlpButtons.RowStyles.Add(New RowStyle())
        tlpButtons.Size = New Size(315, 29)
        tlpButtons.TabIndex = 3
        ' 
        ' pgLogIQ
        ' 
        AutoScaleMode = AutoScaleMode.None
        Controls.Add(tlpButtons)
        Controls.Add(grpSeek)
        Controls.Add(grpInfo)
        Font = New Font("Segoe UI", 8F)
        Name = "pgLogIQ"
        Size = New Size(315, 498)
        grpInfo.ResumeLayout(False)
        grpInfo.PerformLayout()
        tlpMetrics.ResumeLayout(False)
        tlpMetrics.PerformLayout()
        grpSeek.ResumeLayout(False)
        grpSeek.PerformLayout()
        tlpSeek.ResumeLayout(False)
        tlpSeek.PerformLayout()
        flpFrom.ResumeLayout(False)
        CType(nudFrom, ComponentModel.ISupportInitialize).EndInit()
        flpTo.ResumeLayout(False)
        CType(nudTo, ComponentModel.ISupportInitialize).EndInit()
        tlpButtons.ResumeLayout(False)
        ResumeLayout(False)
        PerformLayout()
    End Sub
    Friend WithEvents grpSeek As Crowcon.Controls.GroupBox
    Friend WithEvents grpInfo As Crowcon.Controls.GroupBox
    Friend WithEvents tlpMetrics As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents tlpSeek As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents flpTo As Crowcon.Controls.FlowLayoutPanel
    Friend WithEvents cmbTo As Crowcon.Controls.ComboBox
    Friend WithEvents nudTo As Crowcon.Controls.NumericUpDown
    Friend WithEvents dtpTo As Crowcon.Controls.DateTimePicker
    Friend WithEvents flpFrom As Crowcon.Controls.FlowLayoutPanel
    Friend WithEvents cmbFrom As Crowcon.Controls.ComboBox
    Friend WithEvents nudFrom As Crowcon.Controls.NumericUpDown
    Friend WithEvents dtpFrom As Crowcon.Controls.DateTimePicker
    Friend WithEvents lblTo As Crowcon.Controls.Label
    Friend WithEvents lblFrom As Crowcon.Controls.Label
    Friend WithEvents lblTotal As Crowcon.Controls.Label
    Friend WithEvents lblTotalVal As Crowcon.Controls.Label
    Friend WithEvents lblSeek As Crowcon.Controls.Label
    Friend WithEvents lblSeekVal As Crowcon.Controls.Label
    Friend WithEvents btnSeek As Crowcon.Controls.Button
    Friend WithEvents btnRead As Crowcon.Controls.Button
    Friend WithEvents lblStatus As Crowcon.Controls.Label
    Friend WithEvents lblStatusVal As Crowcon.Controls.Label
    Friend WithEvents lblProgress As Crowcon.Controls.Label
    Friend WithEvents prgStatus As Crowcon.Controls.ProgressBar
    Friend WithEvents btnCancel As Crowcon.Controls.Button
    Friend WithEvents bgwIQLogInit As ComponentModel.BackgroundWorker
    Friend WithEvents bgwIQSeek As ComponentModel.BackgroundWorker
    Friend WithEvents bgwIQRead As ComponentModel.BackgroundWorker
    Friend WithEvents bgwIQCancel As ComponentModel.BackgroundWorker
    Friend WithEvents btnClear As Crowcon.Controls.Button
    Friend WithEvents bgwIQClear As ComponentModel.BackgroundWorker
    Friend WithEvents tlpButtons As Crowcon.Controls.TableLayoutPanel
End Class
