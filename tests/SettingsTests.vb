Imports System.IO
Imports Renriren.Controls

''' <summary>The settings dialog as the main window's Settings button opens it.</summary>
Public Class SettingsTests

    ''' <summary>Opens the dialog the way Main hands it out, without a modal loop.</summary>
    Private Shared Function OpenSettings(main As DetectorsPro.Main) As DetectorsPro.dlgSettings
        ' GetSettingsDialog is not public, so it is found by reflection with the NonPublic and
        ' Instance flags and invoked with no arguments. DirectCast throws if the result is not a
        ' dlgSettings, which fails the test at once.
        Dim dlg As DetectorsPro.dlgSettings = DirectCast(main.GetType().GetMethod("GetSettingsDialog", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main, Nothing), DetectorsPro.dlgSettings)
        ' Show instead of ShowDialog keeps control in the test, so it can set fields and click
        ' buttons on this thread. Visible then tells whether OK or Cancel has closed the dialog.
        dlg.Show()
        Return dlg
    End Function

    <Fact>
    Public Sub OkStoresTheSettingsForTheNextStart()
        ' The settings file now points to a new temporary folder, so the dialog starts from
        ' defaults and the later Settings.Load reads only what this test saved.
        TestEnvironment.Fresh()
        ' The GUID name gives this run a folder of its own that exists, so the output-folder check
        ' accepts it.
        Dim folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName
        Using main As New DetectorsPro.Main()
            Dim dlg = OpenSettings(main)
            Assert.Equal(Renriren.Controls.AppGlobals.AppSettings.AutoSaveLogsFolder, dlg.txtOutput.Text)
            Assert.Contains("English", dlg.cmbLanguage.Items.Cast(Of Object).Select(Function(o) o.ToString()))
            dlg.txtOutput.Text = folder
            dlg.chkScanOnStartup.Checked = True
            dlg.nudMBStart.Value = 3
            dlg.nudMBEnd.Value = 9
            dlg.cmbTheme.SelectedIndex = 1
            dlg.txtAddress.Text = "Line1" & Environment.NewLine & "Line2"
            ' First throws when no item reads "38400", so this line also requires that rate to be
            ' offered in the checked list.
            dlg.lstBaud.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "38400").Checked = True
            dlg.btnOK.PerformClick()
            Assert.False(dlg.Visible)
        End Using
        ' Loads from Settings.FilePath rather than reading the global, so the assertions prove OK
        ' wrote the values to disk.
        Dim stored As Settings = Settings.Load()
        Assert.Equal(folder, stored.AutoSaveLogsFolder)
        Assert.True(stored.ScanOnStartup)
        Assert.Equal(3, stored.MinModbusAddress)
        Assert.Equal(9, stored.MaxModbusAddress)
        Assert.True(stored.DarkTheme)
        ' The address was typed with Environment.NewLine, which is CR LF on Windows, but is
        ' expected back with LF alone, so saving converts the line breaks.
        Assert.Equal("Line1" & vbLf & "Line2", stored.CompanyAddress)
        Assert.Contains("38400", stored.BaudRates)
        ' The theme from the dialog takes effect at once, besides being stored.
        Assert.True(Renriren.Controls.AppGlobals.ActiveColourTheme.IsDark)
    End Sub

    <Fact>
    Public Sub EachFailedCheckKeepsTheDialogOpenOnItsTab()
        TestEnvironment.Fresh()
        Using main As New DetectorsPro.Main()
            Dim dlg = OpenSettings(main)
            ' Kept to compare by identity at the end instead of by tab index.
            Dim reporting As System.Windows.Forms.TabPage = dlg.tpReporting

            dlg.txtOutput.Text = "/no/such/folder"
            dlg.btnOK.PerformClick()
            Assert.True(dlg.Visible)
            Assert.Equal(0, dlg.tcSettings.SelectedIndex)
            ' Fresh sets MessageBoxAnswer to OK, so the warning does not block, and its text can
            ' be read from LastMessage.
            Assert.Contains("output folder", Renriren.Controls.AppGlobals.LastMessage)
            ' Each step repairs the previous failure before causing the next, so each click fails
            ' on exactly one check.
            dlg.txtOutput.Text = Path.GetTempPath()

            dlg.chkAllCOM.Checked = False
            For Each i As ListViewItem In dlg.lstCOMPorts.Items
                i.Checked = False
            Next
            dlg.btnOK.PerformClick()
            Assert.Equal(1, dlg.tcSettings.SelectedIndex)
            Assert.Contains("COM ports", Renriren.Controls.AppGlobals.LastMessage)
            dlg.chkAllCOM.Checked = True

            For Each i As ListViewItem In dlg.lstBaud.Items
                i.Checked = False
            Next
            dlg.btnOK.PerformClick()
            Assert.Equal(1, dlg.tcSettings.SelectedIndex)
            Assert.Contains("baud rates", Renriren.Controls.AppGlobals.LastMessage)
            dlg.lstBaud.Items(0).Checked = True

            dlg.nudMBStart.Value = 10
            dlg.nudMBEnd.Value = 5
            ' Moving to tab 0 first shows that the failed check itself switches to tab 1.
            dlg.tcSettings.SelectedIndex = 0
            dlg.btnOK.PerformClick()
            Assert.Equal(1, dlg.tcSettings.SelectedIndex)
            Assert.Contains("modbus end", Renriren.Controls.AppGlobals.LastMessage)
            ' End 10 equal to start 10 passes, since the next click fails only on the logo, so
            ' equal bounds are accepted.
            dlg.nudMBEnd.Value = 10

            dlg.txtLogo.Text = "/no/such/logo.png"
            dlg.btnOK.PerformClick()
            Assert.Same(reporting, dlg.tcSettings.SelectedTab)
            Assert.Contains("image file", Renriren.Controls.AppGlobals.LastMessage)
            Assert.True(dlg.Visible)
            dlg.Close()
        End Using
        ' No click passed every check, and Close wrote nothing, so no settings file exists.
        Assert.False(File.Exists(Settings.FilePath))
    End Sub

    <Fact>
    Public Sub CancelLeavesTheSettingsAsTheyWere()
        TestEnvironment.Fresh()
        Using main As New DetectorsPro.Main()
            Dim dlg = OpenSettings(main)
            dlg.chkScanOnStartup.Checked = True
            dlg.cmbTheme.SelectedIndex = 1
            dlg.btnCancel.PerformClick()
            Assert.False(dlg.Visible)
        End Using
        ' The global settings keep their defaults after Cancel, although the dialog's controls
        ' were changed.
        Assert.False(Renriren.Controls.AppGlobals.AppSettings.ScanOnStartup)
        Assert.False(Renriren.Controls.AppGlobals.AppSettings.DarkTheme)
        Assert.False(File.Exists(Settings.FilePath))
    End Sub

    <Fact>
    Public Sub ConnectionsTabOnlyForInHouseCompanies()
        TestEnvironment.Fresh()
        ' Stored before Main is built, so the connections tab can show it as the XGard database.
        DetectorsPro.My.Settings.XIQDatabase = "stored"
        Using main As New DetectorsPro.Main()
            Dim dlg = OpenSettings(main)
            ' With the blank licence from Fresh, the connections tab is taken out of the tab
            ' pages.
            Assert.DoesNotContain(dlg.tbConnections, dlg.tcSettings.TabPages.Cast(Of System.Windows.Forms.TabPage))
            dlg.btnCancel.PerformClick()

            Renriren.Controls.AppGlobals.LicenseManager.Company = 13
            ' Opening the dialog again picks up the licence change made at the line above.
            dlg = OpenSettings(main)
            Assert.Contains(dlg.tbConnections, dlg.tcSettings.TabPages.Cast(Of System.Windows.Forms.TabPage))
            Assert.Equal("stored", dlg.XGardDatabase.Text)
            dlg.XGardServer.Text = "changed"
            dlg.tcSettings.SelectedTab = dlg.tbConnections
            Assert.True(dlg.btnReset.Visible)
            dlg.btnReset.PerformClick()
            ' Reset puts the server back to DefaultXIQServer and discards the typed value.
            Assert.Equal(DetectorsPro.My.Settings.DefaultXIQServer, dlg.XGardServer.Text)
            dlg.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ResetGivesTheDefaultConnectionsAfterASave()
        TestEnvironment.Fresh()
        Renriren.Controls.AppGlobals.LicenseManager.Company = 13
        Using main As New DetectorsPro.Main()
            OpenSettings(main).btnOK.PerformClick()
            ' Rereads My.Settings after the save, so Reset is tested against stored values and not
            ' against the ones in memory.
            DetectorsPro.My.Settings.Reload()
            Dim dlg = OpenSettings(main)
            dlg.tcSettings.SelectedTab = dlg.tbConnections
            dlg.btnReset.PerformClick()
            Assert.Equal("CommonServiceRepair", dlg.CommonServiceRepairDatabase.Text)
            dlg.Close()
        End Using
    End Sub

End Class
