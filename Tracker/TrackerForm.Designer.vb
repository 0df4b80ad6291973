<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TrackerForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tabMain = New System.Windows.Forms.TabControl()
        Me.tabTasks = New System.Windows.Forms.TabPage()
        Me.splitTask = New System.Windows.Forms.SplitContainer()
        Me.gridTask = New System.Windows.Forms.DataGridView()
        Me.gridLog = New System.Windows.Forms.DataGridView()
        Me.lnkFiles = New System.Windows.Forms.LinkLabel()
        Me.pnlTaskFilter = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblFilterTime = New System.Windows.Forms.Label()
        Me.cboFilterTime = New System.Windows.Forms.ComboBox()
        Me.lblFilterStatus = New System.Windows.Forms.Label()
        Me.cboFilterStatus = New System.Windows.Forms.ComboBox()
        Me.txtSearchWord = New System.Windows.Forms.TextBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.btnOption = New System.Windows.Forms.Button()
        Me.btnNewTask = New System.Windows.Forms.Button()
        Me.btnDeleteTask = New System.Windows.Forms.Button()
        Me.pnlLog = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnNewLog = New System.Windows.Forms.Button()
        Me.btnDeleteLog = New System.Windows.Forms.Button()
        Me.tabDetailSearch = New System.Windows.Forms.TabPage()
        Me.gridDetailSearch = New System.Windows.Forms.DataGridView()
        Me.pnlDetail = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblDetailCreate = New System.Windows.Forms.Label()
        Me.dtpDetailCreateStart = New System.Windows.Forms.DateTimePicker()
        Me.dtpDetailCreateEnd = New System.Windows.Forms.DateTimePicker()
        Me.lblDetailUpdate = New System.Windows.Forms.Label()
        Me.dtpDetailUpdateStart = New System.Windows.Forms.DateTimePicker()
        Me.dtpDetailUpdateEnd = New System.Windows.Forms.DateTimePicker()
        Me.txtDetailSearchWord = New System.Windows.Forms.TextBox()
        Me.btnDetailSearch = New System.Windows.Forms.Button()
        Me.tabSummarySearch = New System.Windows.Forms.TabPage()
        Me.gridSummarySearch = New System.Windows.Forms.DataGridView()
        Me.pnlSummary = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblSummaryCreate = New System.Windows.Forms.Label()
        Me.dtpSummaryCreateStart = New System.Windows.Forms.DateTimePicker()
        Me.dtpSummaryCreateEnd = New System.Windows.Forms.DateTimePicker()
        Me.lblSummaryUpdate = New System.Windows.Forms.Label()
        Me.dtpSummaryUpdateStart = New System.Windows.Forms.DateTimePicker()
        Me.dtpSummaryUpdateEnd = New System.Windows.Forms.DateTimePicker()
        Me.btnSummarySearch = New System.Windows.Forms.Button()
        Me.tabSummaryReport = New System.Windows.Forms.TabPage()
        Me.rptSummary = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.pnlReport = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblReportCreate = New System.Windows.Forms.Label()
        Me.dtpReportCreateStart = New System.Windows.Forms.DateTimePicker()
        Me.dtpReportCreateEnd = New System.Windows.Forms.DateTimePicker()
        Me.lblReportUpdate = New System.Windows.Forms.Label()
        Me.dtpReportUpdateStart = New System.Windows.Forms.DateTimePicker()
        Me.dtpReportUpdateEnd = New System.Windows.Forms.DateTimePicker()
        Me.btnReport = New System.Windows.Forms.Button()
        Me.tabMain.SuspendLayout()
        Me.tabTasks.SuspendLayout()
        Me.splitTask.Panel1.SuspendLayout()
        Me.splitTask.Panel2.SuspendLayout()
        Me.splitTask.SuspendLayout()
        CType(Me.gridTask, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridLog, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTaskFilter.SuspendLayout()
        Me.pnlLog.SuspendLayout()
        Me.tabDetailSearch.SuspendLayout()
        CType(Me.gridDetailSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDetail.SuspendLayout()
        Me.tabSummarySearch.SuspendLayout()
        CType(Me.gridSummarySearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSummary.SuspendLayout()
        Me.tabSummaryReport.SuspendLayout()
        Me.pnlReport.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabMain
        '
        Me.tabMain.Controls.Add(Me.tabTasks)
        Me.tabMain.Controls.Add(Me.tabDetailSearch)
        Me.tabMain.Controls.Add(Me.tabSummarySearch)
        Me.tabMain.Controls.Add(Me.tabSummaryReport)
        Me.tabMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabMain.Name = "tabMain"
        Me.tabMain.SelectedIndex = 0
        Me.tabMain.TabIndex = 0
        '
        'tabTasks
        '
        Me.tabTasks.Controls.Add(Me.splitTask)
        Me.tabTasks.Controls.Add(Me.pnlTaskFilter)
        Me.tabTasks.Name = "tabTasks"
        Me.tabTasks.Text = "Tasks"
        '
        'splitTask
        '
        Me.splitTask.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splitTask.Name = "splitTask"
        Me.splitTask.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.splitTask.Panel1.Controls.Add(Me.gridTask)
        Me.splitTask.Panel2.Controls.Add(Me.gridLog)
        Me.splitTask.Panel2.Controls.Add(Me.pnlLog)
        Me.splitTask.Size = New System.Drawing.Size(876, 520)
        Me.splitTask.SplitterDistance = 280
        Me.splitTask.TabIndex = 1
        '
        'gridTask
        '
        Me.gridTask.AllowUserToAddRows = False
        Me.gridTask.AllowUserToDeleteRows = False
        Me.gridTask.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridTask.MultiSelect = False
        Me.gridTask.Name = "gridTask"
        Me.gridTask.TabIndex = 0
        '
        'gridLog
        '
        Me.gridLog.AllowUserToAddRows = False
        Me.gridLog.AllowUserToDeleteRows = False
        Me.gridLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridLog.MultiSelect = False
        Me.gridLog.Name = "gridLog"
        Me.gridLog.TabIndex = 1
        '
        'pnlLog
        '
        Me.pnlLog.Controls.Add(Me.btnNewLog)
        Me.pnlLog.Controls.Add(Me.btnDeleteLog)
        Me.pnlLog.Controls.Add(Me.lnkFiles)
        Me.pnlLog.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlLog.Name = "pnlLog"
        Me.pnlLog.Size = New System.Drawing.Size(876, 30)
        Me.pnlLog.TabIndex = 0
        '
        'btnNewLog
        '
        Me.btnNewLog.Name = "btnNewLog"
        Me.btnNewLog.Size = New System.Drawing.Size(75, 23)
        Me.btnNewLog.Text = "New Log"
        Me.btnNewLog.UseVisualStyleBackColor = True
        '
        'btnDeleteLog
        '
        Me.btnDeleteLog.Name = "btnDeleteLog"
        Me.btnDeleteLog.Size = New System.Drawing.Size(75, 23)
        Me.btnDeleteLog.Text = "Delete Log"
        Me.btnDeleteLog.UseVisualStyleBackColor = True
        '
        'lnkFiles
        '
        Me.lnkFiles.AutoSize = True
        Me.lnkFiles.Name = "lnkFiles"
        Me.lnkFiles.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.lnkFiles.TabStop = True
        '
        'pnlTaskFilter
        '
        Me.pnlTaskFilter.Controls.Add(Me.lblFilterTime)
        Me.pnlTaskFilter.Controls.Add(Me.cboFilterTime)
        Me.pnlTaskFilter.Controls.Add(Me.lblFilterStatus)
        Me.pnlTaskFilter.Controls.Add(Me.cboFilterStatus)
        Me.pnlTaskFilter.Controls.Add(Me.txtSearchWord)
        Me.pnlTaskFilter.Controls.Add(Me.btnSearch)
        Me.pnlTaskFilter.Controls.Add(Me.btnNewTask)
        Me.pnlTaskFilter.Controls.Add(Me.btnDeleteTask)
        Me.pnlTaskFilter.Controls.Add(Me.btnOption)
        Me.pnlTaskFilter.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTaskFilter.Name = "pnlTaskFilter"
        Me.pnlTaskFilter.Size = New System.Drawing.Size(876, 32)
        Me.pnlTaskFilter.TabIndex = 0
        '
        'lblFilterTime
        '
        Me.lblFilterTime.Name = "lblFilterTime"
        Me.lblFilterTime.Size = New System.Drawing.Size(40, 26)
        Me.lblFilterTime.Text = "Time"
        Me.lblFilterTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboFilterTime
        '
        Me.cboFilterTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFilterTime.Name = "cboFilterTime"
        Me.cboFilterTime.Size = New System.Drawing.Size(110, 21)
        Me.cboFilterTime.TabIndex = 0
        '
        'lblFilterStatus
        '
        Me.lblFilterStatus.Name = "lblFilterStatus"
        Me.lblFilterStatus.Size = New System.Drawing.Size(50, 26)
        Me.lblFilterStatus.Text = "Status"
        Me.lblFilterStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboFilterStatus
        '
        Me.cboFilterStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFilterStatus.Name = "cboFilterStatus"
        Me.cboFilterStatus.Size = New System.Drawing.Size(110, 21)
        Me.cboFilterStatus.TabIndex = 1
        '
        'txtSearchWord
        '
        Me.txtSearchWord.Name = "txtSearchWord"
        Me.txtSearchWord.Size = New System.Drawing.Size(120, 20)
        Me.txtSearchWord.TabIndex = 2
        '
        'btnSearch
        '
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 23)
        Me.btnSearch.TabIndex = 3
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'btnNewTask
        '
        Me.btnNewTask.Name = "btnNewTask"
        Me.btnNewTask.Size = New System.Drawing.Size(75, 23)
        Me.btnNewTask.Text = "New Task"
        Me.btnNewTask.UseVisualStyleBackColor = True
        '
        'btnDeleteTask
        '
        Me.btnDeleteTask.Name = "btnDeleteTask"
        Me.btnDeleteTask.Size = New System.Drawing.Size(80, 23)
        Me.btnDeleteTask.Text = "Delete Task"
        Me.btnDeleteTask.UseVisualStyleBackColor = True
        '
        'btnOption
        '
        Me.btnOption.Name = "btnOption"
        Me.btnOption.Size = New System.Drawing.Size(75, 23)
        Me.btnOption.TabIndex = 4
        Me.btnOption.Text = "Option"
        Me.btnOption.UseVisualStyleBackColor = True
        '
        'tabDetailSearch
        '
        Me.tabDetailSearch.Controls.Add(Me.gridDetailSearch)
        Me.tabDetailSearch.Controls.Add(Me.pnlDetail)
        Me.tabDetailSearch.Name = "tabDetailSearch"
        Me.tabDetailSearch.Text = "Detail Search"
        '
        'gridDetailSearch
        '
        Me.gridDetailSearch.AllowUserToAddRows = False
        Me.gridDetailSearch.AllowUserToDeleteRows = False
        Me.gridDetailSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridDetailSearch.Name = "gridDetailSearch"
        Me.gridDetailSearch.ReadOnly = True
        Me.gridDetailSearch.TabIndex = 1
        '
        'pnlDetail
        '
        Me.pnlDetail.Controls.Add(Me.lblDetailCreate)
        Me.pnlDetail.Controls.Add(Me.dtpDetailCreateStart)
        Me.pnlDetail.Controls.Add(Me.dtpDetailCreateEnd)
        Me.pnlDetail.Controls.Add(Me.lblDetailUpdate)
        Me.pnlDetail.Controls.Add(Me.dtpDetailUpdateStart)
        Me.pnlDetail.Controls.Add(Me.dtpDetailUpdateEnd)
        Me.pnlDetail.Controls.Add(Me.txtDetailSearchWord)
        Me.pnlDetail.Controls.Add(Me.btnDetailSearch)
        Me.pnlDetail.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlDetail.Name = "pnlDetail"
        Me.pnlDetail.Size = New System.Drawing.Size(876, 32)
        Me.pnlDetail.TabIndex = 0
        '
        'lblDetailCreate
        '
        Me.lblDetailCreate.Name = "lblDetailCreate"
        Me.lblDetailCreate.Size = New System.Drawing.Size(50, 26)
        Me.lblDetailCreate.Text = "Created"
        Me.lblDetailCreate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpDetailCreateStart
        '
        Me.dtpDetailCreateStart.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpDetailCreateStart.Name = "dtpDetailCreateStart"
        Me.dtpDetailCreateStart.Size = New System.Drawing.Size(100, 20)
        '
        'dtpDetailCreateEnd
        '
        Me.dtpDetailCreateEnd.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpDetailCreateEnd.Name = "dtpDetailCreateEnd"
        Me.dtpDetailCreateEnd.Size = New System.Drawing.Size(100, 20)
        '
        'lblDetailUpdate
        '
        Me.lblDetailUpdate.Name = "lblDetailUpdate"
        Me.lblDetailUpdate.Size = New System.Drawing.Size(55, 26)
        Me.lblDetailUpdate.Text = "Updated"
        Me.lblDetailUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpDetailUpdateStart
        '
        Me.dtpDetailUpdateStart.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpDetailUpdateStart.Name = "dtpDetailUpdateStart"
        Me.dtpDetailUpdateStart.Size = New System.Drawing.Size(100, 20)
        '
        'dtpDetailUpdateEnd
        '
        Me.dtpDetailUpdateEnd.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpDetailUpdateEnd.Name = "dtpDetailUpdateEnd"
        Me.dtpDetailUpdateEnd.Size = New System.Drawing.Size(100, 20)
        '
        'txtDetailSearchWord
        '
        Me.txtDetailSearchWord.Name = "txtDetailSearchWord"
        Me.txtDetailSearchWord.Size = New System.Drawing.Size(150, 20)
        '
        'btnDetailSearch
        '
        Me.btnDetailSearch.Name = "btnDetailSearch"
        Me.btnDetailSearch.Size = New System.Drawing.Size(75, 23)
        Me.btnDetailSearch.Text = "Search"
        Me.btnDetailSearch.UseVisualStyleBackColor = True
        '
        'tabSummarySearch
        '
        Me.tabSummarySearch.Controls.Add(Me.gridSummarySearch)
        Me.tabSummarySearch.Controls.Add(Me.pnlSummary)
        Me.tabSummarySearch.Name = "tabSummarySearch"
        Me.tabSummarySearch.Text = "Summary Search"
        '
        'gridSummarySearch
        '
        Me.gridSummarySearch.AllowUserToAddRows = False
        Me.gridSummarySearch.AllowUserToDeleteRows = False
        Me.gridSummarySearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridSummarySearch.Name = "gridSummarySearch"
        Me.gridSummarySearch.ReadOnly = True
        Me.gridSummarySearch.TabIndex = 1
        '
        'pnlSummary
        '
        Me.pnlSummary.Controls.Add(Me.lblSummaryCreate)
        Me.pnlSummary.Controls.Add(Me.dtpSummaryCreateStart)
        Me.pnlSummary.Controls.Add(Me.dtpSummaryCreateEnd)
        Me.pnlSummary.Controls.Add(Me.lblSummaryUpdate)
        Me.pnlSummary.Controls.Add(Me.dtpSummaryUpdateStart)
        Me.pnlSummary.Controls.Add(Me.dtpSummaryUpdateEnd)
        Me.pnlSummary.Controls.Add(Me.btnSummarySearch)
        Me.pnlSummary.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSummary.Name = "pnlSummary"
        Me.pnlSummary.Size = New System.Drawing.Size(876, 32)
        Me.pnlSummary.TabIndex = 0
        '
        'lblSummaryCreate
        '
        Me.lblSummaryCreate.Name = "lblSummaryCreate"
        Me.lblSummaryCreate.Size = New System.Drawing.Size(50, 26)
        Me.lblSummaryCreate.Text = "Created"
        Me.lblSummaryCreate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpSummaryCreateStart
        '
        Me.dtpSummaryCreateStart.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpSummaryCreateStart.Name = "dtpSummaryCreateStart"
        Me.dtpSummaryCreateStart.Size = New System.Drawing.Size(100, 20)
        '
        'dtpSummaryCreateEnd
        '
        Me.dtpSummaryCreateEnd.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpSummaryCreateEnd.Name = "dtpSummaryCreateEnd"
        Me.dtpSummaryCreateEnd.Size = New System.Drawing.Size(100, 20)
        '
        'lblSummaryUpdate
        '
        Me.lblSummaryUpdate.Name = "lblSummaryUpdate"
        Me.lblSummaryUpdate.Size = New System.Drawing.Size(55, 26)
        Me.lblSummaryUpdate.Text = "Updated"
        Me.lblSummaryUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpSummaryUpdateStart
        '
        Me.dtpSummaryUpdateStart.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpSummaryUpdateStart.Name = "dtpSummaryUpdateStart"
        Me.dtpSummaryUpdateStart.Size = New System.Drawing.Size(100, 20)
        '
        'dtpSummaryUpdateEnd
        '
        Me.dtpSummaryUpdateEnd.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpSummaryUpdateEnd.Name = "dtpSummaryUpdateEnd"
        Me.dtpSummaryUpdateEnd.Size = New System.Drawing.Size(100, 20)
        '
        'btnSummarySearch
        '
        Me.btnSummarySearch.Name = "btnSummarySearch"
        Me.btnSummarySearch.Size = New System.Drawing.Size(75, 23)
        Me.btnSummarySearch.Text = "Search"
        Me.btnSummarySearch.UseVisualStyleBackColor = True
        '
        'tabSummaryReport
        '
        Me.tabSummaryReport.Controls.Add(Me.rptSummary)
        Me.tabSummaryReport.Controls.Add(Me.pnlReport)
        Me.tabSummaryReport.Name = "tabSummaryReport"
        Me.tabSummaryReport.Text = "Summary Report"
        '
        'rptSummary
        '
        Me.rptSummary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rptSummary.Name = "rptSummary"
        Me.rptSummary.TabIndex = 1
        '
        'pnlReport
        '
        Me.pnlReport.Controls.Add(Me.lblReportCreate)
        Me.pnlReport.Controls.Add(Me.dtpReportCreateStart)
        Me.pnlReport.Controls.Add(Me.dtpReportCreateEnd)
        Me.pnlReport.Controls.Add(Me.lblReportUpdate)
        Me.pnlReport.Controls.Add(Me.dtpReportUpdateStart)
        Me.pnlReport.Controls.Add(Me.dtpReportUpdateEnd)
        Me.pnlReport.Controls.Add(Me.btnReport)
        Me.pnlReport.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlReport.Name = "pnlReport"
        Me.pnlReport.Size = New System.Drawing.Size(876, 32)
        Me.pnlReport.TabIndex = 0
        '
        'lblReportCreate
        '
        Me.lblReportCreate.Name = "lblReportCreate"
        Me.lblReportCreate.Size = New System.Drawing.Size(50, 26)
        Me.lblReportCreate.Text = "Created"
        Me.lblReportCreate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpReportCreateStart
        '
        Me.dtpReportCreateStart.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpReportCreateStart.Name = "dtpReportCreateStart"
        Me.dtpReportCreateStart.Size = New System.Drawing.Size(100, 20)
        '
        'dtpReportCreateEnd
        '
        Me.dtpReportCreateEnd.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpReportCreateEnd.Name = "dtpReportCreateEnd"
        Me.dtpReportCreateEnd.Size = New System.Drawing.Size(100, 20)
        '
        'lblReportUpdate
        '
        Me.lblReportUpdate.Name = "lblReportUpdate"
        Me.lblReportUpdate.Size = New System.Drawing.Size(55, 26)
        Me.lblReportUpdate.Text = "Updated"
        Me.lblReportUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpReportUpdateStart
        '
        Me.dtpReportUpdateStart.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpReportUpdateStart.Name = "dtpReportUpdateStart"
        Me.dtpReportUpdateStart.Size = New System.Drawing.Size(100, 20)
        '
        'dtpReportUpdateEnd
        '
        Me.dtpReportUpdateEnd.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpReportUpdateEnd.Name = "dtpReportUpdateEnd"
        Me.dtpReportUpdateEnd.Size = New System.Drawing.Size(100, 20)
        '
        'btnReport
        '
        Me.btnReport.Name = "btnReport"
        Me.btnReport.Size = New System.Drawing.Size(75, 23)
        Me.btnReport.Text = "Report"
        Me.btnReport.UseVisualStyleBackColor = True
        '
        'TrackerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 560)
        Me.Controls.Add(Me.tabMain)
        Me.Name = "TrackerForm"
        Me.Text = "Tracker"
        Me.tabMain.ResumeLayout(False)
        Me.tabTasks.ResumeLayout(False)
        Me.splitTask.Panel1.ResumeLayout(False)
        Me.splitTask.Panel2.ResumeLayout(False)
        Me.splitTask.ResumeLayout(False)
        CType(Me.gridTask, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridLog, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTaskFilter.ResumeLayout(False)
        Me.pnlLog.ResumeLayout(False)
        Me.pnlTaskFilter.PerformLayout()
        Me.tabDetailSearch.ResumeLayout(False)
        CType(Me.gridDetailSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDetail.ResumeLayout(False)
        Me.pnlDetail.PerformLayout()
        Me.tabSummarySearch.ResumeLayout(False)
        CType(Me.gridSummarySearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSummary.ResumeLayout(False)
        Me.tabSummaryReport.ResumeLayout(False)
        Me.pnlReport.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tabMain As System.Windows.Forms.TabControl
    Friend WithEvents tabTasks As System.Windows.Forms.TabPage
    Friend WithEvents splitTask As System.Windows.Forms.SplitContainer
    Friend WithEvents gridTask As System.Windows.Forms.DataGridView
    Friend WithEvents gridLog As System.Windows.Forms.DataGridView
    Friend WithEvents lnkFiles As System.Windows.Forms.LinkLabel
    Friend WithEvents pnlTaskFilter As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents lblFilterTime As System.Windows.Forms.Label
    Friend WithEvents cboFilterTime As System.Windows.Forms.ComboBox
    Friend WithEvents lblFilterStatus As System.Windows.Forms.Label
    Friend WithEvents cboFilterStatus As System.Windows.Forms.ComboBox
    Friend WithEvents txtSearchWord As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents btnOption As System.Windows.Forms.Button
    Friend WithEvents btnNewTask As System.Windows.Forms.Button
    Friend WithEvents btnDeleteTask As System.Windows.Forms.Button
    Friend WithEvents pnlLog As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnNewLog As System.Windows.Forms.Button
    Friend WithEvents btnDeleteLog As System.Windows.Forms.Button
    Friend WithEvents tabDetailSearch As System.Windows.Forms.TabPage
    Friend WithEvents gridDetailSearch As System.Windows.Forms.DataGridView
    Friend WithEvents pnlDetail As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents lblDetailCreate As System.Windows.Forms.Label
    Friend WithEvents dtpDetailCreateStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDetailCreateEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblDetailUpdate As System.Windows.Forms.Label
    Friend WithEvents dtpDetailUpdateStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDetailUpdateEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtDetailSearchWord As System.Windows.Forms.TextBox
    Friend WithEvents btnDetailSearch As System.Windows.Forms.Button
    Friend WithEvents tabSummarySearch As System.Windows.Forms.TabPage
    Friend WithEvents gridSummarySearch As System.Windows.Forms.DataGridView
    Friend WithEvents pnlSummary As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents lblSummaryCreate As System.Windows.Forms.Label
    Friend WithEvents dtpSummaryCreateStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpSummaryCreateEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblSummaryUpdate As System.Windows.Forms.Label
    Friend WithEvents dtpSummaryUpdateStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpSummaryUpdateEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnSummarySearch As System.Windows.Forms.Button
    Friend WithEvents tabSummaryReport As System.Windows.Forms.TabPage
    Friend WithEvents rptSummary As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents pnlReport As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents lblReportCreate As System.Windows.Forms.Label
    Friend WithEvents dtpReportCreateStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpReportCreateEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblReportUpdate As System.Windows.Forms.Label
    Friend WithEvents dtpReportUpdateStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpReportUpdateEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnReport As System.Windows.Forms.Button
End Class
