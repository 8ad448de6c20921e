<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainItemDefinition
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
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.grpSearch = New System.Windows.Forms.GroupBox
        Me.lblSearchfrom = New System.Windows.Forms.Label
        Me.btnSearch = New System.Windows.Forms.Button
        Me.cboSearchWeight = New System.Windows.Forms.ComboBox
        Me.txtSearchKey = New System.Windows.Forms.TextBox
        Me.btnUpdate = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.grdItemDefinition = New System.Windows.Forms.DataGridView
        Me.Col_ItemDefinition_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_ItemDefinition_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_ItemDefinition_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_ItemDefinition_Name_th = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Process_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Process_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.grpSearch.SuspendLayout()
        CType(Me.grdItemDefinition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(358, 305)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 38)
        Me.btnExit.TabIndex = 5
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Image = My.Resources.Resources.ลบรายการ
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.Location = New System.Drawing.Point(224, 305)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(100, 38)
        Me.btnDelete.TabIndex = 4
        Me.btnDelete.Text = "ลบ"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'grpSearch
        '
        Me.grpSearch.Controls.Add(Me.lblSearchfrom)
        Me.grpSearch.Controls.Add(Me.btnSearch)
        Me.grpSearch.Controls.Add(Me.cboSearchWeight)
        Me.grpSearch.Controls.Add(Me.txtSearchKey)
        Me.grpSearch.Location = New System.Drawing.Point(11, 246)
        Me.grpSearch.Name = "grpSearch"
        Me.grpSearch.Size = New System.Drawing.Size(447, 53)
        Me.grpSearch.TabIndex = 1
        Me.grpSearch.TabStop = False
        Me.grpSearch.Text = "ค้นหา"
        '
        'lblSearchfrom
        '
        Me.lblSearchfrom.AutoSize = True
        Me.lblSearchfrom.Location = New System.Drawing.Point(6, 24)
        Me.lblSearchfrom.Name = "lblSearchfrom"
        Me.lblSearchfrom.Size = New System.Drawing.Size(43, 13)
        Me.lblSearchfrom.TabIndex = 3
        Me.lblSearchfrom.Text = "เงื่อนไข"
        '
        'btnSearch
        '
        Me.btnSearch.Image = My.Resources.Resources.ค้นหา
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(330, 11)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(100, 38)
        Me.btnSearch.TabIndex = 2
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'cboSearchWeight
        '
        Me.cboSearchWeight.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSearchWeight.FormattingEnabled = True
        Me.cboSearchWeight.Items.AddRange(New Object() {"รหัส", "ชื่อ", "ชื่อภาษาไทย", "ประเภทงาน"})
        Me.cboSearchWeight.Location = New System.Drawing.Point(55, 20)
        Me.cboSearchWeight.Name = "cboSearchWeight"
        Me.cboSearchWeight.Size = New System.Drawing.Size(113, 21)
        Me.cboSearchWeight.TabIndex = 0
        '
        'txtSearchKey
        '
        Me.txtSearchKey.Location = New System.Drawing.Point(174, 20)
        Me.txtSearchKey.Name = "txtSearchKey"
        Me.txtSearchKey.Size = New System.Drawing.Size(150, 20)
        Me.txtSearchKey.TabIndex = 1
        '
        'btnUpdate
        '
        Me.btnUpdate.Image = My.Resources.Resources.แก้ไขรายการ
        Me.btnUpdate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUpdate.Location = New System.Drawing.Point(118, 305)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(100, 38)
        Me.btnUpdate.TabIndex = 3
        Me.btnUpdate.Text = "แก้ไข"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(12, 305)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 38)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "เพิ่ม"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'grdItemDefinition
        '
        Me.grdItemDefinition.AllowUserToAddRows = False
        Me.grdItemDefinition.AllowUserToDeleteRows = False
        Me.grdItemDefinition.BackgroundColor = System.Drawing.Color.White
        Me.grdItemDefinition.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdItemDefinition.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_ItemDefinition_Index, Me.Col_ItemDefinition_Id, Me.Col_ItemDefinition_Name, Me.Col_ItemDefinition_Name_th, Me.col_Process_Id, Me.col_Process_Name})
        Me.grdItemDefinition.Location = New System.Drawing.Point(12, 12)
        Me.grdItemDefinition.MultiSelect = False
        Me.grdItemDefinition.Name = "grdItemDefinition"
        Me.grdItemDefinition.ReadOnly = True
        Me.grdItemDefinition.RowHeadersVisible = False
        Me.grdItemDefinition.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdItemDefinition.Size = New System.Drawing.Size(446, 226)
        Me.grdItemDefinition.TabIndex = 0
        '
        'Col_ItemDefinition_Index
        '
        Me.Col_ItemDefinition_Index.DataPropertyName = "ItemDefinition_Index"
        Me.Col_ItemDefinition_Index.HeaderText = "Index"
        Me.Col_ItemDefinition_Index.Name = "Col_ItemDefinition_Index"
        Me.Col_ItemDefinition_Index.ReadOnly = True
        Me.Col_ItemDefinition_Index.Visible = False
        '
        'Col_ItemDefinition_Id
        '
        Me.Col_ItemDefinition_Id.DataPropertyName = "ItemDefinition_Id"
        Me.Col_ItemDefinition_Id.HeaderText = "รหัส"
        Me.Col_ItemDefinition_Id.Name = "Col_ItemDefinition_Id"
        Me.Col_ItemDefinition_Id.ReadOnly = True
        '
        'Col_ItemDefinition_Name
        '
        Me.Col_ItemDefinition_Name.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Col_ItemDefinition_Name.DataPropertyName = "ItemDefinition_Name"
        Me.Col_ItemDefinition_Name.HeaderText = "ชื่อภาษาอังกฤษ"
        Me.Col_ItemDefinition_Name.Name = "Col_ItemDefinition_Name"
        Me.Col_ItemDefinition_Name.ReadOnly = True
        '
        'Col_ItemDefinition_Name_th
        '
        Me.Col_ItemDefinition_Name_th.DataPropertyName = "ItemDefinition_Name_Th"
        Me.Col_ItemDefinition_Name_th.HeaderText = "ชื่อภาษาไทย"
        Me.Col_ItemDefinition_Name_th.Name = "Col_ItemDefinition_Name_th"
        Me.Col_ItemDefinition_Name_th.ReadOnly = True
        '
        'col_Process_Id
        '
        Me.col_Process_Id.DataPropertyName = "Process_id"
        Me.col_Process_Id.HeaderText = "ProcessIndex"
        Me.col_Process_Id.Name = "col_Process_Id"
        Me.col_Process_Id.ReadOnly = True
        Me.col_Process_Id.Visible = False
        '
        'col_Process_Name
        '
        Me.col_Process_Name.DataPropertyName = "Process_Name"
        Me.col_Process_Name.HeaderText = "ประเภทงาน"
        Me.col_Process_Name.Name = "col_Process_Name"
        Me.col_Process_Name.ReadOnly = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "ItemDefinition_Index"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Index"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "ItemDefinition_Id"
        Me.DataGridViewTextBoxColumn2.HeaderText = "รหัส"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "ItemDefinition_Name"
        Me.DataGridViewTextBoxColumn3.HeaderText = "ชื่อ"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "ItemDefinition_Name_Th"
        Me.DataGridViewTextBoxColumn4.HeaderText = "ชื่อภาษาไทย"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Process_id"
        Me.DataGridViewTextBoxColumn5.HeaderText = "ProcessIndex"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Process_Name"
        Me.DataGridViewTextBoxColumn6.HeaderText = "โปรเซด"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'frmMainItemDefinition
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(465, 352)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.grpSearch)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.grdItemDefinition)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMainItemDefinition"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ข้อมูลคำอธิบายต่อรายการ"
        Me.grpSearch.ResumeLayout(False)
        Me.grpSearch.PerformLayout()
        CType(Me.grdItemDefinition, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents grpSearch As System.Windows.Forms.GroupBox
    Friend WithEvents lblSearchfrom As System.Windows.Forms.Label
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents cboSearchWeight As System.Windows.Forms.ComboBox
    Friend WithEvents txtSearchKey As System.Windows.Forms.TextBox
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents grdItemDefinition As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_ItemDefinition_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_ItemDefinition_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_ItemDefinition_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_ItemDefinition_Name_th As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Process_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Process_Name As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
