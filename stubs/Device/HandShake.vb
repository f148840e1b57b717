' Stand-in for the outside libraries: the application handshake and the database connection file.
Imports System.IO

Namespace Renriren.Device

    ''' <summary>Identifies the calling application to the library by a 28-character code.</summary>
    Public Class HandShakeObject

        Public Sub New(code As String)
        End Sub

    End Class

End Namespace

Namespace ConfigurableConnection

    ''' <summary>The connection file the libraries keep their storage settings in.</summary>
    Public Class Connection

        ''' <summary>The folder where the stand-in keeps its storage; the connection file sits in it.</summary>
        Public Shared Property StorageFolder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "DetectorsPro", "Storage")

        Public Shared ReadOnly Property FilePath As String
            Get
                Return Path.Combine(StorageFolder, "Connection.xml")
            End Get
        End Property

        ''' <summary>Writes a default connection file when there is none.</summary>
        Public Shared Sub CreateConnectionFile()
            If File.Exists(FilePath) Then Return
            Directory.CreateDirectory(StorageFolder)
            File.WriteAllText(FilePath, "<Connection><Storage>" & Security.SecurityElement.Escape(StorageFolder) & "</Storage></Connection>")
        End Sub

    End Class

End Namespace
