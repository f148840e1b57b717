' Stand-in for the outside controls library (Renriren.Controls): the wizard pages the library gives (scan and
' pick a device, type a serial number), the service history store and its view.
Imports System.IO
Imports System.Xml.Linq
Imports Renriren.Device

Namespace Renriren.Controls

    ''' <summary>Scans the ports and lets the user pick a device of the Filter types; Next makes it the active device.</summary>
    Partial Public Class swpCommonScan
        Inherits ServiceWizardPage

        Public Property Filter As DeviceType() = {}

        Public ReadOnly lstDevices As New ListBox With {.Dock = DockStyle.Fill, .IntegralHeight = False, .FormattingEnabled = True}
        Public ReadOnly btnScan As New System.Windows.Forms.Button With {.Dock = DockStyle.Left, .Width = 120}
        Public ReadOnly btnNext As New System.Windows.Forms.Button With {.Dock = DockStyle.Right, .Width = 120, .Enabled = False}

        Public Sub New(wzd As ServiceWizard)
            MyBase.New(wzd)
            Dim lang As Language = AppGlobals.ActiveLanguage
            Dim lblInfo As New System.Windows.Forms.Label With {.Dock = DockStyle.Top, .Height = 60, .TextAlign = ContentAlignment.MiddleCenter, .Text = lang.LoadString("SelectDevice")}
            Dim bar As New System.Windows.Forms.Panel With {.Dock = DockStyle.Bottom, .Height = 36}
            btnScan.Text = lang.LoadString("Scan")
            btnNext.Text = lang.LoadString("Next")
            bar.Controls.Add(btnScan)
            bar.Controls.Add(btnNext)
            Controls.Add(lstDevices)
            Controls.Add(bar)
            Controls.Add(lblInfo)
            AddHandler btnScan.Click, Sub() Scan()
            AddHandler btnNext.Click, Sub() SelectDevice()
            AddHandler lstDevices.SelectedIndexChanged, Sub() btnNext.Enabled = lstDevices.SelectedItem IsNot Nothing
            AddHandler lstDevices.Format, Sub(s, e)
                                              Dim dev As Renriren.Device.Device = DirectCast(e.ListItem, Renriren.Device.Device)
                                              e.Value = AppGlobalsModule.GetFriendlyName(dev.Type) & "  " & If(dev.Serial = "", lang.LoadString("NoSerial"), dev.Serial) & "  (" & dev.COMPort & ")"
                                          End Sub
        End Sub

        Public Overrides Sub Init()
            Scan()
        End Sub

        ''' <summary>Lists the devices of the Filter types found on the ports the settings name, and the boards fitted in them.</summary>
        Public Sub Scan()
            Dim s As Settings = AppGlobals.AppSettings
            lstDevices.Items.Clear()
            For Each dev As Renriren.Device.Device In SimulatedDevice.Scan(If(s.ScanAllPorts, Nothing, s.COMPorts), s.BaudRates.Select(Function(b) CInt(b)), s.MinModbusAddress, s.MaxModbusAddress, False)
                For Each d As Renriren.Device.Device In {dev}.Concat(dev.FittedDevices())
                    If Filter.Contains(d.Type) Then lstDevices.Items.Add(d)
                Next
            Next
            btnNext.Enabled = False
        End Sub

        ''' <summary>Reads the picked device's configuration and language, makes it the active device and goes on; a unit the side bar lists already goes on as listed.</summary>
        Private Sub SelectDevice()
            Dim dev As Renriren.Device.Device = TryCast(lstDevices.SelectedItem, Renriren.Device.Device)
            If dev Is Nothing Then Return
            dev = AppGlobalsModule.MainForm.pnlSideBar.Listed(dev)
            dev.Configuration?.ReadFromDevice()
            dev.Language?.ReadFromDevice()
            AppGlobalsModule.MainForm.pnlSideBar.AddDevice(dev, True)
            Wizard.UpdateDevice()
            OnNextPage()
        End Sub

    End Class

    ''' <summary>Asks for a serial number by hand.</summary>
    Partial Public Class swpSerialNumber
        Inherits ServiceWizardPage

        Public ReadOnly txtSerial As New System.Windows.Forms.TextBox With {.Width = 240, .Location = New Point(40, 80)}
        Public ReadOnly btnNext As New System.Windows.Forms.Button With {.Width = 120, .Location = New Point(40, 120), .Enabled = False}

        Public ReadOnly Property Serial As String
            Get
                Return txtSerial.Text.Trim()
            End Get
        End Property

        Public Sub New(wzd As ServiceWizard)
            MyBase.New(wzd)
            Controls.Add(New System.Windows.Forms.Label With {.Text = AppGlobals.ActiveLanguage.LoadString("EnterSerial"), .AutoSize = True, .Location = New Point(40, 50)})
            Controls.Add(txtSerial)
            Controls.Add(btnNext)
            btnNext.Text = AppGlobals.ActiveLanguage.LoadString("Next")
            AddHandler txtSerial.TextChanged, Sub() btnNext.Enabled = Serial <> ""
            AddHandler btnNext.Click, Sub() OnNextPage()
        End Sub

        Public Overrides Sub Init()
            txtSerial.Text = ""
        End Sub

    End Class

    ''' <summary>The service history: each wizard step recorded, kept in a file in the storage folder.</summary>
    Public Class ServiceHistory

        Public Class Entry
            Public Property Time As Date
            Public Property Wizard As String
            Public Property Action As String
            Public Property Success As Boolean
            Public Property Device As String
            Public Property Serial As String
        End Class

        Private Shared ReadOnly Property FilePath As String
            Get
                Return Path.Combine(ConfigurableConnection.Connection.StorageFolder, "ServiceHistory.xml")
            End Get
        End Property

        Public Shared Sub Add(e As Entry)
            Dim doc As XDocument = If(File.Exists(FilePath), XDocument.Load(FilePath), New XDocument(New XElement("ServiceHistory")))
            doc.Root.Add(New XElement("Entry", New XAttribute("time", e.Time), New XAttribute("wizard", e.Wizard), New XAttribute("action", e.Action),
                                      New XAttribute("success", e.Success), New XAttribute("device", e.Device), New XAttribute("serial", e.Serial)))
            Directory.CreateDirectory(Path.GetDirectoryName(FilePath))
            doc.Save(FilePath)
        End Sub

        ''' <summary>Every entry recorded, oldest first.</summary>
        Public Shared Function Load() As List(Of Entry)
            If Not File.Exists(FilePath) Then Return New List(Of Entry)
            Return XDocument.Load(FilePath).Root.Elements("Entry").Select(Function(x) New Entry With {
                .Time = CDate(x.Attribute("time")), .Wizard = CStr(x.Attribute("wizard")), .Action = CStr(x.Attribute("action")),
                .Success = CBool(x.Attribute("success")), .Device = CStr(x.Attribute("device")), .Serial = CStr(x.Attribute("serial"))}).ToList()
        End Function

    End Class

    ''' <summary>Lists the service history, newest first.</summary>
    Public Class ServiceHistoryWizard
        Inherits ServiceWizard

        Public ReadOnly lstHistory As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True}

        Public Sub New(pg As pgServicing)
            MyBase.New(pg)
            For Each id As String In {"Date", "Wizard", "Action", "DeviceType", "Serial", "Result"}
                lstHistory.Columns.Add(AppGlobals.ActiveLanguage.LoadString(id), 150)
            Next
            Controls.Add(lstHistory)
        End Sub

        Public Overrides ReadOnly Property WizardNameID As String
            Get
                Return "ServiceWizard_ViewHistory"
            End Get
        End Property

        Protected Friend Overrides Function InitPage() As Boolean
            Dim lang As Language = AppGlobals.ActiveLanguage
            lstHistory.Items.Clear()
            For Each e As ServiceHistory.Entry In ServiceHistory.Load().AsEnumerable().Reverse()
                lstHistory.Items.Add(New ListViewItem({e.Time.ToString("g"), lang.LoadString(e.Wizard), lang.LoadString(e.Action), e.Device, e.Serial, lang.LoadString(If(e.Success, "Completed", "Failed"))}))
            Next
            Return True
        End Function

    End Class

End Namespace

Namespace Renriren.Device

    Partial Public MustInherit Class Device

        ''' <summary>The boards fitted in the simulated unit (the same objects its sub-device properties give).</summary>
        Public Function FittedDevices() As List(Of Device)
            Dim list As New List(Of Device)
            If Sim Is Nothing Then Return list
            For Each child As SimulatedDevice In Sim.Children
                Dim d As Device = Nothing
                If Not subDevices.TryGetValue(child.DeviceClass, d) Then
                    d = SimulatedDevice.Connect(child, COMPort, BaudRate, ModbusAddress)
                    subDevices(child.DeviceClass) = d
                End If
                list.Add(d)
            Next
            Return list
        End Function

    End Class

End Namespace
