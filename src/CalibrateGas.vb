' A calibration wizard page that asks which gas is being applied and at what level, writes that
' choice to the active device on a background worker, and then moves on or reports failure. Init
' fills the cross-cal gas data and the level box from the device, and the radio buttons decide
' which controls show. btnNext_Click validates the level, stores the choice both in Container.Data
' and in private fields that bgwRun_DoWork reads, and then starts the worker. The worker's
' completion either advances the page or re-enables it.
Imports Renriren.Device

Public Class CalibrateGas
#Region " private members "
    ''' <summary>
    ''' Gas selection sent to the device: 0 is the target gas, 1 or 2 is the first or second
    ''' cross-cal gas.
    ''' </summary>
    Private CrossCal As UShort = 0
    ''' <summary>
    ''' Level and Inhibit are copied from the controls on the UI thread in btnNext_Click, and the
    ''' worker reads these copies instead of the controls.
    ''' </summary>
    Private Level As Single
    Private Inhibit As Boolean
    ''' <summary>
    ''' Sensor full-scale range, which sets both the decimal places shown and the upper limit in
    ''' ValidateLevel.
    ''' </summary>
    Private Range As Decimal
    Private CrossCalData1 As New CrossCalData
    Private CrossCalData2 As New CrossCalData
#End Region

    Private Class CrossCalData
        Public Level As Single
        Public Name As String
        Public Unit As String
    End Class

    Public Overrides Sub Init()
        MyBase.Init()
        Dim CrossCalCapable As Boolean = True
        Dim CharData As IQSensor.CharacterisationData = Nothing

        Select Case ActiveDevice.Type

            Case DeviceType.IQ
                CharData = CType(ActiveDevice, IQ).IQSensor.IQSensorCharacterisation

                CrossCalData1.Name = CharData.CrossCalGasName1
                CrossCalData2.Name = CharData.CrossCalGasName2
                CrossCalData1.Unit = CharData.CrossCalGasUnit1
                CrossCalData2.Unit = CharData.CrossCalGasUnit2
                CrossCalData1.Level = CharData.CrossCalLevel1
                CrossCalData2.Level = CharData.CrossCalLevel2
            Case DeviceType.IQSensor
                CharData = CType(ActiveDevice, IQSensor).IQSensorCharacterisation

                CrossCalData1.Name = CharData.CrossCalGasName1
                CrossCalData2.Name = CharData.CrossCalGasName2
                CrossCalData1.Unit = CharData.CrossCalGasUnit1
                CrossCalData2.Unit = CharData.CrossCalGasUnit2
                CrossCalData1.Level = CharData.CrossCalLevel1
                CrossCalData2.Level = CharData.CrossCalLevel2

            Case DeviceType.MultiRAE, DeviceType.IRxx
                CrossCalCapable = False

        End Select

        Range = ActiveDevice.Identification.SensorRange

        Dim DecimalPlaces As Integer = GetDP(CSng(Range))
        ' The box itself accepts 0 to 10000; ValidateLevel applies the narrower limit tied to the
        ' sensor range.
        nudValue.Setup(DecimalPlaces, 0, 10000)

        If CrossCalCapable Then

            lblCross1.Text = CrossCalData1.Name + ", " + CrossCalData1.Level.ToString("F") + " " + CrossCalData1.Unit
            lblCross2.Text = CrossCalData2.Name + ", " + CrossCalData2.Level.ToString("F") + " " + CrossCalData2.Unit

            ' With zero options the whole gas choice is hidden, one option shows the target and
            ' the first cross gas, and two or more also show the second.
            lblSelectGas.Visible = (CharData.NumberOfCrossCalOptions > 0)
            radTarget.Visible = CharData.NumberOfCrossCalOptions > 0
            lblTarget.Visible = CharData.NumberOfCrossCalOptions > 0
            radCross1.Visible = CharData.NumberOfCrossCalOptions > 0
            lblCross1.Visible = CharData.NumberOfCrossCalOptions > 0

            radCross2.Visible = CharData.NumberOfCrossCalOptions > 1
            lblCross2.Visible = CharData.NumberOfCrossCalOptions > 1

            nudValue.InError = False
            nudValue.Value = CharData.DefaultCalLevel
        Else

            ' Devices without cross-cal get no gas choice, and their default level is taken from
            ' the IRxx configuration rather than from characterisation data.
            lblSelectGas.Visible = False
            radTarget.Visible = False
            lblTarget.Visible = False
            radCross1.Visible = False
            lblCross1.Visible = False
            radCross2.Visible = False
            lblCross2.Visible = False

            nudValue.InError = False

            nudValue.Value = CType(ActiveDevice, IRxx).IRxxConfiguration.DefaultCalLevel
        End If

    End Sub

    Public Overrides Sub InitStrings()

        MyBase.InitStrings()

        nudValue.UnitString = ActiveDevice.Unit
        lblTarget.Text = ActiveDevice.GasName

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        MyBase.OnCancel()
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click

        If Not ValidateLevel() Then
            nudValue.InError = True
            nudValue.Focus()
            Exit Sub
        End If

        ' Locks the page while the device is written to. The worker's completion either moves on
        ' or shows the failure message and unlocks the page.
        Me.Enabled = False

        ' Select Case True takes the first checked radio; if none is checked, as when they are all
        ' hidden, the target gas is used with "---" as the gas name and 0 as the level.
        Select Case True
            Case radCross1.Checked
                Container.Data.IsCrossCal = True
                Container.Data.CrossCalGas = CrossCalData1.Name
                Container.Data.CrossCalLevel = CrossCalData1.Level
                CrossCal = 1
            Case radCross2.Checked
                Container.Data.IsCrossCal = True
                Container.Data.CrossCalGas = CrossCalData2.Name
                Container.Data.CrossCalLevel = CrossCalData2.Level
                CrossCal = 2

            Case Else
                Container.Data.IsCrossCal = False
                Container.Data.CrossCalGas = "---"
                Container.Data.CrossCalLevel = 0
                CrossCal = 0
        End Select
        Container.Data.CalLevel = CSng(nudValue.Value)
        Level = CSng(nudValue.Value)
        Inhibit = chkInhibit.Checked
        ' The IsBusy guard stops a second RunWorkerAsync, which would throw while the worker is
        ' still running.
        If Not bgwRun.IsBusy Then bgwRun.RunWorkerAsync()

    End Sub

    Private Sub bgwRun_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwRun.DoWork

        ' Result starts false, so completion treats both an exception and an early exit as
        ' failure.
        e.Result = False

        'Disable analogue output if required
        If Inhibit Then ActiveDevice.SetProcessState(FeatureType.InhibitAO, 1)

        'Set the cross cal flag
        ActiveDevice.SetProcessState(FeatureType.CrossCalGasSelection, CrossCal)

        'If this is not a cross cal gas set the target gas live conc to the selected cal level
        If CrossCal = 0 Then

            ' Only the target gas pushes the entered level to the device, because the level entry
            ' is hidden for cross gases.
            ActiveDevice.SetProcessValue(FeatureType.PPM, Level)

        End If

        e.Result = True

    End Sub

    Private Sub bgwRun_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwRun.RunWorkerCompleted

        ' The page advances only when the worker raised no exception and reported success.
        If e.Error Is Nothing AndAlso CBool(e.Result) Then
            MyBase.OnNextPage()
        Else
            AppGlobalsModule.RenrirenMessageBox(AppGlobalsModule.LoadStr("CalFailedStart"))
            Me.Enabled = True
        End If

    End Sub

    Private Sub radGas_CheckedChanged(sender As Object, e As EventArgs) Handles radTarget.CheckedChanged, radCross2.CheckedChanged, _
         radCross1.CheckedChanged

        ' The calibration info and the level entry apply only to the target gas, so they follow
        ' that radio.
        lblCalInfo.Visible = radTarget.Checked
        flpValue.Visible = radTarget.Checked

    End Sub

    Private Function ValidateLevel(Optional ByVal level As Decimal = -1) As Boolean
        If level = -1 Then
            level = nudValue.Value
        End If
        ' The level must lie between 10% of the range and the full range, inclusive. For a range
        ' of 100, 10 through 100 pass and 5 fails. An argument of -1 means the box value is
        ' checked instead.
        Return level >= CDec(CDbl(Range) * 0.1) And level <= Range
    End Function

End Class
