' Specializes the base main form for the communications app. The constructor builds the shared
' logging, service and reports pages and binds them to sidebar buttons. SetUpPages caches one
' calibration, configuration, status and summary page per device and binds them. SelectDevice then
' shows one of those cached pages and adds licensed sub-devices to the sidebar. The base form
' obtains its settings dialog through GetSettingsDialog.
Imports System.Security.Cryptography
Imports Renriren.Controls
Imports Renriren.Controls.AppGlobals
Imports Renriren.Device

Public Class Main
    Inherits frmMain

    Public Overrides ReadOnly Property Type As AppType

        Get
            Return AppType.Communications
        End Get

    End Property

#Region "Fields"

    Private WithEvents Settings As dlgSettings

#End Region

#Region "Constructors"

    Public Sub New()

        Using sha1provider As SHA1CryptoServiceProvider = New SHA1CryptoServiceProvider()
            ' The key is derived in three steps: the product name's hash code is turned into
            ' bytes, SHA-1 hashes those bytes, and the digest is Base64-encoded.
            Dim data As Byte() = sha1provider.ComputeHash(BitConverter.GetBytes(My.Application.Info.ProductName.GetHashCode()))
            Dim hand As New HandShakeObject(Convert.ToBase64String(data))
        End Using

        LoggingPage = New pgLogging
        ServicePage = New pgServicing
        ReportsPage = New pgReports
        pnlSideBar.btnEventLogging.Page = LoggingPage
        pnlSideBar.btnService.Page = ServicePage
        pnlSideBar.btnReports.Page = ReportsPage

        Icon = My.Resources.DetectorsPro

        ConfigurableConnection.Connection.CreateConnectionFile()

    End Sub

    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        Icon = My.Resources.DetectorsPro
    End Sub

#End Region

#Region "Methods"

    Protected Overrides Sub SetUpPages(dev As Device)

        ' GetOrCreate reuses a device's existing page, so selecting the same device again keeps
        ' that page's state.
        pnlSideBar.btnCalibration.Page = CalibratePages.GetOrCreate(Of pgCalibrate)(dev)
        pnlSideBar.btnConfiguration.Page = ConfigurationPages.GetOrCreate(Of pgConfiguration)(dev)
        pnlSideBar.btnStatus.Page = StatusPages.GetOrCreate(dev)

        ' Summary pages are cached by hand with the same rule: one page per device, created only
        ' on first use.
        If Not SummaryPages.ContainsKey(dev) Then
            SummaryPages.Add(dev, New pgSummary)
        End If

        pnlSideBar.btnSummary.Page = SummaryPages(dev)

        CalibratePages(dev).SetDevice(dev)
        ConfigurationPages(dev).SetDevice(dev)
        StatusPages(dev).SetDevice(dev)
        SummaryPages(dev).SetDevice(dev)

    End Sub


    ''' <summary>
    ''' The page lookups below index the caches directly by device, so SetUpPages must already have
    ''' run for a non-null device.
    ''' </summary>
    Protected Overrides Sub SelectDevice(dev As Device)
        Device = dev
        ActiveDevice = dev
        pnlSideBar.SetActiveDevice()
        pnlMenu.SetActiveDevice()
        ' While the service page is open, the view is not switched and no time check is started.
        If ActivePage IsNot ServicePage Then
            If dev Is Nothing Then
                SetActivePage(HomePage)
            Else
                If dev.IsVirtual Then
                    SetActivePage(ConfigurationPages(dev))
                Else
                    SetActivePage(SummaryPages(dev))
                End If
            End If

            ' If a check is still running, this selection starts no new one and none is queued.
            If Not bgwTimeCheck.IsBusy Then
                bgwTimeCheck.RunWorkerAsync(dev)
            End If
        End If

        If dev IsNot Nothing Then
            Select Case dev.Type
                Case DeviceType.IQ
                    Dim iqDevice As IQ = dev
                    ' License tiers are compared by order, so each higher tier unlocks more
                    ' sub-devices: LE adds the sensor, Full adds the display, and Factory adds the
                    ' IRmax module.
                    If LicenseManager.Type >= LicenseManager.LicenseType.LE And iqDevice.IQSensor IsNot Nothing Then
                        pnlSideBar.AddDevice(iqDevice.IQSensor, False)
                    End If

                    If LicenseManager.Type >= LicenseManager.LicenseType.Full And iqDevice.IQDisplay IsNot Nothing Then
                        pnlSideBar.AddDevice(iqDevice.IQDisplay, False)
                    End If
                Case DeviceType.IR, DeviceType.IRmax
                    Dim ir As IRxx = dev
                    If LicenseManager.Type >= LicenseManager.LicenseType.Factory And ir.IRmaxIModule IsNot Nothing Then
                        pnlSideBar.AddDevice(ir.IRmaxIModule, False)
                    End If
            End Select
        End If
    End Sub

    Protected Overrides Function GetSettingsDialog() As Dialog
        Return New dlgSettings
    End Function

    Protected Overrides Sub RefreshDatabaseLists()
        LoggingPage?.RefreshDatabaseList()
    End Sub


#End Region

End Class
