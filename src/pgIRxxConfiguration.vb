' Configuration page for an IRxx device that loads the device's configuration in the background,
' fills four sections from it, and writes the changed sections back. Init disables the page, gives
' each section an ID and starts bgwInit, which reads from the database for a virtual device or
' from the device otherwise; when the read succeeds, each section is initialised and the page is
' enabled. WriteToActive collects the IDs of changed sections into Sections and shows a modal
' progress dialog while bgwWrite writes. It then starts bgwInit again to reload. bgwWrite's
' handlers share Sections, GasID and OldKeepalive.
Imports Renriren.Controls
Imports Renriren.Device

Public Class pgIRxxConfiguration
    Inherits Renriren.Controls.ConfigPage

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Passed to SetGasCharacterisation when Sections contains 5.
    ''' </summary>
    Private GasID As Integer = 0
    ''' <summary>
    ''' Holds AppSettings.KeepAlive as it was before a write starts, so bgwWrite_RunWorkerCompleted
    ''' can put it back.
    ''' </summary>
    Private OldKeepalive As Boolean

    Private ReadOnly Property IRxx() As Renriren.Device.IRxx
        Get
            ' DirectCast throws if Device is not an IRxx, so every member below depends on the
            ' page holding an IRxx device.
            Return DirectCast(Device, Renriren.Device.IRxx)
        End Get
    End Property

    Public Overloads Overrides Sub Init()

        ' The page stays disabled until bgwInit_RunWorkerCompleted finds a successful read.
        Enabled = False

        Comms.Visible = Not IRxx.IsVirtual

        ' These IDs are what WriteToActive adds to Sections; bgwWrite_DoWork checks IDs 5 and 6 on
        ' their own.
        Misc.SectionID = 1
        AOut.SectionID = 2
        Alarm.SectionID = 3
        Comms.SectionID = 4

        InitStrings()

        ' If a read is already running, no second one starts; the running read enables the page
        ' when it finishes.
        If Not bgwInit.IsBusy Then
            bgwInit.RunWorkerAsync()
        End If

    End Sub

    ''' <summary>
    ''' Only sets values on the in-memory configuration and identification objects; nothing is
    ''' written to the device here, and the result is always True.
    ''' </summary>
    Public Overrides Function ForceDefaultConfig() As Boolean

        '-------------------------------
        ' General Properties

        IRxx.IRxxConfiguration.ZeroSuppression = 2
        IRxx.IRxxConfiguration.AmbientGasLevel = -1
        IRxx.IRxxConfiguration.DefaultCalLevel = 50
        IRxx.IRxxConfiguration.DecimalPointPos = 0
        IRxx.IRxxConfiguration.GasName = "Methane"
        IRxx.IRxxConfiguration.GasUnit = "%LEL"
        IRxx.IRxxConfiguration.OutputType = 1
        IRxx.IRxxConfiguration.PowerOnInhibitLevel = 4
        IRxx.IRxxConfiguration.InhibitLevel = 3
        IRxx.IRxxConfiguration.WarningLevel = 2
        IRxx.IRxxConfiguration.FaultLevel = 1
        IRxx.IRxxConfiguration.SignalRange = 100.0
        IRxx.IRxxConfiguration.Identification = ""
        IRxx.IRxxConfiguration.OutputLimitLower = 4
        IRxx.IRxxConfiguration.OutputLimitUpper = 24
        IRxx.IRxxConfiguration.OutputHoldTimeout = 300
        IRxx.IRxxConfiguration.ObscurationWarningLevel = 10
        IRxx.IRxxConfiguration.MBAddress = 1
        IRxx.IRxxConfiguration.MBBaudRate = 0
        IRxx.IRxxConfiguration.MBParity = 0
        IRxx.IRxxConfiguration.MBDelay = 50

        ' Ensure the Fixed.Identification is set to defaults
        IRxx.IRxxIdentification.SensorAlarm1 = 10
        IRxx.IRxxIdentification.SensorAlarm2 = 25

        Return True

    End Function

    Public Overrides Function WriteToActive() As Boolean
        Progress = New Renriren.Controls.dlgProgress

        Enabled = False

        Sections = New List(Of Integer)

        ' A section is written only if it is both changed and visible, so Comms, hidden for a
        ' virtual device, never adds its ID there.
        For Each ctl In Me.Controls
            If TypeOf ctl Is Renriren.Controls.ConfigSection Then
                Dim sect As Renriren.Controls.ConfigSection = TryCast(ctl, Renriren.Controls.ConfigSection)

                If sect IsNot Nothing AndAlso sect.IsChanged And sect.Visible Then
                    sect.TryToDataStructure()
                    Sections.Add(sect.SectionID)
                End If
            End If
        Next

        ' An I-Module change is recorded as 6 even when no section changed; if only the I-Module
        ' changed, Sections is {6} and the progress count is 1.
        If AOut.IModuleChanged Then
            Sections.Add(6)
        End If

        Progress.InitProgress(Sections.Count, "WritingToDevice")

        If Not bgwWrite.IsBusy Then
            ' Captured before the worker starts, because bgwWrite_DoWork switches keepalive off.
            OldKeepalive = AppSettings.KeepAlive
            bgwWrite.RunWorkerAsync()
        End If

        ' ShowDialog blocks until the dialog closes, and the re-read below then reloads the
        ' sections from the source.
        Progress.ShowDialog()

        bgwInit.RunWorkerAsync()

        Return True

    End Function

    Public Overrides Sub LoadConfig(dev As Renriren.Device.Device)
        MyBase.LoadConfig(dev)

        Misc.LoadConfig(dev)
        AOut.LoadConfig(dev)
        Alarm.LoadConfig(dev)

        Comms.LoadConfig(dev)

    End Sub

    Private Sub bgwInit_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwInit.DoWork

        ' The Boolean read result goes to e.Result, which bgwInit_RunWorkerCompleted checks before
        ' filling any section.
        If IRxx.IsVirtual Then
            e.Result = IRxx.Configuration.ReadFromDatabase
        Else
            e.Result = IRxx.Configuration.ReadFromDevice()
        End If

    End Sub

    Private Sub bgwInit_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwInit.RunWorkerCompleted

        ' A failed read leaves the page disabled rather than showing what was held before.
        If e.Error IsNot Nothing OrElse Not CBool(e.Result) Then
            RenrirenMessageBox("Init read failure", "DEFAULT", System.Windows.Forms.MessageBoxButtons.OK, Nothing, False, "")
            Return
        End If

        '-------------------------------
        ' Miscellaneous Section

        TryInit(Misc)

        '-------------------------------
        ' Analogue Output Section

        TryInit(AOut)

        '-------------------------------
        ' Alarms Section

        TryInit(Alarm)

        '-------------------------------
        ' Modbus Section

        TryInit(Comms)

        Enabled = True

    End Sub

    Private Sub bgwWrite_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwWrite.DoWork

        If IRxx.IsVirtual Then
            ' A virtual device is saved to the database only, with no process state,
            ' characterisation or I-Module step.
            e.Result = If(IRxx.IRxxConfiguration.WriteToDatabase(False), SaveResult.Success, SaveResult.WriteError)
            Exit Sub
        End If

        ' Set to 1 here and put back to 0 in bgwWrite_RunWorkerCompleted, whatever the result.
        ActiveDevice.SetProcessState(FeatureType.Configuration Or FeatureType.Identification, 1)

        '-------------------------------
        ' if the gas has changed, setup a new characterisation
        If Sections.Contains(5) Then
            If IRxx.SetGasCharacterisation(GasID, Nothing) Then
                e.Result = SaveResult.Success
            Else
                e.Result = SaveResult.CharacterisationFail
            End If
        End If

        '------------------------------------
        ' If the I-Module settings changed
        If Sections.Contains(6) Then
            With IRxx.IRmaxIModule.IRmaxIModuleCharacterisation
                ' The current characterisation is read first, so only the two obscuration levels
                ' change and the other values are written back as read.
                .ReadFromDevice()

                .ObscurationFaultLevel = IRxx.IRxxConfiguration.IModuleObscurationFault
                .ObscurationWarningLevel = IRxx.IRxxConfiguration.IModuleObscurationWarning

                If .WriteToDevice(Nothing, Nothing) Then
                    ' When both 5 and 6 are in Sections, this result replaces the one set by the
                    ' gas characterisation step.
                    e.Result = SaveResult.Success
                Else
                    e.Result = SaveResult.CharacterisationFail
                End If
            End With
        End If

        '------------------------------------
        ' if no errors, send the main detector configuration
        If CInt(e.Result) = SaveResult.Success Then
            ' Keepalive is switched off while the configuration and identification are written.
            ' bgwWrite_RunWorkerCompleted puts back the value saved before the write started.
            AppSettings.KeepAlive = False

            ' bgwWrite is passed in; it is the worker whose ProgressChanged handler updates the
            ' dialog.
            If Not IRxx.Configuration.WriteToDevice(Sections, bgwWrite) Then
                e.Result = SaveResult.CharacterisationFail
                Exit Sub
            End If

            '------------------------------------
            ' writes the Identification to the device
            If Not IRxx.Identification.WriteToDevice(Sections, bgwWrite) Then
                e.Result = SaveResult.CharacterisationFail
                Exit Sub
            End If

            ' The final result comes from the configuration's SaveResult, not from the
            ' identification write.
            e.Result = IRxx.Configuration.SaveResult
        End If

    End Sub

    Private Sub bgwWrite_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwWrite.RunWorkerCompleted

        Dim resultText As String = ""
        Dim ok As Boolean = False

        ' Restored even for a virtual device, where keepalive was never changed.
        AppSettings.KeepAlive = OldKeepalive

        ' An exception in the worker counts as WriteError; a value not listed here leaves
        ' resultText empty and ok False.
        Select Case If(e.Error Is Nothing, CInt(e.Result), CInt(Renriren.Device.SaveResult.WriteError))
            Case Renriren.Device.SaveResult.SoftwareError
                resultText = "Failed_Software_error"
            Case Renriren.Device.SaveResult.Success
                resultText = "Successfully_Complete"
                ok = True
            Case Renriren.Device.SaveResult.WriteError
                resultText = "Failed_WriteError"
            Case Renriren.Device.SaveResult.ConfigError
                resultText = "Failed_Configuration"
            Case Renriren.Device.SaveResult.DataIncomplete
                resultText = "Failed_DataIncomplete"
            Case Renriren.Device.SaveResult.CharacterisationFail
                resultText = "Failed_Characterisation"
        End Select

        ActiveDevice.SetProcessState(FeatureType.Configuration Or FeatureType.Identification, 0)

        ' Reports to the dialog opened in WriteToActive; ok is True only for Success.
        Progress.SetResult(resultText, ok)

    End Sub

    Private Sub bgwWrite_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwWrite.ProgressChanged
        ' UserState is converted with CStr, so it is taken as the message text and the percentage
        ' drives the dialog.
        Progress.SetProgressMessage(CStr(e.UserState), e.ProgressPercentage)

    End Sub

End Class
