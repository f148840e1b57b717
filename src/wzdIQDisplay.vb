' Runs a service wizard for replacing an Xgard IQ display board by moving between pages as each
' one raises NextPage. After extraction, the wizard either scans the old board or goes straight to
' scanning the new one, using a fresh IQDisplay as the old device. OldDevice carries the old board
' across pages and is handed to the configuration download page. If the new board has the same
' serial as the old one, a confirmation page comes before the download.
Imports Renriren.Controls
Imports Renriren.Device

Public Class wzdIQDisplay
	Inherits ServiceWizard

	Private WithEvents ExtractPage As New swpIQMainExtract(Me)
    Private WithEvents ScanPage As New Renriren.Controls.swpCommonScan(Me)
	Private WithEvents ConnectNewPage As New swpIQMainConnectNew(Me)
    Private WithEvents ScanPage2 As New Renriren.Controls.swpCommonScan(Me)
	Private WithEvents SameDevicePage As New swpIQMainSameDevice(Me)
    Private WithEvents ConfigDownloadPage As New swpIQDisplayConfigDownload(Me)

    ''' <summary>
    ''' Holds the board whose configuration is downloaded; it is reset on each pass through the
    ''' extract page, so a repeated extraction does not keep a stale board.
    ''' </summary>
    Private OldDevice As IQDisplay = Nothing

    Public Sub New(pg As pgServicing)
        MyBase.New(pg)
        InitializeComponent()

        ' Both scan pages list only Xgard IQ display devices.
        ScanPage.Filter = New DeviceType() {DeviceType.XgardIQDisplay}
        ScanPage2.Filter = New DeviceType() {DeviceType.XgardIQDisplay}

    End Sub

    Public Overrides ReadOnly Property ProcessType As Renriren.Controls.pgServicing.ProcessType
        Get
            Return Renriren.Controls.pgServicing.ProcessType.ReplaceXGardIQDisplayBoard
        End Get
    End Property

    Public Overrides ReadOnly Property WizardNameID As String
        Get
            Return "ServiceWizard_ReplaceXgardIQDisplayBoard"
        End Get
    End Property

    Protected Overrides Function InitPage() As Boolean
        Return SetPage(ExtractPage)
    End Function

	Private Sub ExtractPage_NextPage(sender As Object, e As EventArgs) Handles ExtractPage.NextPage
        OldDevice = Nothing

        ' When PageResult is false the old-board scan is skipped; a blank display board then carries
        ' the default configuration to the download page.
        If (ExtractPage.PageResult) Then
            SetPage(ScanPage)
        Else
            OldDevice = New IQDisplay()
            SetPage(ScanPage2)
        End If
    End Sub

    Private Sub ScanPage_NextPage(sender As Object, e As EventArgs) Handles ScanPage.NextPage
        OldDevice = ActiveDevice
        SetPage(ConnectNewPage)
    End Sub

    Private Sub ConnectNewPage_NextPage(sender As Object, e As EventArgs) Handles ConnectNewPage.NextPage
        ' Clears the old board as the active device so that the second scan connects to the new
        ' one.
        MainForm.SetActiveDevice(Nothing)
        MyBase.UpdateDevice()
        SetPage(ScanPage2)
    End Sub

    Private Sub ScanPage2_NextPage(sender As Object, e As EventArgs) Handles ScanPage2.NextPage
        ' A matching serial means the same board was scanned twice, so the user confirms before
        ' the download.
        If OldDevice IsNot Nothing AndAlso OldDevice.Serial = ActiveDevice.Serial Then
            SetPage(SameDevicePage)

        Else
            ConfigDownloadPage.OldDevice = OldDevice
            SetPage(ConfigDownloadPage)
        End If
    End Sub

    Private Sub SameDevicePage_NextPage(sender As Object, e As EventArgs) Handles SameDevicePage.NextPage
        If SameDevicePage.PageResult Then
            ConfigDownloadPage.OldDevice = OldDevice
            SetPage(ConfigDownloadPage)
        Else
            ' Declining discards the scanned board and returns to the second scan to connect
            ' another one.
            MainForm.SetActiveDevice(Nothing)
            MyBase.UpdateDevice()
            SetPage(ScanPage2)
        End If
    End Sub

    Private Sub ConfigDownloadPage_NextPage(sender As Object, e As EventArgs) Handles ConfigDownloadPage.NextPage
        ' A finished download ends the wizard and returns to the servicing home page.
        ServicePage.GoHome()
    End Sub

End Class
