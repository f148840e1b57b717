' Runs the board-replacement service sequence by answering each page's NextPage event with a
' SetPage call to the next page, starting at ExtractPage. ExtractPage's PageResult picks between
' two paths: scan, extract options, perform extraction and connect new, or straight to the second
' scan with a blank IQ. ConfigOpts is shared by the options and perform pages. OldDevice carries
' the old unit's identity into the serial comparison and the config download page, and the wizard
' finishes by returning to the servicing home.
Imports Renriren.Device

Public Class wzdIQMain : Inherits Crowcon.Controls.ServiceWizard

    Private WithEvents ExtractPage As New swpIQMainExtract(Me)
    Private WithEvents ScanPage As New Crowcon.Controls.swpCommonScan(Me)
    Private WithEvents ExtractOptionsPage As New swpIQMainExtractOptions(Me)
    Private WithEvents ExtractPerformPage As New swpIQMainExtractPerform(Me)
    Private WithEvents ConnectNewPage As New swpIQMainConnectNew(Me)
    Private WithEvents EnterSerialPage As New Crowcon.Controls.swpSerialNumber(Me)
    Private WithEvents ScanPage2 As New Crowcon.Controls.swpCommonScan(Me)
    Private WithEvents SameDevicePage As New swpIQMainSameDevice(Me)
    Private WithEvents ConfigDownloadPage As New swpIQMainConfigDownload(Me)

    ''' <summary>
    ''' One instance is handed to both extract pages in the constructor, so choices made on the
    ''' options page are the ones the perform page uses; defaults are config on, logs off.
    ''' </summary>
    Private ConfigOpts As New ConfigOptions
    Private OldDevice As Crowcon.Device.IQ = Nothing

    Class ConfigOptions
        Property Config As Boolean = True
        Property Logs As Boolean = False
    End Class

    Public Overrides ReadOnly Property ProcessType() As Crowcon.Controls.pgServicing.ProcessType
        Get
            Return Crowcon.Controls.pgServicing.ProcessType.Replace
        End Get
    End Property

    Public Overrides ReadOnly Property WizardNameID() As String
        Get
            Return "ServiceWizard_ReplaceXgardIQMainBoard"
        End Get
    End Property

    Sub New(ByVal pg As pgServicing)
        MyBase.New(pg)

        'This call is required by the designer
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ScanPage.Filter = {DeviceType.IQ}
        ScanPage2.Filter = {DeviceType.IQ}

        ExtractOptionsPage.ConfigOptions = ConfigOpts
        ExtractPerformPage.ConfigOptions = ConfigOpts
    End Sub

    Protected Overrides Function InitPage() As Boolean
        Return SetPage(ExtractPage)
    End Function

    Private Sub ExtractPage_NextPage(sender As Object, e As EventArgs) Handles ExtractPage.NextPage
        ' Cleared on every pass so a restarted run never compares against a device from an earlier
        ' run.
        OldDevice = Nothing
        If ExtractPage.PageResult Then
            SetPage(ScanPage)
        Else
            ' Blank placeholder for the non-extract path; its serial is filled in by
            ' EnterSerialPage.
            OldDevice = New IQ()
            SetPage(ScanPage2)
        End If
    End Sub

    Private Sub ScanPage_NextPage(sender As Object, e As EventArgs) Handles ScanPage.NextPage
        SetPage(ExtractOptionsPage)
    End Sub

    Private Sub ExtractOptionsPage_NextPage(sender As Object, e As EventArgs) Handles ExtractOptionsPage.NextPage
        ' Captured here, before extraction runs, so the old unit's serial and data survive after
        ' the active device is cleared.
        OldDevice = DirectCast(AppGlobalsModule.ActiveDevice, IQ)
        SetPage(ExtractPerformPage)
    End Sub

    Private Sub ExtractPerformPage_NextPage(sender As Object, e As EventArgs) Handles ExtractPerformPage.NextPage
        SetPage(ConnectNewPage)
    End Sub

    Private Sub ConnectNewPage_NextPage(sender As Object, e As EventArgs) Handles ConnectNewPage.NextPage
        ' Dropping the active device before rescanning stops the old unit from being taken as the
        ' new board.
        Crowcon.Controls.AppGlobalsModule.MainForm.SetActiveDevice(Nothing)
        UpdateDevice()
        SetPage(ScanPage2)
    End Sub

    Private Sub ScanPage2_NextPage(sender As Object, e As EventArgs) Handles ScanPage2.NextPage
        ' Order matters: a matching serial comes first. For example, old "S1" and new "S1" goes to
        ' SameDevicePage, while old "S1" and new "S2" reports already configured and rescans.
        If (OldDevice IsNot Nothing AndAlso OldDevice.Serial = AppGlobalsModule.ActiveDevice.Serial) Then
            SetPage(SameDevicePage)
        ElseIf OldDevice IsNot Nothing AndAlso Not String.IsNullOrWhiteSpace(AppGlobalsModule.ActiveDevice.Serial) Then
            AppGlobalsModule.RenrirenMessageBox(AppGlobalsModule.LoadStr("AlreadyConfigured"), "DEFAULT", MessageBoxButtons.OK, Nothing, False, "")
            SetPage(ScanPage2)
        ElseIf ExtractPage.PageResult Then
            ConfigDownloadPage.OldDevice = OldDevice
            SetPage(ConfigDownloadPage)
        Else
            SetPage(EnterSerialPage)
        End If
    End Sub

    Private Sub SameDevicePage_NextPage(sender As Object, e As EventArgs) Handles SameDevicePage.NextPage
        If SameDevicePage.PageResult Then
            If ExtractPage.PageResult Then
                ConfigDownloadPage.OldDevice = OldDevice
                SetPage(ConfigDownloadPage)
            Else
                SetPage(EnterSerialPage)
            End If
        Else
            ' Back on the same-device prompt clears the device and rescans, as after connecting
            ' the new board.
            Crowcon.Controls.AppGlobalsModule.MainForm.SetActiveDevice(Nothing)
            UpdateDevice()
            SetPage(ScanPage2)
        End If
    End Sub

    Private Sub EnterSerialPage_NextPage(sender As Object, e As EventArgs) Handles EnterSerialPage.NextPage
        ' Reached only on the non-extract path, so OldDevice is the placeholder IQ; the serial
        ' goes into both the device and its configuration.
        OldDevice.Serial = EnterSerialPage.Serial
        OldDevice.IQConfiguration.ProdSerial = EnterSerialPage.Serial
        ConfigDownloadPage.OldDevice = OldDevice
        SetPage(ConfigDownloadPage)
    End Sub

    Private Sub ConfigDownloadPage_NextPage(sender As Object, e As EventArgs) Handles ConfigDownloadPage.NextPage
        ' Config download is the last step, so the wizard returns to the servicing home page.
        ServicePage.GoHome()
    End Sub
End Class
