' Stand-in for the outside controls library (Renriren.Controls): the application settings, kept as
' XML in the user's application data (FilePath).
Imports System.IO
Imports System.Xml.Serialization

Namespace Renriren.Controls

    Public Class Settings

        Public Property ScanOnStartup As Boolean = False
        Public Property StopScanOnFirst As Boolean = False
        Public Property AutoAcceptFirst As Boolean = False
        Public Property ScanAllPorts As Boolean = True
        Public Property DisableTransitions As Boolean = False
        Public Property DarkTheme As Boolean = False
        Public Property KeepAlive As Boolean = True
        Public Property TemperatureFahrenheit As Boolean = False
        Public Property Language As String = "English"
        Public Property AutoSaveLogsFolder As String = Path.GetTempPath()
        Public Property MinModbusAddress As Integer = 1
        Public Property MaxModbusAddress As Integer = 247
        Public Property MaxLogFiles As Integer = 100
        Public Property COMPorts As New List(Of String)
        Public Property BaudRates As New List(Of String)
        Public Property CompanyName As String = ""
        Public Property CompanyAddress As String = ""
        Public Property CompanyPhone As String = ""
        Public Property CompanyEmail As String = ""
        Public Property CompanyWebsite As String = ""
        Public Property CompanyLogoPath As String = ""
        Public Property CompanyConformity As String = ""
        Public Property ChartGasReading As Boolean = True
        Public Property ChartAOutReading As Boolean = True
        Public Property ChartRawReading As Boolean = True
        Public Property ChartRawAvgReading As Boolean = True
        <XmlIgnore> Public Property ChartGasColour As Color = Color.DodgerBlue
        <XmlIgnore> Public Property ChartAOutColour As Color = Color.OrangeRed
        <XmlIgnore> Public Property ChartRawColour As Color = Color.SeaGreen
        <XmlIgnore> Public Property ChartRawAvgColour As Color = Color.DarkViolet
        Public Property ChartHistory As Integer = 60
        Public Property ChartResolution As Integer = 5
        ''' <summary>Ids of the message boxes whose "don't show again" was ticked.</summary>
        Public Property DontShowIDs As New List(Of String)

        ' Colours are stored as ARGB numbers.
        Public Property ChartColours As Integer()
            Get
                Return {ChartGasColour.ToArgb(), ChartAOutColour.ToArgb(), ChartRawColour.ToArgb(), ChartRawAvgColour.ToArgb()}
            End Get
            Set(value As Integer())
                If value Is Nothing OrElse value.Length < 4 Then Return
                ChartGasColour = Color.FromArgb(value(0)) : ChartAOutColour = Color.FromArgb(value(1))
                ChartRawColour = Color.FromArgb(value(2)) : ChartRawAvgColour = Color.FromArgb(value(3))
            End Set
        End Property

        ''' <summary>Where the settings are kept.</summary>
        Public Shared Property FilePath As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "DetectorsPro", "Settings.xml")

        Public Shared Function Load() As Settings
            Try
                If File.Exists(FilePath) Then
                    Using s As FileStream = File.OpenRead(FilePath)
                        Return DirectCast(New XmlSerializer(GetType(Settings)).Deserialize(s), Settings)
                    End Using
                End If
            Catch ex As InvalidOperationException
                ' An unreadable file gives the defaults.
            End Try
            Dim defaults As New Settings()
            defaults.BaudRates.AddRange({"9600", "19200"})
            Return defaults
        End Function

        Public Sub SaveSettings()
            Directory.CreateDirectory(Path.GetDirectoryName(FilePath))
            Using s As FileStream = File.Create(FilePath)
                Dim ser As New XmlSerializer(GetType(Settings))
                ser.Serialize(s, Me)
            End Using
        End Sub

        Public Sub ResetDontShow()
            DontShowIDs.Clear()
        End Sub

    End Class

End Namespace
