' Lets the user choose a zero mode. Each button stores its feature in the shared Container.Type,
' which the completion page passes to GetProcessState, and then moves to the next page.
' InitLicensing disables any button whose licence is missing.
Imports Renriren.Device
Imports Renriren.Controls
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.ComponentModel
Imports Renriren.MathsAddon
Imports Renriren.Device.IQ
Imports System.Drawing.Text
Imports System.Drawing.Imaging

Public Class ZeroSetup

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Overrides Sub InitLicensing()

        ' Production mode needs the ZeroComplete licence, while the licence checked for
        ' btnProdQuick depends on whether the device supports ZeroComplete_24_1.
        LicenseManager.SetLicensedControl(btnProd, LicenseManager.LicenseType.ZeroComplete, LicenseManager.LicenseAction.Disable)

        If ActiveDevice.SupportsFeature(FeatureType.ZeroComplete_24_1) Then
            LicenseManager.SetLicensedControl(btnProdQuick, LicenseManager.LicenseType.ZeroComplete, LicenseManager.LicenseAction.Disable)
        Else
            'only shown when user doesnt have zero complete at all.
            LicenseManager.SetLicensedControl(btnProdQuick, LicenseManager.LicenseType.Zero, LicenseManager.LicenseAction.Disable)
        End If

    End Sub

    Private Sub btnField_Click(sender As Object, e As EventArgs) Handles btnField.Click

        ' Container.Type is set before OnNextPage so the following page works with this mode.
        Container.Type = FeatureType.ZeroFieldMode

        OnNextPage()

    End Sub

    Private Sub btnProd_Click(sender As Object, e As EventArgs) Handles btnProd.Click

        Container.Type = FeatureType.ZeroProdMode

        OnNextPage()

    End Sub

    Private Sub btnProdQuick_Click(sender As Object, e As EventArgs) Handles btnProdQuick.Click

        Container.Type = FeatureType.ZeroProdModeQuick

        OnNextPage()

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click

        OnCancel()

    End Sub

End Class
