<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OptionForm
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
        Me.grpTaskFields = New System.Windows.Forms.GroupBox()
        Me.gridTaskFields = New System.Windows.Forms.DataGridView()
        Me.colFieldID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFieldName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grpStatus = New System.Windows.Forms.GroupBox()
        Me.gridStatus = New System.Windows.Forms.DataGridView()
        Me.colStatusID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnAddStatus = New System.Windows.Forms.Button()
        Me.btnDeleteStatus = New System.Windows.Forms.Button()
        Me.btnDeleteField = New System.Windows.Forms.Button()
        Me.lblRootPath = New System.Windows.Forms.Label()
        Me.txtRootPath = New System.Windows.Forms.TextBox()
        Me.btnSaveRootPath = New System.Windows.Forms.Button()
        Me.grpTaskFields.SuspendLayout()
        CType(Me.gridTaskFields, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpStatus.SuspendLayout()
        CType(Me.gridStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpTaskFields
        '
        Me.grpTaskFields.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left, System.Windows.Forms.AnchorStyles)
        Me.grpTaskFields.Controls.Add(Me.gridTaskFields)
        Me.grpTaskFields.Controls.Add(Me.btnDeleteField)
        Me.grpTaskFields.Location = New System.Drawing.Point(12, 12)
        Me.grpTaskFields.Name = "grpTaskFields"
        Me.grpTaskFields.Size = New System.Drawing.Size(280, 300)
        Me.grpTaskFields.TabIndex = 0
        Me.grpTaskFields.TabStop = False
        Me.grpTaskFields.Text = "Custom Task Fields"
        '
        'gridTaskFields
        '
        Me.gridTaskFields.AllowUserToAddRows = False
        Me.gridTaskFields.AllowUserToDeleteRows = False
        Me.gridTaskFields.AutoGenerateColumns = False
        Me.gridTaskFields.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colFieldID, Me.colFieldName})
        Me.gridTaskFields.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridTaskFields.Name = "gridTaskFields"
        Me.gridTaskFields.ReadOnly = True
        Me.gridTaskFields.TabIndex = 0
        '
        'colFieldID
        '
        Me.colFieldID.DataPropertyName = "ID"
        Me.colFieldID.HeaderText = "ID"
        Me.colFieldID.Name = "colFieldID"
        Me.colFieldID.Width = 50
        '
        'colFieldName
        '
        Me.colFieldName.DataPropertyName = "AttributeName"
        Me.colFieldName.HeaderText = "Field"
        Me.colFieldName.Name = "colFieldName"
        Me.colFieldName.Width = 170
        '
        'grpStatus
        '
        Me.grpStatus.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grpStatus.Controls.Add(Me.gridStatus)
        Me.grpStatus.Controls.Add(Me.btnAddStatus)
        Me.grpStatus.Controls.Add(Me.btnDeleteStatus)
        Me.grpStatus.Location = New System.Drawing.Point(304, 12)
        Me.grpStatus.Name = "grpStatus"
        Me.grpStatus.Size = New System.Drawing.Size(280, 300)
        Me.grpStatus.TabIndex = 1
        Me.grpStatus.TabStop = False
        Me.grpStatus.Text = "Statuses"
        '
        'gridStatus
        '
        Me.gridStatus.AllowUserToAddRows = False
        Me.gridStatus.AllowUserToDeleteRows = False
        Me.gridStatus.AutoGenerateColumns = False
        Me.gridStatus.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colStatusID, Me.colStatus})
        Me.gridStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridStatus.Name = "gridStatus"
        Me.gridStatus.TabIndex = 0
        '
        'colStatusID
        '
        Me.colStatusID.DataPropertyName = "ID"
        Me.colStatusID.HeaderText = "ID"
        Me.colStatusID.Name = "colStatusID"
        Me.colStatusID.ReadOnly = True
        Me.colStatusID.Width = 50
        '
        'colStatus
        '
        Me.colStatus.DataPropertyName = "Status"
        Me.colStatus.HeaderText = "Status"
        Me.colStatus.Name = "colStatus"
        Me.colStatus.Width = 170
        '
        'btnAddStatus
        '
        Me.btnAddStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnAddStatus.Name = "btnAddStatus"
        Me.btnAddStatus.Size = New System.Drawing.Size(274, 23)
        Me.btnAddStatus.TabIndex = 1
        Me.btnAddStatus.Text = "Add Status"
        Me.btnAddStatus.UseVisualStyleBackColor = True
        '
        'btnDeleteStatus
        '
        Me.btnDeleteStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnDeleteStatus.Name = "btnDeleteStatus"
        Me.btnDeleteStatus.Size = New System.Drawing.Size(274, 23)
        Me.btnDeleteStatus.TabIndex = 2
        Me.btnDeleteStatus.Text = "Delete Status"
        Me.btnDeleteStatus.UseVisualStyleBackColor = True
        '
        'btnDeleteField
        '
        Me.btnDeleteField.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnDeleteField.Name = "btnDeleteField"
        Me.btnDeleteField.Size = New System.Drawing.Size(274, 23)
        Me.btnDeleteField.TabIndex = 1
        Me.btnDeleteField.Text = "Delete Field"
        Me.btnDeleteField.UseVisualStyleBackColor = True
        '
        'lblRootPath
        '
        Me.lblRootPath.Anchor = CType(System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left, System.Windows.Forms.AnchorStyles)
        Me.lblRootPath.AutoSize = True
        Me.lblRootPath.Location = New System.Drawing.Point(12, 327)
        Me.lblRootPath.Name = "lblRootPath"
        Me.lblRootPath.TabIndex = 2
        Me.lblRootPath.Text = "Root Path"
        '
        'txtRootPath
        '
        Me.txtRootPath.Anchor = CType(System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtRootPath.Location = New System.Drawing.Point(80, 324)
        Me.txtRootPath.Name = "txtRootPath"
        Me.txtRootPath.Size = New System.Drawing.Size(423, 20)
        Me.txtRootPath.TabIndex = 3
        '
        'btnSaveRootPath
        '
        Me.btnSaveRootPath.Anchor = CType(System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.btnSaveRootPath.Location = New System.Drawing.Point(509, 322)
        Me.btnSaveRootPath.Name = "btnSaveRootPath"
        Me.btnSaveRootPath.Size = New System.Drawing.Size(75, 23)
        Me.btnSaveRootPath.TabIndex = 4
        Me.btnSaveRootPath.Text = "Save"
        Me.btnSaveRootPath.UseVisualStyleBackColor = True
        '
        'OptionForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(596, 357)
        Me.Controls.Add(Me.grpTaskFields)
        Me.Controls.Add(Me.grpStatus)
        Me.Controls.Add(Me.lblRootPath)
        Me.Controls.Add(Me.txtRootPath)
        Me.Controls.Add(Me.btnSaveRootPath)
        Me.Name = "OptionForm"
        Me.Text = "Option"
        Me.grpTaskFields.ResumeLayout(False)
        CType(Me.gridTaskFields, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpStatus.ResumeLayout(False)
        CType(Me.gridStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents grpTaskFields As System.Windows.Forms.GroupBox
    Friend WithEvents gridTaskFields As System.Windows.Forms.DataGridView
    Friend WithEvents colFieldID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFieldName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents grpStatus As System.Windows.Forms.GroupBox
    Friend WithEvents gridStatus As System.Windows.Forms.DataGridView
    Friend WithEvents colStatusID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnAddStatus As System.Windows.Forms.Button
    Friend WithEvents btnDeleteStatus As System.Windows.Forms.Button
    Friend WithEvents btnDeleteField As System.Windows.Forms.Button
    Friend WithEvents lblRootPath As System.Windows.Forms.Label
    Friend WithEvents txtRootPath As System.Windows.Forms.TextBox
    Friend WithEvents btnSaveRootPath As System.Windows.Forms.Button
End Class
