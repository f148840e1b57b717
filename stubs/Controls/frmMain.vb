' Stand-in for the outside controls library (Renriren.Controls): the main window. A menu (Scan,
' Settings), a side bar with the device list and one button per page, and the content area where
' the active page is shown. The program subclasses it and fills in its pages.
Imports System.ComponentModel
Imports Renriren.Device

Namespace Renriren.Controls

    Partial Public Class frmMain
        Inherits Form

        Public Overridable ReadOnly Property Type As AppGlobals.AppType
            Get
                Return AppGlobals.AppType.Communications
            End Get
        End Property

        Public ReadOnly pnlSideBar As SideBar
        Public ReadOnly pnlMenu As MenuPanel
        Protected ReadOnly pnlContent As System.Windows.Forms.Panel
        Private ReadOnly lblStatus As System.Windows.Forms.Label
        Protected WithEvents bgwTimeCheck As New BackgroundWorker

        Public Property HomePage As Page = New pgHome
        Public Property LoggingPage As pgLogging
        Public Property ServicePage As pgServicing
        Public Property ReportsPage As Page
        Public ReadOnly CalibratePages As New PageDictionary(Of pgCalibrate)
        Public ReadOnly ConfigurationPages As New PageDictionary(Of pgConfiguration)
        Public ReadOnly StatusPages As New PageDictionary(Of pgStatus)
        Public ReadOnly SummaryPages As New PageDictionary(Of Page)

        ''' <summary>The selected device.</summary>
        Public Property Device As Renriren.Device.Device
        Public ReadOnly Property ActivePage As Page

        Public Sub New()
            Text = Application.ProductName
            Size = New Size(1200, 800)
            StartPosition = FormStartPosition.CenterScreen
            pnlContent = New System.Windows.Forms.Panel With {.Dock = DockStyle.Fill}
            lblStatus = New System.Windows.Forms.Label With {.Dock = DockStyle.Bottom, .Height = 22, .TextAlign = ContentAlignment.MiddleLeft}
            pnlSideBar = New SideBar(Me)
            pnlMenu = New MenuPanel(Me)
            Controls.Add(pnlContent)
            Controls.Add(pnlSideBar)
            Controls.Add(pnlMenu)
            Controls.Add(lblStatus)
            AppGlobalsModule.MainForm = Me
        End Sub

        Protected Overrides Sub OnLoad(e As EventArgs)
            MyBase.OnLoad(e)
            ApplySettings()
            SetActiveDevice(Nothing)
            If AppGlobals.AppSettings.ScanOnStartup Then Scan()
        End Sub

        Public Sub ShowStatus(text As String)
            lblStatus.Text = text
        End Sub

        ''' <summary>Builds the device's pages, then selects it; Nothing goes back to the home page.</summary>
        Public Sub SetActiveDevice(dev As Renriren.Device.Device)
            ' A message about the device left does not carry over to the next one.
            If dev IsNot Device Then ShowStatus("")
            If dev IsNot Nothing Then SetUpPages(dev)
            SelectDevice(dev)
        End Sub

        Protected Overridable Sub SetUpPages(dev As Renriren.Device.Device)
            pnlSideBar.btnStatus.Page = StatusPages.GetOrCreate(dev)
            StatusPages(dev).SetDevice(dev)
        End Sub

        Protected Overridable Sub SelectDevice(dev As Renriren.Device.Device)
            Device = dev
            AppGlobals.ActiveDevice = dev
            pnlSideBar.SetActiveDevice()
            pnlMenu.SetActiveDevice()
            SetActivePage(If(dev Is Nothing, HomePage, StatusPages(dev)))
        End Sub

        ''' <summary>Shows page: Deinit on the page left, Init on the page shown.</summary>
        Public Sub SetActivePage(page As Page)
            If page Is Nothing OrElse page Is _ActivePage Then Return
            pnlContent.SuspendLayout()
            If _ActivePage IsNot Nothing Then
                _ActivePage.Deinit()
                pnlContent.Controls.Remove(_ActivePage)
            End If
            _ActivePage = page
            page.Dock = DockStyle.Fill
            pnlContent.Controls.Add(page)
            AppGlobals.ActiveColourTheme.Apply(page)
            pnlContent.ResumeLayout()
            page.Init()
            pnlSideBar.ShowActivePage(page)
        End Sub

        Protected Overridable Function GetSettingsDialog() As Dialog
            Return Nothing
        End Function

        ''' <summary>Shows the settings dialog, then applies the theme and transitions it may have changed.</summary>
        Public Sub ShowSettings()
            Dim dlg As Dialog = GetSettingsDialog()
            If dlg Is Nothing Then Return
            Using dlg
                dlg.ShowDialog(Me)
            End Using
            ApplySettings()
        End Sub

        Private Sub ApplySettings()
            AppGlobals.ActiveColourTheme.Apply(Me)
            ' The theme repaints the side bar, so the active page's button is marked again.
            pnlSideBar.ShowActivePage(ActivePage)
            ' Page changes are immediate, so there is no transition to switch off.
        End Sub

        Protected Overridable Sub RefreshDatabaseLists()
        End Sub

        ''' <summary>Scans the ports the settings name and lists the devices found.</summary>
        Public Sub Scan()
            Dim s As Settings = AppGlobals.AppSettings
            Dim ports As IEnumerable(Of String) = If(s.ScanAllPorts, Nothing, s.COMPorts)
            Dim bauds As List(Of Integer) = s.BaudRates.Select(Function(b) CInt(b)).ToList()
            OutMsg("Scanning")
            Dim found As List(Of Renriren.Device.Device) = SimulatedDevice.Scan(ports, bauds, s.MinModbusAddress, s.MaxModbusAddress, s.StopScanOnFirst)
            ' A unit listed already stays listed as it was, so its page goes on.
            found = found.Select(AddressOf pnlSideBar.Listed).ToList()
            pnlSideBar.ClearDevices()
            For Each dev As Renriren.Device.Device In found
                pnlSideBar.AddDevice(dev, False)
            Next
            ' A device no longer listed is left for the home page; one still listed is marked again.
            If Device IsNot Nothing AndAlso Not pnlSideBar.Devices.Contains(Device) Then SetActiveDevice(Nothing) Else pnlSideBar.SetActiveDevice()
            If s.AutoAcceptFirst AndAlso found.Count > 0 Then SetActiveDevice(found(0))
            OutMsg(found.Count & " " & AppGlobals.ActiveLanguage.LoadString("DevicesFound"), False)
        End Sub

        ''' <summary>Compares the selected device's clock with the PC's.</summary>
        Private Sub bgwTimeCheck_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwTimeCheck.DoWork
            Dim dev As Renriren.Device.Device = TryCast(e.Argument, Renriren.Device.Device)
            If dev Is Nothing OrElse dev.IsVirtual OrElse Not dev.IsConnected Then Return
            e.Result = CDbl(dev.GetValue("ClockOffset", 0.0))
        End Sub

        Private Sub bgwTimeCheck_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwTimeCheck.RunWorkerCompleted
            If e.Error Is Nothing AndAlso e.Result IsNot Nothing AndAlso Math.Abs(CDbl(e.Result)) > 300 Then OutMsg("DeviceTimeWrong")
        End Sub

    End Class

    ''' <summary>Pages kept per device.</summary>
    Public Class PageDictionary(Of TPage As {Page, New})
        Inherits Dictionary(Of Renriren.Device.Device, TPage)

        ''' <summary>The device's page, created on first use as a T.</summary>
        Public Function GetOrCreate(Of T As {TPage, New})(dev As Renriren.Device.Device) As T
            If Not ContainsKey(dev) Then Add(dev, New T)
            Return DirectCast(Item(dev), T)
        End Function

        Public Function GetOrCreate(dev As Renriren.Device.Device) As TPage
            If Not ContainsKey(dev) Then Add(dev, New TPage)
            Return Item(dev)
        End Function

    End Class

    ''' <summary>A side-bar button that shows its page.</summary>
    Public Class SideBarButton
        Inherits System.Windows.Forms.Button

        Public Property Page As Page

        Public Sub New(text As String)
            Me.Text = text
            Dock = DockStyle.Top
            Height = 36
            FlatStyle = FlatStyle.Flat
        End Sub

    End Class

    ''' <summary>The side bar: the devices found, and one button per page.</summary>
    Public Class SideBar
        Inherits System.Windows.Forms.Panel

        Private ReadOnly main As frmMain
        Public ReadOnly lstDevices As New ListBox With {.Dock = DockStyle.Top, .Height = 180, .IntegralHeight = False}
        Public ReadOnly btnSummary, btnConfiguration, btnCalibration, btnStatus, btnEventLogging, btnService, btnReports As SideBarButton
        Private ReadOnly buttons As New List(Of SideBarButton)

        Public Sub New(owner As frmMain)
            main = owner
            Dock = DockStyle.Left
            Width = 220
            Dim lang As Language = AppGlobals.ActiveLanguage
            btnSummary = AddButton(lang.LoadString("Summary"))
            btnConfiguration = AddButton(lang.LoadString("Configuration"))
            btnCalibration = AddButton(lang.LoadString("Calibration"))
            btnStatus = AddButton(lang.LoadString("Status"))
            btnEventLogging = AddButton(lang.LoadString("EventLogging"))
            btnService = AddButton(lang.LoadString("Service"))
            btnReports = AddButton(lang.LoadString("Reports"))
            ' Docked to the top in reverse, so the first button stands first under the device list.
            For i As Integer = buttons.Count - 1 To 0 Step -1
                Controls.Add(buttons(i))
            Next
            Controls.Add(lstDevices)
            AddHandler lstDevices.SelectedIndexChanged, AddressOf lstDevices_SelectedIndexChanged
        End Sub

        Private Function AddButton(text As String) As SideBarButton
            Dim b As New SideBarButton(text)
            AddHandler b.Click, Sub() If b.Page IsNot Nothing Then main.SetActivePage(b.Page)
            buttons.Add(b)
            Return b
        End Function

        Public ReadOnly Property Devices As IEnumerable(Of Renriren.Device.Device)
            Get
                Return lstDevices.Items.Cast(Of Renriren.Device.Device)()
            End Get
        End Property

        ''' <summary>The listed object for dev's unit, or dev when its unit is not listed.</summary>
        Public Function Listed(dev As Renriren.Device.Device) As Renriren.Device.Device
            Return If(Devices.FirstOrDefault(Function(d) d.Sim Is dev.Sim), dev)
        End Function

        ''' <summary>Lists dev unless it is listed already; with selectIt it is selected too.</summary>
        Public Sub AddDevice(dev As Renriren.Device.Device, selectIt As Boolean)
            If dev Is Nothing Then Return
            If Not lstDevices.Items.Contains(dev) Then lstDevices.Items.Add(dev)
            If selectIt Then main.SetActiveDevice(dev)
        End Sub

        Public Sub ClearDevices()
            lstDevices.Items.Clear()
        End Sub

        Private updating As Boolean

        Private Sub lstDevices_SelectedIndexChanged(sender As Object, e As EventArgs)
            If updating Then Return
            Dim dev As Renriren.Device.Device = TryCast(lstDevices.SelectedItem, Renriren.Device.Device)
            If dev IsNot Nothing AndAlso dev IsNot main.Device Then main.SetActiveDevice(dev)
        End Sub

        ''' <summary>Shows the selected device and the page buttons that apply to it.</summary>
        Public Sub SetActiveDevice()
            updating = True
            lstDevices.SelectedItem = main.Device
            updating = False
            Dim hasDevice As Boolean = main.Device IsNot Nothing
            For Each b As SideBarButton In {btnSummary, btnConfiguration, btnCalibration, btnStatus}
                b.Enabled = hasDevice AndAlso b.Page IsNot Nothing
            Next
        End Sub

        Public Sub ShowActivePage(page As Page)
            For Each b As SideBarButton In buttons
                b.BackColor = If(b.Page Is page, SystemColors.Highlight, Color.Transparent)
            Next
        End Sub

    End Class

    ''' <summary>The menu: Scan and Settings, and the selected device's name.</summary>
    Public Class MenuPanel
        Inherits System.Windows.Forms.Panel

        Private ReadOnly main As frmMain
        Public ReadOnly btnScan, btnSettings As System.Windows.Forms.Button
        Private ReadOnly lblDevice As New System.Windows.Forms.Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleRight}

        Public Sub New(owner As frmMain)
            main = owner
            Dock = DockStyle.Top
            Height = 40
            btnScan = New System.Windows.Forms.Button With {.Text = AppGlobals.ActiveLanguage.LoadString("Scan"), .Dock = DockStyle.Left, .Width = 100}
            btnSettings = New System.Windows.Forms.Button With {.Text = AppGlobals.ActiveLanguage.LoadString("Settings"), .Dock = DockStyle.Left, .Width = 100}
            AddHandler btnScan.Click, Sub() main.Scan()
            AddHandler btnSettings.Click, Sub() main.ShowSettings()
            Controls.Add(lblDevice)
            Controls.Add(btnSettings)
            Controls.Add(btnScan)
        End Sub

        Public Sub SetActiveDevice()
            lblDevice.Text = If(main.Device Is Nothing, "", main.Device.ToString())
        End Sub

    End Class

End Namespace
