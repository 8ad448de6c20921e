<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SetGrid_Column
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SetGrid_Column))
        Me.Label3 = New System.Windows.Forms.Label
        Me.cboDataGridColumn = New System.Windows.Forms.ComboBox
        Me.btnSaveDatagridColumn = New System.Windows.Forms.Button
        Me.grbDataGrid = New System.Windows.Forms.GroupBox
        Me.grdDataGridColumn = New System.Windows.Forms.DataGridView
        Me.col_Form_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_DataGrid_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Column_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Description = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_IsUse = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.col_Column_Text_Th = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Column_Text_Eng = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_IsRequired = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.col_Msg_Th = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Msg_En = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.DataGridViewCol = New System.Windows.Forms.DataGridView
        Me.btnSave = New System.Windows.Forms.Button
        Me.BtnReset = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.colForm_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColGrid_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColColumn_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColHader_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColIsVisible = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ColSeq = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColFrozen = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_UserName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.grbDataGrid.SuspendLayout()
        CType(Me.grdDataGridColumn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridViewCol, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(245, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "เปลี่ยนชื่อเรียก"
        '
        'cboDataGridColumn
        '
        Me.cboDataGridColumn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDataGridColumn.FormattingEnabled = True
        Me.cboDataGridColumn.Location = New System.Drawing.Point(9, 6)
        Me.cboDataGridColumn.Name = "cboDataGridColumn"
        Me.cboDataGridColumn.Size = New System.Drawing.Size(230, 21)
        Me.cboDataGridColumn.TabIndex = 3
        '
        'btnSaveDatagridColumn
        '
        Me.btnSaveDatagridColumn.Image = CType(resources.GetObject("btnSaveDatagridColumn.Image"), System.Drawing.Image)
        Me.btnSaveDatagridColumn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSaveDatagridColumn.Location = New System.Drawing.Point(681, 438)
        Me.btnSaveDatagridColumn.Name = "btnSaveDatagridColumn"
        Me.btnSaveDatagridColumn.Size = New System.Drawing.Size(107, 38)
        Me.btnSaveDatagridColumn.TabIndex = 6
        Me.btnSaveDatagridColumn.Text = "บันทึก"
        Me.btnSaveDatagridColumn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSaveDatagridColumn.UseVisualStyleBackColor = True
        '
        'grbDataGrid
        '
        Me.grbDataGrid.Controls.Add(Me.grdDataGridColumn)
        Me.grbDataGrid.Location = New System.Drawing.Point(6, 30)
        Me.grbDataGrid.Name = "grbDataGrid"
        Me.grbDataGrid.Size = New System.Drawing.Size(785, 402)
        Me.grbDataGrid.TabIndex = 2
        Me.grbDataGrid.TabStop = False
        '
        'grdDataGridColumn
        '
        Me.grdDataGridColumn.AllowUserToAddRows = False
        Me.grdDataGridColumn.AllowUserToDeleteRows = False
        Me.grdDataGridColumn.BackgroundColor = System.Drawing.Color.White
        Me.grdDataGridColumn.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdDataGridColumn.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_Form_Name, Me.col_DataGrid_Name, Me.col_Column_Name, Me.col_Description, Me.col_IsUse, Me.col_Column_Text_Th, Me.col_Column_Text_Eng, Me.col_IsRequired, Me.col_Msg_Th, Me.col_Msg_En})
        Me.grdDataGridColumn.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdDataGridColumn.Location = New System.Drawing.Point(3, 16)
        Me.grdDataGridColumn.Name = "grdDataGridColumn"
        Me.grdDataGridColumn.RowHeadersVisible = False
        Me.grdDataGridColumn.Size = New System.Drawing.Size(779, 383)
        Me.grdDataGridColumn.TabIndex = 1
        '
        'col_Form_Name
        '
        Me.col_Form_Name.DataPropertyName = "Form_Name"
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Form_Name.DefaultCellStyle = DataGridViewCellStyle1
        Me.col_Form_Name.HeaderText = "ชื่อฟอร์ม"
        Me.col_Form_Name.Name = "col_Form_Name"
        Me.col_Form_Name.ReadOnly = True
        '
        'col_DataGrid_Name
        '
        Me.col_DataGrid_Name.DataPropertyName = "DataGrid_Name"
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_DataGrid_Name.DefaultCellStyle = DataGridViewCellStyle2
        Me.col_DataGrid_Name.HeaderText = "ชื่อดาต้ากริด"
        Me.col_DataGrid_Name.Name = "col_DataGrid_Name"
        Me.col_DataGrid_Name.ReadOnly = True
        '
        'col_Column_Name
        '
        Me.col_Column_Name.DataPropertyName = "Column_Name"
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Column_Name.DefaultCellStyle = DataGridViewCellStyle3
        Me.col_Column_Name.HeaderText = "ชื่อคอลัมน์"
        Me.col_Column_Name.Name = "col_Column_Name"
        '
        'col_Description
        '
        Me.col_Description.DataPropertyName = "Description"
        Me.col_Description.HeaderText = "รายละเอียด"
        Me.col_Description.Name = "col_Description"
        '
        'col_IsUse
        '
        Me.col_IsUse.DataPropertyName = "IsUse"
        Me.col_IsUse.HeaderText = "ใช้งาน"
        Me.col_IsUse.Name = "col_IsUse"
        Me.col_IsUse.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_IsUse.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'col_Column_Text_Th
        '
        Me.col_Column_Text_Th.DataPropertyName = "Column_Text_Th"
        Me.col_Column_Text_Th.HeaderText = "ภาษาไทย(คอลัมน์)"
        Me.col_Column_Text_Th.Name = "col_Column_Text_Th"
        Me.col_Column_Text_Th.Width = 150
        '
        'col_Column_Text_Eng
        '
        Me.col_Column_Text_Eng.DataPropertyName = "Column_Text_Eng"
        Me.col_Column_Text_Eng.HeaderText = "ภาษาอังกฤษ(คอลัมน์)"
        Me.col_Column_Text_Eng.Name = "col_Column_Text_Eng"
        Me.col_Column_Text_Eng.Width = 150
        '
        'col_IsRequired
        '
        Me.col_IsRequired.DataPropertyName = "IsRequired"
        Me.col_IsRequired.HeaderText = "Required"
        Me.col_IsRequired.Name = "col_IsRequired"
        Me.col_IsRequired.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_IsRequired.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'col_Msg_Th
        '
        Me.col_Msg_Th.DataPropertyName = "Msg_Th"
        Me.col_Msg_Th.HeaderText = "ภาษาไทย(เตือน)"
        Me.col_Msg_Th.Name = "col_Msg_Th"
        '
        'col_Msg_En
        '
        Me.col_Msg_En.DataPropertyName = "Msg_En"
        Me.col_Msg_En.HeaderText = "ภาษากฤษ(เตือน)"
        Me.col_Msg_En.Name = "col_Msg_En"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DataGridViewCol)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(785, 437)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        '
        'DataGridViewCol
        '
        Me.DataGridViewCol.AllowUserToAddRows = False
        Me.DataGridViewCol.AllowUserToDeleteRows = False
        Me.DataGridViewCol.BackgroundColor = System.Drawing.Color.White
        Me.DataGridViewCol.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewCol.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colForm_Name, Me.ColGrid_Name, Me.ColColumn_Name, Me.ColHader_Name, Me.ColIsVisible, Me.ColSeq, Me.ColFrozen, Me.Col_UserName})
        Me.DataGridViewCol.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewCol.Location = New System.Drawing.Point(3, 16)
        Me.DataGridViewCol.Name = "DataGridViewCol"
        Me.DataGridViewCol.RowHeadersVisible = False
        Me.DataGridViewCol.Size = New System.Drawing.Size(779, 418)
        Me.DataGridViewCol.TabIndex = 1
        '
        'btnSave
        '
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(125, 446)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 38)
        Me.btnSave.TabIndex = 13
        Me.btnSave.Text = "       Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'BtnReset
        '
        Me.BtnReset.Image = My.Resources.Resources.ล้างหน้าจอ
        Me.BtnReset.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnReset.Location = New System.Drawing.Point(12, 446)
        Me.BtnReset.Name = "BtnReset"
        Me.BtnReset.Size = New System.Drawing.Size(107, 38)
        Me.BtnReset.TabIndex = 14
        Me.BtnReset.Text = "       Reset"
        Me.BtnReset.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(672, 446)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(114, 38)
        Me.btnExit.TabIndex = 15
        Me.btnExit.Text = "     Close"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'colForm_Name
        '
        Me.colForm_Name.DataPropertyName = "Form_Name"
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.colForm_Name.DefaultCellStyle = DataGridViewCellStyle4
        Me.colForm_Name.HeaderText = "Form Name"
        Me.colForm_Name.Name = "colForm_Name"
        Me.colForm_Name.ReadOnly = True
        Me.colForm_Name.Width = 120
        '
        'ColGrid_Name
        '
        Me.ColGrid_Name.DataPropertyName = "DataGrid_Name"
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ColGrid_Name.DefaultCellStyle = DataGridViewCellStyle5
        Me.ColGrid_Name.HeaderText = "DataGrid Name"
        Me.ColGrid_Name.Name = "ColGrid_Name"
        Me.ColGrid_Name.ReadOnly = True
        Me.ColGrid_Name.Width = 120
        '
        'ColColumn_Name
        '
        Me.ColColumn_Name.DataPropertyName = "Column_Name"
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ColColumn_Name.DefaultCellStyle = DataGridViewCellStyle6
        Me.ColColumn_Name.HeaderText = "Column Name"
        Me.ColColumn_Name.Name = "ColColumn_Name"
        Me.ColColumn_Name.ReadOnly = True
        Me.ColColumn_Name.Width = 120
        '
        'ColHader_Name
        '
        Me.ColHader_Name.DataPropertyName = "Column_Header_Name"
        Me.ColHader_Name.HeaderText = "Header Name"
        Me.ColHader_Name.Name = "ColHader_Name"
        Me.ColHader_Name.Width = 120
        '
        'ColIsVisible
        '
        Me.ColIsVisible.DataPropertyName = "IsVisible"
        Me.ColIsVisible.HeaderText = "Visible"
        Me.ColIsVisible.Name = "ColIsVisible"
        Me.ColIsVisible.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColIsVisible.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColIsVisible.Width = 80
        '
        'ColSeq
        '
        Me.ColSeq.DataPropertyName = "Seq"
        DataGridViewCellStyle7.Format = "N0"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.ColSeq.DefaultCellStyle = DataGridViewCellStyle7
        Me.ColSeq.HeaderText = "Column Seq"
        Me.ColSeq.Name = "ColSeq"
        '
        'ColFrozen
        '
        Me.ColFrozen.DataPropertyName = "IsFrozen"
        Me.ColFrozen.HeaderText = "ColIsFrozen"
        Me.ColFrozen.Name = "ColFrozen"
        Me.ColFrozen.Visible = False
        '
        'Col_UserName
        '
        Me.Col_UserName.DataPropertyName = "User_Name"
        Me.Col_UserName.HeaderText = "UserName"
        Me.Col_UserName.Name = "Col_UserName"
        Me.Col_UserName.ReadOnly = True
        Me.Col_UserName.Width = 120
        '
        'SetGrid_Column
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(798, 493)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.BtnReset)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.GroupBox1)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SetGrid_Column"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "SetGrid_Column"
        Me.grbDataGrid.ResumeLayout(False)
        CType(Me.grdDataGridColumn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DataGridViewCol, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboDataGridColumn As System.Windows.Forms.ComboBox
    Friend WithEvents btnSaveDatagridColumn As System.Windows.Forms.Button
    Friend WithEvents grbDataGrid As System.Windows.Forms.GroupBox
    Friend WithEvents grdDataGridColumn As System.Windows.Forms.DataGridView
    Friend WithEvents col_Form_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_DataGrid_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Column_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_IsUse As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents col_Column_Text_Th As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Column_Text_Eng As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_IsRequired As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents col_Msg_Th As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Msg_En As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents DataGridViewCol As System.Windows.Forms.DataGridView
    Friend WithEvents BtnReset As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents colForm_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColGrid_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColColumn_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColHader_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColIsVisible As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColSeq As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColFrozen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_UserName As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
