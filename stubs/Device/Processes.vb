' Stand-in for the outside device library (Renriren.Device): the features a detector supports and its
' process states (zero, calibration, bump test, analogue output calibration, trims, ramp, relay tests).
' A zero, calibration or bump steps through its states over a few seconds and computes its result from
' the simulated reading; the state is kept with the simulated unit.
Namespace Renriren.Device

    ''' <summary>Features and processes; the files name some twice (BUMP/Bump, BUMPTEST/BumpTest are one name).</summary>
    <Flags>
    Public Enum FeatureType As Long
        None = 0
        ZeroMenu = 1L << 0
        ZeroFieldMode = 1L << 1
        ZeroProdMode = 1L << 2
        ZeroProdModeQuick = 1L << 3
        ZeroComplete_24_1 = 1L << 4
        Calibrate = 1L << 5
        CalPerformField = 1L << 6
        CalPerformProd = 1L << 7
        CalPerformProdQuick = 1L << 8
        InhibitAO = 1L << 9
        CrossCalGasSelection = 1L << 10
        PPM = 1L << 11
        IOLatch = 1L << 12
        Bump = 1L << 13
        BumpTest = 1L << 14
        BUMPTEST_SMART = 1L << 15
        SmartBump = 1L << 16
        AnalogueOutput = 1L << 17
        AnalogueOutputCal = 1L << 18
        AOutCal = 1L << 19
        Calibration = 1L << 20
        TrimZero = 1L << 21
        TrimSpan = 1L << 22
        Ramp = 1L << 23
        Diagnostics = 1L << 24
        Relays = 1L << 25
        CalibrationRelay = 1L << 26
        FaultRelay = 1L << 27
        Configuration = 1L << 28
        Identification = 1L << 29
    End Enum

    ''' <summary>How a forced (ramped) value drives the unit: not at all, the output only, or the alarms too.</summary>
    Public Enum ProcessMode
        None
        Linear
        WithAlarmValues
    End Enum

    ''' <summary>A zero, calibration or bump running on a simulated unit.</summary>
    Friend Class SimProcess
        Public Feature As FeatureType
        Public Started As Double
        ''' <summary>How long states 1, 2, 3... last, in seconds.</summary>
        Public Durations As Double()
        Public State As UShort
        Public Progress As Integer
        Public Result As Integer
        Public Done As Boolean
    End Class

    Partial Public MustInherit Class Device

        ''' <summary>The tools and options of each kind of unit.</summary>
        Protected Overridable ReadOnly Property Features As FeatureType
            Get
                Select Case Type
                    Case DeviceType.IQ
                        ' A main board without a sensor has no gas to zero, calibrate or bump.
                        If SubDevice(Of IQSensor)() Is Nothing Then Return FeatureType.AnalogueOutput Or FeatureType.Ramp Or FeatureType.Relays
                        Return FeatureType.ZeroMenu Or FeatureType.ZeroComplete_24_1 Or FeatureType.Calibrate Or FeatureType.CalPerformProdQuick Or
                            FeatureType.Bump Or FeatureType.AnalogueOutput Or FeatureType.Ramp Or FeatureType.Relays
                    Case DeviceType.IQSensor
                        Return FeatureType.ZeroMenu Or FeatureType.Calibrate
                    Case DeviceType.IRxx
                        Return FeatureType.ZeroMenu Or FeatureType.Calibrate Or FeatureType.AnalogueOutput Or FeatureType.TrimZero Or
                            FeatureType.TrimSpan Or FeatureType.Ramp Or FeatureType.Relays
                End Select
                Return FeatureType.None
            End Get
        End Property

        ''' <summary>The tool a process or setting belongs to.</summary>
        Protected Shared Function ToolOf(ft As FeatureType) As FeatureType
            Select Case ft
                Case FeatureType.ZeroFieldMode, FeatureType.ZeroProdMode, FeatureType.ZeroProdModeQuick
                    Return FeatureType.ZeroMenu
                Case FeatureType.CalPerformField, FeatureType.CalPerformProd, FeatureType.InhibitAO, FeatureType.CrossCalGasSelection, FeatureType.PPM, FeatureType.IOLatch
                    Return FeatureType.Calibrate
                Case FeatureType.BumpTest, FeatureType.BUMPTEST_SMART, FeatureType.SmartBump
                    Return FeatureType.Bump
                Case FeatureType.AnalogueOutputCal, FeatureType.AOutCal, FeatureType.Calibration
                    Return FeatureType.AnalogueOutput
                Case FeatureType.Diagnostics
                    Return FeatureType.Ramp
                Case FeatureType.CalibrationRelay, FeatureType.FaultRelay
                    Return FeatureType.Relays
            End Select
            Return ft
        End Function

        Public Function SupportsFeature(ft As FeatureType) As Boolean
            Dim tool As FeatureType = ToolOf(ft)
            Return tool <> FeatureType.None AndAlso (Features And tool) = tool
        End Function

        ''' <summary>Progress (0-100) through the state last read by GetProcessState.</summary>
        Public Property StateTimeout As Integer

        Private ReadOnly Property Process As SimProcess
            Get
                Return TryCast(GetValue("Process"), SimProcess)
            End Get
        End Property

        ''' <summary>Sets a process state or setting; False when the unit does not answer, lacks the feature or is busy.</summary>
        Public Function SetProcessState(ft As FeatureType, state As UShort) As Boolean
            If Not IsConnected OrElse Not SupportsFeature(ft) Then Return False
            Select Case ft
                Case FeatureType.ZeroFieldMode, FeatureType.ZeroProdMode, FeatureType.ZeroProdModeQuick,
                     FeatureType.CalPerformField, FeatureType.CalPerformProd, FeatureType.CalPerformProdQuick,
                     FeatureType.BumpTest, FeatureType.BUMPTEST_SMART
                    If state = 1 Then Return StartProcess(ft)
                    StopProcess(ft)
                Case FeatureType.Bump, FeatureType.IOLatch
                    ' Latches the unit's I/O for the process; releasing the latch also ends an output inhibit.
                    SetValue("IOLatch", CInt(state))
                    If state = 0 Then SetValue("InhibitAO", 0)
                Case FeatureType.InhibitAO
                    SetValue("InhibitAO", CInt(state))
                Case FeatureType.CrossCalGasSelection
                    SetValue("CrossCalGas", CInt(state))
                Case FeatureType.AOutCal
                    SetValue("AOutMode", CInt(state))
                Case FeatureType.Calibration
                    If state <> 0 AndAlso Busy() Then Return False
                    SetValue("AOCalState", If(state = 0, 0, 1))
                Case FeatureType.Diagnostics
                    If state <> ProcessMode.None AndAlso Busy() Then Return False
                    SetValue("RampMode", CInt(state))
                Case FeatureType.CalibrationRelay, FeatureType.FaultRelay
                    SetValue(ft.ToString(), CInt(state))
                Case Else
                    Return False
            End Select
            Return True
        End Function

        ''' <summary>The state of process ft: 1 and 2 while it runs (3 while a bump purges), then its result code.</summary>
        Public Function GetProcessState(ft As FeatureType) As UShort
            If ft = FeatureType.Calibration Then Return CUShort(Num("AOCalState", 0))
            Dim p As SimProcess = Process
            If p Is Nothing OrElse p.Feature <> ft Then Return 0
            SyncLock p
                Advance(p)
                StateTimeout = p.Progress
                Return p.State
            End SyncLock
        End Function

        Public Function SetProcessValue(ft As FeatureType, value As Single) As Boolean
            If Not IsConnected OrElse Not SupportsFeature(ft) Then Return False
            Select Case ft
                Case FeatureType.PPM
                    SetValue("CalLevel", CDbl(value))
                Case FeatureType.Diagnostics
                    If Num("RampMode", ProcessMode.None) = ProcessMode.None Then Return False
                    SetValue("RampValue", CDbl(value))
                Case FeatureType.Calibration
                    Return AdjustOutput(value)
                Case FeatureType.TrimZero
                    ' Each step moves the reading by 0.1 % of the range.
                    ZeroCounts -= value * FullScaleCounts / 1000
                Case FeatureType.TrimSpan
                    SpanGain *= 1 + 0.005 * value
                Case Else
                    Return False
            End Select
            Return True
        End Function

        ''' <summary>A bump test's result (IQ.BUMP_RESULT) or the forced ramp value.</summary>
        Public Function GetProcessValue(ft As FeatureType) As Integer
            If ft = FeatureType.Diagnostics Then Return CInt(Num("RampValue", 0))
            Dim p As SimProcess = Process
            If p Is Nothing OrElse p.Feature <> ft Then Return 0
            SyncLock p
                Advance(p)
                Return p.Result
            End SyncLock
        End Function

        ''' <summary>True while a zero, calibration or bump is under way.</summary>
        Private Function Busy() As Boolean
            Dim p As SimProcess = Process
            If p Is Nothing Then Return False
            SyncLock p
                Advance(p)
                Return Not p.Done
            End SyncLock
        End Function

        Private Function StartProcess(ft As FeatureType) As Boolean
            If Busy() OrElse Num("RampMode", ProcessMode.None) <> ProcessMode.None OrElse Num("AOCalState", 0) <> 0 Then Return False
            Dim p As New SimProcess With {.Feature = ft, .Started = SimSeconds}
            Select Case ft
                Case FeatureType.ZeroProdModeQuick : p.Durations = {0.25, 0.75}
                Case FeatureType.ZeroFieldMode, FeatureType.ZeroProdMode : p.Durations = {0.5, 0.75}
                Case FeatureType.BumpTest, FeatureType.BUMPTEST_SMART
                    p.Durations = {0.5, 0.75, 0.5}
                    ApplyGas(Num("BumpGasLevel", Range / 2))
                Case Else
                    ' Calibration: the gas applied is the level entered, or the chosen cross-cal gas's level.
                    p.Durations = {1.0, 0.5}
                    ApplyGas(CalGasLevel())
            End Select
            SetValue("IOLatch", 1)
            SetValue("Process", p)
            Return True
        End Function

        Private Sub StopProcess(ft As FeatureType)
            Dim p As SimProcess = Process
            If p Is Nothing OrElse p.Feature <> ft Then Return
            SyncLock p
                If Not p.Done Then ApplyGas(0)
                p.Done = True
                p.State = 0
            End SyncLock
        End Sub

        Private Function CalGasLevel() As Double
            Dim cross As Integer = CInt(Num("CrossCalGas", 0))
            If cross = 0 Then Return Num("CalLevel", 0)
            Dim s As IQSensor = If(TryCast(Me, IQSensor), TryCast(Me, IQ)?.IQSensor)
            If s Is Nothing Then Return 0
            Dim c As IQSensor.CharacterisationData = s.IQSensorCharacterisation
            c.ReadFromDevice()
            Return If(cross = 1, c.CrossCalLevel1, c.CrossCalLevel2)
        End Function

        ''' <summary>Moves p on by the time passed; the result is computed as the last timed state ends.</summary>
        Private Sub Advance(p As SimProcess)
            If p.Done Then Return
            Dim elapsed As Double = SimSeconds - p.Started
            For i As Integer = 0 To p.Durations.Length - 1
                If elapsed < p.Durations(i) Then
                    p.State = CUShort(i + 1)
                    p.Progress = CInt(100 * elapsed / p.Durations(i))
                    If i = 2 AndAlso p.Result = IQ.BUMP_RESULT.None Then p.Result = BumpResult(p.Feature)
                    Return
                End If
                elapsed -= p.Durations(i)
            Next
            p.Done = True
            p.Progress = 100
            Select Case p.Feature
                Case FeatureType.BumpTest, FeatureType.BUMPTEST_SMART
                    If p.Result = IQ.BUMP_RESULT.None Then p.Result = BumpResult(p.Feature)
                    p.State = 0
                Case FeatureType.ZeroFieldMode, FeatureType.ZeroProdMode, FeatureType.ZeroProdModeQuick
                    p.State = ZeroResult()
                Case Else
                    p.State = CalResult()
            End Select
            LogProcess(p)
        End Sub

        ''' <summary>An IQ logs each zero, calibration and bump test it performs: its start, then its result; one that succeeds is its last.</summary>
        Private Sub LogProcess(p As SimProcess)
            Dim iq As IQ = TryCast(Me, IQ)
            If iq Is Nothing Then Return
            Select Case p.Feature
                Case FeatureType.BumpTest, FeatureType.BUMPTEST_SMART
                    iq.IQLogging.Record(IQ.LOG_EVENT.BUMP_RESULT, IQ.ACTION_STATUS.BEGUN, CUInt(If(p.Feature = FeatureType.BUMPTEST_SMART, IQ.BUMP_TYPE.QUICK, IQ.BUMP_TYPE.STANDARD)))
                    iq.IQLogging.Record(IQ.LOG_EVENT.BUMP_RESULT, IQ.ACTION_STATUS.ENDED, CUInt(p.Result))
                    If p.Result = IQ.BUMP_RESULT.Pass Then SetLast("Bump", "")
                Case FeatureType.ZeroFieldMode, FeatureType.ZeroProdMode, FeatureType.ZeroProdModeQuick
                    iq.IQLogging.Record(IQ.LOG_EVENT.CALIBRATION_START, IQ.ACTION_STATUS.BEGUN, Operational.Value)
                    iq.IQLogging.Record(IQ.LOG_EVENT.CALIBRATION_START, IQ.ACTION_STATUS.ENDED, CUInt(p.State))
                    If p.State <> IQ.CAL_STATUS_ZERO.OutOfRange Then SetLast("Zero", "")
                Case Else
                    iq.IQLogging.Record(IQ.LOG_EVENT.CALIBRATION_SUCCESS, IQ.ACTION_STATUS.BEGUN, CSng(Num("CalLevel", Range / 2)))
                    iq.IQLogging.Record(IQ.LOG_EVENT.CALIBRATION_SUCCESS, IQ.ACTION_STATUS.ENDED, CUInt(p.State))
                    If p.State = IQ.CAL_STATUS_CAL.Success Then SetLast("Cal", "")
            End Select
        End Sub

        ''' <summary>Records a zero, calibration or bump ("Zero", "Cal", "Bump") done now, and by whom, under the names the identification reads.</summary>
        Protected Sub SetLast(what As String, by As String)
            SetValue("Last" & what & "Time", CDbl(AppGlobals.CalcSecs(Date.Now)))
            SetValue("Last" & what & "By", by)
        End Sub

        ''' <summary>Sets the zero to the reading now, unless it is already zero or too far off to be clean air.</summary>
        Private Function ZeroResult() As UShort
            Dim raw As Double = RawAverage(), reading As Double = ReadingOf(raw)
            If Math.Abs(reading) > 0.2 * Range Then Return IQ.CAL_STATUS_ZERO.OutOfRange
            If Math.Abs(reading) < 0.005 * Range Then Return IQ.CAL_STATUS_ZERO.AlreadyCalibrated
            ZeroCounts = raw
            Return IQ.CAL_STATUS_ZERO.Success
        End Function

        ''' <summary>Sets the span from the response to the gas applied, unless the sensor is far from its nominal sensitivity.</summary>
        Private Function CalResult() As UShort
            Dim counts As Double = RawAverage() - ZeroCounts
            Dim level As Double = Num("GasLevel", 0)
            ApplyGas(0)
            Dim nominal As Double = Range / FullScaleCounts
            If counts <= 0 OrElse level / counts > 2 * nominal Then Return IQ.CAL_STATUS_CAL.LowSensitivity
            If level / counts < nominal / 2 Then Return IQ.CAL_STATUS_CAL.HighSensitivity
            SpanGain = level / counts
            Return IQ.CAL_STATUS_CAL.Success
        End Function

        ''' <summary>Speedy passes when the reading reaches alarm 1, smart when it lies within the limits; then the gas is purged.</summary>
        Private Function BumpResult(ft As FeatureType) As Integer
            Dim reading As Double = ReadingOf(RawAverage())
            Dim cfg As IQ.ConfigurationData = DirectCast(Me, IQ).IQConfiguration
            cfg.ReadFromDevice()
            Dim pass As Boolean
            If ft = FeatureType.BUMPTEST_SMART Then
                pass = reading >= cfg.SmartBumpLower AndAlso reading <= cfg.SmartBumpUpper
            Else
                pass = If(cfg.Alarm1Polarity = 0, reading <= cfg.Alarm1OnThreshold, reading >= cfg.Alarm1OnThreshold)
            End If
            If pass Then SetValue("BumpDueDate", CDbl(AppGlobals.CalcSecs(Date.Today.AddDays(Num("BumpIntervalDays", 180)))))
            ApplyGas(0)
            Return If(pass, IQ.BUMP_RESULT.Pass, IQ.BUMP_RESULT.Fail)
        End Function

        ''' <summary>Analogue output calibration: the current measured at 4 mA sets the offset, then at 20 mA the gain.</summary>
        Private Function AdjustOutput(measured As Single) As Boolean
            Dim offset As Double = Num("AOOffset", 0.1), gain As Double = Num("AOGain", 1.01)
            Select Case Num("AOCalState", 0)
                Case 1
                    SetValue("AOOffset", offset - (measured - 4))
                    SetValue("AOCalState", 2)
                Case 2
                    If measured <= 4 Then Return False
                    ' Keeps 4 mA where the zero step put it and scales the rest.
                    Dim newGain As Double = gain * 16 / (measured - 4)
                    SetValue("AOGain", newGain)
                    SetValue("AOOffset", offset + 4 * (gain - newGain))
                    SetValue("AOCalState", 0)
                Case Else
                    Return False
            End Select
            Return True
        End Function

    End Class

    Partial Public Class IQ

        Public Enum BUMP_RESULT
            None
            Pass
            Fail
        End Enum

        ''' <summary>Results of a calibration; 1 and 2 are the running states, so no result takes them.</summary>
        Public Enum CAL_STATUS_CAL
            Success = 0
            LowSensitivity = 3
            HighSensitivity = 4
        End Enum

        Public Enum CAL_STATUS_ZERO
            Success = 0
            AlreadyCalibrated = 3
            OutOfRange = 4
        End Enum

    End Class

    Partial Public Class IQSensor

        ''' <summary>Records on the sensor how, when and by which application it was last calibrated or zeroed.</summary>
        Public Sub SetCalProcessInfo(process As FeatureType, application As String, flag As Boolean)
            SetValue("LastCalProcess", process.ToString())
            SetValue("LastCalApplication", application)
            SetValue("LastCalFlag", flag)
            SetLast(If(ToolOf(process) = FeatureType.ZeroMenu, "Zero", "Cal"), application)
        End Sub

    End Class

    Partial Public Class IRxx

        Public Sub SetZeroDetails()
            SetLast("Zero", "")
        End Sub

        ''' <summary>Records the calibration date and the next one due.</summary>
        Public Sub SetCalDetails()
            SetLast("Cal", "")
            SetValue("CalDueDate", CDbl(AppGlobals.CalcSecs(Date.Today.AddDays(Num("CalIntervalDays", 180)))))
        End Sub

    End Class

End Namespace
