' Wizard page around the pgIQConfig panel: Init sets the current ActiveDevice aside and, when
' OldDevice is given, makes it active before InitForTool; Next switches back before
' ToDataStructure and moving on.
Imports Renriren.Device
Imports Renriren.Controls
Imports DetectorsPro.wzdIQMain
Imports ConfigurableConnection

Public Class swpIQDisplayEditConfig
    Inherits ServiceWizardPage

    Public ConfigOptions As ConfigOptions
    Public OldDevice As IQDisplay = Nothing

    Private NewDevice As IQDisplay = Nothing

    Public Sub New(ByVal wzd As ServiceWizard)
        MyBase.New(wzd)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        NewDevice = ActiveDevice
        If OldDevice IsNot Nothing Then
            ActiveDevice = OldDevice
        End If
        pgIQConfig.InitForTool()
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        ' Restoring first means ToDataStructure runs with the device that was active at Init, not
        ' OldDevice.
        ActiveDevice = NewDevice
        pgIQConfig.ToDataStructure()
        OnNextPage()
    End Sub
End Class
