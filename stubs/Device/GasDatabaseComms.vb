' Stand-in for the outside device library (Renriren.Device): the gas characterisation lists, read from
' GasCharacterisation.xml beside the program instead of the gas database.
Imports System.IO
Imports System.Xml.Linq

Namespace Renriren.Device

    ''' <summary>One list of gas characterisations (a database named by the subclass).</summary>
    Public Class GasDatabaseComms

        Public Class GasItem
            Public Property ID As Integer
            Public Property UID As Integer
            Public Property Name As String
            Public Property Unit As String
            Public Property Range As Single
            Public Property Version As Integer
        End Class

        Public Shared Property DataFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "GasCharacterisation.xml")

        Private ReadOnly database As String

        Protected Sub New(database As String)
            Me.database = database
        End Sub

        Private Shared Function Rows() As IEnumerable(Of XElement)
            If Not File.Exists(DataFile) Then Return Enumerable.Empty(Of XElement)()
            Return XDocument.Load(DataFile).Root.Elements("Gas")
        End Function

        Private Shared Function ToItem(el As XElement) As GasItem
            Return New GasItem With {.ID = CInt(el.Attribute("id")), .UID = CInt(el.Attribute("uid")), .Name = CStr(el.Attribute("name")),
                .Unit = CStr(el.Attribute("unit")), .Range = Single.Parse(CStr(el.Attribute("range")), Globalization.CultureInfo.InvariantCulture),
                .Version = CInt(el.Attribute("version"))}
        End Function

        ''' <summary>The gases of this list filed under key (a sensor UID or an instrument line).</summary>
        Public Function GetCharacterisationList(key As Integer) As List(Of GasItem)
            Return Rows().Where(Function(r) CStr(r.Attribute("database")) = database AndAlso CInt(r.Attribute("key")) = key).Select(AddressOf ToItem).ToList()
        End Function

        ''' <summary>The row with the given id in any list, or Nothing.</summary>
        Friend Shared Function FindItem(id As Integer) As GasItem
            Return Rows().Where(Function(r) CInt(r.Attribute("id")) = id).Select(AddressOf ToItem).FirstOrDefault()
        End Function

    End Class

    ''' <summary>The gases an IQ sensor can be set up for, filed by sensor UID.</summary>
    Public Class IQDatabaseComms
        Inherits GasDatabaseComms

        Public Sub New(connection As Object, owner As Object)
            MyBase.New("IQ")
        End Sub

    End Class

    ''' <summary>The gases an IR detector can be set up for, filed by instrument line.</summary>
    Public Class IRmaxDatabaseComms
        Inherits GasDatabaseComms

        Public Enum Instruments
            Xgard = 0
        End Enum

        Public Sub New(connection As Object)
            MyBase.New("IR")
        End Sub

    End Class

End Namespace
