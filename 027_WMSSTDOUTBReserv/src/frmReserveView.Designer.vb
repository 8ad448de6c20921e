<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReserveView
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReserveView))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.grdReserveView = New System.Windows.Forms.DataGridView
        Me.Col_Reserve_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Reserve_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Reserve_Date = New WMS_STD_Master.CalendarColumn
        Me.Col_Customer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Consignee = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Status = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Ref1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Ref2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Ref3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Ref5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_StatusValue = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_DocumentType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Add_by = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pnLeftmenu = New System.Windows.Forms.Panel
        Me.gbCondition = New System.Windows.Forms.GroupBox
        Me.rdbDO = New System.Windows.Forms.RadioButton
        Me.rdbHAWB = New System.Windows.Forms.RadioButton
        Me.rdbMAWB = New System.Windows.Forms.RadioButton
        Me.rdbReference = New System.Windows.Forms.RadioButton
        Me.rdbConsignee = New System.Windows.Forms.RadioButton
        Me.lbl_to = New System.Windows.Forms.Label
        Me.dtpEndDate = New System.Windows.Forms.DateTimePicker
        Me.dtpBeginDate = New System.Windows.Forms.DateTimePicker
        Me.txtKeySearch = New System.Windows.Forms.TextBox
        Me.btnSearch = New System.Windows.Forms.Button
        Me.rdbCustomer = New System.Windows.Forms.RadioButton
        Me.rdbReserve_No = New System.Windows.Forms.RadioButton
        Me.rdbReserve_Date = New System.Windows.Forms.RadioButton
        Me.gbPrintReport = New System.Windows.Forms.GroupBox
        Me.btn_Print = New System.Windows.Forms.Button
        Me.lblSelectReport = New System.Windows.Forms.Label
        Me.cboPrint = New System.Windows.Forms.ComboBox
        Me.gbFilter = New System.Windows.Forms.GroupBox
        Me.lblFilterStatus = New System.Windows.Forms.Label
        Me.cboDocumentStatus = New System.Windows.Forms.ComboBox
        Me.lblCountRows = New System.Windows.Forms.Label
        Me.lbIndex = New System.Windows.Forms.Label
        Me.btnConfirm = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnEdit = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnPicking = New System.Windows.Forms.Button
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
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.grdReserveView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnLeftmenu.SuspendLayout()
        Me.gbCondition.SuspendLayout()
        Me.gbPrintReport.SuspendLayout()
        Me.gbFilter.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdReserveView
        '
        Me.grdReserveView.AllowUserToAddRows = False
        Me.grdReserveView.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdReserveView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdReserveView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdReserveView.BackgroundColor = System.Drawing.Color.White
        Me.grdReserveView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_Reserve_No, Me.Col_Reserve_Index, Me.Col_Reserve_Date, Me.Col_Customer, Me.Col_Consignee, Me.Col_Status, Me.Col_Ref1, Me.Col_Ref2, Me.Col_Ref3, Me.Col_Ref5, Me.col_StatusValue, Me.Col_DocumentType, Me.Col_Add_by})
        Me.grdReserveView.Location = New System.Drawing.Point(144, 7)
        Me.grdReserveView.MultiSelect = False
        Me.grdReserveView.Name = "grdReserveView"
        Me.grdReserveView.ReadOnly = True
        Me.grdReserveView.RowHeadersVisible = False
        Me.grdReserveView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdReserveView.Size = New System.Drawing.Size(864, 592)
        Me.grdReserveView.TabIndex = 1
        '
        'Col_Reserve_No
        '
        Me.Col_Reserve_No.DataPropertyName = "Reserve_No"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Col_Reserve_No.DefaultCellStyle = DataGridViewCellStyle2
        Me.Col_Reserve_No.HeaderText = "เลขที่ใบจองสินค้า"
        Me.Col_Reserve_No.Name = "Col_Reserve_No"
        Me.Col_Reserve_No.ReadOnly = True
        Me.Col_Reserve_No.Width = 120
        '
        'Col_Reserve_Index
        '
        Me.Col_Reserve_Index.DataPropertyName = "Reserve_Index"
        Me.Col_Reserve_Index.HeaderText = "Col_Reserve_Index"
        Me.Col_Reserve_Index.Name = "Col_Reserve_Index"
        Me.Col_Reserve_Index.ReadOnly = True
        Me.Col_Reserve_Index.Visible = False
        '
        'Col_Reserve_Date
        '
        Me.Col_Reserve_Date.DataPropertyName = "Reserve_Date"
        DataGridViewCellStyle3.Format = "d"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.Col_Reserve_Date.DefaultCellStyle = DataGridViewCellStyle3
        Me.Col_Reserve_Date.HeaderText = "วันที่จองสินค้า"
        Me.Col_Reserve_Date.Name = "Col_Reserve_Date"
        Me.Col_Reserve_Date.ReadOnly = True
        Me.Col_Reserve_Date.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Col_Reserve_Date.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Col_Reserve_Date.Width = 120
        '
        'Col_Customer
        '
        Me.Col_Customer.DataPropertyName = "Customer_Name"
        Me.Col_Customer.FillWeight = 150.0!
        Me.Col_Customer.HeaderText = "ลูกค้า"
        Me.Col_Customer.Name = "Col_Customer"
        Me.Col_Customer.ReadOnly = True
        Me.Col_Customer.Width = 150
        '
        'Col_Consignee
        '
        Me.Col_Consignee.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Col_Consignee.DataPropertyName = "Company_Name"
        Me.Col_Consignee.FillWeight = 150.0!
        Me.Col_Consignee.HeaderText = "ผู้รับสินค้า"
        Me.Col_Consignee.Name = "Col_Consignee"
        Me.Col_Consignee.ReadOnly = True
        '
        'Col_Status
        '
        Me.Col_Status.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Col_Status.DataPropertyName = "DesPro"
        Me.Col_Status.HeaderText = "สถานะ"
        Me.Col_Status.Name = "Col_Status"
        Me.Col_Status.ReadOnly = True
        '
        'Col_Ref1
        '
        Me.Col_Ref1.DataPropertyName = "str1"
        Me.Col_Ref1.HeaderText = "เอกสารอ้างอิง1"
        Me.Col_Ref1.Name = "Col_Ref1"
        Me.Col_Ref1.ReadOnly = True
        Me.Col_Ref1.Width = 150
        '
        'Col_Ref2
        '
        Me.Col_Ref2.DataPropertyName = "str2"
        Me.Col_Ref2.HeaderText = "เอกสารอ้างอิง2"
        Me.Col_Ref2.Name = "Col_Ref2"
        Me.Col_Ref2.ReadOnly = True
        Me.Col_Ref2.Width = 150
        '
        'Col_Ref3
        '
        Me.Col_Ref3.DataPropertyName = "str3"
        Me.Col_Ref3.HeaderText = "เอกสารอ้างอิง3"
        Me.Col_Ref3.Name = "Col_Ref3"
        Me.Col_Ref3.ReadOnly = True
        Me.Col_Ref3.Width = 150
        '
        'Col_Ref5
        '
        Me.Col_Ref5.DataPropertyName = "str5"
        Me.Col_Ref5.HeaderText = "เอกสารอ้างอิง5"
        Me.Col_Ref5.Name = "Col_Ref5"
        Me.Col_Ref5.ReadOnly = True
        Me.Col_Ref5.Width = 150
        '
        'col_StatusValue
        '
        Me.col_StatusValue.DataPropertyName = "Status"
        Me.col_StatusValue.HeaderText = "Status"
        Me.col_StatusValue.Name = "col_StatusValue"
        Me.col_StatusValue.ReadOnly = True
        Me.col_StatusValue.Visible = False
        '
        'Col_DocumentType
        '
        Me.Col_DocumentType.DataPropertyName = "DesDoc"
        Me.Col_DocumentType.HeaderText = "ประเภทการจอง"
        Me.Col_DocumentType.Name = "Col_DocumentType"
        Me.Col_DocumentType.ReadOnly = True
        Me.Col_DocumentType.Width = 150
        '
        'Col_Add_by
        '
        Me.Col_Add_by.DataPropertyName = "Add_by"
        Me.Col_Add_by.HeaderText = "ผู้ออกเอกสาร"
        Me.Col_Add_by.Name = "Col_Add_by"
        Me.Col_Add_by.ReadOnly = True
        '
        'pnLeftmenu
        '
        Me.pnLeftmenu.BackColor = System.Drawing.SystemColors.Control
        Me.pnLeftmenu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnLeftmenu.Controls.Add(Me.gbCondition)
        Me.pnLeftmenu.Controls.Add(Me.gbPrintReport)
        Me.pnLeftmenu.Controls.Add(Me.gbFilter)
        Me.pnLeftmenu.Location = New System.Drawing.Point(0, 7)
        Me.pnLeftmenu.Name = "pnLeftmenu"
        Me.pnLeftmenu.Size = New System.Drawing.Size(143, 592)
        Me.pnLeftmenu.TabIndex = 0
        '
        'gbCondition
        '
        Me.gbCondition.Controls.Add(Me.rdbDO)
        Me.gbCondition.Controls.Add(Me.rdbHAWB)
        Me.gbCondition.Controls.Add(Me.rdbMAWB)
        Me.gbCondition.Controls.Add(Me.rdbReference)
        Me.gbCondition.Controls.Add(Me.rdbConsignee)
        Me.gbCondition.Controls.Add(Me.lbl_to)
        Me.gbCondition.Controls.Add(Me.dtpEndDate)
        Me.gbCondition.Controls.Add(Me.dtpBeginDate)
        Me.gbCondition.Controls.Add(Me.txtKeySearch)
        Me.gbCondition.Controls.Add(Me.btnSearch)
        Me.gbCondition.Controls.Add(Me.rdbCustomer)
        Me.gbCondition.Controls.Add(Me.rdbReserve_No)
        Me.gbCondition.Controls.Add(Me.rdbReserve_Date)
        Me.gbCondition.Location = New System.Drawing.Point(7, 2)
        Me.gbCondition.Name = "gbCondition"
        Me.gbCondition.Size = New System.Drawing.Size(131, 336)
        Me.gbCondition.TabIndex = 0
        Me.gbCondition.TabStop = False
        Me.gbCondition.Text = "เงื่อนไข"
        '
        'rdbDO
        '
        Me.rdbDO.AutoSize = True
        Me.rdbDO.Location = New System.Drawing.Point(14, 181)
        Me.rdbDO.Name = "rdbDO"
        Me.rdbDO.Size = New System.Drawing.Size(68, 17)
        Me.rdbDO.TabIndex = 7
        Me.rdbDO.Text = "เลขที่ DO"
        Me.rdbDO.UseVisualStyleBackColor = True
        '
        'rdbHAWB
        '
        Me.rdbHAWB.AutoSize = True
        Me.rdbHAWB.Location = New System.Drawing.Point(14, 158)
        Me.rdbHAWB.Name = "rdbHAWB"
        Me.rdbHAWB.Size = New System.Drawing.Size(93, 17)
        Me.rdbHAWB.TabIndex = 6
        Me.rdbHAWB.Text = "HAWB / H.BL"
        Me.rdbHAWB.UseVisualStyleBackColor = True
        '
        'rdbMAWB
        '
        Me.rdbMAWB.AutoSize = True
        Me.rdbMAWB.Location = New System.Drawing.Point(14, 135)
        Me.rdbMAWB.Name = "rdbMAWB"
        Me.rdbMAWB.Size = New System.Drawing.Size(95, 17)
        Me.rdbMAWB.TabIndex = 5
        Me.rdbMAWB.Text = "MAWB / M.BL"
        Me.rdbMAWB.UseVisualStyleBackColor = True
        '
        'rdbReference
        '
        Me.rdbReference.AutoSize = True
        Me.rdbReference.Location = New System.Drawing.Point(14, 111)
        Me.rdbReference.Name = "rdbReference"
        Me.rdbReference.Size = New System.Drawing.Size(82, 17)
        Me.rdbReference.TabIndex = 4
        Me.rdbReference.Text = "เลขที่ใบขนฯ"
        Me.rdbReference.UseVisualStyleBackColor = True
        '
        'rdbConsignee
        '
        Me.rdbConsignee.AutoSize = True
        Me.rdbConsignee.Location = New System.Drawing.Point(14, 88)
        Me.rdbConsignee.Name = "rdbConsignee"
        Me.rdbConsignee.Size = New System.Drawing.Size(84, 17)
        Me.rdbConsignee.TabIndex = 3
        Me.rdbConsignee.Text = "ชื่อผู้รับสินค้า"
        Me.rdbConsignee.UseVisualStyleBackColor = True
        '
        'lbl_to
        '
        Me.lbl_to.AutoSize = True
        Me.lbl_to.Location = New System.Drawing.Point(52, 235)
        Me.lbl_to.Name = "lbl_to"
        Me.lbl_to.Size = New System.Drawing.Size(19, 13)
        Me.lbl_to.TabIndex = 6
        Me.lbl_to.Text = "ถึง"
        '
        'dtpEndDate
        '
        Me.dtpEndDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEndDate.Location = New System.Drawing.Point(17, 253)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Size = New System.Drawing.Size(100, 20)
        Me.dtpEndDate.TabIndex = 9
        '
        'dtpBeginDate
        '
        Me.dtpBeginDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpBeginDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpBeginDate.Location = New System.Drawing.Point(16, 212)
        Me.dtpBeginDate.Name = "dtpBeginDate"
        Me.dtpBeginDate.Size = New System.Drawing.Size(99, 20)
        Me.dtpBeginDate.TabIndex = 8
        '
        'txtKeySearch
        '
        Me.txtKeySearch.Location = New System.Drawing.Point(16, 208)
        Me.txtKeySearch.Name = "txtKeySearch"
        Me.txtKeySearch.Size = New System.Drawing.Size(100, 20)
        Me.txtKeySearch.TabIndex = 6
        '
        'btnSearch
        '
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(16, 288)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(100, 38)
        Me.btnSearch.TabIndex = 10
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'rdbCustomer
        '
        Me.rdbCustomer.AutoSize = True
        Me.rdbCustomer.Location = New System.Drawing.Point(14, 65)
        Me.rdbCustomer.Name = "rdbCustomer"
        Me.rdbCustomer.Size = New System.Drawing.Size(63, 17)
        Me.rdbCustomer.TabIndex = 2
        Me.rdbCustomer.Text = "ชื่อลูกค้า"
        Me.rdbCustomer.UseVisualStyleBackColor = True
        '
        'rdbReserve_No
        '
        Me.rdbReserve_No.AutoSize = True
        Me.rdbReserve_No.Location = New System.Drawing.Point(14, 42)
        Me.rdbReserve_No.Name = "rdbReserve_No"
        Me.rdbReserve_No.Size = New System.Drawing.Size(105, 17)
        Me.rdbReserve_No.TabIndex = 1
        Me.rdbReserve_No.Text = "เลขที่ใบจองสินค้า"
        Me.rdbReserve_No.UseVisualStyleBackColor = True
        '
        'rdbReserve_Date
        '
        Me.rdbReserve_Date.AutoSize = True
        Me.rdbReserve_Date.Checked = True
        Me.rdbReserve_Date.Location = New System.Drawing.Point(14, 19)
        Me.rdbReserve_Date.Name = "rdbReserve_Date"
        Me.rdbReserve_Date.Size = New System.Drawing.Size(89, 17)
        Me.rdbReserve_Date.TabIndex = 0
        Me.rdbReserve_Date.TabStop = True
        Me.rdbReserve_Date.Text = "วันที่จองสินค้า"
        Me.rdbReserve_Date.UseVisualStyleBackColor = True
        '
        'gbPrintReport
        '
        Me.gbPrintReport.Controls.Add(Me.btn_Print)
        Me.gbPrintReport.Controls.Add(Me.lblSelectReport)
        Me.gbPrintReport.Controls.Add(Me.cboPrint)
        Me.gbPrintReport.Location = New System.Drawing.Point(7, 416)
        Me.gbPrintReport.Name = "gbPrintReport"
        Me.gbPrintReport.Size = New System.Drawing.Size(131, 109)
        Me.gbPrintReport.TabIndex = 2
        Me.gbPrintReport.TabStop = False
        Me.gbPrintReport.Text = "พิมพ์เอกสาร"
        '
        'btn_Print
        '
        Me.btn_Print.Image = My.Resources.Resources.print
        Me.btn_Print.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Print.Location = New System.Drawing.Point(17, 63)
        Me.btn_Print.Name = "btn_Print"
        Me.btn_Print.Size = New System.Drawing.Size(100, 38)
        Me.btn_Print.TabIndex = 2
        Me.btn_Print.Text = "พิมพ์"
        Me.btn_Print.UseVisualStyleBackColor = True
        '
        'lblSelectReport
        '
        Me.lblSelectReport.AutoSize = True
        Me.lblSelectReport.Location = New System.Drawing.Point(11, 17)
        Me.lblSelectReport.Name = "lblSelectReport"
        Me.lblSelectReport.Size = New System.Drawing.Size(79, 13)
        Me.lblSelectReport.TabIndex = 0
        Me.lblSelectReport.Text = "ประเภทเอกสาร"
        '
        'cboPrint
        '
        Me.cboPrint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPrint.FormattingEnabled = True
        Me.cboPrint.Location = New System.Drawing.Point(17, 35)
        Me.cboPrint.Name = "cboPrint"
        Me.cboPrint.Size = New System.Drawing.Size(100, 21)
        Me.cboPrint.TabIndex = 1
        '
        'gbFilter
        '
        Me.gbFilter.Controls.Add(Me.lblFilterStatus)
        Me.gbFilter.Controls.Add(Me.cboDocumentStatus)
        Me.gbFilter.Location = New System.Drawing.Point(7, 342)
        Me.gbFilter.Name = "gbFilter"
        Me.gbFilter.Size = New System.Drawing.Size(131, 68)
        Me.gbFilter.TabIndex = 1
        Me.gbFilter.TabStop = False
        Me.gbFilter.Text = "กรองรายการ"
        '
        'lblFilterStatus
        '
        Me.lblFilterStatus.AutoSize = True
        Me.lblFilterStatus.Location = New System.Drawing.Point(12, 19)
        Me.lblFilterStatus.Name = "lblFilterStatus"
        Me.lblFilterStatus.Size = New System.Drawing.Size(73, 13)
        Me.lblFilterStatus.TabIndex = 0
        Me.lblFilterStatus.Text = "สถานะเอกสาร"
        '
        'cboDocumentStatus
        '
        Me.cboDocumentStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocumentStatus.FormattingEnabled = True
        Me.cboDocumentStatus.ItemHeight = 13
        Me.cboDocumentStatus.Location = New System.Drawing.Point(15, 35)
        Me.cboDocumentStatus.Name = "cboDocumentStatus"
        Me.cboDocumentStatus.Size = New System.Drawing.Size(100, 21)
        Me.cboDocumentStatus.TabIndex = 1
        '
        'lblCountRows
        '
        Me.lblCountRows.AutoSize = True
        Me.lblCountRows.ForeColor = System.Drawing.Color.Blue
        Me.lblCountRows.Location = New System.Drawing.Point(141, 602)
        Me.lblCountRows.Name = "lblCountRows"
        Me.lblCountRows.Size = New System.Drawing.Size(71, 13)
        Me.lblCountRows.TabIndex = 2
        Me.lblCountRows.Text = "ไม่พบรายการ"
        '
        'lbIndex
        '
        Me.lbIndex.AutoSize = True
        Me.lbIndex.Location = New System.Drawing.Point(283, 143)
        Me.lbIndex.Name = "lbIndex"
        Me.lbIndex.Size = New System.Drawing.Size(41, 13)
        Me.lbIndex.TabIndex = 9
        Me.lbIndex.Text = "lbIndex"
        Me.lbIndex.Visible = False
        '
        'btnConfirm
        '
        Me.btnConfirm.Enabled = False
        Me.btnConfirm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnConfirm.Image = My.Resources.Resources.ยืนยันรายการ
        Me.btnConfirm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfirm.Location = New System.Drawing.Point(484, 622)
        Me.btnConfirm.Name = "btnConfirm"
        Me.btnConfirm.Size = New System.Drawing.Size(107, 38)
        Me.btnConfirm.TabIndex = 6
        Me.btnConfirm.Text = "ยืนยันรายการ"
        Me.btnConfirm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConfirm.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(901, 622)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 8
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Enabled = False
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(371, 622)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(107, 38)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "ยกเลิกรายการ"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnEdit
        '
        Me.btnEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnEdit.Image = CType(resources.GetObject("btnEdit.Image"), System.Drawing.Image)
        Me.btnEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEdit.Location = New System.Drawing.Point(258, 622)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(107, 38)
        Me.btnEdit.TabIndex = 4
        Me.btnEdit.Text = "แก้ไขรายการ"
        Me.btnEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnAdd.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdd.Location = New System.Drawing.Point(145, 622)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(107, 38)
        Me.btnAdd.TabIndex = 3
        Me.btnAdd.Text = "เพิ่มรายการ"
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnPicking
        '
        Me.btnPicking.Enabled = False
        Me.btnPicking.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnPicking.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnPicking.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPicking.Location = New System.Drawing.Point(597, 622)
        Me.btnPicking.Name = "btnPicking"
        Me.btnPicking.Size = New System.Drawing.Size(107, 38)
        Me.btnPicking.TabIndex = 7
        Me.btnPicking.Text = "เบิกสินค้า"
        Me.btnPicking.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPicking.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Reserve_No"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn1.HeaderText = "เลขที่ใบจอง"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 120
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Reserve_Index"
        Me.DataGridViewTextBoxColumn2.HeaderText = "System_Index"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Customer_Name"
        Me.DataGridViewTextBoxColumn3.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "Col_Date"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "DesDoc"
        Me.DataGridViewTextBoxColumn4.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "ประเภทการจอง"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 150
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Customer_Name"
        Me.DataGridViewTextBoxColumn5.HeaderText = "ลูกค้า"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 150
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "DesPro"
        Me.DataGridViewTextBoxColumn6.HeaderText = "สถานะ"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Status"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Status"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Add_by"
        Me.DataGridViewTextBoxColumn8.HeaderText = "ผู้ออกเอกสาร"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 150
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Add_by"
        Me.DataGridViewTextBoxColumn9.HeaderText = "เอกสารอ้างอิง"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 150
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "str1"
        Me.DataGridViewTextBoxColumn10.HeaderText = "เอกสารอ้างอิง"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 150
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "DesDoc"
        Me.DataGridViewTextBoxColumn11.HeaderText = "ประเภทการจอง"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Width = 150
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "Add_by"
        Me.DataGridViewTextBoxColumn12.HeaderText = "ผู้ออกเอกสาร"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'frmReserveView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1018, 748)
        Me.Controls.Add(Me.btnPicking)
        Me.Controls.Add(Me.btnConfirm)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.lblCountRows)
        Me.Controls.Add(Me.pnLeftmenu)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.grdReserveView)
        Me.Controls.Add(Me.lbIndex)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReserveView"
        Me.ShowInTaskbar = False
        Me.Text = "รายการใบจองสินค้า"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grdReserveView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnLeftmenu.ResumeLayout(False)
        Me.gbCondition.ResumeLayout(False)
        Me.gbCondition.PerformLayout()
        Me.gbPrintReport.ResumeLayout(False)
        Me.gbPrintReport.PerformLayout()
        Me.gbFilter.ResumeLayout(False)
        Me.gbFilter.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents grdReserveView As System.Windows.Forms.DataGridView
    Friend WithEvents pnLeftmenu As System.Windows.Forms.Panel
    Friend WithEvents gbCondition As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_to As System.Windows.Forms.Label
    Friend WithEvents dtpEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpBeginDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtKeySearch As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents rdbCustomer As System.Windows.Forms.RadioButton
    Friend WithEvents rdbReserve_No As System.Windows.Forms.RadioButton
    Friend WithEvents rdbReserve_Date As System.Windows.Forms.RadioButton
    Friend WithEvents gbPrintReport As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Print As System.Windows.Forms.Button
    Friend WithEvents lblSelectReport As System.Windows.Forms.Label
    Friend WithEvents cboPrint As System.Windows.Forms.ComboBox
    Friend WithEvents gbFilter As System.Windows.Forms.GroupBox
    Friend WithEvents lblFilterStatus As System.Windows.Forms.Label
    Friend WithEvents cboDocumentStatus As System.Windows.Forms.ComboBox
    Friend WithEvents lblCountRows As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents lbIndex As System.Windows.Forms.Label
    Friend WithEvents btnConfirm As System.Windows.Forms.Button
    Friend WithEvents btnPicking As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rdbConsignee As System.Windows.Forms.RadioButton
    Friend WithEvents rdbReference As System.Windows.Forms.RadioButton
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rdbDO As System.Windows.Forms.RadioButton
    Friend WithEvents rdbHAWB As System.Windows.Forms.RadioButton
    Friend WithEvents rdbMAWB As System.Windows.Forms.RadioButton
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Reserve_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Reserve_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Reserve_Date As WMS_STD_Master.CalendarColumn
    Friend WithEvents Col_Customer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Consignee As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Ref1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Ref2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Ref3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Ref5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_StatusValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_DocumentType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Add_by As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
