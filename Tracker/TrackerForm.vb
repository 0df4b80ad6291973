' The main window: the task list with its filters, the selected task's logs and folder link, the
' detail and summary searches and the summary report. TrackerPresenter fills it and handles the
' events it raises.
Imports Microsoft.Reporting.WinForms
Imports Tracker.Data.DataTransfer
Imports Tracker.Views

''' <summary>
''' Implements ITrackerView as a passive view. Each property reads or writes one control directly or
''' rebinds a grid, and each user action only raises an event. The form never loads or stores data
''' itself: it only adds, cancels or drops rows in the lists it was given, and only through the
''' calls below.
''' </summary>
Public Class TrackerForm
    Implements ITrackerView

    ''' <summary>
    ''' Every event is raised with Me as sender. The row-level ones carry the affected Task or Log,
    ''' and FilesLinkClicked carries a string. The rest carry EventArgs.Empty, so their handlers
    ''' read what they need back from this form's properties.
    ''' </summary>
    Public Event ShowOptionForm As EventHandler Implements ITrackerView.ShowOptionForm
    Public Event InitializeLogView As EventHandler(Of Task) Implements ITrackerView.InitializeLogView
    Public Event InitializeReport As EventHandler Implements ITrackerView.InitializeReport
    Public Event DeleteLog As EventHandler(Of Log) Implements ITrackerView.DeleteLog
    Public Event DeleteTask As EventHandler(Of Task) Implements ITrackerView.DeleteTask
    Public Event UpdateLog As EventHandler(Of Log) Implements ITrackerView.UpdateLog
    Public Event UpdateTask As EventHandler(Of Task) Implements ITrackerView.UpdateTask
    Public Event InitializeTaskView As EventHandler Implements ITrackerView.InitializeTaskView
    Public Event InitializeSummarySearchView As EventHandler Implements ITrackerView.InitializeSummarySearchView
    Public Event InitializeDetailSearchView As EventHandler Implements ITrackerView.InitializeDetailSearchView
    Public Event FilesLinkClicked As EventHandler(Of String) Implements ITrackerView.FilesLinkClicked

    ''' <summary>
    ''' These three lists are kept only so their getters can return what was last assigned. The
    ''' grids and the report bind to the same instances.
    ''' </summary>
    Private _detailSearchView As List(Of Object)
    Private _taskSearchView As List(Of Object)
    Private _reportSource As List(Of ReportDataSummary)
    ' The lists the presenter handed over; new rows are added through them, so that their
    ' AddingNew handlers supply the row.
    Private _taskList As System.ComponentModel.BindingList(Of Object)
    Private _logList As System.ComponentModel.BindingList(Of Log)

    ''' <summary>
    ''' Returns Nothing both when the grid has no current row and when the bound item is not a Task.
    ''' The task list is typed as Object, so TryCast is needed rather than a direct cast.
    ''' </summary>
    Public ReadOnly Property CurrentTask As Task Implements ITrackerView.CurrentTask
        Get
            If gridTask.CurrentRow Is Nothing Then Return Nothing
            Return TryCast(gridTask.CurrentRow.DataBoundItem, Task)
        End Get
    End Property

    Public Property FilterStatus As Integer Implements ITrackerView.FilterStatus
        Get
            ' With no selection, SelectedValue is Nothing and CInt turns it into 0, so a handler
            ' sees status 0 rather than an error.
            Return CInt(cboFilterStatus.SelectedValue)
        End Get
        Set(value As Integer)
            cboFilterStatus.SelectedValue = value
        End Set
    End Property

    Public Property FilterStatusSource As List(Of StatusDomain) Implements ITrackerView.FilterStatusSource
        Get
            Return cboFilterStatus.DataSource
        End Get
        Set(value As List(Of StatusDomain))
            ' DisplayMember and ValueMember are set before DataSource, so the first binding
            ' already shows Status and reports ID as SelectedValue, which FilterStatus relies on.
            cboFilterStatus.DisplayMember = "Status"
            cboFilterStatus.ValueMember = "ID"
            cboFilterStatus.DataSource = value
        End Set
    End Property

    Public Property FilterTime As String Implements ITrackerView.FilterTime
        Get
            Return cboFilterTime.SelectedItem
        End Get
        Set(value As String)
            cboFilterTime.SelectedItem = value
        End Set
    End Property

    Public Property FilterTimeSource As List(Of String) Implements ITrackerView.FilterTimeSource
        Get
            Return cboFilterTime.DataSource
        End Get
        Set(value As List(Of String))
            cboFilterTime.DataSource = value
        End Set
    End Property

    ''' <summary>
    ''' Write-only: the form keeps the list in _taskList for btnNewTask_Click and hands it to the
    ''' grid.
    ''' </summary>
    Public WriteOnly Property TaskInputView As System.ComponentModel.BindingList(Of Object) Implements ITrackerView.TaskInputView
        Set(value As System.ComponentModel.BindingList(Of Object))
            _taskList = value
            gridTask.DataSource = value
            ' Columns exist only once binding has generated them, so they are hidden after
            ' DataSource is set. HideColumns skips any name the grid lacks.
            HideColumns(gridTask, "Task_logLogList", "Status_taskStatusDomain")
        End Set
    End Property

    Public WriteOnly Property LogInputView As System.ComponentModel.BindingList(Of Log) Implements ITrackerView.LogInputView
        Set(value As System.ComponentModel.BindingList(Of Log))
            _logList = value
            gridLog.DataSource = value
            ' Three names are tried because HideColumns ignores absent ones, so listing an extra
            ' name costs nothing.
            HideColumns(gridLog, "Task_logTask", "Status_logStatusDomain", "Status_LogStatusDomain")
        End Set
    End Property

    Public Property InputSearchWord As String Implements ITrackerView.InputSearchWord
        Get
            Return txtSearchWord.Text
        End Get
        Set(value As String)
            txtSearchWord.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Shows the folder path as link text. A click does not send this text; see
    ''' lnkFiles_LinkClicked.
    ''' </summary>
    Public Property FilePath As String Implements ITrackerView.FilePath
        Get
            Return lnkFiles.Text
        End Get
        Set(value As String)
            lnkFiles.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Each date property below wraps its picker's Value with no copy kept, so a read always
    ''' returns what the user last picked.
    ''' </summary>
    Public Property DetailCreateTimeEnd As Date Implements ITrackerView.DetailCreateTimeEnd
        Get
            Return dtpDetailCreateEnd.Value
        End Get
        Set(value As Date)
            dtpDetailCreateEnd.Value = value
        End Set
    End Property

    Public Property DetailCreateTimeStart As Date Implements ITrackerView.DetailCreateTimeStart
        Get
            Return dtpDetailCreateStart.Value
        End Get
        Set(value As Date)
            dtpDetailCreateStart.Value = value
        End Set
    End Property

    Public Property DetailUpdateTimeEnd As Date Implements ITrackerView.DetailUpdateTimeEnd
        Get
            Return dtpDetailUpdateEnd.Value
        End Get
        Set(value As Date)
            dtpDetailUpdateEnd.Value = value
        End Set
    End Property

    Public Property DetailUpdateTimeStart As Date Implements ITrackerView.DetailUpdateTimeStart
        Get
            Return dtpDetailUpdateStart.Value
        End Get
        Set(value As Date)
            dtpDetailUpdateStart.Value = value
        End Set
    End Property

    Public Property DetailSearchWord As String Implements ITrackerView.DetailSearchWord
        Get
            Return txtDetailSearchWord.Text
        End Get
        Set(value As String)
            txtDetailSearchWord.Text = value
        End Set
    End Property

    ''' <summary>
    ''' A plain List does not tell the grid about later changes, so new results show only when this
    ''' property is assigned again.
    ''' </summary>
    Public Property DetailSearchView As List(Of Object) Implements ITrackerView.DetailSearchView
        Get
            Return _detailSearchView
        End Get
        Set(value As List(Of Object))
            _detailSearchView = value
            gridDetailSearch.DataSource = value
        End Set
    End Property

    Public Property SummaryCreateTimeEnd As Date Implements ITrackerView.SummaryCreateTimeEnd
        Get
            Return dtpSummaryCreateEnd.Value
        End Get
        Set(value As Date)
            dtpSummaryCreateEnd.Value = value
        End Set
    End Property

    Public Property SummaryCreateTimeStart As Date Implements ITrackerView.SummaryCreateTimeStart
        Get
            Return dtpSummaryCreateStart.Value
        End Get
        Set(value As Date)
            dtpSummaryCreateStart.Value = value
        End Set
    End Property

    Public Property SummaryUpdateTimeEnd As Date Implements ITrackerView.SummaryUpdateTimeEnd
        Get
            Return dtpSummaryUpdateEnd.Value
        End Get
        Set(value As Date)
            dtpSummaryUpdateEnd.Value = value
        End Set
    End Property

    Public Property SummaryUpdateTimeStart As Date Implements ITrackerView.SummaryUpdateTimeStart
        Get
            Return dtpSummaryUpdateStart.Value
        End Get
        Set(value As Date)
            dtpSummaryUpdateStart.Value = value
        End Set
    End Property

    Public Property TaskSearchView As List(Of Object) Implements ITrackerView.TaskSearchView
        Get
            Return _taskSearchView
        End Get
        Set(value As List(Of Object))
            _taskSearchView = value
            gridSummarySearch.DataSource = value
        End Set
    End Property

    Public Property SummaryReportCreateTimeEnd As Date Implements ITrackerView.SummaryReportCreateTimeEnd
        Get
            Return dtpReportCreateEnd.Value
        End Get
        Set(value As Date)
            dtpReportCreateEnd.Value = value
        End Set
    End Property

    Public Property SummaryReportCreateTimeStart As Date Implements ITrackerView.SummaryReportCreateTimeStart
        Get
            Return dtpReportCreateStart.Value
        End Get
        Set(value As Date)
            dtpReportCreateStart.Value = value
        End Set
    End Property

    Public Property SummaryReportUpdateTimeEnd As Date Implements ITrackerView.SummaryReportUpdateTimeEnd
        Get
            Return dtpReportUpdateEnd.Value
        End Get
        Set(value As Date)
            dtpReportUpdateEnd.Value = value
        End Set
    End Property

    Public Property SummaryReportUpdateTimeStart As Date Implements ITrackerView.SummaryReportUpdateTimeStart
        Get
            Return dtpReportUpdateStart.Value
        End Get
        Set(value As Date)
            dtpReportUpdateStart.Value = value
        End Set
    End Property

    ' The report is drawn again each time new rows arrive; ReportPath is set before them.
    Public Property ReportSource As List(Of ReportDataSummary) Implements ITrackerView.ReportSource
        Get
            Return _reportSource
        End Get
        Set(value As List(Of ReportDataSummary))
            _reportSource = value
            ' Clearing first keeps exactly one data source. Its name must match the dataset name
            ' the report definition at ReportPath uses, or the report finds no rows.
            rptSummary.LocalReport.DataSources.Clear()
            rptSummary.LocalReport.DataSources.Add(New ReportDataSource("ReportDataSummary", value))
            ' RefreshReport renders the report again with the newly added data.
            rptSummary.RefreshReport()
        End Set
    End Property

    Public Property ReportPath As String Implements ITrackerView.ReportPath
        Get
            Return rptSummary.LocalReport.ReportPath
        End Get
        Set(value As String)
            rptSummary.LocalReport.ReportPath = value
        End Set
    End Property

    Public Sub ShowMessage(message As String) Implements ITrackerView.ShowMessage
        ' The form is the owner, so the box stays in front of it, and the window title is the
        ' caption.
        MessageBox.Show(Me, message, Text)
    End Sub

    ''' <summary>
    ''' Grid.Columns.Contains guards each name, so hiding a column that was never generated, for
    ''' example on an empty list, is a no-op.
    ''' </summary>
    Private Shared Sub HideColumns(grid As DataGridView, ParamArray names() As String)
        For Each columnName In names
            If grid.Columns.Contains(columnName) Then grid.Columns(columnName).Visible = False
        Next
    End Sub

    ''' <summary>
    ''' Only the task list is loaded at start. The searches and the report wait for their buttons.
    ''' </summary>
    Private Sub TrackerForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RaiseEvent InitializeTaskView(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only on a user's choice, not when code sets SelectedValue or
    ''' DataSource. So a handler that sets the filters does not raise this event again.
    ''' </summary>
    Private Sub TaskFilter_Changed(sender As Object, e As EventArgs) Handles cboFilterTime.SelectionChangeCommitted, cboFilterStatus.SelectionChangeCommitted, btnSearch.Click
        RaiseEvent InitializeTaskView(Me, EventArgs.Empty)
    End Sub

    Private Sub btnOption_Click(sender As Object, e As EventArgs) Handles btnOption.Click
        RaiseEvent ShowOptionForm(Me, EventArgs.Empty)
    End Sub

    Private Sub gridTask_SelectionChanged(sender As Object, e As EventArgs) Handles gridTask.SelectionChanged
        ' SelectionChanged also fires while the grid rebinds and can have no current row, hence
        ' the check.
        If CurrentTask IsNot Nothing Then RaiseEvent InitializeLogView(Me, CurrentTask)
    End Sub

    ' A row is saved as soon as one of its values is changed; a new row gets its ID back then.
    Private Sub gridTask_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles gridTask.CellValueChanged
        ' TryCast yields Nothing for an item that is not a Task, and that row is then ignored.
        Dim task = TryCast(gridTask.Rows(e.RowIndex).DataBoundItem, Task)
        If task Is Nothing Then Return
        RaiseEvent UpdateTask(Me, task)
        ' Repaints the row so values the handler wrote into the Task, such as its ID, appear
        ' without rebinding.
        gridTask.InvalidateRow(e.RowIndex)
    End Sub

    Private Sub btnNewTask_Click(sender As Object, e As EventArgs) Handles btnNewTask.Click
        If _taskList Is Nothing Then Return
        ' AddNew raises the list's AddingNew, where the handler supplies the object. EndNew
        ' commits it so that later list operations do not discard it. Example: with 3 tasks, the
        ' new one lands at index 3 and EndNew(3) keeps it.
        _taskList.EndNew(_taskList.IndexOf(_taskList.AddNew()))
        ' A list that was empty when bound gave the grid no columns: bind again to get them.
        If gridTask.Columns.Count = 0 Then gridTask.DataSource = Nothing : gridTask.DataSource = _taskList
    End Sub

    ' The presenter deletes the task with its logs and loads the list again.
    Private Sub btnDeleteTask_Click(sender As Object, e As EventArgs) Handles btnDeleteTask.Click
        ' Unlike a log deletion, nothing is removed here. The list shown afterwards is whatever
        ' the handler binds.
        If CurrentTask IsNot Nothing Then RaiseEvent DeleteTask(Me, CurrentTask)
    End Sub

    Private Sub gridLog_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles gridLog.CellValueChanged
        ' Same flow as the task grid: the row is saved on each committed change, then repainted.
        Dim log = TryCast(gridLog.Rows(e.RowIndex).DataBoundItem, Log)
        If log Is Nothing Then Return
        RaiseEvent UpdateLog(Me, log)
        gridLog.InvalidateRow(e.RowIndex)
    End Sub

    ' Without a selected task the presenter supplies no log and says why; the blank row is dropped.
    Private Sub btnNewLog_Click(sender As Object, e As EventArgs) Handles btnNewLog.Click
        If _logList Is Nothing Then Return
        ' AddNew appends at the end. With n logs, index is n.
        Dim index = _logList.IndexOf(_logList.AddNew())
        ' CancelNew(n) removes the item only while it is still the pending new one, so it must run
        ' before any other AddNew or EndNew on this list.
        If CurrentTask Is Nothing Then _logList.CancelNew(index) Else _logList.EndNew(index)
    End Sub

    Private Sub btnDeleteLog_Click(sender As Object, e As EventArgs) Handles btnDeleteLog.Click
        If gridLog.CurrentRow Is Nothing Then Return
        Dim log = TryCast(gridLog.CurrentRow.DataBoundItem, Log)
        If log Is Nothing Then Return
        ' The event is raised first, and the row then leaves the bound list so the grid drops it
        ' without a reload.
        RaiseEvent DeleteLog(Me, log)
        _logList.Remove(log)
    End Sub

    Private Sub lnkFiles_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkFiles.LinkClicked
        ' Sends the task's Description, not the link text in FilePath.
        If CurrentTask IsNot Nothing Then RaiseEvent FilesLinkClicked(Me, CurrentTask.Description)
    End Sub

    Private Sub btnDetailSearch_Click(sender As Object, e As EventArgs) Handles btnDetailSearch.Click
        ' The form does no search itself. The grid shows whatever list is next assigned to
        ' DetailSearchView.
        RaiseEvent InitializeDetailSearchView(Me, EventArgs.Empty)
    End Sub

    Private Sub btnSummarySearch_Click(sender As Object, e As EventArgs) Handles btnSummarySearch.Click
        ' Results appear when TaskSearchView is next assigned.
        RaiseEvent InitializeSummarySearchView(Me, EventArgs.Empty)
    End Sub

    Private Sub btnReport_Click(sender As Object, e As EventArgs) Handles btnReport.Click
        ' The report redraws only when ReportSource is assigned.
        RaiseEvent InitializeReport(Me, EventArgs.Empty)
    End Sub
End Class
