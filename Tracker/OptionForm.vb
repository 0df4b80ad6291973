' The options window: the custom task fields, the statuses and the root path of the task folders.
' OptionPresenter fills the lists and the path and handles the events this form raises.
Imports Tracker.Data.DataTransfer
Imports Tracker.Views

Public Class OptionForm
    Implements IOptionView

    Public Event RefreshTaskFieldsEvent As EventHandler Implements IOptionView.RefreshTaskFieldsEvent
    Public Event DeleteTaskFieldDomainEvent As EventHandler(Of ObjectAttribute) Implements IOptionView.DeleteTaskFieldDomainEvent
    Public Event RefreshRootPathEvent As EventHandler Implements IOptionView.RefreshRootPathEvent
    Public Event ChangeRootPathEvent As EventHandler Implements IOptionView.ChangeRootPathEvent
    Public Event RefreshStatusDomainEvent As EventHandler Implements IOptionView.RefreshStatusDomainEvent
    Public Event DeleteStatusDomainEvent As EventHandler(Of StatusDomain) Implements IOptionView.DeleteStatusDomainEvent
    Public Event UpdateStatusDomainEvent As EventHandler(Of StatusDomain) Implements IOptionView.UpdateStatusDomainEvent

    Private _taskFieldView As System.ComponentModel.BindingList(Of ObjectAttribute)
    Private _statusDomainView As System.ComponentModel.BindingList(Of StatusDomain)

    Public Property TaskFieldView As System.ComponentModel.BindingList(Of ObjectAttribute) Implements IOptionView.TaskFieldView
        Get
            Return _taskFieldView
        End Get
        Set(value As System.ComponentModel.BindingList(Of ObjectAttribute))
            _taskFieldView = value
            gridTaskFields.DataSource = value
        End Set
    End Property

    Public Property StatusDomainView As System.ComponentModel.BindingList(Of StatusDomain) Implements IOptionView.StatusDomainView
        Get
            Return _statusDomainView
        End Get
        Set(value As System.ComponentModel.BindingList(Of StatusDomain))
            _statusDomainView = value
            gridStatus.DataSource = value
        End Set
    End Property

    Public Property RootPath As String Implements IOptionView.RootPath
        Get
            Return txtRootPath.Text
        End Get
        Set(value As String)
            txtRootPath.Text = value
        End Set
    End Property

    Private Sub OptionForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RaiseEvent RefreshTaskFieldsEvent(Me, EventArgs.Empty)
        RefreshStatuses()
        RaiseEvent RefreshRootPathEvent(Me, EventArgs.Empty)
    End Sub

    Private Sub RefreshStatuses()
        RaiseEvent RefreshStatusDomainEvent(Me, EventArgs.Empty)
    End Sub

    ' Rows are deleted through the buttons (the grids' own Delete key is off: Mono's grid removes the
    ' row without raising UserDeletingRow).
    Private Sub btnDeleteField_Click(sender As Object, e As EventArgs) Handles btnDeleteField.Click
        If gridTaskFields.CurrentRow Is Nothing Then Return
        Dim field As ObjectAttribute = gridTaskFields.CurrentRow.DataBoundItem
        RaiseEvent DeleteTaskFieldDomainEvent(Me, field)
        _taskFieldView.Remove(field)
    End Sub

    Private Sub btnDeleteStatus_Click(sender As Object, e As EventArgs) Handles btnDeleteStatus.Click
        If gridStatus.CurrentRow Is Nothing Then Return
        Dim status As StatusDomain = gridStatus.CurrentRow.DataBoundItem
        RaiseEvent DeleteStatusDomainEvent(Me, status)
        _statusDomainView.Remove(status)
    End Sub

    ' The list supplies the new status (the presenter's AddingNew); it is stored once its name is entered.
    ' The grid's own new row is off: Mono's grid fails when a bound new row is committed.
    Private Sub btnAddStatus_Click(sender As Object, e As EventArgs) Handles btnAddStatus.Click
        If _statusDomainView Is Nothing Then Return
        _statusDomainView.AddNew()
        _statusDomainView.EndNew(_statusDomainView.Count - 1)
        gridStatus.CurrentCell = gridStatus.Rows(gridStatus.Rows.Count - 1).Cells(colStatus.Index)
        gridStatus.BeginEdit(True)
    End Sub

    ' A status row is saved when its changed value is committed. A new row (ID 0) is reloaded
    ' afterwards, so that it shows the ID it was stored under and a later edit updates that row.
    Private Sub gridStatus_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles gridStatus.CellValueChanged
        If e.RowIndex < 0 Then Return
        Dim status As StatusDomain = gridStatus.Rows(e.RowIndex).DataBoundItem
        If status Is Nothing Then Return
        RaiseEvent UpdateStatusDomainEvent(Me, status)
        If status.ID = 0 Then BeginInvoke(New MethodInvoker(AddressOf RefreshStatuses))
    End Sub

    Private Sub btnSaveRootPath_Click(sender As Object, e As EventArgs) Handles btnSaveRootPath.Click
        RaiseEvent ChangeRootPathEvent(Me, EventArgs.Empty)
    End Sub
End Class
