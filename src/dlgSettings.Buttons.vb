Imports Renriren.Controls
Imports Renriren.Controls.ListViewEx
Imports Renriren.Device

Partial Public Class dlgSettings
    Inherits Crowcon.Controls.Dialog

#Region "Fields"

#End Region

#Region "Methods"

    ''' <summary>
    ''' Handles the Click event of the btnOK control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="EventArgs"/> instance containing the event data.</param>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

        ' Checks run in this order and the first failure stops the save. That tab is selected, its
        ' control gets focus, and no setting is written until every check passes.
        If Not IO.Directory.Exists(txtOutput.Text) Then
            RenrirenMessageBox(Me, "The selected output folder does not exist.", "Information", MessageBoxButtons.OK, My.Resources.ic_warning_amber_18dp, False, "")
            tcSettings.SelectedIndex = 0
            txtOutput.Focus()
            Return
        End If

        ' A port list is needed only when not scanning all ports. "And" evaluates both sides,
        ' which is harmless here.
        If Not chkAllCOM.Checked And lstCOMPorts.CheckedItems.Count = 0 Then
            RenrirenMessageBox(Me, "No COM ports selected for scan.", "Information", MessageBoxButtons.OK, My.Resources.ic_warning_amber_18dp, False, "")
            tcSettings.SelectedIndex = 1
            lstCOMPorts.Focus()
            Return
        End If

        If lstBaud.CheckedItems.Count = 0 Then
            RenrirenMessageBox(Me, "No baud rates selected for scan.", "Information", MessageBoxButtons.OK, My.Resources.ic_warning_amber_18dp, False, "")
            tcSettings.SelectedIndex = 1
            lstBaud.Focus()
            Return
        End If

        ' Equal start and end are accepted, giving a scan of one address.
        If nudMBEnd.Value < nudMBStart.Value Then
            RenrirenMessageBox(Me, "The modbus end address is lower than the modbus start address.", "Information", MessageBoxButtons.OK, My.Resources.ic_warning_amber_18dp, False, "")
            tcSettings.SelectedIndex = 1
            nudMBEnd.Focus()
            Return
        End If

        ' An empty logo path is allowed. Only a non-empty path has to point to an existing file.
        If Not txtLogo.Text = "" Then
            If Not IO.File.Exists(txtLogo.Text) Then
                RenrirenMessageBox(Me, "The selected image file does not exist.", "Information", MessageBoxButtons.OK, My.Resources.ic_warning_amber_18dp, False, "")
                tcSettings.SelectedTab = tpReporting
                txtLogo.Focus()
                Return
            End If
        End If

        AppSettings.AutoSaveLogsFolder = txtOutput.Text
        AppSettings.ScanOnStartup = chkScanOnStartup.Checked
        AppSettings.StopScanOnFirst = chkStopScan.Checked
        AppSettings.Language = cmbLanguage.Text
        AppSettings.AutoAcceptFirst = chkAutoFirst.Checked
        AppSettings.DisableTransitions = chkDisableTransitions.Checked
        AppSettings.ScanAllPorts = chkAllCOM.Checked
        AppSettings.MinModbusAddress = Convert.ToInt32(nudMBStart.Value)
        AppSettings.MaxModbusAddress = Convert.ToInt32(nudMBEnd.Value)
        AppSettings.KeepAlive = chkKeepAlive.Checked
        AppSettings.TemperatureFahrenheit = radFahrenheit.Checked
        AppSettings.MaxLogFiles = Convert.ToInt32(nudMaxLogs.Value)
        ' Dark theme is stored only for the second entry. Any other index, including -1 with
        ' nothing selected, stores false.
        AppSettings.DarkTheme = cmbTheme.SelectedIndex = 1

        ' The list is cleared and rebuilt from checked items, so unchecked ports drop out. With
        ' all ports scanned, it may end up empty.
        AppSettings.COMPorts.Clear()
        For Each itm As ListViewExItem In lstCOMPorts.CheckedItems
            AppSettings.COMPorts.Add(itm.Text)
        Next

        AppSettings.BaudRates.Clear()
        For Each itm As ListViewExItem In lstBaud.CheckedItems
            AppSettings.BaudRates.Add(itm.Text)
        Next

        AppSettings.CompanyName = txtCompany.Text
        ' CRLF pairs become single LF characters, so "Line1" CRLF "Line2" is stored as "Line1" LF
        ' "Line2".
        AppSettings.CompanyAddress = txtAddress.Text.Replace(Environment.NewLine, Convert.ToChar(10))
        AppSettings.CompanyPhone = txtPhone.Text
        AppSettings.CompanyEmail = txtEmail.Text
        AppSettings.CompanyWebsite = txtWebsite.Text
        AppSettings.CompanyLogoPath = txtLogo.Text
        AppSettings.CompanyConformity = txtConformity.Text.Replace(Environment.NewLine, Convert.ToChar(10))

        AppSettings.SaveSettings()

        ' Prompts are reset only when the box is ticked. Leaving it unticked changes nothing.
        If chkDontShow.Checked Then
            AppSettings.ResetDontShow()
        End If

        ' Applied after saving, so the language in use matches the stored value.
        SetLanguage(AppSettings.Language)

        Close()

    End Sub

    ''' <summary>
    ''' Handles the Click event of the btnCancel control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="EventArgs"/> instance containing the event data.</param>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click

        ' AppSettings stay untouched; FormClosing writes the connection fields when they were filled.
        Close()

    End Sub

    ''' <summary>
    ''' Handles the Click event of the btnReset control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="EventArgs"/> instance containing the event data.</param>
    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click

        ResetConnections()

    End Sub

    ''' <summary>
    ''' Handles the Click event of the btnLogo control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="EventArgs"/> instance containing the event data.</param>
    Private Sub btnLogo_Click(sender As Object, e As EventArgs) Handles btnLogo.Click

        ' DefaultExt is appended when the user types a name without an extension.
        dlgOpen.DefaultExt = "jpg"
        dlgOpen.Filter = LoadStr("Filter_Images") + " (*.jpg, *.png, *.bmp)|*.jpg;*.png;*.bmp"
        If dlgOpen.ShowDialog = DialogResult.OK Then
            ' Only an OK result replaces the path. Cancelling keeps the previous value.
            txtLogo.Text = dlgOpen.FileName
        End If

    End Sub

    ''' <summary>
    ''' Runs on every close: OK, Cancel and the title bar. Database connection fields are saved even
    ''' when the other settings are discarded, but only at Company 13 or more, where Load filled them.
    ''' </summary>
    Private Sub dlgSettings_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        If CInt(LicenseManager.Company) < 13 Then Return
        My.Settings.CSRServer = CommonServiceRepairServer.Text
        My.Settings.CSRDatabase = CommonServiceRepairDatabase.Text
        My.Settings.CSRUser = CommonServiceRepairUser.Text
        My.Settings.CSRPass = CommonServiceRepairPass.Text

        My.Settings.XIQServer = XGardServer.Text
        My.Settings.XIQDatabase = XGardDatabase.Text
        My.Settings.XIQUser = XGardUser.Text
        My.Settings.XIQPass = XGardPass.Text

        My.Settings.HarmServer = HarmonyServer.Text
        My.Settings.HarmDatabase = HarmonyDatabase.Text
        My.Settings.HarmUser = HarmonyUser.Text
        My.Settings.HarmPass = HarmonyPass.Text

        My.Settings.EFACServer = EFACSServerText.Text
        My.Settings.EFACDatabase = EFACSDatabaseText.Text
        My.Settings.EFACUser = EFACSUserText.Text
        My.Settings.EFACPass = EFACSPassText.Text

        My.Settings.Save()

    End Sub


    ''' <summary>
    ''' The reset button shows only on the tab at index 4, the Connections tab.
    ''' </summary>
    Private Sub tcSettings_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tcSettings.SelectedIndexChanged
        If tcSettings.SelectedIndex = 4 Then
            btnReset.Visible = True
        Else
            btnReset.Visible = False
        End If
    End Sub

#End Region

End Class
