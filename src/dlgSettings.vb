' Fills a settings dialog's controls from the shared AppSettings object and, for some licenses,
' from My.Settings connection values. The Load handler runs InitStrings first, then fills the
' port, baud and language lists, copies each stored option into its control, and ticks the list
' items whose text appears in the saved port and baud lists. The connection fields are filled only
' when the license check passes; otherwise their tab is removed. The shown code only reads
' settings into controls and never writes them back.
Imports Renriren.Detector
Imports Renriren.Controls
Imports System.Windows.Forms.VisualStyles
Imports System.IO


Partial Public Class dlgSettings
    Inherits Crowcon.Controls.Dialog

    Private Sub dlgSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Fails before any control is touched if the settings were never loaded, since every later
        ' step reads from AppSettings.
        If AppSettings Is Nothing Then Throw New NullReferenceException

        Me.Image = DarkImage(My.Resources.ic_settings_applications_black_18dp)

        Me.InitStrings()

        lstCOMPorts.Items.Clear()
        lstCOMPorts.Columns.Clear()
        lstBaud.Items.Clear()
        lstBaud.Columns.Clear()

        ' One item per serial port name the machine reports; items are ticked further down by
        ' matching this text.
        For Each port In My.Computer.Ports.SerialPortNames
            Dim i As New ListViewExItem(lstCOMPorts, Nothing, Nothing)
            i.AddSubItem(port)
            lstCOMPorts.AddItem(i)
        Next

        ' Rates are stored as text in each item so they can be matched against the saved BaudRates
        ' strings, such as "9600".
        Dim Baud As New List(Of Integer) From {9600, 14400, 19200, 28800, 38400}
        For Each b In Baud
            Dim i As New ListViewExItem(lstBaud, Nothing, Nothing)
            i.AddSubItem(b.ToString)
            lstBaud.AddItem(i)
        Next

        ' generate list of languages...
        cmbLanguage.Items.Clear()
        For Each lang As String In Language.GetLanguages()
            cmbLanguage.Items.Add(lang)
        Next

        chkScanOnStartup.Checked = AppSettings.ScanOnStartup
        chkStopScan.Checked = AppSettings.StopScanOnFirst

        txtOutput.Text = AppSettings.AutoSaveLogsFolder

        cmbLanguage.Text = AppSettings.Language

        chkAutoFirst.Checked = AppSettings.AutoAcceptFirst

        chkDisableTransitions.Checked = AppSettings.DisableTransitions

        ' Setting Checked raises CheckedChanged, so the port list's enabled state already matches
        ' this value when the dialog opens.
        chkAllCOM.Checked = AppSettings.ScanAllPorts

        nudMBStart.Value = AppSettings.MinModbusAddress
        nudMBEnd.Value = AppSettings.MaxModbusAddress

        chkKeepAlive.Checked = AppSettings.KeepAlive

        ' Both radio buttons mirror the single Fahrenheit flag, so exactly one of them ends up
        ' checked.
        radCelsius.Checked = Not AppSettings.TemperatureFahrenheit
        radFahrenheit.Checked = AppSettings.TemperatureFahrenheit

        nudMaxLogs.Value = AppSettings.MaxLogFiles

        ' Index 0 is Light and 1 is Dark, matching the order InitStrings adds them in.
        cmbTheme.SelectedIndex = If(AppSettings.DarkTheme, 1, 0)

        txtCompany.Text = AppSettings.CompanyName
        txtAddress.Text = AppSettings.CompanyAddress
        txtPhone.Text = AppSettings.CompanyPhone
        txtEmail.Text = AppSettings.CompanyEmail
        txtWebsite.Text = AppSettings.CompanyWebsite
        txtLogo.Text = AppSettings.CompanyLogoPath
        txtConformity.Text = AppSettings.CompanyConformity

        ' A multiline TextBox needs CR+LF to break lines, so bare line feeds in the stored text
        ' become Environment.NewLine; "A\nB" then shows on two lines.
        txtAddress.Text = txtAddress.Text.Replace(Convert.ToChar(10), Environment.NewLine)
        txtConformity.Text = txtConformity.Text.Replace(Convert.ToChar(10), Environment.NewLine)

        For n = 0 To lstCOMPorts.Items.Count - 1
            Dim i = lstCOMPorts.Items(n)
            If AppSettings.COMPorts.Contains(i.Text) Then
                i.Checked = True
            End If
        Next

        For n = 0 To lstBaud.Items.Count - 1
            Dim i = lstBaud.Items(n)
            If AppSettings.BaudRates.Contains(i.Text) Then
                i.Checked = True
            End If
        Next

        chkDontShow.Checked = False

        ' Populate runs only after every item has been added and its checked state set.
        lstBaud.Populate()
        lstCOMPorts.Populate()

        ' At 13 or above the connection fields are filled; below that, the tab at index 4 is
        ' removed and those fields are never loaded.
        If CInt(LicenseManager.Company) >= 13 Then
            PopulateConnections()
        Else
            tcSettings.TabPages.RemoveAt(4)
        End If
    End Sub

    Private Sub PopulateConnections()
        CommonServiceRepairServer.Text = My.Settings.CSRServer
        CommonServiceRepairDatabase.Text = My.Settings.CSRDatabase
        CommonServiceRepairUser.Text = My.Settings.CSRUser
        CommonServiceRepairPass.Text = My.Settings.CSRPass

        XGardServer.Text = My.Settings.XIQServer
        XGardDatabase.Text = My.Settings.XIQDatabase
        XGardUser.Text = My.Settings.XIQUser
        XGardPass.Text = My.Settings.XIQPass

        HarmonyServer.Text = My.Settings.HarmServer
        HarmonyDatabase.Text = My.Settings.HarmDatabase
        HarmonyUser.Text = My.Settings.HarmUser
        HarmonyPass.Text = My.Settings.HarmPass

        EFACSServerText.Text = My.Settings.EFACServer
        EFACSDatabaseText.Text = My.Settings.EFACDatabase
        EFACSUserText.Text = My.Settings.EFACUser
        EFACSPassText.Text = My.Settings.EFACPass
    End Sub

    ''' <summary>
    ''' Overwrites the connection fields with the Default values in My.Settings and leaves the saved
    ''' values unchanged.
    ''' </summary>
    Private Sub ResetConnections()
        CommonServiceRepairServer.Text = My.Settings.DefaultCSRServer
        CommonServiceRepairDatabase.Text = My.Settings.DefaultCSRDatabase
        CommonServiceRepairUser.Text = My.Settings.DefaultCSRUser
        CommonServiceRepairPass.Text = My.Settings.DefaultCSRPass

        XGardServer.Text = My.Settings.DefaultXIQServer
        XGardDatabase.Text = My.Settings.DefaultXIQDatabase
        XGardUser.Text = My.Settings.DefaultXIQUser
        XGardPass.Text = My.Settings.DefaultXIQPass

        HarmonyServer.Text = My.Settings.DefaultHarmServer
        HarmonyDatabase.Text = My.Settings.DefaultHarmDatabase
        HarmonyUser.Text = My.Settings.DefaultHarmUser
        HarmonyPass.Text = My.Settings.DefaultHarmPass

        EFACSServerText.Text = My.Settings.DefaultEFACServer
        EFACSDatabaseText.Text = My.Settings.DefaultEFACDatabase
        EFACSUserText.Text = My.Settings.DefaultEFACUser
        EFACSPassText.Text = My.Settings.DefaultEFACPass
    End Sub

    Public Overrides Sub InitStrings()
        MyBase.InitStrings()

        cmbTheme.Items.Clear()
        cmbTheme.Items.Add(LoadStr("Light"))
        cmbTheme.Items.Add(LoadStr("Dark"))

        cmbLanguage.Items.Clear()

        ' do not translate!
        Dim LangPath = Application.StartupPath & "\Languages"
        Dim lang As New DirectoryInfo(LangPath)
        ' Throws if the Languages folder under the startup path is missing; "English.xml" becomes
        ' "English", because every ".xml" in the name is removed.
        For Each file In lang.GetFiles("*.xml")
            cmbLanguage.Items.Add(file.Name.Replace(".xml", ""))
        Next
    End Sub

    Private Sub btnOutput_Click(sender As Object, e As EventArgs) Handles btnOutput.Click
        If dlgFolder.ShowDialog = DialogResult.OK Then
            txtOutput.Text = dlgFolder.SelectedPath
        End If
    End Sub

    Private Sub chkAllCOM_CheckedChanged(sender As Object, e As EventArgs) Handles chkAllCOM.CheckedChanged
        ' When every port is to be scanned, choosing single ports is disabled.
        lstCOMPorts.Enabled = Not chkAllCOM.Checked
    End Sub
End Class
