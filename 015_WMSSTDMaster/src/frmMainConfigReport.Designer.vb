<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainConfigReport
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.grdConfigReport = New System.Windows.Forms.DataGridView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.txtSearchKey = New System.Windows.Forms.TextBox()
        Me.cboSearch = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Report_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Report_Group = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Seq = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataSet_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataTable_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.View_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Report_Path = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Description = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Process_Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.add_date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.add_branch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.update_by = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.update_date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.update_branch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.status_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IsVisible = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Process_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.grdConfigReport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdConfigReport
        '
        Me.grdConfigReport.AllowUserToAddRows = False
        Me.grdConfigReport.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdConfigReport.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdConfigReport.BackgroundColor = System.Drawing.Color.White
        Me.grdConfigReport.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdConfigReport.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Report_Name, Me.Report_Group, Me.Seq, Me.DataSet_Name, Me.DataTable_Name, Me.View_Name, Me.Report_Path, Me.Description, Me.Process_Id, Me.add_date, Me.add_branch, Me.update_by, Me.update_date, Me.update_branch, Me.status_id, Me.IsVisible, Me.Process_Name})
        Me.grdConfigReport.Location = New System.Drawing.Point(12, 12)
        Me.grdConfigReport.Name = "grdConfigReport"
        Me.grdConfigReport.ReadOnly = True
        Me.grdConfigReport.RowHeadersVisible = False
        Me.grdConfigReport.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdConfigReport.Size = New System.Drawing.Size(1053, 369)
        Me.grdConfigReport.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnSearch)
        Me.GroupBox1.Controls.Add(Me.txtSearchKey)
        Me.GroupBox1.Controls.Add(Me.cboSearch)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 387)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(438, 62)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ค้นหา"
        '
        'btnSearch
        '
        Me.btnSearch.Image = Global.WMS_STD_Master.My.Resources.Resources.ค้นหา
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(328, 18)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(96, 34)
        Me.btnSearch.TabIndex = 3
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'txtSearchKey
        '
        Me.txtSearchKey.Location = New System.Drawing.Point(177, 26)
        Me.txtSearchKey.Name = "txtSearchKey"
        Me.txtSearchKey.Size = New System.Drawing.Size(145, 20)
        Me.txtSearchKey.TabIndex = 2
        '
        'cboSearch
        '
        Me.cboSearch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSearch.FormattingEnabled = True
        Me.cboSearch.Items.AddRange(New Object() {"Report Name", "Report Group", "Seq"})
        Me.cboSearch.Location = New System.Drawing.Point(67, 26)
        Me.cboSearch.Name = "cboSearch"
        Me.cboSearch.Size = New System.Drawing.Size(104, 21)
        Me.cboSearch.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "เงื่อนไข"
        '
        'btnSave
        '
        Me.btnSave.Image = Global.WMS_STD_Master.My.Resources.Resources.เพิ่มรายการ
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(24, 455)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(96, 35)
        Me.btnSave.TabIndex = 4
        Me.btnSave.Text = "เพิ่ม"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnUpdate
        '
        Me.btnUpdate.Image = Global.WMS_STD_Master.My.Resources.Resources.แก้ไขรายการ
        Me.btnUpdate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUpdate.Location = New System.Drawing.Point(135, 455)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(96, 35)
        Me.btnUpdate.TabIndex = 5
        Me.btnUpdate.Text = "แก้ไข"
        Me.btnUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Image = Global.WMS_STD_Master.My.Resources.Resources.ลบรายการ
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.Location = New System.Drawing.Point(248, 455)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(96, 35)
        Me.btnDelete.TabIndex = 6
        Me.btnDelete.Text = "ลบ"
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Image = Global.WMS_STD_Master.My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(969, 455)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(96, 35)
        Me.btnExit.TabIndex = 7
        Me.btnExit.Text = "ออก"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Report_Name"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Report Name"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Report_Group"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Report Group"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Seq"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Seq"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "DataSet_Name"
        Me.DataGridViewTextBoxColumn4.HeaderText = "DataSet Name"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "DataTable_Name"
        Me.DataGridViewTextBoxColumn5.HeaderText = "DataTable Name"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "View_Name"
        Me.DataGridViewTextBoxColumn6.HeaderText = "View Name"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Report_Path"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Report Path"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Description"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Description"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Process_Id"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Process Id"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "add_date"
        Me.DataGridViewTextBoxColumn10.HeaderText = "add_date"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "add_branch"
        Me.DataGridViewTextBoxColumn11.HeaderText = "add_branch"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "update_by"
        Me.DataGridViewTextBoxColumn12.HeaderText = "update_by"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "update_date"
        Me.DataGridViewTextBoxColumn13.HeaderText = "update_date"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "update_branch"
        Me.DataGridViewTextBoxColumn14.HeaderText = "update_branch"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "status_id"
        Me.DataGridViewTextBoxColumn15.HeaderText = "status_id"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "IsVisible"
        Me.DataGridViewTextBoxColumn16.DividerWidth = 5
        Me.DataGridViewTextBoxColumn16.HeaderText = "IsVisible"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Process_Name"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Process Name"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        '
        'Report_Name
        '
        Me.Report_Name.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Report_Name.DataPropertyName = "Report_Name"
        Me.Report_Name.HeaderText = "Report Name"
        Me.Report_Name.Name = "Report_Name"
        Me.Report_Name.ReadOnly = True
        Me.Report_Name.Width = 95
        '
        'Report_Group
        '
        Me.Report_Group.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Report_Group.DataPropertyName = "Report_Group"
        Me.Report_Group.HeaderText = "Report Group"
        Me.Report_Group.Name = "Report_Group"
        Me.Report_Group.ReadOnly = True
        Me.Report_Group.Width = 96
        '
        'Seq
        '
        Me.Seq.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Seq.DataPropertyName = "Seq"
        Me.Seq.HeaderText = "Seq"
        Me.Seq.Name = "Seq"
        Me.Seq.ReadOnly = True
        Me.Seq.Width = 51
        '
        'DataSet_Name
        '
        Me.DataSet_Name.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataSet_Name.DataPropertyName = "DataSet_Name"
        Me.DataSet_Name.HeaderText = "DataSet Name"
        Me.DataSet_Name.Name = "DataSet_Name"
        Me.DataSet_Name.ReadOnly = True
        Me.DataSet_Name.Width = 102
        '
        'DataTable_Name
        '
        Me.DataTable_Name.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataTable_Name.DataPropertyName = "DataTable_Name"
        Me.DataTable_Name.HeaderText = "DataTable Name"
        Me.DataTable_Name.Name = "DataTable_Name"
        Me.DataTable_Name.ReadOnly = True
        Me.DataTable_Name.Width = 104
        '
        'View_Name
        '
        Me.View_Name.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.View_Name.DataPropertyName = "View_Name"
        Me.View_Name.HeaderText = "View Name"
        Me.View_Name.Name = "View_Name"
        Me.View_Name.ReadOnly = True
        Me.View_Name.Width = 79
        '
        'Report_Path
        '
        Me.Report_Path.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Report_Path.DataPropertyName = "Report_Path"
        Me.Report_Path.HeaderText = "Report Path"
        Me.Report_Path.Name = "Report_Path"
        Me.Report_Path.ReadOnly = True
        Me.Report_Path.Width = 82
        '
        'Description
        '
        Me.Description.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Description.DataPropertyName = "Description"
        Me.Description.HeaderText = "Description"
        Me.Description.Name = "Description"
        Me.Description.ReadOnly = True
        Me.Description.Width = 85
        '
        'Process_Id
        '
        Me.Process_Id.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Process_Id.DataPropertyName = "Process_Id"
        Me.Process_Id.HeaderText = "Process Id"
        Me.Process_Id.Name = "Process_Id"
        Me.Process_Id.ReadOnly = True
        Me.Process_Id.Visible = False
        Me.Process_Id.Width = 76
        '
        'add_date
        '
        Me.add_date.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.add_date.DataPropertyName = "add_date"
        Me.add_date.HeaderText = "add_date"
        Me.add_date.Name = "add_date"
        Me.add_date.ReadOnly = True
        Me.add_date.Visible = False
        '
        'add_branch
        '
        Me.add_branch.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.add_branch.DataPropertyName = "add_branch"
        Me.add_branch.HeaderText = "add_branch"
        Me.add_branch.Name = "add_branch"
        Me.add_branch.ReadOnly = True
        Me.add_branch.Visible = False
        '
        'update_by
        '
        Me.update_by.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.update_by.DataPropertyName = "update_by"
        Me.update_by.HeaderText = "update_by"
        Me.update_by.Name = "update_by"
        Me.update_by.ReadOnly = True
        Me.update_by.Visible = False
        '
        'update_date
        '
        Me.update_date.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.update_date.DataPropertyName = "update_date"
        Me.update_date.HeaderText = "update_date"
        Me.update_date.Name = "update_date"
        Me.update_date.ReadOnly = True
        Me.update_date.Visible = False
        '
        'update_branch
        '
        Me.update_branch.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.update_branch.DataPropertyName = "update_branch"
        Me.update_branch.HeaderText = "update_branch"
        Me.update_branch.Name = "update_branch"
        Me.update_branch.ReadOnly = True
        Me.update_branch.Visible = False
        '
        'status_id
        '
        Me.status_id.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.status_id.DataPropertyName = "status_id"
        Me.status_id.HeaderText = "status_id"
        Me.status_id.Name = "status_id"
        Me.status_id.ReadOnly = True
        Me.status_id.Visible = False
        '
        'IsVisible
        '
        Me.IsVisible.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.IsVisible.DataPropertyName = "IsVisible"
        Me.IsVisible.HeaderText = "IsVisible"
        Me.IsVisible.Name = "IsVisible"
        Me.IsVisible.ReadOnly = True
        '
        'Process_Name
        '
        Me.Process_Name.DataPropertyName = "Process_Name"
        Me.Process_Name.HeaderText = "Process Name"
        Me.Process_Name.Name = "Process_Name"
        Me.Process_Name.ReadOnly = True
        '
        'frmMainConfigReport
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(1077, 500)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.grdConfigReport)
        Me.Name = "frmMainConfigReport"
        Me.Text = "frmMainConfigReport"
        CType(Me.grdConfigReport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdConfigReport As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents txtSearchKey As System.Windows.Forms.TextBox
    Friend WithEvents cboSearch As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents Report_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Report_Group As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Seq As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataSet_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataTable_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents View_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Report_Path As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Process_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents add_date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents add_branch As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents update_by As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents update_date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents update_branch As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents status_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IsVisible As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Process_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
