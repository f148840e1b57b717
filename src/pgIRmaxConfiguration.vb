' Hosts five configuration sections for one device, with reads and writes done on background
' workers. Init disables the page and hides Prod and Comms for a virtual device. It then starts
' bgwInit, which loads the configuration from the database for a virtual device or from the device
' otherwise. If that read succeeds, each section is initialised and the page is re-enabled.
' WriteToActive gathers the edited values, lists the changed sections by position and starts
' bgwWrite. The write result is shown as a message, and bgwInit then reloads the page.
Imports Renriren.Controls
Imports Renriren.Device
Imports System.ComponentModel

Public Class pgIRmaxConfiguration
    Inherits Crowcon.Controls.ConfigPage

    ''' <summary>
    ''' Gas identifier passed to SetGasCharacterisation when section 4 has changed; it starts at 0.
    ''' </summary>
    Private GasID As Integer = 0

#Region "Creation and Distruction"

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
#End Region

#Region "Config Set HERE"

    Public Overrides Sub Init()
        Enabled = False
        Prod.Visible = (Not Device.IsVirtual)
        Comms.Visible = (Not Device.IsVirtual)
        InitStrings()
        ' Starting a worker that is already running throws, so a repeated Init during a read is
        ' ignored.
        If Not bgwInit.IsBusy Then
            bgwInit.RunWorkerAsync()
        End If
    End Sub
#End Region

#Region "Write Config"

    Public Overrides Function WriteToActive() As Boolean
        Enabled = False

        Dim section As ConfigSection

        ' Each section copies its control values into the shared configuration before change
        ' detection reads IsChanged.
        Prod.TryToDataStructure()
        Misc.TryToDataStructure()
        AOut.TryToDataStructure()
        Alarm.TryToDataStructure()
        Comms.TryToDataStructure()

        Sections = New List(Of Integer)
        ' Positions are 1-based and follow the order of Controls, counting only non-null sections;
        ' e.g. if only the third section has changed, Sections becomes {3}.
        Dim cntr = 1

        'Work out which config sections have changed
        For Each section In Controls
            If section IsNot Nothing Then
                If section.IsChanged Then
                    Sections.Add(cntr)
                End If
                cntr += 1
            End If
        Next

        If Not bgwWrite.IsBusy Then
            bgwWrite.RunWorkerAsync()
        End If
        ' Returns at once; the real outcome is reported later by bgwWrite_RunWorkerCompleted.
        Return True
    End Function

    Public Overrides Sub LoadConfig(ByVal dev As Crowcon.Device.Device)
        Prod.LoadConfig(dev)
        Misc.LoadConfig(dev)
        AOut.LoadConfig(dev)
        Alarm.LoadConfig(dev)
        Comms.LoadConfig(dev)

    End Sub
#End Region

#Region "Background Workers"

    Private Sub bgwInit_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwInit.DoWork
        If ActiveDevice.IsVirtual Then
            'Open database and load config form database... 
            e.Result = ActiveDevice.Configuration.ReadFromDatabase
        Else
            e.Result = ActiveDevice.Configuration.ReadFromDevice
        End If


    End Sub

    Private Sub bgwInit_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwInit.RunWorkerCompleted
        'Now that the config data object is loaded ant populated, the it can be passed
        'to init each config section
        If e.Error IsNot Nothing OrElse Not CBool(e.Result) Then
            ' The page stays disabled after a failed read, because Enabled is set back to True
            ' only on success.
            RenrirenMessageBox("Init read failure", "DEFAULT", System.Windows.Forms.MessageBoxButtons.OK, Nothing, False, "")
            Return
        End If

        TryInit(Prod)
        TryInit(Misc)
        TryInit(AOut)
        TryInit(Alarm)
        TryInit(Comms)

        Enabled = True
    End Sub

    Private Sub bgwWrite_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwWrite.DoWork

        ' Only the section positions gathered in WriteToActive are written.
        ActiveDevice.Configuration.WriteToDevice(Sections, bgwWrite)

        'Return the values of the result...
        e.Result = ActiveDevice.Configuration.SaveResult
        'Sucess
        If CInt(e.Result) = 0 And Sections.Contains(4) Then
            'If is also changes in the CCAL or CCAL has not been changed. ...
            If ActiveDevice.SetGasCharacterisation(GasID, Nothing) Then
                e.Result = 0
            Else
                e.Result = 4
            End If
        End If

    End Sub

    Private Sub bgwWrite_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwWrite.RunWorkerCompleted

        ' Any exception from the worker is treated as code 1, Write Failure; codes outside -1 to 4
        ' show no message.
        Select Case If(e.Error Is Nothing, CInt(e.Result), 1)

            Case -1
                'Init failure
                RenrirenMessageBox("Init write failure", "DEFAULT", System.Windows.Forms.MessageBoxButtons.OK, Nothing, False, "")

            Case 0
                'OK
                RenrirenMessageBox("OK", "DEFAULT", System.Windows.Forms.MessageBoxButtons.OK, Nothing, False, "")

            Case 1
                'Write Failure
                RenrirenMessageBox("Write Failure", "DEFAULT", System.Windows.Forms.MessageBoxButtons.OK, Nothing, False, "")

            Case 2
                'Config Error
                RenrirenMessageBox("Config Error", "DEFAULT", System.Windows.Forms.MessageBoxButtons.OK, Nothing, False, "")

            Case 3
                'Write/Verification Failure
                RenrirenMessageBox("Write/Verification Failure", "DEFAULT", System.Windows.Forms.MessageBoxButtons.OK, Nothing, False, "")

            Case 4
                'Gas Write Failure Failure
                RenrirenMessageBox("Gas Write Failure", "DEFAULT", System.Windows.Forms.MessageBoxButtons.OK, Nothing, False, "")
        End Select

        'OK, now reload
        bgwInit.RunWorkerAsync()

    End Sub

#End Region

End Class
