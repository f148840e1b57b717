<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgSettings
    Inherits Crowcon.Controls.Dialog

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmbLanguage As Crowcon.Controls.ComboBox
    Friend WithEvents txtOutput As Crowcon.Controls.TextBox
    Friend WithEvents btnOutput As Crowcon.Controls.Button
    Friend WithEvents btnOK As Crowcon.Controls.Button
    Friend WithEvents btnCancel As Crowcon.Controls.Button
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents chkDontShow As Crowcon.Controls.CheckBox
    Friend WithEvents chkDisableTransitions As Crowcon.Controls.CheckBox
    Friend WithEvents tcSettings As Crowcon.Controls.TabControl
    Friend WithEvents tpApplication As Crowcon.Controls.TabPage
    Friend WithEvents tpLocalisation As Crowcon.Controls.TabPage
    Friend WithEvents tpScan As Crowcon.Controls.TabPage
    Friend WithEvents tpReporting As Crowcon.Controls.TabPage
    Friend WithEvents tlpApplication As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents tlpLocalisation As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents lblLanguage As Crowcon.Controls.Label
    Friend WithEvents tlpScanning As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents grpBehaviour As Crowcon.Controls.GroupBox
    Friend WithEvents chkAutoFirst As Crowcon.Controls.CheckBox
    Friend WithEvents chkScanOnStartup As Crowcon.Controls.CheckBox
    Friend WithEvents chkStopScan As Crowcon.Controls.CheckBox
    Friend WithEvents grpCOMPorts As Crowcon.Controls.GroupBox
    Friend WithEvents chkAllCOM As Crowcon.Controls.CheckBox
    Friend WithEvents grpModbus As Crowcon.Controls.GroupBox
    Friend WithEvents nudMBEnd As Crowcon.Controls.NumericUpDown
    Friend WithEvents lblMBEnd As Crowcon.Controls.Label
    Friend WithEvents nudMBStart As Crowcon.Controls.NumericUpDown
    Friend WithEvents lblMBStart As Crowcon.Controls.Label
    Friend WithEvents lstCOMPorts As Crowcon.Controls.ListViewEx
    Friend WithEvents grpBaud As Crowcon.Controls.GroupBox
    Friend WithEvents lblBaud As Crowcon.Controls.Label
    Friend WithEvents lstBaud As Crowcon.Controls.ListViewEx
    Friend WithEvents lblLogs As Crowcon.Controls.Label
    Friend WithEvents lblTemp As Crowcon.Controls.Label
    Friend WithEvents radCelsius As Crowcon.Controls.RadioButton
    Friend WithEvents radFahrenheit As Crowcon.Controls.RadioButton
    Friend WithEvents chkKeepAlive As Crowcon.Controls.CheckBox
    Friend WithEvents lblMaxLogs As Crowcon.Controls.Label
    Friend WithEvents nudMaxLogs As Crowcon.Controls.NumericUpDown
    Friend WithEvents lblCelsius As Crowcon.Controls.Label
    Friend WithEvents lblFahrenheit As Crowcon.Controls.Label
    Friend WithEvents cmbTheme As Crowcon.Controls.ComboBox
    Friend WithEvents lblTheme As Crowcon.Controls.Label
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents tlpReporting As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents txtLogo As Crowcon.Controls.TextBox
    Friend WithEvents lblLogo As Crowcon.Controls.Label
    Friend WithEvents lblWebsite As Crowcon.Controls.Label
    Friend WithEvents txtAddress As Crowcon.Controls.TextBox
    Friend WithEvents lblAddress As Crowcon.Controls.Label
    Friend WithEvents lblCompany As Crowcon.Controls.Label
    Friend WithEvents txtCompany As Crowcon.Controls.TextBox
    Friend WithEvents lblPhone As Crowcon.Controls.Label
    Friend WithEvents txtPhone As Crowcon.Controls.TextBox
    Friend WithEvents lblEmail As Crowcon.Controls.Label
    Friend WithEvents txtEmail As Crowcon.Controls.TextBox
    Friend WithEvents txtWebsite As Crowcon.Controls.TextBox
    Friend WithEvents btnLogo As Crowcon.Controls.Button
    Friend WithEvents tlpBaud As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents tlpBehaviour As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents tlpCOM As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents tlpModbus As Crowcon.Controls.TableLayoutPanel
    Friend WithEvents dlgFolder As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents txtConformity As Crowcon.Controls.TextBox
    Friend WithEvents lblConformity As Crowcon.Controls.Label
    Friend WithEvents tbConnections As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As Crowcon.Controls.GroupBox
    Friend WithEvents Label9 As Crowcon.Controls.Label
    Friend WithEvents Label10 As Crowcon.Controls.Label
    Friend WithEvents Label11 As Crowcon.Controls.Label
    Friend WithEvents Label12 As Crowcon.Controls.Label
    Friend WithEvents HarmonyPass As Crowcon.Controls.TextBox
    Friend WithEvents HarmonyUser As Crowcon.Controls.TextBox
    Friend WithEvents HarmonyDatabase As Crowcon.Controls.TextBox
    Friend WithEvents HarmonyServer As Crowcon.Controls.TextBox
    Friend WithEvents GroupBox2 As Crowcon.Controls.GroupBox
    Friend WithEvents Label5 As Crowcon.Controls.Label
    Friend WithEvents Label6 As Crowcon.Controls.Label
    Friend WithEvents Label7 As Crowcon.Controls.Label
    Friend WithEvents Label8 As Crowcon.Controls.Label
    Friend WithEvents XGardPass As Crowcon.Controls.TextBox
    Friend WithEvents XGardUser As Crowcon.Controls.TextBox
    Friend WithEvents XGardDatabase As Crowcon.Controls.TextBox
    Friend WithEvents XGardServer As Crowcon.Controls.TextBox
    Friend WithEvents GroupBox1 As Crowcon.Controls.GroupBox
    Friend WithEvents Label4 As Crowcon.Controls.Label
    Friend WithEvents Label3 As Crowcon.Controls.Label
    Friend WithEvents Label2 As Crowcon.Controls.Label
    Friend WithEvents Label1 As Crowcon.Controls.Label
    Friend WithEvents CommonServiceRepairPass As Crowcon.Controls.TextBox
    Friend WithEvents CommonServiceRepairUser As Crowcon.Controls.TextBox
    Friend WithEvents CommonServiceRepairDatabase As Crowcon.Controls.TextBox
    Friend WithEvents CommonServiceRepairServer As Crowcon.Controls.TextBox
    Friend WithEvents GroupBox4 As Crowcon.Controls.GroupBox
    Friend WithEvents Label13 As Crowcon.Controls.Label
    Friend WithEvents Label14 As Crowcon.Controls.Label
    Friend WithEvents Label15 As Crowcon.Controls.Label
    Friend WithEvents Label16 As Crowcon.Controls.Label
    Friend WithEvents EFACSPassText As Crowcon.Controls.TextBox
    Friend WithEvents EFACSUserText As Crowcon.Controls.TextBox
    Friend WithEvents EFACSDatabaseText As Crowcon.Controls.TextBox
    Friend WithEvents EFACSServerText As Crowcon.Controls.TextBox
    Friend WithEvents btnReset As Crowcon.Controls.Button
End Class
