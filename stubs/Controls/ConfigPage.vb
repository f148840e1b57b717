' Stand-in for the outside controls library (Renriren.Controls): the configuration panel base
' (ConfigPage), the section base (ConfigSection) and the library's own language and clock sections.
Imports Renriren.Device

Namespace Renriren.Controls

    ''' <summary>A device's configuration panel: its sections, the read on Init and the write on WriteToActive.</summary>
    Partial Public Class ConfigPage
        Inherits UserControl

        Public Property Identifier As String
        Public Property Prefix As String
        Public Property Suffix As String

        Protected Progress As dlgProgress
        ''' <summary>The section IDs the running write sends.</summary>
        Protected Sections As List(Of Integer)

        Private _device As Renriren.Device.Device
        ''' <summary>The page's device; the active device while none was set.</summary>
        Public Property Device As Renriren.Device.Device
            Get
                Return If(_device, AppGlobals.ActiveDevice)
            End Get
            Set(value As Renriren.Device.Device)
                _device = value
            End Set
        End Property

        Public Sub SetDevice(dev As Renriren.Device.Device)
            Device = dev
        End Sub

        Public Overridable Sub Init()
        End Sub

        ''' <summary>Sends the changed sections to the device; False when the page cannot write.</summary>
        Public Overridable Function WriteToActive() As Boolean
            Return False
        End Function

        ''' <summary>Keeps a copy of the device's configuration on the PC under name.</summary>
        Public Overridable Function WriteCopyToDatabase(name As String) As Boolean
            Dim copy As Renriren.Device.Device = New DeviceFactory().Make(Activator.CreateInstance(Device.GetType()), name, Device)
            Return copy.Configuration IsNot Nothing AndAlso copy.Configuration.WriteToDatabase(False)
        End Function

        ''' <summary>Shows the configuration dev holds (a stored copy) in the sections, to be written.</summary>
        Public Overridable Sub LoadConfig(dev As Renriren.Device.Device)
        End Sub

        ''' <summary>Puts the factory configuration in memory; False when the device has none.</summary>
        Public Overridable Function ForceDefaultConfig() As Boolean
            Return False
        End Function

        ''' <summary>Redraws the section titles in the active language; each section translates its controls in its Init.</summary>
        Public Overridable Sub InitStrings()
            Invalidate(True)
        End Sub

        ''' <summary>Hides or disables the sections the licence does not cover.</summary>
        Public Sub InitLicensing()
            For Each s As ConfigSection In SectionControls()
                AppGlobals.LicenseManager.SetLicensedControl(s, s.LicenseType, s.LicenseAction)
            Next
        End Sub

        Private Function SectionControls() As IEnumerable(Of ConfigSection)
            Return Controls.OfType(Of ConfigSection)().ToList()
        End Function

        ''' <summary>Gives section this page's device and fills it.</summary>
        Protected Sub TryInit(section As ConfigSection)
            section.Device = Device
            section.Init()
        End Sub

        ''' <summary>Marks the sections set to be written on every write as changed.</summary>
        Public Sub ForceChangedCheck()
            For Each s As ConfigSection In SectionControls()
                If s.ForceChanged Then s.IsChanged = True
            Next
        End Sub

        Private suspended As Integer

        ''' <summary>Holds the layout while the sections are filled (the control argument is not used).</summary>
        Public Sub SuspendDrawing(except As Control)
            If suspended = 0 Then SuspendLayout()
            suspended += 1
        End Sub

        Public Sub ResumeDrawing()
            If suspended = 0 Then Return
            suspended -= 1
            If suspended = 0 Then
                ResumeLayout(True)
                Invalidate(True)
            End If
        End Sub

    End Class

    ''' <summary>One titled block of settings on a configuration panel.</summary>
    Partial Public Class ConfigSection
        Inherits UserControl

        Public Property Device As Renriren.Device.Device
        Public Property SectionID As UShort
        Public Property HeaderWidth As Integer = 150
        Public Property DisableAutosize As Boolean
        ''' <summary>A section that is written on every write.</summary>
        Public Property ForceChanged As Boolean

        Private _identifier As String, _prefix As String = "", _suffix As String = ""
        Public Property Identifier As String
            Get
                Return _identifier
            End Get
            Set(value As String)
                _identifier = value
                Invalidate()
            End Set
        End Property
        Public Property Prefix As String
            Get
                Return _prefix
            End Get
            Set(value As String)
                _prefix = If(value, "")
                Invalidate()
            End Set
        End Property
        Public Property Suffix As String
            Get
                Return _suffix
            End Get
            Set(value As String)
                _suffix = If(value, "")
                Invalidate()
            End Set
        End Property

        Private _licenseType As LicenseManager.LicenseType, _licenseAction As LicenseManager.LicenseAction
        Public Property LicenseType As LicenseManager.LicenseType
            Get
                Return _licenseType
            End Get
            Set(value As LicenseManager.LicenseType)
                _licenseType = value
                AppGlobals.LicenseManager.SetLicensedControl(Me, _licenseType, _licenseAction)
            End Set
        End Property
        Public Property LicenseAction As LicenseManager.LicenseAction
            Get
                Return _licenseAction
            End Get
            Set(value As LicenseManager.LicenseAction)
                _licenseAction = value
                AppGlobals.LicenseManager.SetLicensedControl(Me, _licenseType, _licenseAction)
            End Set
        End Property

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        Private _isChanged As Boolean
        ''' <summary>True when the section or one of its edit controls was changed since Init.</summary>
        Public Property IsChanged As Boolean
            Get
                Return _isChanged OrElse AnyChanged(Me)
            End Get
            Set(value As Boolean)
                _isChanged = value
                If Not value Then ClearChanged(Me)
            End Set
        End Property

        Private Shared Function EditChanged(c As Control, clear As Boolean) As Boolean
            Dim changed As Boolean
            If TypeOf c Is TextBox Then
                changed = DirectCast(c, TextBox).IsChanged : If clear Then DirectCast(c, TextBox).IsChanged = False
            ElseIf TypeOf c Is ComboBox Then
                changed = DirectCast(c, ComboBox).IsChanged : If clear Then DirectCast(c, ComboBox).IsChanged = False
            ElseIf TypeOf c Is CheckBox Then
                changed = DirectCast(c, CheckBox).IsChanged : If clear Then DirectCast(c, CheckBox).IsChanged = False
            ElseIf TypeOf c Is RadioButton Then
                changed = DirectCast(c, RadioButton).IsChanged : If clear Then DirectCast(c, RadioButton).IsChanged = False
            ElseIf TypeOf c Is NumericUpDown Then
                changed = DirectCast(c, NumericUpDown).IsChanged : If clear Then DirectCast(c, NumericUpDown).IsChanged = False
            ElseIf TypeOf c Is DateTimePicker Then
                changed = DirectCast(c, DateTimePicker).IsChanged : If clear Then DirectCast(c, DateTimePicker).IsChanged = False
            End If
            Return changed
        End Function

        Private Shared Function AnyChanged(ctl As Control) As Boolean
            For Each c As Control In ctl.Controls
                If EditChanged(c, False) OrElse (Not TypeOf c Is ConfigSection AndAlso AnyChanged(c)) Then Return True
            Next
            Return False
        End Function

        Private Shared Sub ClearChanged(ctl As Control)
            For Each c As Control In ctl.Controls
                EditChanged(c, True)
                If Not TypeOf c Is ConfigSection Then ClearChanged(c)
            Next
        End Sub

        ''' <summary>Ends filling the section: nothing counts as changed, the licence applies.</summary>
        Public Overridable Sub Init()
            IsChanged = False
            AppGlobals.LicenseManager.SetLicensedControl(Me, _licenseType, _licenseAction)
            Invalidate()
        End Sub

        ''' <summary>Translates the title and the controls that carry an identifier.</summary>
        Public Overridable Sub InitStrings()
            Language.Update(Me, GetType(ConfigSection))
            Invalidate()
        End Sub

        ''' <summary>Shows the values dev holds (a stored copy).</summary>
        Public Overridable Sub LoadConfig(dev As Renriren.Device.Device)
        End Sub

        ''' <summary>Puts the values shown into the device's data objects.</summary>
        Public Overridable Sub ToDataStructure()
        End Sub

        ''' <summary>Checks the values shown; throws when they cannot be written.</summary>
        Public Overridable Sub ValidateData()
        End Sub

        ''' <summary>ValidateData then ToDataStructure; False (and a status message) when either fails.</summary>
        Public Function TryToDataStructure() As Boolean
            Try
                ValidateData()
                ToDataStructure()
                Return True
            Catch ex As Exception
                AppGlobals.OutMsg(Name & ": " & ex.Message, False)
                Return False
            End Try
        End Function

        ''' <summary>Fits the height to the visible controls.</summary>
        Public Sub CalculateSize()
            If DisableAutosize OrElse AutoSize Then Return
            Dim bottom As Integer = Controls.Cast(Of Control)().Where(Function(c) c.Visible).Select(Function(c) c.Bottom).DefaultIfEmpty(0).Max()
            Height = bottom + Padding.Bottom + 10
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using pen As New Pen(AppGlobals.ActiveColourTheme.Border)
                e.Graphics.DrawLine(pen, 0, 0, Width, 0)
            End Using
            If String.IsNullOrEmpty(_identifier) Then Return
            Dim title As String = _prefix & AppGlobals.ActiveLanguage.LoadString(_identifier) & _suffix
            TextRenderer.DrawText(e.Graphics, title, Font, New Rectangle(8, 10, Math.Max(HeaderWidth, 10), Font.Height * 2), ForeColor, TextFormatFlags.WordBreak)
        End Sub

    End Class

    ''' <summary>The language a unit's display shows, chosen from the languages the program has.</summary>
    Public Class confLanguage
        Inherits ConfigSection

        Private ReadOnly lblLanguage As New Label With {.Identifier = "SelectLanguage", .Location = New Point(160, 12), .Size = New Size(200, 20), .TextAlign = ContentAlignment.MiddleRight}
        Public ReadOnly cmbLanguage As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(363, 10), .Width = 200}
        Private initial As String

        Public Sub New()
            Controls.Add(lblLanguage)
            Controls.Add(cmbLanguage)
            For Each c As Control In Controls
                c.Font = New Font("Segoe UI", 8.0!)
            Next
            Height = 50
        End Sub

        Private Shared Function DisplayOf(dev As Renriren.Device.Device) As IQDisplay
            If TypeOf dev Is IQDisplay Then Return DirectCast(dev, IQDisplay)
            If TypeOf dev Is IQ Then Return DirectCast(dev, IQ).IQDisplay
            Return Nothing
        End Function

        Private Shared Function CurrentOf(dev As Renriren.Device.Device) As String
            Dim display As IQDisplay = DisplayOf(dev)
            Return If(display Is Nothing, dev.Language.Name, display.IQDisplayConfiguration.Language)
        End Function

        Public Overrides Sub Init()
            InitStrings()
            initial = CurrentOf(Device)
            cmbLanguage.Items.Clear()
            cmbLanguage.Items.AddRange(Language.GetLanguages().Union({initial}).ToArray())
            cmbLanguage.InitValue(initial)
            MyBase.Init()
        End Sub

        ''' <summary>True when another language than the unit's was chosen.</summary>
        Public ReadOnly Property LanguageChanged As Boolean
            Get
                Return cmbLanguage.SelectedItem IsNot Nothing AndAlso CStr(cmbLanguage.SelectedItem) <> initial
            End Get
        End Property

        ''' <summary>The chosen language, to be given to the device's Language and written.</summary>
        Public Function GetLanguage() As DeviceLanguage
            Return New DeviceLanguage(Nothing) With {.Name = If(CStr(cmbLanguage.SelectedItem), initial)}
        End Function

        Public Overrides Sub LoadConfig(dev As Renriren.Device.Device)
            If DisplayOf(dev) IsNot Nothing Then cmbLanguage.SelectedItem = CurrentOf(dev)
        End Sub

        Public Overrides Sub ToDataStructure()
            Dim display As IQDisplay = DisplayOf(Device)
            If display IsNot Nothing AndAlso cmbLanguage.SelectedItem IsNot Nothing Then display.IQDisplayConfiguration.Language = CStr(cmbLanguage.SelectedItem)
        End Sub

    End Class

    ''' <summary>The unit's clock; written by the page through Device.SetDateTime(GetDateTime()).</summary>
    Public Class confTime
        Inherits ConfigSection

        Private ReadOnly lblTime As New Label With {.Identifier = "DeviceTime", .Location = New Point(160, 12), .Size = New Size(200, 20), .TextAlign = ContentAlignment.MiddleRight}
        Public ReadOnly dtpTime As New DateTimePicker With {.Format = DateTimePickerFormat.Custom, .CustomFormat = "dd/MM/yyyy HH:mm:ss", .Location = New Point(363, 10), .Width = 200}
        Private ReadOnly btnNow As New Button With {.Identifier = "UsePCTime", .Location = New Point(573, 9), .AutoSize = True}

        Public Sub New()
            Controls.AddRange({lblTime, dtpTime, btnNow})
            For Each c As Control In Controls
                c.Font = New Font("Segoe UI", 8.0!)
            Next
            AddHandler btnNow.Click, Sub() dtpTime.Value = Date.Now
            Height = 50
        End Sub

        Public Overrides Sub Init()
            InitStrings()
            dtpTime.InitValue(Date.Now.AddSeconds(CDbl(Device.GetValue("ClockOffset", 0.0))), Date.Now)
            MyBase.Init()
        End Sub

        Public Function GetDateTime() As Date
            Return dtpTime.Value
        End Function

    End Class

End Namespace
