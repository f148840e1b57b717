' Binds a device's analog-output settings to a configuration panel: two numeric fields and five
' groups of radio buttons. Init sizes the signal-range field and copies the stored configuration
' into the controls, LoadConfig repeats that copy from any given device, and ToDataStructure
' writes the control states back. Each radio group is reached through an indexed accessor whose
' index equals the stored level, so both directions must use the same index order.
Imports System.ComponentModel

Public Class confIQAOut
    Inherits Renriren.Controls.ConfigSection

    Private ReadOnly Property IQ As Renriren.Device.IQ
        Get
            Return Device
        End Get
    End Property

    Private ReadOnly Property Config As Renriren.Device.IQ.ConfigurationData
        Get
            Return IQ.IQConfiguration
        End Get
    End Property

    ''' <summary>
    ''' Maps a stored level (0 to 2) to its radio button; any other index yields Nothing, so setting
    ''' Checked on the result would fail.
    ''' </summary>
    Private ReadOnly Property radFault(idx As Integer) As Renriren.Controls.RadioButton
        Get
            Select Case idx
                Case 0 : Return radFault1
                Case 1 : Return radFault2
                Case 2 : Return radFault3
            End Select
            Return Nothing
        End Get
    End Property

    Private ReadOnly Property radWarning(idx As Integer) As Renriren.Controls.RadioButton
        Get
            Select Case idx
                Case 0 : Return radWarn1
                Case 1 : Return radWarn2
                Case 2 : Return radWarn3
            End Select
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Unlike the fault and warning groups, this group and the power-on group have four choices,
    ''' indices 0 to 3.
    ''' </summary>
    Private ReadOnly Property radInhibit(idx As Integer) As Renriren.Controls.RadioButton
        Get
            Select Case idx
                Case 0 : Return radInh1
                Case 1 : Return radInh2
                Case 2 : Return radInh3
                Case 3 : Return radInh4
            End Select
            Return Nothing
        End Get
    End Property

    Private ReadOnly Property radPowerOn(idx As Integer) As Renriren.Controls.RadioButton
        Get
            Select Case idx
                Case 0 : Return radPow1
                Case 1 : Return radPow2
                Case 2 : Return radPow3
                Case 3 : Return radPow4
            End Select
            Return Nothing
        End Get
    End Property

    Private ReadOnly Property radAOutMode(idx As Integer) As Renriren.Controls.RadioButton
        Get
            Select Case idx
                Case 0 : Return radSource
                Case 1 : Return radSink
                Case 2 : Return radAuto
            End Select
            Return Nothing
        End Get
    End Property

    Public Overrides Sub Init()

        InitStrings()

        Dim max As Decimal
        Dim inc As Decimal
        Dim dp As Integer

        ' A virtual device has no sensor identification to read, so fixed limits are used and inc
        ' keeps its default of zero.
        If Device.IsVirtual Then
            max = 5000
            dp = 2
        Else
            max = IQ.IQIdentification.SensorRange
            dp = GetDP(CSng(max))
            ' The step is one twentieth of the range, rounded to the displayed decimals; a range
            ' of 100 gives a step of 5.
            inc = Math.Round(max / 20, dp)
        End If

        ' Setup must precede InitValue so that the maximum it sets is the one passed as the second
        ' argument.
        nudSignalRange.Setup(dp, inc, max)
        nudSignalRange.InitValue(Config.SignalRange, nudSignalRange.Maximum)
        nudZeroLimit.InitValue(Config.ZeroLimit, nudZeroLimit.Maximum)

        radFault(Config.FaultLevel).Checked = True
        ' Clears the change flag that the preceding Checked assignment may have raised, so values
        ' loaded at start count as unmodified; the same pairing follows for each group.
        radFault(Config.FaultLevel).IsChanged = False

        radWarning(Config.WarningLevel).Checked = True
        radWarning(Config.WarningLevel).IsChanged = False

        radInhibit(Config.InhibitLevel).Checked = True
        radInhibit(Config.InhibitLevel).IsChanged = False

        radPowerOn(Config.PowerOnInhibitLevel).Checked = True
        radPowerOn(Config.PowerOnInhibitLevel).IsChanged = False

        radAOutMode(Config.AOutMode).Checked = True
        radAOutMode(Config.AOutMode).IsChanged = False

        radSource.AddPartnerLabel(lblSource)
        radSink.AddPartnerLabel(lblSink)
        radAuto.AddPartnerLabel(lblAutoDetect)

        MyBase.Init()
    End Sub

    Public Overrides Sub InitStrings()
        MyBase.InitStrings()
        lblUnit1.Text = Device.Unit
    End Sub

    Public Overrides Sub LoadConfig(dev As Renriren.Device.Device)
        With CType(dev, Renriren.Device.IQ).IQConfiguration
            Try
                ' Any exception from assigning Value is swallowed, so a stored value the control
                ' rejects leaves its previous value in place.
                nudSignalRange.Value = .SignalRange
            Catch ex As Exception
            End Try
            Try
                nudZeroLimit.Value = .ZeroLimit
            Catch ex As Exception
            End Try

            ' Unlike Init, these assignments leave the change flags as set, so values loaded here
            ' can count as edits.
            radFault(.FaultLevel).Checked = True
            radWarning(.WarningLevel).Checked = True
            radInhibit(.InhibitLevel).Checked = True
            radPowerOn(.PowerOnInhibitLevel).Checked = True
            radAOutMode(.AOutMode).Checked = True
        End With
    End Sub

    Public Overrides Sub ToDataStructure()
        With Config
            .SignalRange = CSng(nudSignalRange.Value)
            .ZeroLimit = CSng(nudZeroLimit.Value)

            ' The indices must match the accessor properties above so that a save and reload
            ' restore the same button; if no button in a group is checked, the stored level keeps
            ' its old value.
            If radFault1.Checked Then .FaultLevel = 0
            If radFault2.Checked Then .FaultLevel = 1
            If radFault3.Checked Then .FaultLevel = 2

            If radWarn1.Checked Then .WarningLevel = 0
            If radWarn2.Checked Then .WarningLevel = 1
            If radWarn3.Checked Then .WarningLevel = 2

            If radInh1.Checked Then .InhibitLevel = 0
            If radInh2.Checked Then .InhibitLevel = 1
            If radInh3.Checked Then .InhibitLevel = 2
            If radInh4.Checked Then .InhibitLevel = 3

            If radPow1.Checked Then .PowerOnInhibitLevel = 0
            If radPow2.Checked Then .PowerOnInhibitLevel = 1
            If radPow3.Checked Then .PowerOnInhibitLevel = 2
            If radPow4.Checked Then .PowerOnInhibitLevel = 3

            If radSource.Checked Then .AOutMode = 0
            If radSink.Checked Then .AOutMode = 1
            If radAuto.Checked Then .AOutMode = 2
        End With
    End Sub

    Public Overrides Sub ValidateData()
    End Sub
End Class
