' Copies the configuration held by OldDevice onto the active device on a background worker, then
' writes that configuration and the language to the device. Init locks the home button, hides Next
' and starts a ticking progress bar before launching the worker. Completion logs a "Configure"
' wizard event, unlocks the home button, fills the bar and shows Next. OldDevice must be set
' before Init runs.
Imports Renriren.Controls
Imports Renriren.Device

Public Class swpIQDisplayConfigDownload
    Inherits ServiceWizardPage

    Dim PageResult As Boolean = False
    Public OldDevice As IQDisplay

    Public Sub New(wzd As ServiceWizard)
        MyBase.New(wzd)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Overrides Sub Init()
        MyBase.Init()
        Me.LockHomeButton(True)
        btnNext.Visible = False
        prgConfig.Mode = ProgressBar.ProgressBarMode.Ticking
        bgwConfig.RunWorkerAsync()
    End Sub


    Private Sub bgwConfig_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwConfig.DoWork
        e.Result = False
        Dim NewDevice As IQDisplay = ActiveDevice

        NewDevice.Configuration = OldDevice.IQDisplayConfiguration
        ' Repoint Parent so the configuration belongs to the new device before it is written.
        NewDevice.Configuration.Parent = NewDevice

        Dim sections = New List(Of Integer)
        sections.Add(2)
        'Write IQ Display Configuration to new Device
        If NewDevice.IQDisplayConfiguration.WriteToDevice(sections, Nothing) Then
            'Write IQ Display Language to new Device
            If NewDevice.Language.WriteToDevice(Nothing, Nothing) Then
                ' Success needs both writes; if the configuration write fails, the language is
                ' never written.
                e.Result = True
            End If
        End If
    End Sub

    Private Sub bgwConfig_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwConfig.RunWorkerCompleted
        ' AndAlso skips reading e.Result when the worker threw, since that read would raise the
        ' error again.
        Dim bResult As Boolean = (e.Error Is Nothing) AndAlso CBool(e.Result)
        If bResult Then
            prgConfig.Text = LoadStr("Completed")
        Else
            prgConfig.Text = LoadStr("Failed")
        End If

        Me.Wizard.AddWizardEvent(bResult, "Configure")

        Me.LockHomeButton(False)
        prgConfig.Mode = ProgressBar.ProgressBarMode.Static
        prgConfig.Value = prgConfig.Max
        prgConfig.Refresh()
        btnNext.Visible = True
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        MyBase.OnNextPage()
    End Sub
End Class
