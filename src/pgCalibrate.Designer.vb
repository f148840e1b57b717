Partial Class pgCalibrate
	Inherits Renriren.Controls.pgCalibrate

	Protected Friend WithEvents pnlSeparator As Renriren.Controls.Panel
	Protected Friend WithEvents chrtRawAvg As System.Windows.Forms.DataVisualization.Charting.Chart
	Protected Friend WithEvents chrtRaw As System.Windows.Forms.DataVisualization.Charting.Chart
	Protected Friend WithEvents chrtAOut As System.Windows.Forms.DataVisualization.Charting.Chart
	Protected Friend WithEvents chrtGas As System.Windows.Forms.DataVisualization.Charting.Chart
	Protected Friend WithEvents tlpCharts As Renriren.Controls.TableLayoutPanel
	Protected Friend WithEvents lblResolution As Renriren.Controls.Label
	Protected Friend WithEvents nudRes As Renriren.Controls.NumericUpDown
	Protected Friend WithEvents pnlResolution As Renriren.Controls.Panel
	Protected Friend WithEvents lblSecs As Renriren.Controls.Label
	Protected Friend WithEvents nudSecs As Renriren.Controls.NumericUpDown
	Protected Friend WithEvents citTemperature As Renriren.Controls.ChartItem
	Protected Friend WithEvents citMaxGas As Renriren.Controls.ChartItem
	Protected Friend WithEvents citSupplyVoltage As Renriren.Controls.ChartItem
	Protected Friend WithEvents citObscuration As Renriren.Controls.ChartItem
	Protected Friend WithEvents citRawAvg As Renriren.Controls.ChartItem
	Protected Friend WithEvents citRaw As Renriren.Controls.ChartItem
	Protected Friend WithEvents citAOut As Renriren.Controls.ChartItem
	Protected Friend WithEvents citGas As Renriren.Controls.ChartItem
	Protected Friend WithEvents flpVariables As Renriren.Controls.FlowLayoutPanel
	Protected Friend WithEvents tlpOutput As Renriren.Controls.TableLayoutPanel
	Protected Friend WithEvents tpAnalogueOut As Renriren.Controls.TabPage
	Protected Friend WithEvents tpTrim As Renriren.Controls.TabPage
	Protected Friend WithEvents tpSpan As Renriren.Controls.TabPage
	Protected Friend WithEvents tpRamp As Renriren.Controls.TabPage
	Friend WithEvents btnSaveCSV As Renriren.Controls.Button
	Friend WithEvents dlgSave As System.Windows.Forms.SaveFileDialog
	Friend WithEvents chkAlarmLevels As Renriren.Controls.CheckBox
	Protected Friend WithEvents citTemperature2 As Renriren.Controls.ChartItem
	Friend WithEvents flpTime As Renriren.Controls.FlowLayoutPanel
	Protected Friend WithEvents lblSecsUnit As Renriren.Controls.Label
	Protected Friend WithEvents citPellRef As Renriren.Controls.ChartItem
	Protected Friend WithEvents tpRelays As Renriren.Controls.TabPage

#Region " Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim ChartArea10 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
		Dim Series10 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
		Dim Title10 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
		Dim ChartArea11 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
		Dim Series11 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
		Dim Title11 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
		Dim ChartArea12 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
		Dim Series12 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
		Dim Title12 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
		Dim ChartArea9 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
		Dim Series9 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
		Dim Title9 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
		Me.tpAnalogueOut = New Renriren.Controls.TabPage()
		Me.tpTrim = New Renriren.Controls.TabPage()
		Me.tpSpan = New Renriren.Controls.TabPage()
		Me.tpRamp = New Renriren.Controls.TabPage()
		Me.tpRelays = New Renriren.Controls.TabPage()
		Me.tlpOutput = New Renriren.Controls.TableLayoutPanel()
		Me.flpVariables = New Renriren.Controls.FlowLayoutPanel()
		Me.citGas = New Renriren.Controls.ChartItem()
		Me.citAOut = New Renriren.Controls.ChartItem()
		Me.citRaw = New Renriren.Controls.ChartItem()
		Me.citRawAvg = New Renriren.Controls.ChartItem()
		Me.citObscuration = New Renriren.Controls.ChartItem()
		Me.citSupplyVoltage = New Renriren.Controls.ChartItem()
		Me.citMaxGas = New Renriren.Controls.ChartItem()
		Me.citTemperature = New Renriren.Controls.ChartItem()
		Me.citTemperature2 = New Renriren.Controls.ChartItem()
		Me.citPellRef = New Renriren.Controls.ChartItem()
		Me.flpTime = New Renriren.Controls.FlowLayoutPanel()
		Me.lblSecs = New Renriren.Controls.Label()
		Me.nudSecs = New Renriren.Controls.NumericUpDown()
		Me.lblSecsUnit = New Renriren.Controls.Label()
		Me.pnlResolution = New Renriren.Controls.Panel()
		Me.nudRes = New Renriren.Controls.NumericUpDown()
		Me.lblResolution = New Renriren.Controls.Label()
		Me.btnSaveCSV = New Renriren.Controls.Button()
		Me.chkAlarmLevels = New Renriren.Controls.CheckBox()
		Me.tlpCharts = New Renriren.Controls.TableLayoutPanel()
		Me.chrtGas = New System.Windows.Forms.DataVisualization.Charting.Chart()
		Me.chrtAOut = New System.Windows.Forms.DataVisualization.Charting.Chart()
		Me.chrtRaw = New System.Windows.Forms.DataVisualization.Charting.Chart()
		Me.chrtRawAvg = New System.Windows.Forms.DataVisualization.Charting.Chart()
		Me.pnlSeparator = New Renriren.Controls.Panel()
		Me.dlgSave = New System.Windows.Forms.SaveFileDialog()
		Me.pnlHeader.SuspendLayout()
		Me.tcTools.SuspendLayout()
		Me.tlpOutput.SuspendLayout()
		Me.flpVariables.SuspendLayout()
		Me.flpTime.SuspendLayout()
		CType(Me.nudSecs, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.pnlResolution.SuspendLayout()
		CType(Me.nudRes, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.tlpCharts.SuspendLayout()
		CType(Me.chrtGas, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.chrtAOut, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.chrtRaw, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.chrtRawAvg, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'pnlHeader
		'
		Me.pnlHeader.Controls.Add(Me.tlpOutput)
		'
		'tcTools
		'
		Me.tcTools.Controls.Add(Me.tpAnalogueOut)
		Me.tcTools.Controls.Add(Me.tpTrim)
		Me.tcTools.Controls.Add(Me.tpSpan)
		Me.tcTools.Controls.Add(Me.tpRamp)
		Me.tcTools.Controls.Add(Me.tpRelays)
		Me.tcTools.Controls.SetChildIndex(Me.tpRelays, 0)
		Me.tcTools.Controls.SetChildIndex(Me.tpRamp, 0)
		Me.tcTools.Controls.SetChildIndex(Me.tpSpan, 0)
		Me.tcTools.Controls.SetChildIndex(Me.tpTrim, 0)
		Me.tcTools.Controls.SetChildIndex(Me.tpAnalogueOut, 0)
		Me.tcTools.Controls.SetChildIndex(Me.tpBump, 0)
		Me.tcTools.Controls.SetChildIndex(Me.tpCalibrate, 0)
		Me.tcTools.Controls.SetChildIndex(Me.tpZero, 0)
		'
		'tpAnalogueOut
		'
		Me.tpAnalogueOut.BackColor = System.Drawing.Color.WhiteSmoke
		Me.tpAnalogueOut.Identifier = 0
		Me.tpAnalogueOut.Location = New System.Drawing.Point(134, 4)
		Me.tpAnalogueOut.Name = "tpAnalogueOut"
		Me.tpAnalogueOut.Padding = New System.Windows.Forms.Padding(3)
		Me.tpAnalogueOut.Prefix = Nothing
		Me.tpAnalogueOut.Size = New System.Drawing.Size(731, 240)
		Me.tpAnalogueOut.Suffix = Nothing
		Me.tpAnalogueOut.TabIndex = 2
		Me.tpAnalogueOut.Text = "Analogue Output"
		Me.tpAnalogueOut.TxtIdentifier = "AnalogueOutput"
		'
		'tpTrim
		'
		Me.tpTrim.BackColor = System.Drawing.Color.WhiteSmoke
		Me.tpTrim.Identifier = 0
		Me.tpTrim.Location = New System.Drawing.Point(134, 4)
		Me.tpTrim.Name = "tpTrim"
		Me.tpTrim.Padding = New System.Windows.Forms.Padding(3)
		Me.tpTrim.Prefix = Nothing
		Me.tpTrim.Size = New System.Drawing.Size(731, 240)
		Me.tpTrim.Suffix = Nothing
		Me.tpTrim.TabIndex = 3
		Me.tpTrim.Text = "Zero Trim"
		Me.tpTrim.TxtIdentifier = "ZeroTrim"
		'
		'tpSpan
		'
		Me.tpSpan.BackColor = System.Drawing.Color.WhiteSmoke
		Me.tpSpan.Identifier = 0
		Me.tpSpan.Location = New System.Drawing.Point(134, 4)
		Me.tpSpan.Name = "tpSpan"
		Me.tpSpan.Padding = New System.Windows.Forms.Padding(3)
		Me.tpSpan.Prefix = Nothing
		Me.tpSpan.Size = New System.Drawing.Size(731, 240)
		Me.tpSpan.Suffix = Nothing
		Me.tpSpan.TabIndex = 4
		Me.tpSpan.Text = "Span Adjust"
		Me.tpSpan.TxtIdentifier = "SpanAdjust"
		'
		'tpRamp
		'
		Me.tpRamp.BackColor = System.Drawing.Color.WhiteSmoke
		Me.tpRamp.Identifier = 0
		Me.tpRamp.Location = New System.Drawing.Point(134, 4)
		Me.tpRamp.Name = "tpRamp"
		Me.tpRamp.Prefix = Nothing
		Me.tpRamp.Size = New System.Drawing.Size(731, 240)
		Me.tpRamp.Suffix = Nothing
		Me.tpRamp.TabIndex = 5
		Me.tpRamp.Text = "Ramp"
		Me.tpRamp.TxtIdentifier = "Ramp"
		'
		'tpRelays
		'
		Me.tpRelays.BackColor = System.Drawing.Color.WhiteSmoke
		Me.tpRelays.Identifier = 0
		Me.tpRelays.Location = New System.Drawing.Point(134, 4)
		Me.tpRelays.Name = "tpRelays"
		Me.tpRelays.Prefix = Nothing
		Me.tpRelays.Size = New System.Drawing.Size(731, 240)
		Me.tpRelays.Suffix = Nothing
		Me.tpRelays.TabIndex = 6
		Me.tpRelays.Text = "Relay Test"
		Me.tpRelays.TxtIdentifier = "RelayTest"
		'
		'tlpOutput
		'
		Me.tlpOutput.ColumnCount = 1
		Me.tlpOutput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.tlpOutput.Controls.Add(Me.flpVariables, 0, 2)
		Me.tlpOutput.Controls.Add(Me.tlpCharts, 0, 0)
		Me.tlpOutput.Controls.Add(Me.pnlSeparator, 0, 1)
		Me.tlpOutput.Dock = System.Windows.Forms.DockStyle.Fill
		Me.tlpOutput.Location = New System.Drawing.Point(0, 0)
		Me.tlpOutput.Name = "tlpOutput"
		Me.tlpOutput.RowCount = 3
		Me.tlpOutput.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.tlpOutput.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 1.0!))
		Me.tlpOutput.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
		Me.tlpOutput.Size = New System.Drawing.Size(867, 338)
		Me.tlpOutput.TabIndex = 74
		'
		'flpVariables
		'
		Me.flpVariables.AutoScroll = True
		Me.flpVariables.Controls.Add(Me.citGas)
		Me.flpVariables.Controls.Add(Me.citAOut)
		Me.flpVariables.Controls.Add(Me.citRaw)
		Me.flpVariables.Controls.Add(Me.citRawAvg)
		Me.flpVariables.Controls.Add(Me.citObscuration)
		Me.flpVariables.Controls.Add(Me.citSupplyVoltage)
		Me.flpVariables.Controls.Add(Me.citMaxGas)
		Me.flpVariables.Controls.Add(Me.citTemperature)
		Me.flpVariables.Controls.Add(Me.citTemperature2)
		Me.flpVariables.Controls.Add(Me.citPellRef)
		Me.flpVariables.Controls.Add(Me.flpTime)
		Me.flpVariables.Controls.Add(Me.pnlResolution)
		Me.flpVariables.Controls.Add(Me.btnSaveCSV)
		Me.flpVariables.Controls.Add(Me.chkAlarmLevels)
		Me.flpVariables.Dock = System.Windows.Forms.DockStyle.Fill
		Me.flpVariables.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
		Me.flpVariables.Location = New System.Drawing.Point(3, 248)
		Me.flpVariables.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
		Me.flpVariables.Name = "flpVariables"
		Me.flpVariables.Padding = New System.Windows.Forms.Padding(2)
		Me.flpVariables.Size = New System.Drawing.Size(861, 87)
		Me.flpVariables.TabIndex = 0
		'
		'citGas
		'
		Me.citGas.Checked = True
		Me.citGas.Font = New System.Drawing.Font("Segoe UI", 8.0!)
		Me.citGas.ForceActive = True
		Me.citGas.Graphable = True
		Me.citGas.Identifier = "GasReading"
		Me.citGas.Location = New System.Drawing.Point(4, 4)
		Me.citGas.Margin = New System.Windows.Forms.Padding(2)
		Me.citGas.Name = "citGas"
		Me.citGas.Prefix = Nothing
		Me.citGas.Reading = "-"
		Me.citGas.SeriesColour = System.Drawing.Color.Black
		Me.citGas.Size = New System.Drawing.Size(200, 18)
		Me.citGas.Suffix = Nothing
		Me.citGas.TabIndex = 0
		'
		'citAOut
		'
		Me.citAOut.Checked = False
		Me.citAOut.Font = New System.Drawing.Font("Segoe UI", 8.0!)
		Me.citAOut.ForceActive = False
		Me.citAOut.Graphable = True
		Me.citAOut.Identifier = "AnalogueOutput"
		Me.citAOut.Location = New System.Drawing.Point(4, 26)
		Me.citAOut.Margin = New System.Windows.Forms.Padding(2)
		Me.citAOut.Name = "citAOut"
		Me.citAOut.Prefix = Nothing
		Me.citAOut.Reading = "-"
		Me.citAOut.SeriesColour = System.Drawing.Color.Black
		Me.citAOut.Size = New System.Drawing.Size(200, 18)
		Me.citAOut.Suffix = Nothing
		Me.citAOut.TabIndex = 2
		'
		'citRaw
		'
		Me.citRaw.Checked = False
		Me.citRaw.Font = New System.Drawing.Font("Segoe UI", 8.0!)
		Me.citRaw.ForceActive = False
		Me.citRaw.Graphable = True
		Me.citRaw.Identifier = "RawReading"
		Me.citRaw.Location = New System.Drawing.Point(4, 48)
		Me.citRaw.Margin = New System.Windows.Forms.Padding(2)
		Me.citRaw.Name = "citRaw"
		Me.citRaw.Prefix = Nothing
		Me.citRaw.Reading = "-"
		Me.citRaw.SeriesColour = System.Drawing.Color.Black
		Me.citRaw.Size = New System.Drawing.Size(200, 18)
		Me.citRaw.Suffix = Nothing
		Me.citRaw.TabIndex = 1
		'
		'citRawAvg
		'
		Me.citRawAvg.Checked = False
		Me.citRawAvg.Font = New System.Drawing.Font("Segoe UI", 8.0!)
		Me.citRawAvg.ForceActive = False
		Me.citRawAvg.Graphable = True
		Me.citRawAvg.Identifier = "RawReadingAvg"
		Me.citRawAvg.Location = New System.Drawing.Point(208, 4)
		Me.citRawAvg.Margin = New System.Windows.Forms.Padding(2)
		Me.citRawAvg.Name = "citRawAvg"
		Me.citRawAvg.Prefix = Nothing
		Me.citRawAvg.Reading = "-"
		Me.citRawAvg.SeriesColour = System.Drawing.Color.Black
		Me.citRawAvg.Size = New System.Drawing.Size(200, 18)
		Me.citRawAvg.Suffix = Nothing
		Me.citRawAvg.TabIndex = 10
		'
		'citObscuration
		'
		Me.citObscuration.Checked = False
		Me.citObscuration.Font = New System.Drawing.Font("Segoe UI", 8.0!)
		Me.citObscuration.ForceActive = False
		Me.citObscuration.Graphable = False
		Me.citObscuration.Identifier = "Obscuration"
		Me.citObscuration.Location = New System.Drawing.Point(208, 26)
		Me.citObscuration.Margin = New System.Windows.Forms.Padding(2)
		Me.citObscuration.Name = "citObscuration"
		Me.citObscuration.Prefix = Nothing
		Me.citObscuration.Reading = "-"
		Me.citObscuration.SeriesColour = System.Drawing.Color.Black
		Me.citObscuration.Size = New System.Drawing.Size(170, 18)
		Me.citObscuration.Suffix = Nothing
		Me.citObscuration.TabIndex = 3
		'
		'citSupplyVoltage
		'
		Me.citSupplyVoltage.Checked = False
		Me.citSupplyVoltage.Font = New System.Drawing.Font("Segoe UI", 8.0!)
		Me.citSupplyVoltage.ForceActive = False
		Me.citSupplyVoltage.Graphable = False
		Me.citSupplyVoltage.Identifier = "SupplyVoltage"
		Me.citSupplyVoltage.Location = New System.Drawing.Point(208, 48)
		Me.citSupplyVoltage.Margin = New System.Windows.Forms.Padding(2)
		Me.citSupplyVoltage.Name = "citSupplyVoltage"
		Me.citSupplyVoltage.Prefix = Nothing
		Me.citSupplyVoltage.Reading = "-"
		Me.citSupplyVoltage.SeriesColour = System.Drawing.Color.Black
		Me.citSupplyVoltage.Size = New System.Drawing.Size(170, 18)
		Me.citSupplyVoltage.Suffix = Nothing
		Me.citSupplyVoltage.TabIndex = 4
		'
		'citMaxGas
		'
		Me.citMaxGas.Checked = False
		Me.citMaxGas.Font = New System.Drawing.Font("Segoe UI", 8.0!)
		Me.citMaxGas.ForceActive = False
		Me.citMaxGas.Graphable = False
		Me.citMaxGas.Identifier = "MaxGas"
		Me.citMaxGas.Location = New System.Drawing.Point(412, 4)
		Me.citMaxGas.Margin = New System.Windows.Forms.Padding(2)
		Me.citMaxGas.Name = "citMaxGas"
		Me.citMaxGas.Prefix = Nothing
		Me.citMaxGas.Reading = "-"
		Me.citMaxGas.SeriesColour = System.Drawing.Color.Black
		Me.citMaxGas.Size = New System.Drawing.Size(170, 18)
		Me.citMaxGas.Suffix = Nothing
		Me.citMaxGas.TabIndex = 5
		'
		'citTemperature
		'
		Me.citTemperature.Checked = False
		Me.citTemperature.Font = New System.Drawing.Font("Segoe UI", 8.0!)
		Me.citTemperature.ForceActive = False
		Me.citTemperature.Graphable = False
		Me.citTemperature.Identifier = "Temperature"
		Me.citTemperature.Location = New System.Drawing.Point(412, 26)
		Me.citTemperature.Margin = New System.Windows.Forms.Padding(2)
		Me.citTemperature.Name = "citTemperature"
		Me.citTemperature.Prefix = Nothing
		Me.citTemperature.Reading = "-"
		Me.citTemperature.SeriesColour = System.Drawing.Color.Black
		Me.citTemperature.Size = New System.Drawing.Size(200, 18)
		Me.citTemperature.Suffix = Nothing
		Me.citTemperature.TabIndex = 7
		'
		'citTemperature2
		'
		Me.citTemperature2.Checked = False
		Me.citTemperature2.Font = New System.Drawing.Font("Segoe UI", 8.0!)
		Me.citTemperature2.ForceActive = False
		Me.citTemperature2.Graphable = False
		Me.citTemperature2.Identifier = "Temperature"
		Me.citTemperature2.Location = New System.Drawing.Point(412, 48)
		Me.citTemperature2.Margin = New System.Windows.Forms.Padding(2)
		Me.citTemperature2.Name = "citTemperature2"
		Me.citTemperature2.Prefix = Nothing
		Me.citTemperature2.Reading = "-"
		Me.citTemperature2.SeriesColour = System.Drawing.Color.Black
		Me.citTemperature2.Size = New System.Drawing.Size(200, 18)
		Me.citTemperature2.Suffix = Nothing
		Me.citTemperature2.TabIndex = 13
		'
		'citPellRef
		'
		Me.citPellRef.Checked = False
		Me.citPellRef.Font = New System.Drawing.Font("Segoe UI", 8.0!)
		Me.citPellRef.ForceActive = False
		Me.citPellRef.Graphable = False
		Me.citPellRef.Identifier = "PellRef"
		Me.citPellRef.Location = New System.Drawing.Point(616, 4)
		Me.citPellRef.Margin = New System.Windows.Forms.Padding(2)
		Me.citPellRef.Name = "citPellRef"
		Me.citPellRef.Prefix = Nothing
		Me.citPellRef.Reading = "-"
		Me.citPellRef.SeriesColour = System.Drawing.Color.Black
		Me.citPellRef.Size = New System.Drawing.Size(200, 18)
		Me.citPellRef.Suffix = Nothing
		Me.citPellRef.TabIndex = 15
		'
		'flpTime
		'
		Me.flpTime.Controls.Add(Me.lblSecs)
		Me.flpTime.Controls.Add(Me.nudSecs)
		Me.flpTime.Controls.Add(Me.lblSecsUnit)
		Me.flpTime.Location = New System.Drawing.Point(617, 27)
		Me.flpTime.Name = "flpTime"
		Me.flpTime.Size = New System.Drawing.Size(170, 22)
		Me.flpTime.TabIndex = 14
		'
		'lblSecs
		'
		Me.lblSecs.AutoSize = True
		Me.lblSecs.Identifier = "TimeHistory"
		Me.lblSecs.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hidden
		Me.lblSecs.LicenseType = Renriren.Controls.LicenseManager.LicenseType.NotSpecified
		Me.lblSecs.Location = New System.Drawing.Point(4, 3)
		Me.lblSecs.Margin = New System.Windows.Forms.Padding(4, 3, 3, 0)
		Me.lblSecs.Name = "lblSecs"
		Me.lblSecs.OverrideColor = True
		Me.lblSecs.Prefix = Nothing
		Me.lblSecs.Size = New System.Drawing.Size(74, 15)
		Me.lblSecs.Suffix = Nothing
		Me.lblSecs.TabIndex = 0
		Me.lblSecs.Text = "Time History"
		Me.lblSecs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'nudSecs
		'
		Me.nudSecs.BackColor = System.Drawing.Color.WhiteSmoke
		Me.nudSecs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.nudSecs.ForeColor = System.Drawing.Color.Black
		Me.nudSecs.Increment = New Decimal(New Integer() {5, 0, 0, 0})
		Me.nudSecs.InError = False
		Me.nudSecs.IsChanged = False
		Me.nudSecs.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hidden
		Me.nudSecs.LicenseType = Renriren.Controls.LicenseManager.LicenseType.NotSpecified
		Me.nudSecs.Location = New System.Drawing.Point(84, 0)
		Me.nudSecs.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
		Me.nudSecs.Maximum = New Decimal(New Integer() {600, 0, 0, 0})
		Me.nudSecs.Minimum = New Decimal(New Integer() {15, 0, 0, 0})
		Me.nudSecs.Name = "nudSecs"
		Me.nudSecs.Size = New System.Drawing.Size(43, 23)
		Me.nudSecs.TabIndex = 1
		Me.nudSecs.UnitString = ""
		Me.nudSecs.Value = New Decimal(New Integer() {15, 0, 0, 0})
		'
		'lblSecsUnit
		'
		Me.lblSecsUnit.AutoSize = True
		Me.lblSecsUnit.Identifier = "UnitSeconds"
		Me.lblSecsUnit.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hidden
		Me.lblSecsUnit.LicenseType = Renriren.Controls.LicenseManager.LicenseType.NotSpecified
		Me.lblSecsUnit.Location = New System.Drawing.Point(3, 26)
		Me.lblSecsUnit.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
		Me.lblSecsUnit.Name = "lblSecsUnit"
		Me.lblSecsUnit.OverrideColor = True
		Me.lblSecsUnit.Prefix = Nothing
		Me.lblSecsUnit.Size = New System.Drawing.Size(37, 15)
		Me.lblSecsUnit.Suffix = Nothing
		Me.lblSecsUnit.TabIndex = 2
		Me.lblSecsUnit.Text = "sec(s)"
		'
		'pnlResolution
		'
		Me.pnlResolution.BackgroundStyle = Renriren.Controls.Panel.PanelBackgroundStyle.transparent
		Me.pnlResolution.BorderBottom = False
		Me.pnlResolution.BorderLeft = False
		Me.pnlResolution.BorderRight = False
		Me.pnlResolution.BorderTop = False
		Me.pnlResolution.Controls.Add(Me.nudRes)
		Me.pnlResolution.Controls.Add(Me.lblResolution)
		Me.pnlResolution.Highlight = False
		Me.pnlResolution.Location = New System.Drawing.Point(820, 2)
		Me.pnlResolution.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
		Me.pnlResolution.Name = "pnlResolution"
		Me.pnlResolution.Size = New System.Drawing.Size(170, 22)
		Me.pnlResolution.TabIndex = 7
		Me.pnlResolution.Visible = False
		'
		'nudRes
		'
		Me.nudRes.BackColor = System.Drawing.Color.WhiteSmoke
		Me.nudRes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.nudRes.DecimalPlaces = 1
		Me.nudRes.ForeColor = System.Drawing.Color.Black
		Me.nudRes.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
		Me.nudRes.InError = False
		Me.nudRes.IsChanged = False
		Me.nudRes.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hidden
		Me.nudRes.LicenseType = Renriren.Controls.LicenseManager.LicenseType.NotSpecified
		Me.nudRes.Location = New System.Drawing.Point(80, 0)
		Me.nudRes.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
		Me.nudRes.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
		Me.nudRes.Name = "nudRes"
		Me.nudRes.Size = New System.Drawing.Size(43, 23)
		Me.nudRes.TabIndex = 2
		Me.nudRes.UnitString = ""
		Me.nudRes.Value = New Decimal(New Integer() {1, 0, 0, 0})
		'
		'lblResolution
		'
		Me.lblResolution.AutoSize = True
		Me.lblResolution.Identifier = "Resolution"
		Me.lblResolution.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hidden
		Me.lblResolution.LicenseType = Renriren.Controls.LicenseManager.LicenseType.NotSpecified
		Me.lblResolution.Location = New System.Drawing.Point(3, 3)
		Me.lblResolution.Name = "lblResolution"
		Me.lblResolution.OverrideColor = True
		Me.lblResolution.Prefix = Nothing
		Me.lblResolution.Size = New System.Drawing.Size(63, 15)
		Me.lblResolution.Suffix = Nothing
		Me.lblResolution.TabIndex = 0
		Me.lblResolution.Text = "Resolution"
		'
		'btnSaveCSV
		'
		Me.btnSaveCSV.AutosizeWidthOnText = False
		Me.btnSaveCSV.BackColor = System.Drawing.Color.Transparent
		Me.btnSaveCSV.DialogResult = System.Windows.Forms.DialogResult.None
		Me.btnSaveCSV.Flash = False
		Me.btnSaveCSV.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
		Me.btnSaveCSV.Identifier = "ExportToCSV"
		Me.btnSaveCSV.Image = Nothing
		Me.btnSaveCSV.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.DisableControl
		Me.btnSaveCSV.LicenseType = Renriren.Controls.LicenseManager.LicenseType.Engineering
		Me.btnSaveCSV.Location = New System.Drawing.Point(821, 27)
		Me.btnSaveCSV.MenuStyle = False
		Me.btnSaveCSV.MinimumAutosizeWidth = 20
		Me.btnSaveCSV.Name = "btnSaveCSV"
		Me.btnSaveCSV.PadAutosizeWidth = 5
		Me.btnSaveCSV.Prefix = Nothing
		Me.btnSaveCSV.Selected = False
		Me.btnSaveCSV.Size = New System.Drawing.Size(122, 21)
		Me.btnSaveCSV.Suffix = Nothing
		Me.btnSaveCSV.TabIndex = 11
		Me.btnSaveCSV.Text = "Export to CSV"
		Me.btnSaveCSV.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'chkAlarmLevels
		'
		Me.chkAlarmLevels.AutoSize = True
		Me.chkAlarmLevels.Checked = True
		Me.chkAlarmLevels.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkAlarmLevels.Identifier = "ShowAlarmLevels"
		Me.chkAlarmLevels.IsChanged = False
		Me.chkAlarmLevels.LicenseAction = Renriren.Controls.LicenseManager.LicenseAction.Hidden
		Me.chkAlarmLevels.LicenseType = Renriren.Controls.LicenseManager.LicenseType.NotSpecified
		Me.chkAlarmLevels.Location = New System.Drawing.Point(995, 5)
		Me.chkAlarmLevels.Name = "chkAlarmLevels"
		Me.chkAlarmLevels.PartnerLabel = Nothing
		Me.chkAlarmLevels.Prefix = Nothing
		Me.chkAlarmLevels.Size = New System.Drawing.Size(125, 19)
		Me.chkAlarmLevels.Suffix = Nothing
		Me.chkAlarmLevels.TabIndex = 12
		Me.chkAlarmLevels.Text = "Show Alarm Levels"
		Me.chkAlarmLevels.UseVisualStyleBackColor = True
		Me.chkAlarmLevels.WordWrap = False
		'
		'tlpCharts
		'
		Me.tlpCharts.BackColor = System.Drawing.Color.Transparent
		Me.tlpCharts.ColumnCount = 4
		Me.tlpCharts.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
		Me.tlpCharts.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
		Me.tlpCharts.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
		Me.tlpCharts.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
		Me.tlpCharts.Controls.Add(Me.chrtGas, 0, 0)
		Me.tlpCharts.Controls.Add(Me.chrtAOut, 1, 0)
		Me.tlpCharts.Controls.Add(Me.chrtRaw, 2, 0)
		Me.tlpCharts.Controls.Add(Me.chrtRawAvg, 3, 0)
		Me.tlpCharts.Dock = System.Windows.Forms.DockStyle.Fill
		Me.tlpCharts.Location = New System.Drawing.Point(3, 3)
		Me.tlpCharts.Name = "tlpCharts"
		Me.tlpCharts.RowCount = 1
		Me.tlpCharts.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.tlpCharts.Size = New System.Drawing.Size(861, 241)
		Me.tlpCharts.TabIndex = 6
		'
		'chrtGas
		'
		Me.chrtGas.BackColor = System.Drawing.Color.Transparent
		ChartArea10.AxisX.IsLabelAutoFit = False
		ChartArea10.AxisX.LabelAutoFitMaxFontSize = 8
		ChartArea10.AxisX.LabelStyle.Angle = 90
		ChartArea10.AxisX.LabelStyle.Font = New System.Drawing.Font("Segoe UI", 8.0!)
		ChartArea10.AxisX.LabelStyle.Format = "hh:mm:ss"
		ChartArea10.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
		ChartArea10.AxisY.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
		ChartArea10.AxisY.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
		ChartArea10.AxisY.IsLabelAutoFit = False
		ChartArea10.AxisY.LabelStyle.Font = New System.Drawing.Font("Segoe UI", 8.0!)
		ChartArea10.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
		ChartArea10.AxisY.Title = "%LEL"
		ChartArea10.BorderColor = System.Drawing.Color.Transparent
		ChartArea10.Name = "carGas"
		Me.chrtGas.ChartAreas.Add(ChartArea10)
		Me.chrtGas.Dock = System.Windows.Forms.DockStyle.Fill
		Me.chrtGas.Location = New System.Drawing.Point(3, 3)
		Me.chrtGas.Name = "chrtGas"
		Series10.BorderWidth = 2
		Series10.ChartArea = "carGas"
		Series10.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
		Series10.Name = "Reading"
		Series10.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
		Me.chrtGas.Series.Add(Series10)
		Me.chrtGas.Size = New System.Drawing.Size(209, 235)
		Me.chrtGas.TabIndex = 72
		Me.chrtGas.Text = "crtData"
		Title10.Font = New System.Drawing.Font("Segoe UI", 10.0!)
		Title10.Name = "lblGasTitle"
		Title10.Text = "Gas Reading"
		Me.chrtGas.Titles.Add(Title10)
		'
		'chrtAOut
		'
		Me.chrtAOut.BackColor = System.Drawing.Color.Transparent
		ChartArea11.AxisX.IsLabelAutoFit = False
		ChartArea11.AxisX.LabelAutoFitMaxFontSize = 8
		ChartArea11.AxisX.LabelStyle.Angle = 90
		ChartArea11.AxisX.LabelStyle.Font = New System.Drawing.Font("Segoe UI", 8.0!)
		ChartArea11.AxisX.LabelStyle.Format = "hh:mm:ss"
		ChartArea11.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
		ChartArea11.AxisY.Interval = 4.0R
		ChartArea11.AxisY.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
		ChartArea11.AxisY.IsLabelAutoFit = False
		ChartArea11.AxisY.LabelStyle.Font = New System.Drawing.Font("Segoe UI", 8.0!)
		ChartArea11.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
		ChartArea11.AxisY.Title = "mA"
		ChartArea11.BorderColor = System.Drawing.Color.Transparent
		ChartArea11.Name = "carAOut"
		Me.chrtAOut.ChartAreas.Add(ChartArea11)
		Me.chrtAOut.Dock = System.Windows.Forms.DockStyle.Fill
		Me.chrtAOut.Location = New System.Drawing.Point(218, 3)
		Me.chrtAOut.Name = "chrtAOut"
		Series11.BorderWidth = 2
		Series11.ChartArea = "carAOut"
		Series11.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
		Series11.Name = "Reading"
		Series11.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
		Me.chrtAOut.Series.Add(Series11)
		Me.chrtAOut.Size = New System.Drawing.Size(209, 235)
		Me.chrtAOut.TabIndex = 74
		Me.chrtAOut.Text = "crtData"
		Title11.Font = New System.Drawing.Font("Segoe UI", 10.0!)
		Title11.Name = "lblAOutTitle"
		Title11.Text = "Analogue Out"
		Me.chrtAOut.Titles.Add(Title11)
		'
		'chrtRaw
		'
		Me.chrtRaw.BackColor = System.Drawing.Color.Transparent
		ChartArea12.AxisX.IsLabelAutoFit = False
		ChartArea12.AxisX.LabelAutoFitMaxFontSize = 8
		ChartArea12.AxisX.LabelStyle.Angle = 90
		ChartArea12.AxisX.LabelStyle.Font = New System.Drawing.Font("Segoe UI", 8.0!)
		ChartArea12.AxisX.LabelStyle.Format = "hh:mm:ss"
		ChartArea12.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
		ChartArea12.AxisY.IsLabelAutoFit = False
		ChartArea12.AxisY.LabelStyle.Font = New System.Drawing.Font("Segoe UI", 8.0!)
		ChartArea12.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
		ChartArea12.BorderColor = System.Drawing.Color.Transparent
		ChartArea12.Name = "carRaw"
		Me.chrtRaw.ChartAreas.Add(ChartArea12)
		Me.chrtRaw.Dock = System.Windows.Forms.DockStyle.Fill
		Me.chrtRaw.Location = New System.Drawing.Point(433, 3)
		Me.chrtRaw.Name = "chrtRaw"
		Series12.BorderWidth = 2
		Series12.ChartArea = "carRaw"
		Series12.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
		Series12.Name = "Reading"
		Series12.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
		Me.chrtRaw.Series.Add(Series12)
		Me.chrtRaw.Size = New System.Drawing.Size(209, 235)
		Me.chrtRaw.TabIndex = 73
		Me.chrtRaw.Text = "crtData"
		Title12.Font = New System.Drawing.Font("Segoe UI", 10.0!)
		Title12.Name = "lblRawTitle"
		Title12.Text = "Raw Reading"
		Me.chrtRaw.Titles.Add(Title12)
		'
		'chrtRawAvg
		'
		Me.chrtRawAvg.BackColor = System.Drawing.Color.Transparent
		ChartArea9.AxisX.IsLabelAutoFit = False
		ChartArea9.AxisX.LabelAutoFitMaxFontSize = 8
		ChartArea9.AxisX.LabelStyle.Angle = 90
		ChartArea9.AxisX.LabelStyle.Font = New System.Drawing.Font("Segoe UI", 8.0!)
		ChartArea9.AxisX.LabelStyle.Format = "hh:mm:ss"
		ChartArea9.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
		ChartArea9.AxisY.IsLabelAutoFit = False
		ChartArea9.AxisY.LabelStyle.Font = New System.Drawing.Font("Segoe UI", 8.0!)
		ChartArea9.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gainsboro
		ChartArea9.BorderColor = System.Drawing.Color.Transparent
		ChartArea9.Name = "carRaw"
		Me.chrtRawAvg.ChartAreas.Add(ChartArea9)
		Me.chrtRawAvg.Dock = System.Windows.Forms.DockStyle.Fill
		Me.chrtRawAvg.Location = New System.Drawing.Point(648, 3)
		Me.chrtRawAvg.Name = "chrtRawAvg"
		Series9.BorderWidth = 2
		Series9.ChartArea = "carRaw"
		Series9.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.FastLine
		Series9.Name = "Reading"
		Series9.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
		Me.chrtRawAvg.Series.Add(Series9)
		Me.chrtRawAvg.Size = New System.Drawing.Size(210, 235)
		Me.chrtRawAvg.TabIndex = 75
		Me.chrtRawAvg.Text = "crtData"
		Title9.Font = New System.Drawing.Font("Segoe UI", 10.0!)
		Title9.Name = "lblRawTitle"
		Title9.Text = "Raw Reading (Averaged)"
		Me.chrtRawAvg.Titles.Add(Title9)
		'
		'pnlSeparator
		'
		Me.pnlSeparator.BackgroundStyle = Renriren.Controls.Panel.PanelBackgroundStyle.transparent
		Me.pnlSeparator.BorderBottom = False
		Me.pnlSeparator.BorderLeft = False
		Me.pnlSeparator.BorderRight = False
		Me.pnlSeparator.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.pnlSeparator.BorderTop = False
		Me.pnlSeparator.Dock = System.Windows.Forms.DockStyle.Fill
		Me.pnlSeparator.Highlight = False
		Me.pnlSeparator.Location = New System.Drawing.Point(0, 247)
		Me.pnlSeparator.Margin = New System.Windows.Forms.Padding(0)
		Me.pnlSeparator.Name = "pnlSeparator"
		Me.pnlSeparator.Size = New System.Drawing.Size(867, 1)
		Me.pnlSeparator.TabIndex = 7
		'
		'dlgSave
		'
		Me.dlgSave.DefaultExt = "csv"
		Me.dlgSave.Filter = "CSV Files (*.csv)|*.csv"
		'
		'pgCalibrate
		'
		Me.Name = "pgCalibrate"
		Me.pnlHeader.ResumeLayout(False)
		Me.tcTools.ResumeLayout(False)
		Me.tlpOutput.ResumeLayout(False)
		Me.flpVariables.ResumeLayout(False)
		Me.flpVariables.PerformLayout()
		Me.flpTime.ResumeLayout(False)
		Me.flpTime.PerformLayout()
		CType(Me.nudSecs, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnlResolution.ResumeLayout(False)
		Me.pnlResolution.PerformLayout()
		CType(Me.nudRes, System.ComponentModel.ISupportInitialize).EndInit()
		Me.tlpCharts.ResumeLayout(False)
		CType(Me.chrtGas, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.chrtAOut, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.chrtRaw, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.chrtRawAvg, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

#End Region

End Class
