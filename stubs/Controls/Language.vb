' Stand-in for the outside controls library (Renriren.Controls): the translation tables, read from
' Languages\<name>.xml beside the program (<Language><String id="...">text</String>...</Language>).
Imports System.IO
Imports System.Xml.Linq

Namespace Renriren.Controls

    Public Class Language

        Private ReadOnly strings As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

        Public ReadOnly Property Name As String

        Public Shared ReadOnly Property Folder As String
            Get
                Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Languages")
            End Get
        End Property

        Public Sub New(lang As String)
            Name = If(String.IsNullOrEmpty(lang), "English", lang)
            Dim file As String = Path.Combine(Folder, Name & ".xml")
            If Not IO.File.Exists(file) Then Return
            For Each el As XElement In XDocument.Load(file).Root.Elements("String")
                strings(CStr(el.Attribute("id"))) = el.Value
            Next
        End Sub

        ''' <summary>The names of the language files present.</summary>
        Public Shared Function GetLanguages() As String()
            If Not Directory.Exists(Folder) Then Return New String() {}
            Return Directory.GetFiles(Folder, "*.xml").Select(Function(f) Path.GetFileNameWithoutExtension(f)).OrderBy(Function(n) n).ToArray()
        End Function

        ''' <summary>The text for id; an id the file lacks shows as the id.</summary>
        Public Function LoadString(id As String) As String
            If id Is Nothing Then Return ""
            Dim text As String = Nothing
            Return If(strings.TryGetValue(id, text), text, id)
        End Function

        Public Function LoadEnumString(e As Object, Optional withType As Boolean = True) As String
            If e Is Nothing Then Return ""
            Dim key As String = e.GetType().Name & "_" & e.ToString()
            If withType AndAlso strings.ContainsKey(key) Then Return strings(key)
            Return LoadString(e.ToString())
        End Function

        Public Sub SetControl(ctrl As Object, id As String, Optional prefix As String = "", Optional suffix As String = "")
            Dim text As String = prefix & LoadString(id) & suffix
            If TypeOf ctrl Is Control Then
                DirectCast(ctrl, Control).Text = text
            ElseIf TypeOf ctrl Is ToolStripItem Then
                DirectCast(ctrl, ToolStripItem).Text = text
            ElseIf TypeOf ctrl Is ColumnHeader Then
                DirectCast(ctrl, ColumnHeader).Text = text
            End If
        End Sub

        ''' <summary>Translates again every control with an identifier on the open forms.</summary>
        Public Sub UpdateControls()
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                Update(f)
            Next
        End Sub

        ''' <summary>Translates again ctrl and every control in it that has an identifier; with skip, not the controls inside one of that type.</summary>
        Public Shared Sub Update(ctrl As Control, Optional skip As Type = Nothing)
            If TypeOf ctrl Is ITranslatable Then DirectCast(ctrl, ITranslatable).Translate()
            For Each c As Control In ctrl.Controls
                If skip IsNot Nothing AndAlso skip.IsInstanceOfType(c) Then
                    If TypeOf c Is ITranslatable Then DirectCast(c, ITranslatable).Translate()
                Else
                    Update(c, skip)
                End If
            Next
        End Sub

    End Class

End Namespace
