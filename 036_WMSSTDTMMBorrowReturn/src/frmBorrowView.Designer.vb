<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBorrowView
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.grdBorrowView = New System.Windows.Forms.DataGridView
        Me.col_StatusValue = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.System_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Document_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Document_type = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Document_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_ExpectedReturn_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Status = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Borrow_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Department = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Add_by = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pnLeftmenu = New System.Windows.Forms.Panel
        Me.Group_print = New System.Windows.Forms.GroupBox
        Me.btnPrint = New System.Windows.Forms.Button
        Me.cboPrint = New System.Windows.Forms.ComboBox
        Me.L_DocumentType = New System.Windows.Forms.Label
        Me.gbCondition = New System.Windows.Forms.GroupBox
        Me.dtpEndDate = New System.Windows.Forms.DateTimePicker
        Me.L_to = New System.Windows.Forms.Label
        Me.Rad_Ref1 = New System.Windows.Forms.RadioButton
        Me.Rad_Borrow_Name = New System.Windows.Forms.RadioButton
        Me.dtpDate = New System.Windows.Forms.DateTimePicker
        Me.txtKeySearch = New System.Windows.Forms.TextBox
        Me.btnSearch = New System.Windows.Forms.Button
        Me.rdbBorrow_No = New System.Windows.Forms.RadioButton
        Me.rdbBorrow_Date = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cboDocument_Type = New System.Windows.Forms.ComboBox
        Me.L_tran = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboDocumentStatus = New System.Windows.Forms.ComboBox
        Me.lbCountRows = New System.Windows.Forms.Label
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnOverDue = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnConfirm = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnEdit = New System.Windows.Forms.Button
        CType(Me.grdBorrowView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnLeftmenu.SuspendLayout()
        Me.Group_print.SuspendLayout()
        Me.gbCondition.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdBorrowView
        '
        Me.grdBorrowView.AllowUserToAddRows = False
        Me.grdBorrowView.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdBorrowView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdBorrowView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdBorrowView.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdBorrowView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdBorrowView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdBorrowView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_StatusValue, Me.System_Index, Me.Col_Document_No, Me.col_Document_type, Me.col_Document_Date, Me.Col_ExpectedReturn_Date, Me.col_Status, Me.col_Borrow_Name, Me.col_Department, Me.col_Add_by})
        Me.grdBorrowView.Location = New System.Drawing.Point(144, 7)
        Me.grdBorrowView.Name = "grdBorrowView"
        Me.grdBorrowView.ReadOnly = True
        Me.grdBorrowView.RowHeadersVisible = False
        Me.grdBorrowView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdBorrowView.Size = New System.Drawing.Size(864, 592)
        Me.grdBorrowView.TabIndex = 0
        '
        'col_StatusValue
        '
        Me.col_StatusValue.HeaderText = "Column1"
        Me.col_StatusValue.Name = "col_StatusValue"
        Me.col_StatusValue.ReadOnly = True
        Me.col_StatusValue.Visible = False
        '
        'System_Index
        '
        Me.System_Index.HeaderText = "รหัสระบบ "
        Me.System_Index.Name = "System_Index"
        Me.System_Index.ReadOnly = True
        Me.System_Index.Visible = False
        Me.System_Index.Width = 80
        '
        'Col_Document_No
        '
        Me.Col_Document_No.HeaderText = "เลขที่ใบคำร้อง"
        Me.Col_Document_No.Name = "Col_Document_No"
        Me.Col_Document_No.ReadOnly = True
        Me.Col_Document_No.Width = 140
        '
        'col_Document_type
        '
        Me.col_Document_type.HeaderText = "ประเภทการนำของออก"
        Me.col_Document_type.Name = "col_Document_type"
        Me.col_Document_type.ReadOnly = True
        Me.col_Document_type.Width = 150
        '
        'col_Document_Date
        '
        Me.col_Document_Date.HeaderText = "วันที่นำของออก"
        Me.col_Document_Date.Name = "col_Document_Date"
        Me.col_Document_Date.ReadOnly = True
        Me.col_Document_Date.Width = 150
        '
        'Col_ExpectedReturn_Date
        '
        Me.Col_ExpectedReturn_Date.HeaderText = "กำหนดวันนำกลับ"
        Me.Col_ExpectedReturn_Date.Name = "Col_ExpectedReturn_Date"
        Me.Col_ExpectedReturn_Date.ReadOnly = True
        Me.Col_ExpectedReturn_Date.Width = 150
        '
        'col_Status
        '
        Me.col_Status.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_Status.HeaderText = "สถานะ"
        Me.col_Status.Name = "col_Status"
        Me.col_Status.ReadOnly = True
        '
        'col_Borrow_Name
        '
        Me.col_Borrow_Name.HeaderText = "ผู้นำของออก"
        Me.col_Borrow_Name.Name = "col_Borrow_Name"
        Me.col_Borrow_Name.ReadOnly = True
        Me.col_Borrow_Name.Width = 150
        '
        'col_Department
        '
        Me.col_Department.HeaderText = "แผนก"
        Me.col_Department.Name = "col_Department"
        Me.col_Department.ReadOnly = True
        '
        'col_Add_by
        '
        Me.col_Add_by.HeaderText = "ผู้ออกเอกสาร"
        Me.col_Add_by.Name = "col_Add_by"
        Me.col_Add_by.ReadOnly = True
        Me.col_Add_by.Width = 120
        '
        'pnLeftmenu
        '
        Me.pnLeftmenu.BackColor = System.Drawing.SystemColors.Control
        Me.pnLeftmenu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnLeftmenu.Controls.Add(Me.Group_print)
        Me.pnLeftmenu.Controls.Add(Me.gbCondition)
        Me.pnLeftmenu.Controls.Add(Me.GroupBox2)
        Me.pnLeftmenu.Location = New System.Drawing.Point(0, 3)
        Me.pnLeftmenu.Name = "pnLeftmenu"
        Me.pnLeftmenu.Size = New System.Drawing.Size(143, 592)
        Me.pnLeftmenu.TabIndex = 7
        '
        'Group_print
        '
        Me.Group_print.Controls.Add(Me.btnPrint)
        Me.Group_print.Controls.Add(Me.cboPrint)
        Me.Group_print.Controls.Add(Me.L_DocumentType)
        Me.Group_print.Location = New System.Drawing.Point(7, 404)
        Me.Group_print.Name = "Group_print"
        Me.Group_print.Size = New System.Drawing.Size(131, 126)
        Me.Group_print.TabIndex = 2
        Me.Group_print.TabStop = False
        Me.Group_print.Text = "พิมพ์เอกสาร"
        '
        'btnPrint
        '
        Me.btnPrint.Image = Global.WMS_STD_TMM_BorrowReturn.My.Resources.Resources.print
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrint.Location = New System.Drawing.Point(13, 69)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(100, 38)
        Me.btnPrint.TabIndex = 1
        Me.btnPrint.Text = "พิมพ์"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'cboPrint
        '
        Me.cboPrint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPrint.FormattingEnabled = True
        Me.cboPrint.Items.AddRange(New Object() {"ใบยืมสินค้า"})
        Me.cboPrint.Location = New System.Drawing.Point(5, 39)
        Me.cboPrint.Name = "cboPrint"
        Me.cboPrint.Size = New System.Drawing.Size(120, 21)
        Me.cboPrint.TabIndex = 0
        '
        'L_DocumentType
        '
        Me.L_DocumentType.AutoSize = True
        Me.L_DocumentType.Location = New System.Drawing.Point(9, 21)
        Me.L_DocumentType.Name = "L_DocumentType"
        Me.L_DocumentType.Size = New System.Drawing.Size(79, 13)
        Me.L_DocumentType.TabIndex = 0
        Me.L_DocumentType.Text = "ประเภทเอกสาร"
        '
        'gbCondition
        '
        Me.gbCondition.Controls.Add(Me.dtpEndDate)
        Me.gbCondition.Controls.Add(Me.L_to)
        Me.gbCondition.Controls.Add(Me.Rad_Ref1)
        Me.gbCondition.Controls.Add(Me.Rad_Borrow_Name)
        Me.gbCondition.Controls.Add(Me.dtpDate)
        Me.gbCondition.Controls.Add(Me.txtKeySearch)
        Me.gbCondition.Controls.Add(Me.btnSearch)
        Me.gbCondition.Controls.Add(Me.rdbBorrow_No)
        Me.gbCondition.Controls.Add(Me.rdbBorrow_Date)
        Me.gbCondition.Location = New System.Drawing.Point(7, 2)
        Me.gbCondition.Name = "gbCondition"
        Me.gbCondition.Size = New System.Drawing.Size(131, 270)
        Me.gbCondition.TabIndex = 0
        Me.gbCondition.TabStop = False
        Me.gbCondition.Text = "เงื่อนไข"
        '
        'dtpEndDate
        '
        Me.dtpEndDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEndDate.Location = New System.Drawing.Point(12, 176)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Size = New System.Drawing.Size(100, 20)
        Me.dtpEndDate.TabIndex = 5
        '
        'L_to
        '
        Me.L_to.AutoSize = True
        Me.L_to.Location = New System.Drawing.Point(54, 159)
        Me.L_to.Name = "L_to"
        Me.L_to.Size = New System.Drawing.Size(19, 13)
        Me.L_to.TabIndex = 10
        Me.L_to.Text = "ถึง"
        '
        'Rad_Ref1
        '
        Me.Rad_Ref1.AutoSize = True
        Me.Rad_Ref1.Location = New System.Drawing.Point(15, 98)
        Me.Rad_Ref1.Name = "Rad_Ref1"
        Me.Rad_Ref1.Size = New System.Drawing.Size(111, 17)
        Me.Rad_Ref1.TabIndex = 3
        Me.Rad_Ref1.TabStop = True
        Me.Rad_Ref1.Text = "เลขที่เอกสารอ้างอิง"
        Me.Rad_Ref1.UseVisualStyleBackColor = True
        '
        'Rad_Borrow_Name
        '
        Me.Rad_Borrow_Name.AutoSize = True
        Me.Rad_Borrow_Name.Location = New System.Drawing.Point(16, 74)
        Me.Rad_Borrow_Name.Name = "Rad_Borrow_Name"
        Me.Rad_Borrow_Name.Size = New System.Drawing.Size(94, 17)
        Me.Rad_Borrow_Name.TabIndex = 2
        Me.Rad_Borrow_Name.TabStop = True
        Me.Rad_Borrow_Name.Text = "ชื่อผู้นำของออก"
        Me.Rad_Borrow_Name.UseVisualStyleBackColor = True
        '
        'dtpDate
        '
        Me.dtpDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate.Location = New System.Drawing.Point(12, 135)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(100, 20)
        Me.dtpDate.TabIndex = 4
        '
        'txtKeySearch
        '
        Me.txtKeySearch.Location = New System.Drawing.Point(12, 135)
        Me.txtKeySearch.Name = "txtKeySearch"
        Me.txtKeySearch.Size = New System.Drawing.Size(100, 20)
        Me.txtKeySearch.TabIndex = 6
        '
        'btnSearch
        '
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(12, 210)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(100, 38)
        Me.btnSearch.TabIndex = 6
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'rdbBorrow_No
        '
        Me.rdbBorrow_No.AutoSize = True
        Me.rdbBorrow_No.Location = New System.Drawing.Point(15, 50)
        Me.rdbBorrow_No.Name = "rdbBorrow_No"
        Me.rdbBorrow_No.Size = New System.Drawing.Size(91, 17)
        Me.rdbBorrow_No.TabIndex = 1
        Me.rdbBorrow_No.Text = "เลขที่ใบคำร้อง"
        Me.rdbBorrow_No.UseVisualStyleBackColor = True
        '
        'rdbBorrow_Date
        '
        Me.rdbBorrow_Date.AutoSize = True
        Me.rdbBorrow_Date.Checked = True
        Me.rdbBorrow_Date.Location = New System.Drawing.Point(15, 27)
        Me.rdbBorrow_Date.Name = "rdbBorrow_Date"
        Me.rdbBorrow_Date.Size = New System.Drawing.Size(100, 17)
        Me.rdbBorrow_Date.TabIndex = 0
        Me.rdbBorrow_Date.TabStop = True
        Me.rdbBorrow_Date.Text = "วันที่ออกเอกสาร"
        Me.rdbBorrow_Date.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cboDocument_Type)
        Me.GroupBox2.Controls.Add(Me.L_tran)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.cboDocumentStatus)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 279)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(131, 119)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "กรองรายการ"
        '
        'cboDocument_Type
        '
        Me.cboDocument_Type.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocument_Type.FormattingEnabled = True
        Me.cboDocument_Type.Location = New System.Drawing.Point(6, 80)
        Me.cboDocument_Type.Name = "cboDocument_Type"
        Me.cboDocument_Type.Size = New System.Drawing.Size(120, 21)
        Me.cboDocument_Type.TabIndex = 1
        '
        'L_tran
        '
        Me.L_tran.AutoSize = True
        Me.L_tran.Location = New System.Drawing.Point(6, 64)
        Me.L_tran.Name = "L_tran"
        Me.L_tran.Size = New System.Drawing.Size(76, 13)
        Me.L_tran.TabIndex = 5
        Me.L_tran.Text = "ประเภทการยืม"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "สถานะเอกสาร"
        '
        'cboDocumentStatus
        '
        Me.cboDocumentStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocumentStatus.FormattingEnabled = True
        Me.cboDocumentStatus.Location = New System.Drawing.Point(6, 38)
        Me.cboDocumentStatus.Name = "cboDocumentStatus"
        Me.cboDocumentStatus.Size = New System.Drawing.Size(120, 21)
        Me.cboDocumentStatus.TabIndex = 0
        '
        'lbCountRows
        '
        Me.lbCountRows.AutoSize = True
        Me.lbCountRows.ForeColor = System.Drawing.Color.Blue
        Me.lbCountRows.Location = New System.Drawing.Point(141, 604)
        Me.lbCountRows.Name = "lbCountRows"
        Me.lbCountRows.Size = New System.Drawing.Size(71, 13)
        Me.lbCountRows.TabIndex = 26
        Me.lbCountRows.Text = "ไม่พบรายการ"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "รหัสระบบ "
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 80
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "เลขที่เอกสาร"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 150
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "วันที่ออกเอกสาร "
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 120
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn4.HeaderText = "ชื่อลูกค้า "
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "สถานะ"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 120
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "ผู้ออกเอกสาร"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 150
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "ผู้ออกเอกสาร"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 150
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "ผู้ออกเอกสาร"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 150
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn9.HeaderText = "ผู้ออกเอกสาร"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "ผู้ออกเอกสาร"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 120
        '
        'btnOverDue
        '
        Me.btnOverDue.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOverDue.Location = New System.Drawing.Point(596, 624)
        Me.btnOverDue.Name = "btnOverDue"
        Me.btnOverDue.Size = New System.Drawing.Size(105, 38)
        Me.btnOverDue.TabIndex = 2
        Me.btnOverDue.Text = "รายงานค้างส่ง"
        Me.btnOverDue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOverDue.UseVisualStyleBackColor = True
        Me.btnOverDue.Visible = False
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.Image = Global.WMS_STD_TMM_BorrowReturn.My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnExit.Location = New System.Drawing.Point(897, 624)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 6
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnConfirm
        '
        Me.btnConfirm.Image = Global.WMS_STD_TMM_BorrowReturn.My.Resources.Resources.ยืนยันรายการ
        Me.btnConfirm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfirm.Location = New System.Drawing.Point(370, 624)
        Me.btnConfirm.Name = "btnConfirm"
        Me.btnConfirm.Size = New System.Drawing.Size(107, 38)
        Me.btnConfirm.TabIndex = 27
        Me.btnConfirm.Text = "ยืนยันรายการ"
        Me.btnConfirm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConfirm.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Image = Global.WMS_STD_TMM_BorrowReturn.My.Resources.Resources.ยกเลิกรายการ
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(483, 624)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(107, 38)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "ยกเลิก"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.Image = Global.WMS_STD_TMM_BorrowReturn.My.Resources.Resources.เพิ่มรายการ
        Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnAdd.Location = New System.Drawing.Point(144, 624)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(107, 38)
        Me.btnAdd.TabIndex = 1
        Me.btnAdd.Text = "เพิ่มรายการ"
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnEdit
        '
        Me.btnEdit.Image = Global.WMS_STD_TMM_BorrowReturn.My.Resources.Resources.แก้ไขรายการ
        Me.btnEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEdit.Location = New System.Drawing.Point(257, 624)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(107, 38)
        Me.btnEdit.TabIndex = 3
        Me.btnEdit.Text = "แก้ไขรายการ"
        Me.btnEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'frmBorrowView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 744)
        Me.Controls.Add(Me.btnConfirm)
        Me.Controls.Add(Me.btnOverDue)
        Me.Controls.Add(Me.lbCountRows)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.pnLeftmenu)
        Me.Controls.Add(Me.grdBorrowView)
        Me.KeyPreview = True
        Me.Name = "frmBorrowView"
        Me.ShowInTaskbar = False
        Me.Text = "รายการใบนำของออกเพื่อการอื่นเป็นการชั่วคราว"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grdBorrowView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnLeftmenu.ResumeLayout(False)
        Me.Group_print.ResumeLayout(False)
        Me.Group_print.PerformLayout()
        Me.gbCondition.ResumeLayout(False)
        Me.gbCondition.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grdBorrowView As System.Windows.Forms.DataGridView
    Friend WithEvents pnLeftmenu As System.Windows.Forms.Panel
    Friend WithEvents gbCondition As System.Windows.Forms.GroupBox
    Friend WithEvents txtKeySearch As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents rdbBorrow_No As System.Windows.Forms.RadioButton
    Friend WithEvents rdbBorrow_Date As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboDocumentStatus As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Rad_Ref1 As System.Windows.Forms.RadioButton
    Friend WithEvents Rad_Borrow_Name As System.Windows.Forms.RadioButton
    Friend WithEvents Group_print As System.Windows.Forms.GroupBox
    Friend WithEvents L_to As System.Windows.Forms.Label
    Friend WithEvents L_DocumentType As System.Windows.Forms.Label
    Friend WithEvents cboDocument_Type As System.Windows.Forms.ComboBox
    Friend WithEvents L_tran As System.Windows.Forms.Label
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents cboPrint As System.Windows.Forms.ComboBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lbCountRows As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnOverDue As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnConfirm As System.Windows.Forms.Button
    Friend WithEvents dtpEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents col_StatusValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents System_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Document_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Document_type As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Document_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_ExpectedReturn_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Borrow_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Department As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Add_by As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
