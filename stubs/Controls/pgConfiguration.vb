' Stand-in for the outside controls library (Renriren.Controls): the configuration page base. A tool
' bar (Write, Defaults, load a stored copy, save a copy under a name) over the panel the program puts
' its device's configuration page in.
Imports Renriren.Device

Namespace Renriren.Controls

    Partial Public Class pgConfiguration
        Inherits Page

        ''' <summary>True until the program's Init has built the page.</summary>
        Protected Property First As Boolean = True

        Public ReadOnly pnlTools As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 40, .Padding = New Padding(6, 6, 6, 0), .WrapContents = False}
        Public ReadOnly btnWrite As New Button With {.Identifier = "WriteToDevice", .AutoSize = True}
        Public ReadOnly btnDefaults As New Button With {.Identifier = "Defaults", .AutoSize = True, .Visible = False}
        Public ReadOnly lblLoad As New Label With {.Identifier = "StoredCopies", .AutoSize = True, .Margin = New Padding(20, 8, 3, 0)}
        Public ReadOnly cmbCopies As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 160}
        Public ReadOnly btnLoad As New Button With {.Identifier = "LoadCopy", .AutoSize = True}
        Public ReadOnly lblSaveCopy As New Label With {.Identifier = "CopyName", .AutoSize = True, .Margin = New Padding(20, 8, 3, 0)}
        Public ReadOnly txtCopyName As New TextBox With {.Width = 140}
        Public ReadOnly btnSaveCopy As New Button With {.Identifier = "SaveCopy", .AutoSize = True}
        Public ReadOnly pnlSections As New Panel With {.Dock = DockStyle.Fill}
        Public ReadOnly scrVertical As New ScrollBar With {.Dock = DockStyle.Right, .Visible = False}

        Public Sub New()
            pnlTools.Controls.AddRange({btnWrite, btnDefaults, lblLoad, cmbCopies, btnLoad, lblSaveCopy, txtCopyName, btnSaveCopy})
            Controls.Add(pnlSections)
            Controls.Add(scrVertical)
            Controls.Add(pnlTools)
            AddHandler btnWrite.Click, AddressOf btnWrite_Click
            AddHandler btnDefaults.Click, AddressOf btnDefaults_Click
            AddHandler btnLoad.Click, AddressOf btnLoad_Click
            AddHandler btnSaveCopy.Click, AddressOf btnSaveCopy_Click
            AddHandler cmbCopies.DropDown, Sub() ListCopies()
            ' The copy list and the name box show and hide with the Load and Save buttons.
            AddHandler btnLoad.VisibleChanged, Sub() cmbCopies.Visible = btnLoad.Visible
            AddHandler btnSaveCopy.VisibleChanged, Sub() txtCopyName.Visible = btnSaveCopy.Visible
            AddHandler pnlSections.ControlAdded, Sub(s, e) AppGlobals.ActiveColourTheme.Apply(e.Control)
        End Sub

        Private _activeConfigPage As ConfigPage
        ''' <summary>The device's configuration panel; Defaults shows when it has factory defaults.</summary>
        Public Property ActiveConfigPage As ConfigPage
            Get
                Return _activeConfigPage
            End Get
            Set(value As ConfigPage)
                _activeConfigPage = value
                btnDefaults.Visible = value IsNot Nothing AndAlso value.GetType().GetMethod("ForceDefaultConfig").DeclaringType IsNot GetType(ConfigPage)
            End Set
        End Property

        Public Overrides Sub Init()
            ListCopies()
        End Sub

        Public Overrides Sub InitStrings()
            For Each c As ITranslatable In pnlTools.Controls.OfType(Of ITranslatable)()
                c.Translate()
            Next
        End Sub

        ''' <summary>Lists the copies kept for the device's type.</summary>
        Private Sub ListCopies()
            Dim chosen As Object = cmbCopies.SelectedItem
            cmbCopies.Items.Clear()
            If Device Is Nothing Then Return
            cmbCopies.Items.AddRange(ConfigurationStore.List(Device.Type).ToArray())
            If chosen IsNot Nothing AndAlso cmbCopies.Items.Contains(chosen) Then cmbCopies.SelectedItem = chosen
        End Sub

        Private Sub btnWrite_Click(sender As Object, e As EventArgs)
            If ActiveConfigPage IsNot Nothing Then ActiveConfigPage.WriteToActive()
        End Sub

        ''' <summary>Fills the factory defaults in memory and shows them, to be written with Write.</summary>
        Private Sub btnDefaults_Click(sender As Object, e As EventArgs)
            If ActiveConfigPage IsNot Nothing AndAlso ActiveConfigPage.ForceDefaultConfig() Then ActiveConfigPage.LoadConfig(Device)
        End Sub

        ''' <summary>Reads the chosen copy into a virtual device and shows it, to be written with Write.</summary>
        Private Sub btnLoad_Click(sender As Object, e As EventArgs)
            If ActiveConfigPage Is Nothing OrElse cmbCopies.SelectedItem Is Nothing Then Return
            Dim copy As Renriren.Device.Device = New DeviceFactory().Make(Activator.CreateInstance(Device.GetType()), CStr(cmbCopies.SelectedItem), Nothing)
            If copy.Configuration IsNot Nothing AndAlso copy.Configuration.ReadFromDatabase() Then
                ActiveConfigPage.LoadConfig(copy)
                AppGlobals.OutMsg("CopyLoaded")
            Else
                AppGlobals.RenrirenMessageBox(AppGlobals.ActiveLanguage.LoadString("CopyNotRead"))
            End If
        End Sub

        ''' <summary>Keeps the configuration shown as a copy under the name typed.</summary>
        Private Sub btnSaveCopy_Click(sender As Object, e As EventArgs)
            If ActiveConfigPage Is Nothing Then Return
            Dim name As String = txtCopyName.Text.Trim()
            If name = "" Then
                AppGlobals.RenrirenMessageBox(AppGlobals.ActiveLanguage.LoadString("CopyNameMissing"))
            ElseIf ActiveConfigPage.WriteCopyToDatabase(name) Then
                AppGlobals.OutMsg("CopySaved")
                ListCopies()
            Else
                AppGlobals.RenrirenMessageBox(AppGlobals.ActiveLanguage.LoadString("CopyNotSaved"))
            End If
        End Sub

    End Class

End Namespace
