' Lets the user choose a calibration mode (field, production or quick production) and hands that
' choice on to the next page. Licensing decides whether the production buttons appear, and quick
' production can only be licensed when the active device supports it. Choosing a mode disables the
' page, stores the mode on the container, then advances.
Imports Renriren.Device

Public Class CalibrateSetup
    Inherits Crowcon.Controls.ToolPage

    Public Overrides Sub Init()
        MyBase.Init()
    End Sub

    Public Overrides Sub InitStrings()
        MyBase.InitStrings()
    End Sub

    Public Overrides Sub InitLicensing()
        LicenseManager.SetLicensedControl(btnProd, Crowcon.Controls.LicenseManager.LicenseType.ProductionCalibration, Crowcon.Controls.LicenseManager.LicenseAction.DisableAndHide)
        ' Devices without quick production support get the CannotLicense type instead, with the
        ' same disable-and-hide action.
        If ActiveDevice.SupportsFeature(FeatureType.CalPerformProdQuick) Then
            LicenseManager.SetLicensedControl(btnProdQuick, Crowcon.Controls.LicenseManager.LicenseType.ProductionCalibration, Crowcon.Controls.LicenseManager.LicenseAction.DisableAndHide)
        Else
            LicenseManager.SetLicensedControl(btnProdQuick, Crowcon.Controls.LicenseManager.LicenseType.CannotLicense, Crowcon.Controls.LicenseManager.LicenseAction.DisableAndHide)
        End If
    End Sub

    Private Sub btnField_Click(sender As Object, e As EventArgs) Handles btnField.Click
        StartCalibration(FeatureType.CalPerformField)
    End Sub

    Private Sub btnProd_Click(sender As Object, e As EventArgs) Handles btnProd.Click
        StartCalibration(FeatureType.CalPerformProd)
    End Sub

    Private Sub btnProdQuick_Click(sender As Object, e As EventArgs) Handles btnProdQuick.Click
        StartCalibration(FeatureType.CalPerformProdQuick)
    End Sub

    Private Sub StartCalibration(type As FeatureType)
        ' Disabling the page first stops a second click from starting another calibration before
        ' the page changes.
        Enabled = False
        ' The mode is stored on the shared container before OnNextPage, so it is already set when
        ' the page advances.
        Container.Type = type
        OnNextPage()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        OnCancel()
    End Sub
End Class
