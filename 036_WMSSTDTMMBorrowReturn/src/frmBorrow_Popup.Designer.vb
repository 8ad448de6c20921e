<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBorrow_Popup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBorrow_Popup))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.txtEmployeeName = New System.Windows.Forms.TextBox()
        Me.btnSeachEmployee = New System.Windows.Forms.Button()
        Me.txtDepartment_Name = New System.Windows.Forms.TextBox()
        Me.btnSeachDepartment = New System.Windows.Forms.Button()
        Me.txtDepartment_Id = New System.Windows.Forms.TextBox()
        Me.cboStartDate = New System.Windows.Forms.DateTimePicker()
        Me.txtComment = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkComment = New System.Windows.Forms.CheckBox()
        Me.ChkBorrowDate = New System.Windows.Forms.CheckBox()
        Me.chkDepartment = New System.Windows.Forms.CheckBox()
        Me.chkBorrowName = New System.Windows.Forms.CheckBox()
        Me.chktSKU = New System.Windows.Forms.CheckBox()
        Me.btnSeachSKU = New System.Windows.Forms.Button()
        Me.cboEndDate = New System.Windows.Forms.DateTimePicker()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.txtSKU_ID = New System.Windows.Forms.TextBox()
        Me.txtSKU_Name = New System.Windows.Forms.TextBox()
        Me.grdBorrowList = New System.Windows.Forms.DataGridView()
        Me.col_BorrowLocation_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Department_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Borrow_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Borrow_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Borrow_Date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_ExpectedReturn_Date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Remain_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Borrow_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Department_name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Comment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btn_select = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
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
        Me.chkBorrowNO = New System.Windows.Forms.CheckBox()
        Me.txtBorrow_No = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.grdBorrowList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtEmployeeName
        '
        Me.txtEmployeeName.Location = New System.Drawing.Point(134, 42)
        Me.txtEmployeeName.Name = "txtEmployeeName"
        Me.txtEmployeeName.Size = New System.Drawing.Size(245, 20)
        Me.txtEmployeeName.TabIndex = 197
        '
        'btnSeachEmployee
        '
        Me.btnSeachEmployee.Location = New System.Drawing.Point(381, 40)
        Me.btnSeachEmployee.Name = "btnSeachEmployee"
        Me.btnSeachEmployee.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachEmployee.TabIndex = 196
        Me.btnSeachEmployee.Text = "..."
        Me.btnSeachEmployee.UseVisualStyleBackColor = True
        '
        'txtDepartment_Name
        '
        Me.txtDepartment_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDepartment_Name.Location = New System.Drawing.Point(244, 65)
        Me.txtDepartment_Name.Name = "txtDepartment_Name"
        Me.txtDepartment_Name.ReadOnly = True
        Me.txtDepartment_Name.Size = New System.Drawing.Size(161, 20)
        Me.txtDepartment_Name.TabIndex = 191
        '
        'btnSeachDepartment
        '
        Me.btnSeachDepartment.Location = New System.Drawing.Point(218, 63)
        Me.btnSeachDepartment.Name = "btnSeachDepartment"
        Me.btnSeachDepartment.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachDepartment.TabIndex = 195
        Me.btnSeachDepartment.Text = "..."
        Me.btnSeachDepartment.UseVisualStyleBackColor = True
        '
        'txtDepartment_Id
        '
        Me.txtDepartment_Id.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDepartment_Id.Location = New System.Drawing.Point(134, 65)
        Me.txtDepartment_Id.Name = "txtDepartment_Id"
        Me.txtDepartment_Id.ReadOnly = True
        Me.txtDepartment_Id.Size = New System.Drawing.Size(83, 20)
        Me.txtDepartment_Id.TabIndex = 194
        '
        'cboStartDate
        '
        Me.cboStartDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.cboStartDate.Location = New System.Drawing.Point(134, 87)
        Me.cboStartDate.Name = "cboStartDate"
        Me.cboStartDate.Size = New System.Drawing.Size(108, 20)
        Me.cboStartDate.TabIndex = 199
        '
        'txtComment
        '
        Me.txtComment.Location = New System.Drawing.Point(134, 111)
        Me.txtComment.Multiline = True
        Me.txtComment.Name = "txtComment"
        Me.txtComment.Size = New System.Drawing.Size(271, 19)
        Me.txtComment.TabIndex = 200
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(248, 91)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(19, 13)
        Me.Label1.TabIndex = 202
        Me.Label1.Text = "ถึง"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtBorrow_No)
        Me.GroupBox1.Controls.Add(Me.chkBorrowNO)
        Me.GroupBox1.Controls.Add(Me.chkComment)
        Me.GroupBox1.Controls.Add(Me.ChkBorrowDate)
        Me.GroupBox1.Controls.Add(Me.chkDepartment)
        Me.GroupBox1.Controls.Add(Me.chkBorrowName)
        Me.GroupBox1.Controls.Add(Me.chktSKU)
        Me.GroupBox1.Controls.Add(Me.btnSeachSKU)
        Me.GroupBox1.Controls.Add(Me.cboEndDate)
        Me.GroupBox1.Controls.Add(Me.btnSearch)
        Me.GroupBox1.Controls.Add(Me.txtSKU_ID)
        Me.GroupBox1.Controls.Add(Me.txtSKU_Name)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtComment)
        Me.GroupBox1.Controls.Add(Me.cboStartDate)
        Me.GroupBox1.Controls.Add(Me.txtDepartment_Id)
        Me.GroupBox1.Controls.Add(Me.btnSeachDepartment)
        Me.GroupBox1.Controls.Add(Me.txtEmployeeName)
        Me.GroupBox1.Controls.Add(Me.txtDepartment_Name)
        Me.GroupBox1.Controls.Add(Me.btnSeachEmployee)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(577, 167)
        Me.GroupBox1.TabIndex = 203
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ค้นหา"
        '
        'chkComment
        '
        Me.chkComment.AutoSize = True
        Me.chkComment.Location = New System.Drawing.Point(53, 111)
        Me.chkComment.Name = "chkComment"
        Me.chkComment.Size = New System.Drawing.Size(71, 17)
        Me.chkComment.TabIndex = 212
        Me.chkComment.Text = "หมายเหตุ"
        Me.chkComment.UseVisualStyleBackColor = True
        '
        'ChkBorrowDate
        '
        Me.ChkBorrowDate.AutoSize = True
        Me.ChkBorrowDate.Location = New System.Drawing.Point(53, 87)
        Me.ChkBorrowDate.Name = "ChkBorrowDate"
        Me.ChkBorrowDate.Size = New System.Drawing.Size(79, 17)
        Me.ChkBorrowDate.TabIndex = 211
        Me.ChkBorrowDate.Text = "วันที่นำออก"
        Me.ChkBorrowDate.UseVisualStyleBackColor = True
        '
        'chkDepartment
        '
        Me.chkDepartment.AutoSize = True
        Me.chkDepartment.Location = New System.Drawing.Point(53, 65)
        Me.chkDepartment.Name = "chkDepartment"
        Me.chkDepartment.Size = New System.Drawing.Size(56, 17)
        Me.chkDepartment.TabIndex = 210
        Me.chkDepartment.Text = "แผนก"
        Me.chkDepartment.UseVisualStyleBackColor = True
        '
        'chkBorrowName
        '
        Me.chkBorrowName.AutoSize = True
        Me.chkBorrowName.Location = New System.Drawing.Point(53, 42)
        Me.chkBorrowName.Name = "chkBorrowName"
        Me.chkBorrowName.Size = New System.Drawing.Size(47, 17)
        Me.chkBorrowName.TabIndex = 209
        Me.chkBorrowName.Text = "ผู้ยืม"
        Me.chkBorrowName.UseVisualStyleBackColor = True
        '
        'chktSKU
        '
        Me.chktSKU.AutoSize = True
        Me.chktSKU.Location = New System.Drawing.Point(53, 19)
        Me.chktSKU.Name = "chktSKU"
        Me.chktSKU.Size = New System.Drawing.Size(52, 17)
        Me.chktSKU.TabIndex = 208
        Me.chktSKU.Text = "สินค้า"
        Me.chktSKU.UseVisualStyleBackColor = True
        '
        'btnSeachSKU
        '
        Me.btnSeachSKU.Location = New System.Drawing.Point(218, 18)
        Me.btnSeachSKU.Name = "btnSeachSKU"
        Me.btnSeachSKU.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachSKU.TabIndex = 207
        Me.btnSeachSKU.Text = "..."
        Me.btnSeachSKU.UseVisualStyleBackColor = True
        '
        'cboEndDate
        '
        Me.cboEndDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.cboEndDate.Location = New System.Drawing.Point(273, 88)
        Me.cboEndDate.Name = "cboEndDate"
        Me.cboEndDate.Size = New System.Drawing.Size(132, 20)
        Me.cboEndDate.TabIndex = 203
        '
        'btnSearch
        '
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(411, 19)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(100, 38)
        Me.btnSearch.TabIndex = 137
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'txtSKU_ID
        '
        Me.txtSKU_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSKU_ID.Location = New System.Drawing.Point(134, 19)
        Me.txtSKU_ID.Name = "txtSKU_ID"
        Me.txtSKU_ID.ReadOnly = True
        Me.txtSKU_ID.Size = New System.Drawing.Size(83, 20)
        Me.txtSKU_ID.TabIndex = 206
        '
        'txtSKU_Name
        '
        Me.txtSKU_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSKU_Name.Location = New System.Drawing.Point(244, 19)
        Me.txtSKU_Name.Name = "txtSKU_Name"
        Me.txtSKU_Name.ReadOnly = True
        Me.txtSKU_Name.Size = New System.Drawing.Size(161, 20)
        Me.txtSKU_Name.TabIndex = 204
        '
        'grdBorrowList
        '
        Me.grdBorrowList.AllowUserToAddRows = False
        Me.grdBorrowList.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdBorrowList.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdBorrowList.BackgroundColor = System.Drawing.Color.White
        Me.grdBorrowList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdBorrowList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_BorrowLocation_Index, Me.col_Department_Index, Me.col_Borrow_Index, Me.col_Borrow_No, Me.col_Borrow_Date, Me.Col_ExpectedReturn_Date, Me.col_Remain_Qty, Me.col_Borrow_Name, Me.col_Department_name, Me.col_Comment})
        Me.grdBorrowList.Location = New System.Drawing.Point(6, 19)
        Me.grdBorrowList.MultiSelect = False
        Me.grdBorrowList.Name = "grdBorrowList"
        Me.grdBorrowList.ReadOnly = True
        Me.grdBorrowList.RowHeadersVisible = False
        Me.grdBorrowList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdBorrowList.Size = New System.Drawing.Size(565, 223)
        Me.grdBorrowList.TabIndex = 204
        '
        'col_BorrowLocation_Index
        '
        Me.col_BorrowLocation_Index.DataPropertyName = "BorrowLocation_Index"
        Me.col_BorrowLocation_Index.HeaderText = "Col_BorrowItem_Index"
        Me.col_BorrowLocation_Index.Name = "col_BorrowLocation_Index"
        Me.col_BorrowLocation_Index.ReadOnly = True
        Me.col_BorrowLocation_Index.Visible = False
        '
        'col_Department_Index
        '
        Me.col_Department_Index.DataPropertyName = "Department_Index"
        Me.col_Department_Index.HeaderText = "Col_Department_ID"
        Me.col_Department_Index.Name = "col_Department_Index"
        Me.col_Department_Index.ReadOnly = True
        Me.col_Department_Index.Visible = False
        '
        'col_Borrow_Index
        '
        Me.col_Borrow_Index.DataPropertyName = "Borrow_Index"
        Me.col_Borrow_Index.FillWeight = 101.5228!
        Me.col_Borrow_Index.HeaderText = "Col_Borrow_Index"
        Me.col_Borrow_Index.Name = "col_Borrow_Index"
        Me.col_Borrow_Index.ReadOnly = True
        Me.col_Borrow_Index.Visible = False
        Me.col_Borrow_Index.Width = 150
        '
        'col_Borrow_No
        '
        Me.col_Borrow_No.DataPropertyName = "Borrow_No"
        Me.col_Borrow_No.HeaderText = "เลขที่คำร้อง"
        Me.col_Borrow_No.Name = "col_Borrow_No"
        Me.col_Borrow_No.ReadOnly = True
        '
        'col_Borrow_Date
        '
        Me.col_Borrow_Date.DataPropertyName = "Borrow_Date"
        Me.col_Borrow_Date.HeaderText = "วันที่นำออก"
        Me.col_Borrow_Date.Name = "col_Borrow_Date"
        Me.col_Borrow_Date.ReadOnly = True
        '
        'Col_ExpectedReturn_Date
        '
        Me.Col_ExpectedReturn_Date.DataPropertyName = "ExpectedReturn_Date"
        Me.Col_ExpectedReturn_Date.HeaderText = "กำหนดนำกลับ"
        Me.Col_ExpectedReturn_Date.Name = "Col_ExpectedReturn_Date"
        Me.Col_ExpectedReturn_Date.ReadOnly = True
        '
        'col_Remain_Qty
        '
        Me.col_Remain_Qty.DataPropertyName = "Remain_Qty"
        Me.col_Remain_Qty.HeaderText = "จน. คงค้าง"
        Me.col_Remain_Qty.Name = "col_Remain_Qty"
        Me.col_Remain_Qty.ReadOnly = True
        '
        'col_Borrow_Name
        '
        Me.col_Borrow_Name.DataPropertyName = "Borrow_Name"
        Me.col_Borrow_Name.HeaderText = "ผู้นำออก"
        Me.col_Borrow_Name.Name = "col_Borrow_Name"
        Me.col_Borrow_Name.ReadOnly = True
        '
        'col_Department_name
        '
        Me.col_Department_name.DataPropertyName = "Department_Des"
        Me.col_Department_name.HeaderText = "แผนก"
        Me.col_Department_name.Name = "col_Department_name"
        Me.col_Department_name.ReadOnly = True
        '
        'col_Comment
        '
        Me.col_Comment.DataPropertyName = "Comment"
        Me.col_Comment.HeaderText = "หมายเหตุ"
        Me.col_Comment.Name = "col_Comment"
        Me.col_Comment.ReadOnly = True
        Me.col_Comment.Width = 150
        '
        'btn_select
        '
        Me.btn_select.Image = CType(resources.GetObject("btn_select.Image"), System.Drawing.Image)
        Me.btn_select.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_select.Location = New System.Drawing.Point(12, 459)
        Me.btn_select.Name = "btn_select"
        Me.btn_select.Size = New System.Drawing.Size(100, 38)
        Me.btn_select.TabIndex = 205
        Me.btn_select.Text = "เลือก"
        Me.btn_select.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_select.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Image = Global.WMS_STD_TMM_BorrowReturn.My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnExit.Location = New System.Drawing.Point(489, 459)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 38)
        Me.btnExit.TabIndex = 206
        Me.btnExit.Text = "ออก"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.grdBorrowList)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 182)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(577, 254)
        Me.GroupBox2.TabIndex = 207
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "รายการอุปกรณ์นำออก"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "BorrowItem_Index"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Index"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Borrows_Index"
        Me.DataGridViewTextBoxColumn2.FillWeight = 101.5228!
        Me.DataGridViewTextBoxColumn2.HeaderText = "เลขที่ใบยืม"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 150
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Sku_Index"
        Me.DataGridViewTextBoxColumn3.FillWeight = 101.5228!
        Me.DataGridViewTextBoxColumn3.HeaderText = "Sku_Index"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Total_Qty"
        Me.DataGridViewTextBoxColumn4.FillWeight = 101.5228!
        Me.DataGridViewTextBoxColumn4.HeaderText = "จำนวน"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Borrow_No"
        Me.DataGridViewTextBoxColumn5.HeaderText = "เลขที่ใบยืม"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 80
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Borrow_Date"
        Me.DataGridViewTextBoxColumn6.HeaderText = "วันที่ยืม"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Total_Qty"
        Me.DataGridViewTextBoxColumn7.HeaderText = "จำนวน"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Borrow_Name"
        Me.DataGridViewTextBoxColumn8.HeaderText = "ผู้ยืม"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Department_name"
        Me.DataGridViewTextBoxColumn9.HeaderText = "แผนก"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Comment"
        Me.DataGridViewTextBoxColumn10.HeaderText = "หมายเหตุ"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 150
        '
        'chkBorrowNO
        '
        Me.chkBorrowNO.AutoSize = True
        Me.chkBorrowNO.Location = New System.Drawing.Point(53, 134)
        Me.chkBorrowNO.Name = "chkBorrowNO"
        Me.chkBorrowNO.Size = New System.Drawing.Size(77, 17)
        Me.chkBorrowNO.TabIndex = 213
        Me.chkBorrowNO.Text = "เลขที่ใบยืม"
        Me.chkBorrowNO.UseVisualStyleBackColor = True
        '
        'txtBorrow_No
        '
        Me.txtBorrow_No.Location = New System.Drawing.Point(134, 132)
        Me.txtBorrow_No.Multiline = True
        Me.txtBorrow_No.Name = "txtBorrow_No"
        Me.txtBorrow_No.Size = New System.Drawing.Size(271, 19)
        Me.txtBorrow_No.TabIndex = 214
        '
        'frmBorrow_Popup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(601, 507)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btn_select)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBorrow_Popup_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ข้อมูลการนำของออก"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.grdBorrowList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtEmployeeName As System.Windows.Forms.TextBox
    Friend WithEvents btnSeachEmployee As System.Windows.Forms.Button
    Friend WithEvents txtDepartment_Name As System.Windows.Forms.TextBox
    Friend WithEvents btnSeachDepartment As System.Windows.Forms.Button
    Friend WithEvents txtDepartment_Id As System.Windows.Forms.TextBox
    Friend WithEvents cboStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtComment As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cboEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents grdBorrowList As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btn_select As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSKU_ID As System.Windows.Forms.TextBox
    Friend WithEvents txtSKU_Name As System.Windows.Forms.TextBox
    Friend WithEvents btnSeachSKU As System.Windows.Forms.Button
    Friend WithEvents chkComment As System.Windows.Forms.CheckBox
    Friend WithEvents ChkBorrowDate As System.Windows.Forms.CheckBox
    Friend WithEvents chkDepartment As System.Windows.Forms.CheckBox
    Friend WithEvents chkBorrowName As System.Windows.Forms.CheckBox
    Friend WithEvents chktSKU As System.Windows.Forms.CheckBox
    Friend WithEvents col_BorrowLocation_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Department_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Borrow_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Borrow_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Borrow_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_ExpectedReturn_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Remain_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Borrow_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Department_name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Comment As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtBorrow_No As System.Windows.Forms.TextBox
    Friend WithEvents chkBorrowNO As System.Windows.Forms.CheckBox
End Class
