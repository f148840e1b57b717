' Stand-in for the outside controls library (Renriren.Controls): the event log page. The log list fills
' the page; on its left the selected device's log controls (ControlColumn) above the logs saved on the PC,
' on its right the event types shown, each with a tick that shows or hides its rows. Rows are added to
' the list when RefreshLog is called.
Imports Renriren.Device

Namespace Renriren.Controls

    Partial Public Class pgLogging
        Inherits Page

        Public ReadOnly lvwLog As New ListViewEx With {.Dock = DockStyle.Fill, .UseColumns = True, .AutosizeColumns = False, .ShowGroups = True, .HeaderStyle = ColumnHeaderStyle.Nonclickable}
        Public ReadOnly lstSaved As New ListBox With {.Dock = DockStyle.Fill, .IntegralHeight = False}
        Public ReadOnly btnOpen As New System.Windows.Forms.Button With {.Dock = DockStyle.Bottom, .Height = 28}
        Public ReadOnly chkTypes As New CheckedListBox With {.Dock = DockStyle.Fill, .CheckOnClick = True, .IntegralHeight = False, .Enabled = False}
        Private ReadOnly pnlControls As New System.Windows.Forms.Panel With {.Dock = DockStyle.Left, .Width = 320}
        Private ReadOnly grpSaved As New System.Windows.Forms.GroupBox With {.Dock = DockStyle.Fill}
        Private ReadOnly grpTypes As New System.Windows.Forms.GroupBox With {.Dock = DockStyle.Right, .Width = 200}
        Private ReadOnly pending As New List(Of ListViewExItem)
        Private ReadOnly hiddenTypes As New HashSet(Of String)

        Public Sub New()
            grpSaved.Controls.Add(lstSaved)
            grpSaved.Controls.Add(btnOpen)
            pnlControls.Controls.Add(grpSaved)
            grpTypes.Controls.Add(chkTypes)
            Controls.Add(lvwLog)
            Controls.Add(grpTypes)
            Controls.Add(pnlControls)
            AddHandler btnOpen.Click, Sub() OpenSavedLog(TryCast(lstSaved.SelectedItem, SavedEventLog))
            AddHandler lstSaved.DoubleClick, Sub() OpenSavedLog(TryCast(lstSaved.SelectedItem, SavedEventLog))
            AddHandler chkTypes.ItemCheck, AddressOf chkTypes_ItemCheck
        End Sub

        Private _controlColumn As Page
        ''' <summary>The device's log controls, shown above the saved logs in place of the ones before.</summary>
        Public Property ControlColumn As Page
            Get
                Return _controlColumn
            End Get
            Set(value As Page)
                If _controlColumn IsNot Nothing Then pnlControls.Controls.Remove(_controlColumn)
                _controlColumn = value
                If value Is Nothing Then Return
                value.Dock = DockStyle.Top
                value.Height = Math.Min(value.Height, value.PreferredSize.Height)
                pnlControls.Controls.Add(value)
                AppGlobals.ActiveColourTheme.Apply(value)
            End Set
        End Property

        ''' <summary>The page shows the selected device's log; it starts empty, with the saved logs listed.</summary>
        Public Overrides Sub Init()
            SetDevice(AppGlobals.ActiveDevice)
            InitStrings()
            Clear()
            RefreshDatabaseList()
        End Sub

        Public Overrides Sub InitStrings()
            MyBase.InitStrings()
            grpSaved.Text = AppGlobals.ActiveLanguage.LoadString("SavedLogs")
            btnOpen.Text = AppGlobals.ActiveLanguage.LoadString("Open")
            grpTypes.Text = AppGlobals.ActiveLanguage.LoadString("EventTypes")
        End Sub

        ''' <summary>Empties the list: rows, columns, groups and event types.</summary>
        Public Sub Clear()
            lvwLog.BeginUpdate()
            lvwLog.Items.Clear()
            lvwLog.Columns.Clear()
            lvwLog.Groups.Clear()
            lvwLog.EndUpdate()
            lvwLog.AllItems.Clear()
            pending.Clear()
            chkTypes.Items.Clear()
            chkTypes.Enabled = False
            hiddenTypes.Clear()
        End Sub

        Public Sub AddColumn(text As String, width As Integer)
            lvwLog.Columns.Add(text, width)
        End Sub

        ''' <summary>A new group of rows, after the others (atEnd) or before them.</summary>
        Public Function AddGroup(text As String, atEnd As Boolean) As ListViewExGroup
            Dim grp As New ListViewExGroup With {.Text = text}
            If atEnd Then
                lvwLog.Groups.Add(grp.Group)
            Else
                lvwLog.Groups.Insert(0, grp.Group)
            End If
            Return grp
        End Function

        Public Function GetListView() As ListViewEx
            Return lvwLog
        End Function

        ''' <summary>Adds a row; it shows at the next RefreshLog.</summary>
        Public Sub AddListViewItem(item As ListViewExItem)
            lvwLog.AllItems.Add(item)
            pending.Add(item)
        End Sub

        ''' <summary>The row added last, shown or not; Nothing when there is none.</summary>
        Public Function GetLastItem() As ListViewExItem
            Return lvwLog.AllItems.LastOrDefault()
        End Function

        ''' <summary>Offers an event type in the filter (once), ticked unless it is hidden.</summary>
        Public Sub AddEventType(text As String)
            If Not chkTypes.Items.Contains(text) Then chkTypes.Items.Add(text, Not hiddenTypes.Contains(text))
        End Sub

        ''' <summary>Shows the rows added since the last refresh.</summary>
        Public Sub RefreshLog()
            lvwLog.BeginUpdate()
            lvwLog.Items.AddRange(pending.Where(AddressOf IsShown).ToArray())
            lvwLog.EndUpdate()
            pending.Clear()
        End Sub

        ''' <summary>All the log's rows are in: the filter can be used.</summary>
        Public Sub EventsComplete()
            chkTypes.Enabled = True
        End Sub

        Private Function IsShown(item As ListViewExItem) As Boolean
            Return item.Visible AndAlso Not hiddenTypes.Contains(item.Category)
        End Function

        Private Sub chkTypes_ItemCheck(sender As Object, e As ItemCheckEventArgs)
            Dim type As String = CStr(chkTypes.Items(e.Index))
            Dim changed As Boolean = If(e.NewValue = CheckState.Checked, hiddenTypes.Remove(type), hiddenTypes.Add(type))
            If Not changed Then Return
            Dim shown As ListViewExItem() = lvwLog.AllItems.Except(pending).Where(AddressOf IsShown).ToArray()
            lvwLog.BeginUpdate()
            lvwLog.Items.Clear()
            ' A row taken out of the list leaves its group; it joins it again.
            For Each item As ListViewExItem In shown
                item.Group = item.Group
            Next
            lvwLog.Items.AddRange(shown)
            lvwLog.EndUpdate()
        End Sub

        ''' <summary>Lists the event logs saved on the PC again.</summary>
        Public Overridable Sub RefreshDatabaseList()
            lstSaved.Items.Clear()
            lstSaved.Items.AddRange(SavedEventLog.List().ToArray())
        End Sub

        ''' <summary>Shows a saved log in the list in place of what it held; not while a device operation runs.</summary>
        Public Sub OpenSavedLog(log As SavedEventLog)
            If log Is Nothing OrElse AppGlobals.UILocked Then Return
            Clear()
            ImportLog(log)
            RefreshLog()
            EventsComplete()
        End Sub

        ''' <summary>Adds the columns and rows of a saved log; the program renders each device's logs.</summary>
        Protected Overridable Sub ImportLog(log As SavedEventLog)
        End Sub

    End Class

End Namespace
