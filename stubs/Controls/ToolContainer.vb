' Stand-in for the outside controls library (Renriren.Controls): the calibration tools' frame. A
' ToolContainer shows a tool's pages one at a time in its tab, starting with the first; the pages step
' on, jump to the last or go back to the first. Each run gets a fresh record (Data), which WriteData
' keeps as a file under the storage folder.
Imports System.IO
Imports System.Xml.Serialization
Imports Renriren.Device

Namespace Renriren.Controls

    ''' <summary>One page of a tool.</summary>
    Partial Public Class ToolPage
        Inherits UserControl

        ''' <summary>The tool this page belongs to.</summary>
        Public Shadows Property Container As ToolContainer

        ''' <summary>Runs each time the page is shown.</summary>
        Public Overridable Sub Init()
            InitStrings()
            InitLicensing()
        End Sub

        ''' <summary>Takes the texts of the page's controls from the active language.</summary>
        Public Overridable Sub InitStrings()
            Language.Update(Me, GetType(ToolPage))
        End Sub

        Public Overridable Sub InitLicensing()
        End Sub

        Protected Sub OnNextPage()
            Container?.ShowPage(Container.PageIndex + 1)
        End Sub

        Protected Sub OnFinalPage()
            Container?.ShowPage(Container.PageCount - 1)
        End Sub

        ''' <summary>Back to the tool's first page.</summary>
        Protected Sub OnCancel()
            Container?.ShowPage(0)
        End Sub

    End Class

    Public Class ToolContainer

        Private ReadOnly owner As Page
        Private ReadOnly tabs As TabControl
        Private ReadOnly tab As TabPage
        Private ReadOnly pages As List(Of ToolPage)
        Private ReadOnly startType As FeatureType
        Private ReadOnly givenData As Object
        Private ended As Boolean

        ''' <summary>The process the tool runs; pages change it to the mode chosen, and it returns to the start value on the first page.</summary>
        Public Property Type As FeatureType
        ''' <summary>The record of the run under way.</summary>
        Public Property Data As Object
        Public ReadOnly Property PageIndex As Integer = -1

        Public ReadOnly Property PageCount As Integer
            Get
                Return pages.Count
            End Get
        End Property

        Public ReadOnly Property Device As Renriren.Device.Device
            Get
                Return owner.Device
            End Get
        End Property

        Public Sub New(owner As Page, type As FeatureType, tabs As TabControl, tab As TabPage, pages As List(Of ToolPage), data As Object)
            Me.owner = owner
            Me.tabs = tabs
            Me.tab = tab
            Me.pages = pages
            startType = type
            givenData = data
            ' A container built again for the same tab takes over from the old one.
            Dim old As ToolContainer = TryCast(tab.Tag, ToolContainer)
            If old IsNot Nothing Then old.EndTool()
            tab.Tag = Me
            For Each p As ToolPage In pages
                p.Container = Me
            Next
            ShowPage(0)
        End Sub

        ''' <summary>Shows page index (enabled, initialised); leaving the first page starts a new record.</summary>
        Public Sub ShowPage(index As Integer)
            If ended OrElse index < 0 OrElse index >= pages.Count Then Return
            If index = 0 Then Type = startType
            If PageIndex = 0 AndAlso index > 0 Then Data = If(givenData, NewRecord())
            Dim page As ToolPage = pages(index)
            tab.SuspendLayout()
            tab.Controls.Clear()
            page.Dock = DockStyle.Fill
            page.Enabled = True
            tab.Controls.Add(page)
            AppGlobals.ActiveColourTheme.Apply(page)
            tab.ResumeLayout()
            _PageIndex = index
            ' Other tools cannot be picked while this one is under way.
            tabs.TabChangeLock = index > 0
            page.Init()
        End Sub

        ''' <summary>Ends the tool: its pages are disposed with their timers, and it shows no page again.</summary>
        Public Sub EndTool()
            ended = True
            For Each p As ToolPage In pages
                p.Dispose()
            Next
        End Sub

        Private Function NewRecord() As Object
            Select Case startType
                Case FeatureType.Calibrate
                    Return New CalDataContainer()
                Case FeatureType.BumpTest
                    Dim bump As New BumpDataContainer With {.Range = DirectCast(Device, Fixed).Identification.SensorRange}
                    If TypeOf Device Is IQ Then bump.AlarmOne = DirectCast(Device, IQ).IQConfiguration.Alarm1OnThreshold
                    Return bump
            End Select
            Return Nothing
        End Function

        ''' <summary>Where the records of a device are kept.</summary>
        Public Shared Function RecordFolder(serial As String) As String
            Return Path.Combine(ConfigurableConnection.Connection.StorageFolder, "Records", serial)
        End Function

        ''' <summary>Keeps the record of this run as a file.</summary>
        Public Sub WriteData()
            Dim record As ToolDataContainer = TryCast(Data, ToolDataContainer)
            If record Is Nothing Then Return
            record.Serial = Device.Serial
            record.DeviceType = Device.Type
            record.Process = Type
            record.Recorded = Date.Now
            Dim folder As String = RecordFolder(Device.Serial)
            Directory.CreateDirectory(folder)
            Using s As FileStream = File.Create(Path.Combine(folder, record.Recorded.ToString("yyyyMMdd-HHmmss-fff") & "-" & Type.ToString() & ".xml"))
                Call New XmlSerializer(record.GetType()).Serialize(s, record)
            End Using
        End Sub

    End Class

    ''' <summary>What every tool record holds.</summary>
    Public Class ToolDataContainer
        Public Property Serial As String
        Public Property DeviceType As DeviceType
        Public Property Process As FeatureType
        Public Property Recorded As Date
        Public Property Result As Integer
    End Class

    Public Class CalDataContainer
        Inherits ToolDataContainer
        Public Property IsCrossCal As Boolean
        Public Property CrossCalGas As String
        Public Property CrossCalLevel As Single
        Public Property CalLevel As Single
    End Class

    Public Class BumpDataContainer
        Inherits ToolDataContainer
        ''' <summary>0 speedy, 1 smart.</summary>
        Public Property BumpType As Integer
        Public Property BumpCriteria As String
        Public Property BumpDue As Date
        Public Property Temperature As Single
        Public Property Range As Single
        Public Property AlarmOne As Single
    End Class

End Namespace
