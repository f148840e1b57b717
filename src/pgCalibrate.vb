' Builds a step-by-step tool wizard on a tab page for each device feature the device supports, and
' plots four live charts: gas reading, analogue output, raw reading and averaged raw reading. Init
' runs the per-feature builders, then the base Init, then chart styling and saved settings, while
' bInit stops the settings handlers from writing back the values being loaded. Each Worker
' completion adds one timestamped point to every chart and rescales the Y axes. tmrScroll slides
' the shared X window kept in xMin/xMax, and GetMinMaxValue reads that window to decide which
' points set the scale.
Option Explicit On

Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting
Imports Renriren.Device
Imports Renriren.Controls
Imports System.IO
Imports System.ComponentModel
Imports System.Drawing

Public Class pgCalibrate

#Region "Private Definitions"

	''' <summary>
	''' Declared WithEvents so IQ_SensorChangedEvent is handled. Init assigns it only for IQ devices
	''' and sets it to Nothing otherwise, which also unhooks the handler.
	''' </summary>
	Private WithEvents IQ As IQ
	''' <summary>
	''' While this is True, the handlers that save chart settings return early. It starts True, so
	''' events raised before the first Init finishes are ignored as well.
	''' </summary>
	Private Property bInit As Boolean = True

	''' <summary>
	''' The visible X window as OLE Automation dates in days, written by tmrScroll_Tick. Before the
	''' first tick both values are 0, so GetMinMaxValue skips every point with a positive date.
	''' </summary>
	Private Property xMin As Double
	Private Property xMax As Double
#End Region

#Region "Public Container Instances"
	Protected AOutContainer As Renriren.Controls.ToolContainer
	Protected RampContainer As Renriren.Controls.ToolContainer
	Protected TrimContainer As Renriren.Controls.ToolContainer
	Protected SpanContainer As Renriren.Controls.ToolContainer
	Protected RelayContainer As Renriren.Controls.ToolContainer
#End Region

	Public Sub New()
		InitializeComponent()
	End Sub

#Region "Private Properties/Methods"

	''' <summary>
	''' Uses 1-based numbering. InitGraphs, tmrScroll_Tick, ResizeAxisExtents, InitMinMaxValue and
	''' NormaliseMinMax all loop or switch on the same 1 to 4 mapping, and any other index returns
	''' Nothing.
	''' </summary>
	Private ReadOnly Property Chart(idx As Integer) As DataVisualization.Charting.Chart
		Get
			Select Case idx
				Case 1 : Return chrtGas
				Case 2 : Return chrtAOut
				Case 3 : Return chrtRaw
				Case 4 : Return chrtRawAvg
			End Select
			Return Nothing
		End Get
	End Property
#End Region

#Region "IPage Implementation"
	Public Overrides Sub Init()

		If Device.SupportsFeature(FeatureType.ZeroMenu) Then
			InitZero()
		End If


		If Device.SupportsFeature(FeatureType.Calibrate) Then
			InitCalibrate()
		End If

		If Device.SupportsFeature(FeatureType.Bump) Then
			InitBump()
		End If

		If Device.SupportsFeature(FeatureType.AnalogueOutput) Then
			InitAnalogueOutput()
		End If

		If Device.SupportsFeature(FeatureType.TrimZero) Then
			InitZeroTrim()
		End If

		If Device.SupportsFeature(FeatureType.TrimSpan) Then
			InitSpanAdjust()
		End If

		If Device.SupportsFeature(FeatureType.Ramp) Then
			InitRamp()
		End If

		If Device.SupportsFeature(FeatureType.Relays) Then
			InitRelayTest()
		End If

		' Set here so that InitVariables, run below, can load settings into the chart items and
		' numeric boxes without their change handlers saving them again. It is cleared at the end.
		bInit = True

		citObscuration.Visible = False
		' The maximum reading is shown only when the device reports a positive maximum.
		citMaxGas.Visible = Device.Operational.MaxValue > 0

		Select Case Device.Type
			Case DeviceType.IQ
				' The cast is sound because Device.Type is IQ. Assigning the WithEvents field
				' attaches the sensor-change handler.
				IQ = DirectCast(Device, IQ)
				With IQ
					Select Case CType(.IQIdentification.SensorType, IQ.SENSOR_TECH)
						Case IQ.SENSOR_TECH.SmartIR, IQ.SENSOR_TECH.OptoReflective_AutoFocus
							citObscuration.Visible = True ' only SmartIR and opto-reflective sensors use obscuration
					End Select
				End With
				chkAlarmLevels.Visible = True
			Case Else
				' Alarm levels are read only from IQ configuration, so the box is hidden and
				' unchecked. Unchecking it raises CheckedChanged, which clears any existing alarm
				' lines.
				IQ = Nothing
				chkAlarmLevels.Visible = False
				chkAlarmLevels.Checked = False
		End Select

		MyBase.Init()

		InitGraphs()
		InitVariables()

		bInit = False
	End Sub

	Public Overrides Sub InitStrings()
		chrtGas.ChartAreas.First.AxisY.Title = Device.Unit
		chrtGas.Titles.First.Text = LoadStr("GasReading")
		chrtAOut.Titles.First.Text = LoadStr("AnalogueOutput")
		chrtRaw.Titles.First.Text = LoadStr("RawReading")
		chrtRawAvg.Titles.First.Text = LoadStr("RawReadingAvg")

		' Interval 4 fits the 0–24 mA default range from InitMinMaxValue, giving gridlines at 0, 4
		' … 24. Millivolts use steps of 10 over 0–100.
		If Device.AOutUnit = AOutUnit.mA Then
			chrtAOut.ChartAreas.First.AxisY.Title = LoadStr("UnitMilliamps")
			chrtAOut.ChartAreas.First.AxisY.Interval = 4.0
		Else
			chrtAOut.ChartAreas.First.AxisY.Title = LoadStr("UnitMillivolts")
			chrtAOut.ChartAreas.First.AxisY.Interval = 10.0
		End If
		MyBase.InitStrings()
	End Sub

	Public Overrides Sub InitLicensing()
		MyBase.InitLicensing()
		tcTools.SetPageVisible(tpCalibrate, Device.SupportsFeature(FeatureType.Calibrate))
		tcTools.SetPageVisible(tpZero, Device.SupportsFeature(FeatureType.ZeroMenu))
		tcTools.SetPageVisible(tpBump, Device.SupportsFeature(FeatureType.Bump))
		' This tab needs two conditions: a licence of Managers or higher and device support for
		' the feature.
		tcTools.SetPageVisible(tpAnalogueOut, LicenseManager.Type >= LicenseManager.LicenseType.Managers And Device.SupportsFeature(FeatureType.AnalogueOutput))
		tcTools.SetPageVisible(tpSpan, Device.SupportsFeature(FeatureType.TrimSpan))
		tcTools.SetPageVisible(tpTrim, Device.SupportsFeature(FeatureType.TrimZero))
		tcTools.SetPageVisible(tpRamp, Device.SupportsFeature(FeatureType.Ramp))
		tcTools.SetPageVisible(tpRelays, Device.SupportsFeature(FeatureType.Relays))
		citPellRef.Visible = LicenseManager.Type = LicenseManager.LicenseType.PID
	End Sub

	''' <summary>
	''' Identifiers are assigned before InitLicensing shows or hides the pages.
	''' </summary>
	Public Overrides Sub InitTools()
		tpZero.Identifier = 1
		tpCalibrate.Identifier = 2
		tpBump.Identifier = 3
		tpAnalogueOut.Identifier = 4
		tpSpan.Identifier = 5
		tpTrim.Identifier = 6
		tpRamp.Identifier = 7
		tpRelays.Identifier = 8
		InitLicensing()

		citTemperature2.Visible = Device.Type = DeviceType.IQ
		citTemperature.Suffix = If(Device.Type = DeviceType.IQ, " (" & LoadStr("Main") & ")", "")
		citTemperature2.Suffix = If(Device.Type = DeviceType.IQ, " (" & LoadStr("Sensor") & ")", "")
		citTemperature.LoadString()
		citTemperature2.LoadString()

		' With no tab pages, the tool tabs are hidden and the header takes all but 20 pixels.
		' Otherwise the header leaves room for tcTools plus a 30-pixel margin.
		If tcTools.TabPages.Count = 0 Then
			tcTools.Visible = False
			pnlHeader.Height = Height - 20
		Else
			tcTools.Visible = True
			pnlHeader.Height = Height - 30 - tcTools.Height
		End If
	End Sub

	Private Sub InitZero()
		' Each builder hands ToolContainer the page, the feature, the tab control and its ordered
		' page list.
		Dim pageList = New List(Of ToolPage)

		'Create control objects
		pageList.Add(New ToolStart("Zero"))
		pageList.Add(New ZeroSetup())
		pageList.Add(New ToolPageStabilise())
		pageList.Add(New ToolPageProg("ZeroPerforming"))
		pageList.Add(New ZeroComplete())

		ZeroContainer = New ToolContainer(Me, FeatureType.ZeroMenu, tcTools, tpZero, pageList, Nothing)
	End Sub

	Private Sub InitCalibrate()
		Dim pageList = New List(Of ToolPage)

		'Create control objects
		pageList.Add(New ToolStart("Cal"))
		pageList.Add(New CalibrateGas)
		pageList.Add(New CalibrateSetup())
		pageList.Add(New ToolPageStabilise)
		pageList.Add(New ToolPageProg("CalPerforming"))
		pageList.Add(New CalibrateComplete())

		CaliContainer = New ToolContainer(Me, FeatureType.Calibrate, tcTools, tpCalibrate, pageList, Nothing)
	End Sub

	Private Sub InitBump()
		Dim pageList = New List(Of ToolPage)

		'Create control objects
		pageList.Add(New ToolStart("BumpTest"))
		pageList.Add(New BumpSetup())
		pageList.Add(New BumpStarting())
		pageList.Add(New BumpRunning())
		pageList.Add(New BumpComplete())

		BumpContainer = New ToolContainer(Me, FeatureType.BumpTest, tcTools, tpBump, pageList, Nothing)
	End Sub

	Private Sub InitAnalogueOutput()

		Dim pageList = New List(Of ToolPage)

		pageList.Add(New ToolStart("AOut"))
		pageList.Add(New AOutSetup)

		pageList.Add(New ToolPageNud("AOutZeroInfo"))
		pageList.Add(New ToolPageNud("AOutCalInfo"))

		pageList.Add(New ToolPageComplete("AOutComplete"))

		AOutContainer = New ToolContainer(Me, FeatureType.AnalogueOutputCal, tcTools, tpAnalogueOut, pageList, Nothing)

	End Sub


	Private Sub InitZeroTrim()
		Dim pageList = New List(Of ToolPage)
		pageList.Add(New ToolStart("Trim"))
		pageList.Add(New ToolPageJog("TrimControlInfo"))

		TrimContainer = New ToolContainer(Me, FeatureType.TrimZero, tcTools, tpTrim, pageList, Nothing)
	End Sub

	Private Sub InitSpanAdjust()
		Dim pageList = New List(Of ToolPage)
		pageList.Add(New ToolStart("Span"))
		pageList.Add(New ToolPageJog("SpanControlInfo"))

		SpanContainer = New ToolContainer(Me, FeatureType.TrimSpan, tcTools, tpSpan, pageList, Nothing)
	End Sub

	Private Sub InitRamp()
		Dim pageList = New List(Of ToolPage)
		pageList.Add(New ToolStart("Ramp"))
		pageList.Add(New RampControl())


		RampContainer = New ToolContainer(Me, FeatureType.Ramp, tcTools, tpRamp, pageList, Nothing)
	End Sub

	Private Sub InitRelayTest()
		Dim pageList = New List(Of ToolPage)
		pageList.Add(New ToolStart("Relay"))
		pageList.Add(New RelayControl())

		RelayContainer = New ToolContainer(Me, FeatureType.Relays, tcTools, tpRelays, pageList, Nothing)
	End Sub

	''' <summary>
	''' Themes all four charts, then seeds them, draws the alarm lines and forces a Y rescale, so
	''' the axes have default ranges before any reading arrives.
	''' </summary>
	Private Sub InitGraphs()

		Dim foreColour As Color = ActiveColourTheme.ForeGround
		Dim borderColour As Color = ActiveColourTheme.Border
		Dim chartBackColour = If(ActiveColourTheme.IsDark, Color.Black, Color.White)
		For idx As Integer = 1 To 4

			'Colors for charts
			Chart(idx).Titles.Item(0).ForeColor = foreColour
			Chart(idx).Series.Item(0).LabelForeColor = foreColour
			With Chart(idx).ChartAreas.Item(0)
				.BackColor = chartBackColour
				'formatting AxisX, AxisY
				For Each axis In .Axes
					axis.LineColor = foreColour
					axis.TitleForeColor = foreColour
					axis.LabelStyle.ForeColor = foreColour
					axis.MajorGrid.LineColor = borderColour
				Next
			End With
		Next

		AddEmptyPoints()
		AddAlarmLevels()
		ResizeAxisExtents(True)
	End Sub

	Private Sub chkAlarmLevels_CheckedChanged(sender As Object, e As EventArgs) Handles chkAlarmLevels.CheckedChanged
		' The guard is needed because AddAlarmLevels reads Device.Type.
		If Device IsNot Nothing Then
			AddAlarmLevels()
		End If
	End Sub

	''' <summary>
	''' Each series gets exactly one empty point per call, so the four series keep equal point
	''' counts and matching indices, which PerformCSVWrite relies on. GetMinMaxValue skips empty
	''' points, so the seed does not affect scaling.
	''' </summary>
	Private Sub AddEmptyPoints()

		Dim emptyVar As DataVisualization.Charting.DataPoint

		' Seed the Charts with empty points.
		For i = 1 To 4
			emptyVar = New DataVisualization.Charting.DataPoint
			emptyVar.IsEmpty = True
			emptyVar.XValue = Date.Now.ToOADate
			Chart(i).Series.Item(0).Points.Add(emptyVar)
		Next
	End Sub

	Private Sub AddAlarmLevels()
		Dim chartGas = chrtGas
		' All annotations are cleared first, so repeated calls never stack duplicate lines. A
		' threshold of 0 draws nothing, and non-IQ devices leave both thresholds at 0.
		chartGas.Annotations.Clear()

		If chkAlarmLevels.Checked AndAlso chartGas.ChartAreas.Count <> 0 Then
			Dim area = chartGas.ChartAreas(0)

			Dim level As Single = 0
			Dim levelHigh As Single = 0

			Select Case Device.Type
				Case DeviceType.IQ
					With DirectCast(Device, IQ)
						level = .IQConfiguration.Alarm1OnThreshold
						levelHigh = .IQConfiguration.Alarm2OnThreshold
					End With
			End Select

			If level <> 0 Then
				AddAlarmAnnotation(level, LoadStr("Alarm") & " 1", area)
			End If
			If levelHigh <> 0 Then
				AddAlarmAnnotation(levelHigh, LoadStr("Alarm") & " 2", area)
			End If
		End If
	End Sub

	''' <summary>
	''' Draws a 2-pixel horizontal line at Y = level on the area's axes. It extends across the whole
	''' X range and is clipped to the chart area.
	''' </summary>
	Private Sub AddAlarmAnnotation(level As Single, tooltip As String, area As DataVisualization.Charting.ChartArea)
		Dim line = New DataVisualization.Charting.HorizontalLineAnnotation

		line.AxisX = area.AxisX
		line.AxisY = area.AxisY
		line.ClipToChartArea = area.Name
		line.IsInfinitive = True
		line.Visible = True
		line.LineColor = ActiveColourTheme.ErrorText
		line.Width = 2.0
		line.Y = level
		line.AnchorY = level
		line.ToolTip = tooltip

		chrtGas.Annotations.Add(line)
	End Sub

	Private Sub InitVariables()

		' On IQ2 the analogue output item is hidden and later forced unchecked, so its chart
		' column never appears.
		citAOut.Visible = Not Device.Type = DeviceType.IQ2
		chrtAOut.Visible = Not Device.Type = DeviceType.IQ2

		' Load settings
		citGas.Checked = AppSettings.ChartGasReading
		citAOut.Checked = AppSettings.ChartAOutReading And Not Device.Type = DeviceType.IQ2
		citRaw.Checked = AppSettings.ChartRawReading
		citRawAvg.Checked = AppSettings.ChartRawAvgReading

		' Set colours
		citGas.SeriesColour = AppSettings.ChartGasColour
		citAOut.SeriesColour = AppSettings.ChartAOutColour
		citRaw.SeriesColour = AppSettings.ChartRawColour
		citRawAvg.SeriesColour = AppSettings.ChartRawAvgColour

		chrtGas.Series.Item(0).Color = citGas.SeriesColour
		chrtAOut.Series.Item(0).Color = citAOut.SeriesColour
		chrtRaw.Series.Item(0).Color = citRaw.SeriesColour
		chrtRawAvg.Series.Item(0).Color = citRawAvg.SeriesColour

		' Work out which chart columns are shown. The gas chart (column 0) always is: its item is ForceActive.
		Dim columns As New List(Of Integer)
		columns.Add(0)
		If citAOut.Checked Then
			columns.Add(1)
		End If
		If citRaw.Checked Then
			columns.Add(2)
		End If
		If citRawAvg.Checked Then
			columns.Add(3)
		End If

		chrtAOut.Visible = citAOut.Checked
		chrtRaw.Visible = citRaw.Checked
		chrtRawAvg.Visible = citRawAvg.Checked

		' History
		nudSecs.Text = AppSettings.ChartHistory

		' Resolution
		nudRes.Text = AppSettings.ChartResolution / 10
		For i = 0 To 3
			tlpCharts.ColumnStyles(i).SizeType = SizeType.Percent
			If columns.Contains(i) Then
				tlpCharts.ColumnStyles(i).Width = 100 / columns.Count
			Else
				tlpCharts.ColumnStyles(i).Width = 0
			End If
		Next

		tmrChart.Interval = AppSettings.ChartResolution * 100
	End Sub

	''' <summary>
	''' Example: with ChartHistory 60, the window runs from now minus 60 s to now plus 1 s. The same
	''' window is applied to all four charts and stored for GetMinMaxValue.
	''' </summary>
	Private Overloads Sub tmrScroll_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrScroll.Tick
		Dim xMin = Date.Now
		xMin = xMin.AddSeconds(-AppSettings.ChartHistory)
		Me.xMin = xMin.ToOADate
		Dim xMax = Date.Now
		xMax = xMax.AddSeconds(1.0)
		Me.xMax = xMax.ToOADate
		For idx As Integer = 1 To 4
			Chart(idx).ChartAreas(0).AxisX.Minimum = Me.xMin
			Chart(idx).ChartAreas(0).AxisX.Maximum = Me.xMax
		Next
	End Sub
#End Region

#Region "Device.Operational Readings Retrieved"

	Private Overloads Sub Worker_RunWorkerCompleted(sender As System.Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles Worker.RunWorkerCompleted
		' Results that arrive after another device has become active are dropped.
		If Device IsNot AppGlobalsModule.ActiveDevice Then
			Return
		End If
		If Device Is Nothing Then Throw New NullReferenceException("Cannot update the graph with no device.")
		If Device.Operational Is Nothing Then Throw New NullReferenceException("Cannot update the graph with no operational data.")

		' On failure nothing is plotted. The handler waits for bgwAreYouThere to go idle, pumping
		' messages meanwhile, and then restarts it.
		If e.Error IsNot Nothing OrElse CBool(e.Result) = False Then
			AppGlobalsModule.OutMsg("Failed retrieving output values.", False)

			While (bgwAreYouThere.IsBusy = True)
				Application.DoEvents()
			End While

			bgwAreYouThere.RunWorkerAsync()
			Return

		End If

		' One timestamp is shared by all four series, so a reading lands at the same X and the
		' same index in each.
		Dim val As Double = Date.Now.ToOADate
		' Device.Operational updated
		Try
			' IQ devices with a Managers or higher licence plot the unsuppressed value, while the
			' gas readout below still shows Operational.Value.
			If Device.Type = DeviceType.IQ And CInt(LicenseManager.Type) >= LicenseManager.LicenseType.Managers Then
				chrtGas.Series.Item(0).Points.AddXY(val, DirectCast(Device, IQ).IQOperational.ValueNoSuppression)
			Else
				chrtGas.Series.Item(0).Points.AddXY(val, Device.Operational.Value)
			End If

			chrtAOut.Series.Item(0).Points.AddXY(val, Device.Operational.AnalogueOutputFeedback)
			chrtRaw.Series.Item(0).Points.AddXY(val, Device.Operational.RawGas)
			chrtRawAvg.Series.Item(0).Points.AddXY(val, Device.Operational.RawGasAvg)


		Catch ex As Exception
			Console.WriteLine(ex.Message)
		End Try

		' Readouts are refreshed even if adding chart points threw above.
		citGas.Reading = Device.Operational.Value.ToString("F") & " " & Device.Unit
		If Device.AOutUnit = AOutUnit.mA Then
			citAOut.Reading = Device.Operational.AnalogueOutputFeedback.ToString("F") & " " & LoadStr("UnitMilliamps")
		Else
			citAOut.Reading = Device.Operational.AnalogueOutputFeedback.ToString("F") & " " & LoadStr("UnitMillivolts")
		End If
		citRaw.Reading = Device.Operational.RawGas.ToString
		citRawAvg.Reading = Device.Operational.RawGasAvg.ToString
		citObscuration.Reading = Device.Operational.Obscuration.ToString("F") & " " & LoadStr("UnitPercent")
		citSupplyVoltage.Reading = Device.Operational.SupplyVoltage.ToString("F") & " " & LoadStr("UnitVolts")
		citMaxGas.Reading = Device.Operational.MaxValue.ToString("F") & " " & Device.Unit
		If (Device.Type = DeviceType.IQ) Then
			citPellRef.Reading = DirectCast(Device, IQ).IQOperational.PellRef.ToString() & " mV"
		End If
		citTemperature.Reading = GetTemperatureString(Device.Operational.Temperature)
		If Device.Type = DeviceType.IQ Then
			citTemperature2.Reading = GetTemperatureString(DirectCast(Device, IQ).IQOperational.TemperatureSensor)
		End If

		' Not forced, so a chart's Y axis changes only when it has a non-empty point inside the
		' current X window.
		ResizeAxisExtents()
	End Sub

	''' <summary>
	''' For each chart, this sets defaults, widens them by the visible points, rounds them and
	''' applies the result. With force, charts that have no visible points still get their defaults.
	''' </summary>
	Private Sub ResizeAxisExtents(Optional force As Boolean = False)

		Dim yMin As Double
		Dim yMax As Double
		For idx As Integer = 1 To 4

			Try
				If Chart(idx) Is Nothing Then Continue For
				If Chart(idx).Series Is Nothing Then Continue For
			Catch ex As NullReferenceException
				Continue For
			End Try

			InitMinMaxValue(idx, yMin, yMax)

			Dim inXScroll = GetMinMaxValue(Chart(idx).Series.Item(0).Points, yMin, yMax)

			NormaliseMinMax(idx, yMin, yMax)

			If inXScroll Or force Then
				Try
					Chart(idx).ChartAreas(0).AxisY.Maximum = yMax
					Chart(idx).ChartAreas(0).AxisY.Minimum = yMin
				Catch ex As Exception
					Console.WriteLine(ex.Message)
				End Try
			End If
		Next
	End Sub

	Private Sub InitMinMaxValue(idx As Integer, ByRef yMin As Double, ByRef yMax As Double)
		Select Case idx
			Case 1 'Gas reading
				yMin = 0
				yMax = 10
			Case 2 'AOut reading
				yMin = 0
				If Device.AOutUnit = AOutUnit.mA Then yMax = 24 Else yMax = 100
			Case 3, 4 'Raw reading
				' Raw charts start inverted at 65535 and 0, so the first visible point sets both
				' bounds. NormaliseMinMax treats these exact values as meaning no data.
				yMin = 65535
				yMax = 0
		End Select
	End Sub

	''' <summary>
	''' Only non-empty points inside [xMin, xMax] count, and they can only widen the range passed
	''' in. The return value tells whether any point counted.
	''' </summary>
	Private Function GetMinMaxValue(points As DataVisualization.Charting.DataPointCollection, ByRef yMin As Double, ByRef yMax As Double) As Boolean

		Dim inXScroll = False
		For Each pnt In points
			If pnt.XValue < xMin Then Continue For
			If pnt.XValue > xMax Then Continue For
			If pnt.IsEmpty Then Continue For

			inXScroll = True
			Dim yVal = pnt.YValues(0)
			If yVal > yMax Then yMax = yVal
			If yVal < yMin Then yMin = yVal
		Next
		Return inXScroll
	End Function

	Private Sub NormaliseMinMax(idx As Integer, ByRef yMin As Double, ByRef yMax As Double)
		' A raw chart with no data becomes 0–10000 here, then 10010 and -10 after the rounding
		' below.
		If yMin = 65535 Then yMin = 0
		If yMax = 0 Then yMax = 10000
		Select Case idx
			Case 1 'Gas reading
				' The ceiling is raised to the alarm thresholds so their lines stay in view.
				' Example: readings up to 12 with Alarm2 at 50 give yMax 50, which rounds to 60.
				If chkAlarmLevels.Checked Then

					Dim level As Single = 0
					Dim levelHigh As Single = 0

					Select Case Device.Type
						Case DeviceType.IQ
							With DirectCast(Device, IQ)
								level = .IQConfiguration.Alarm1OnThreshold
								levelHigh = .IQConfiguration.Alarm2OnThreshold
							End With
					End Select

					If yMax < level Then
						yMax = level
					End If

					If yMax < levelHigh Then
						yMax = levelHigh
					End If
				End If
				' This always moves up to the next multiple of 10, even from an exact one. 37.2
				' becomes 40, and 40 becomes 50.
				Dim tens = yMax Mod 10
				yMax = yMax + (10 - tens)

				' Negative minimums go down past the next multiple of 10. For -3, Mod gives -3, so
				' -3 - 7 = -10. For -13 the result is -20. Non-negative minimums clamp to 0.
				If yMin < 0 Then
					Dim negTens = yMin Mod 10
					yMin = yMin - (10 + negTens)
				Else
					yMin = 0
				End If
			Case 3, 4 'raw readings can be negative, so the minimum is extended too
				Dim tens = yMax Mod 10
				yMax = yMax + (10 - tens)
				' Example: 503 Mod 10 is 3, so 503 - 13 = 490. 500 becomes 490 too. The analogue
				' output chart (idx 2) gets no rounding.
				Dim negTens = yMin Mod 10
				yMin = yMin - (10 + negTens)

		End Select
	End Sub

	''' <summary>
	''' Saves the toggled item's setting, then reruns InitVariables to rebuild the visible columns
	''' from the saved settings.
	''' </summary>
	Public Sub CIT_CheckedChanged(sender As System.Object, e As ChartItem.CheckedChangedEventArgs) Handles citGas.CheckedChanged, citAOut.CheckedChanged, citRaw.CheckedChanged, citRawAvg.CheckedChanged
		' Skip saving events if I know we are creating this control. Assume it is a special case.
		If AppSettings Is Nothing Then Exit Sub
		If bInit Then Exit Sub

		Select Case True
			Case sender Is citGas
				AppSettings.ChartGasReading = e.Checked
			Case sender Is citAOut
				AppSettings.ChartAOutReading = e.Checked
			Case sender Is citRaw
				AppSettings.ChartRawReading = e.Checked
			Case sender Is citRawAvg
				AppSettings.ChartRawAvgReading = e.Checked
		End Select

		InitVariables()
	End Sub


	''' <summary>
	''' Saves the new colour, then reruns InitVariables, which reloads the colours from settings
	''' into the items and chart series.
	''' </summary>
	Public Sub CIT_ColourChanged(sender As System.Object, e As ChartItem.ColourChangedEventArgs) Handles citGas.ColourChanged, citAOut.ColourChanged, citRaw.ColourChanged, citRawAvg.ColourChanged
		' Skip saving events if I know we are creating this control. Assume it is a special case.
		If AppSettings Is Nothing Then Exit Sub
		If bInit Then Exit Sub

		Select Case True
			Case sender Is citGas
				AppSettings.ChartGasColour = e.Color
			Case sender Is citAOut
				AppSettings.ChartAOutColour = e.Color
			Case sender Is citRaw
				AppSettings.ChartRawColour = e.Color
			Case sender Is citRawAvg
				AppSettings.ChartRawAvgColour = e.Color
		End Select

		InitVariables()
	End Sub

	Private Sub nudRes_ValueChanged(sender As Object, e As EventArgs) Handles nudRes.ValueChanged
		If AppSettings Is Nothing Then Exit Sub
		If bInit Then Exit Sub

		' In 10th seconds for increased resolution.
		AppSettings.ChartResolution = nudRes.Value * 10
		tmrChart.Interval = AppSettings.ChartResolution * 100
	End Sub

	Private Sub nudSecs_ValueChanged(sender As Object, e As EventArgs) Handles nudSecs.ValueChanged
		If AppSettings Is Nothing Then Exit Sub
		If bInit Then Exit Sub

		' The next tmrScroll tick uses the new history length to set the window start.
		AppSettings.ChartHistory = CInt(nudSecs.Value)

		InitVariables()
	End Sub

	Private Sub btnSaveCSV_Click(sender As Object, e As EventArgs) Handles btnSaveCSV.Click
		Dim fname = ""
		Dim bError As Boolean = False
		' Prompts again after every failed write until a write succeeds or the user cancels the
		' dialog. The file is overwritten, not appended.
		Do
			If dlgSave.ShowDialog() <> DialogResult.OK Then
				Return
			End If
			fname = dlgSave.FileName
			bError = False
			Try
				Using strm As New StreamWriter(fname, False)
					PerformCSVWrite(strm)
				End Using
			Catch ex As Exception
				RenrirenMessageBox("Cannot write to file, check that is isn't already open.", "Error", MessageBoxButtons.OK, My.Resources.ic_warning_amber_18dp, False, "")
				bError = True
			End Try
		Loop While bError = True
	End Sub

	''' <summary>
	''' Writes a quoted header row with no trailing comma. Then one row per gas point, reading the
	''' other three series at the same index, which assumes they hold the same number of points.
	''' Times use DateTime's default formatting.
	''' </summary>
	Private Sub PerformCSVWrite(stream As StreamWriter)
		Dim headings As New List(Of String)

		' Prepare heading
		headings.Add("Time")
		headings.Add("Gas Reading")
		headings.Add("Analogue Output")
		headings.Add("Raw Reading")
		headings.Add("Raw Reading (Avg)")
		Dim idx = 0
		For Each s In headings
			stream.Write("""" & s & """")
			If headings.Count - 1 <> idx Then
				stream.Write(",")
			End If
			idx = idx + 1
		Next
		stream.Write(Environment.NewLine)

		idx = 0
		For i = 0 To chrtGas.Series(0).Points.Count - 1
			Dim vPt = chrtGas.Series(0).Points.Item(i)
			Dim dt = DateTime.FromOADate(vPt.XValue)

			stream.Write(Chr(34) & dt.ToString & Chr(34) & "," & Chr(34) & vPt.YValues(0).ToString & Chr(34) & "," & Chr(34))
			stream.Write(chrtAOut.Series(0).Points.Item(i).YValues(0).ToString & Chr(34) & "," & Chr(34))
			stream.Write(chrtRaw.Series(0).Points.Item(i).YValues(0).ToString & Chr(34) & "," & Chr(34))
			stream.Write(chrtRawAvg.Series(0).Points.Item(i).YValues(0).ToString & Chr(34) & Environment.NewLine)
		Next

		stream.Flush()

	End Sub

#End Region

#Region "EventHandlers"
	''' <summary>
	''' Lets Init be marshalled to the UI thread through Invoke.
	''' </summary>
	Private Delegate Sub InitInvoke()

	''' <summary>
	''' A sensor change reruns the whole Init. It is skipped while the tab control holds its change
	''' lock, and Invoke runs it synchronously on the UI thread when the event comes from another
	''' thread.
	''' </summary>
	Private Sub IQ_SensorChangedEvent() Handles IQ.SensorChangedEvent
		If tcTools.TabChangeLock Then Exit Sub

		If InvokeRequired Then
			Invoke(New InitInvoke(AddressOf Init))
		Else
			Init()
		End If
	End Sub
#End Region


End Class
