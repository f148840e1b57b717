''' <summary>
''' Shows a header and a table of name/value label pairs, one row per identifier. AddItem updates
''' the row whose column 0 label carries the given identifier, or, when GetHeader finds none,
''' appends a row with AddRow and fills it with two AddLabel labels.
''' </summary>
Public Class sumSection
    Inherits Renriren.Controls.Page

    Public Sub New()

        'This call is required by the IControl Designer.
        InitializeComponent()

    End Sub
    Public Sub InitHeader(txtID As String)
        lblHeader.Identifier = txtID
        InitStrings()
        ' Runs after InitStrings so the loaded text is escaped, turning each "&" into "&&".
        lblHeader.Text = lblHeader.Text.Replace("&", "&&")
    End Sub

    Public Sub AddItem(headerID As String, value As String, Optional bError As Boolean = False)
        Dim lblIdentifier As Renriren.Controls.Label = GetHeader(headerID)
        Dim lblValue As Renriren.Controls.Label = Nothing
        If Not lblIdentifier Is Nothing Then
            Dim row As Integer = tlpData.GetRow(lblIdentifier)
            lblValue = tlpData.GetControlFromPosition(1, row)
        Else
            Dim row As Integer = AddRow()
            lblIdentifier = AddLabel(0, row)
            lblValue = AddLabel(1, row)
            lblIdentifier.Identifier = headerID
            lblIdentifier.LoadString()
        End If
        ' An empty value is shown as "---" so the row is never blank.
        If value = "" Then value = "---"
        lblValue.Text = value
        ' Colour is set on every call, so an error row returns to the normal colour when updated
        ' without bError.
        lblIdentifier.ForeColor = If(bError, ActiveColourTheme.ErrorText, ActiveColourTheme.ForeGround)
        lblValue.ForeColor = If(bError, ActiveColourTheme.ErrorText, ActiveColourTheme.ForeGround)
    End Sub

    Private Function AddRow() As Integer
        tlpData.RowStyles.Add(New RowStyle(SizeType.AutoSize, 1))
        tlpData.RowCount = tlpData.RowStyles.Count
        ' With one existing style, adding another gives RowCount 2, so this returns row 1.
        Return tlpData.RowCount - 1
    End Function

    Private Function GetHeader(id As String) As Renriren.Controls.Label
        For x As Integer = 1 To tlpData.RowCount
            Dim c As Renriren.Controls.ITranslatable = tlpData.GetControlFromPosition(0, x)
            If Not c Is Nothing AndAlso c.Identifier = id Then Return c
        Next
        Return Nothing
    End Function


    Private Function AddLabel(col As Integer, row As Integer) As Renriren.Controls.Label
        Dim l As New Renriren.Controls.Label()
        l.Font = New Font("Segoe UI", 8)
        l.AutoSize = True
        l.Dock = DockStyle.Fill
        l.OverrideColor = False
        tlpData.Controls.Add(l, col, row)
        Return l
    End Function
End Class
