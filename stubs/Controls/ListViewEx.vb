' Stand-in for the outside controls library (Renriren.Controls): the extended list view. Items are
' kept in AllItems; the visible ones are shown, and Populate lays them out again.
Namespace Renriren.Controls

    Partial Public Class ListViewEx
        Inherits ListView

        Public Enum ListMode
            List
            Details
        End Enum

        Public Property AllowHeaderClick As Boolean
        Public Property AllowSelection As Boolean = True
        Public Property AutosizeColumns As Boolean = True
        Public Property BlockSize As Size
        Public Property ImageColumns As Integer
        Public Property Mode As ListMode
        Public Property MouseOverItem As ListViewExItem
        Public Property SelectedItem As ListViewExItem
        Public Property UseColumns As Boolean
        Public Property UseGroups As Boolean

        Public ReadOnly AllItems As New List(Of ListViewExItem)

        Public Sub New()
            View = View.Details
            FullRowSelect = True
            HeaderStyle = ColumnHeaderStyle.None
        End Sub

        Public Sub AddItem(item As ListViewExItem)
            AllItems.Add(item)
            If item.Visible Then Items.Add(item)
        End Sub

        ''' <summary>Shows the visible items again and sizes the columns to them.</summary>
        Public Sub Populate()
            BeginUpdate()
            If Columns.Count = 0 Then Columns.Add("")
            HeaderStyle = If(UseColumns, ColumnHeaderStyle.Nonclickable, ColumnHeaderStyle.None)
            For Each item As ListViewExItem In AllItems
                If item.Visible AndAlso item.ListView Is Nothing Then
                    Items.Add(item)
                ElseIf Not item.Visible AndAlso item.ListView Is Me Then
                    Items.Remove(item)
                End If
            Next
            If AutosizeColumns AndAlso Items.Count > 0 Then AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
            EndUpdate()
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            SelectedItem = If(SelectedItems.Count > 0, TryCast(SelectedItems(0), ListViewExItem), Nothing)
            MyBase.OnSelectedIndexChanged(e)
        End Sub

    End Class

    ''' <summary>A row of a ListViewEx: the first sub-item added is its text.</summary>
    Partial Public Class ListViewExItem
        Inherits ListViewItem

        Public Property Visible As Boolean = True
        Private ReadOnly owner As ListViewEx
        Private hasText As Boolean

        Public Sub New(list As ListViewEx, grp As ListViewExGroup, img As Image)
            owner = list
            Group = grp
        End Sub

        Private _group As ListViewExGroup
        Public Shadows Property Group As ListViewExGroup
            Get
                Return _group
            End Get
            Set(value As ListViewExGroup)
                _group = value
                MyBase.Group = value?.Group
            End Set
        End Property

        Public Sub AddSubItem(text As String)
            If Not hasText Then
                Me.Text = text
                hasText = True
            Else
                SubItems.Add(text)
            End If
        End Sub

    End Class

    ''' <summary>A group of rows; Group is the list view group shown.</summary>
    Partial Public Class ListViewExGroup

        Public ReadOnly Property Group As New ListViewGroup

        Public Property Header As String
            Get
                Return Group.Header
            End Get
            Set(value As String)
                Group.Header = value
            End Set
        End Property

    End Class

End Namespace
