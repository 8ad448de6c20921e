<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProductionOrderView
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProductionOrderView))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnLeftmenu = New System.Windows.Forms.Panel()
        Me.gbCondition = New System.Windows.Forms.GroupBox()
        Me.dateEnd = New System.Windows.Forms.DateTimePicker()
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.lb_to = New System.Windows.Forms.Label()
        Me.txtKeySearch = New System.Windows.Forms.TextBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.rdbReference = New System.Windows.Forms.RadioButton()
        Me.rdbSKU = New System.Windows.Forms.RadioButton()
        Me.rdbCustomer = New System.Windows.Forms.RadioButton()
        Me.rdbDO_No = New System.Windows.Forms.RadioButton()
        Me.rdbDO_Date = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btn_Print = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cbPrint = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ChkActive = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboDocType = New System.Windows.Forms.ComboBox()
        Me.cboDocumentStatus = New System.Windows.Forms.ComboBox()
        Me.grdProductionOrderItem = New System.Windows.Forms.DataGridView()
        Me.colselectPackingBill = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colPack_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCustomer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSku_Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colProduct = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCountProduct = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Received_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPack_index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colIndex = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colStatus_Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Customer_index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Doctype = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colEmDoc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbCountRows = New System.Windows.Forms.Label()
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
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txttopView = New System.Windows.Forms.TextBox()
        Me.btnMemo = New System.Windows.Forms.Button()
        Me.btnSubmit = New System.Windows.Forms.Button()
        Me.btnStatus = New System.Windows.Forms.Button()
        Me.btnResiveOrder = New System.Windows.Forms.Button()
        Me.btnConfirm = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btn_Cancel = New System.Windows.Forms.Button()
        Me.btn_Edit = New System.Windows.Forms.Button()
        Me.btn_Add = New System.Windows.Forms.Button()
        Me.btnTAG = New System.Windows.Forms.Button()
        Me.pnLeftmenu.SuspendLayout()
        Me.gbCondition.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.grdProductionOrderItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnLeftmenu
        '
        Me.pnLeftmenu.BackColor = System.Drawing.SystemColors.Control
        Me.pnLeftmenu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnLeftmenu.Controls.Add(Me.gbCondition)
        Me.pnLeftmenu.Controls.Add(Me.GroupBox1)
        Me.pnLeftmenu.Controls.Add(Me.GroupBox2)
        Me.pnLeftmenu.Location = New System.Drawing.Point(0, 7)
        Me.pnLeftmenu.Name = "pnLeftmenu"
        Me.pnLeftmenu.Size = New System.Drawing.Size(153, 592)
        Me.pnLeftmenu.TabIndex = 0
        '
        'gbCondition
        '
        Me.gbCondition.Controls.Add(Me.dateEnd)
        Me.gbCondition.Controls.Add(Me.dtpDate)
        Me.gbCondition.Controls.Add(Me.lb_to)
        Me.gbCondition.Controls.Add(Me.txtKeySearch)
        Me.gbCondition.Controls.Add(Me.btnSearch)
        Me.gbCondition.Controls.Add(Me.rdbReference)
        Me.gbCondition.Controls.Add(Me.rdbSKU)
        Me.gbCondition.Controls.Add(Me.rdbCustomer)
        Me.gbCondition.Controls.Add(Me.rdbDO_No)
        Me.gbCondition.Controls.Add(Me.rdbDO_Date)
        Me.gbCondition.Location = New System.Drawing.Point(7, 2)
        Me.gbCondition.Name = "gbCondition"
        Me.gbCondition.Size = New System.Drawing.Size(142, 265)
        Me.gbCondition.TabIndex = 0
        Me.gbCondition.TabStop = False
        Me.gbCondition.Text = "เงื่อนไข"
        '
        'dateEnd
        '
        Me.dateEnd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dateEnd.Location = New System.Drawing.Point(14, 175)
        Me.dateEnd.Name = "dateEnd"
        Me.dateEnd.Size = New System.Drawing.Size(100, 20)
        Me.dateEnd.TabIndex = 7
        '
        'dtpDate
        '
        Me.dtpDate.CustomFormat = "MM/dd/yyy"
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDate.Location = New System.Drawing.Point(13, 133)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(101, 20)
        Me.dtpDate.TabIndex = 5
        '
        'lb_to
        '
        Me.lb_to.AutoSize = True
        Me.lb_to.Location = New System.Drawing.Point(51, 157)
        Me.lb_to.Name = "lb_to"
        Me.lb_to.Size = New System.Drawing.Size(19, 13)
        Me.lb_to.TabIndex = 6
        Me.lb_to.Text = "ถึง"
        '
        'txtKeySearch
        '
        Me.txtKeySearch.Location = New System.Drawing.Point(14, 133)
        Me.txtKeySearch.Name = "txtKeySearch"
        Me.txtKeySearch.Size = New System.Drawing.Size(100, 20)
        Me.txtKeySearch.TabIndex = 6
        '
        'btnSearch
        '
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(14, 201)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(100, 38)
        Me.btnSearch.TabIndex = 8
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'rdbReference
        '
        Me.rdbReference.AutoSize = True
        Me.rdbReference.Location = New System.Drawing.Point(14, 86)
        Me.rdbReference.Name = "rdbReference"
        Me.rdbReference.Size = New System.Drawing.Size(111, 17)
        Me.rdbReference.TabIndex = 3
        Me.rdbReference.Text = "เลขที่เอกสารอ้างอิง"
        Me.rdbReference.UseVisualStyleBackColor = True
        '
        'rdbSKU
        '
        Me.rdbSKU.AutoSize = True
        Me.rdbSKU.Location = New System.Drawing.Point(14, 109)
        Me.rdbSKU.Name = "rdbSKU"
        Me.rdbSKU.Size = New System.Drawing.Size(70, 17)
        Me.rdbSKU.TabIndex = 4
        Me.rdbSKU.Text = "รหัสสินค้า"
        Me.rdbSKU.UseVisualStyleBackColor = True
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
        'rdbDO_No
        '
        Me.rdbDO_No.AutoSize = True
        Me.rdbDO_No.Location = New System.Drawing.Point(14, 42)
        Me.rdbDO_No.Name = "rdbDO_No"
        Me.rdbDO_No.Size = New System.Drawing.Size(123, 17)
        Me.rdbDO_No.TabIndex = 1
        Me.rdbDO_No.Text = "เลขที่ใบแผนการผลิต"
        Me.rdbDO_No.UseVisualStyleBackColor = True
        '
        'rdbDO_Date
        '
        Me.rdbDO_Date.AutoSize = True
        Me.rdbDO_Date.Checked = True
        Me.rdbDO_Date.Location = New System.Drawing.Point(14, 19)
        Me.rdbDO_Date.Name = "rdbDO_Date"
        Me.rdbDO_Date.Size = New System.Drawing.Size(120, 17)
        Me.rdbDO_Date.TabIndex = 0
        Me.rdbDO_Date.TabStop = True
        Me.rdbDO_Date.Text = "วันที่ใบแผนการผลิต"
        Me.rdbDO_Date.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btn_Print)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.cbPrint)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 410)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(131, 123)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "พิมพ์เอกสาร"
        '
        'btn_Print
        '
        Me.btn_Print.Image = CType(resources.GetObject("btn_Print.Image"), System.Drawing.Image)
        Me.btn_Print.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Print.Location = New System.Drawing.Point(14, 66)
        Me.btn_Print.Name = "btn_Print"
        Me.btn_Print.Size = New System.Drawing.Size(100, 38)
        Me.btn_Print.TabIndex = 2
        Me.btn_Print.Text = "พิมพ์"
        Me.btn_Print.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(11, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "ประเภทเอกสาร"
        '
        'cbPrint
        '
        Me.cbPrint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPrint.FormattingEnabled = True
        Me.cbPrint.Location = New System.Drawing.Point(14, 33)
        Me.cbPrint.Name = "cbPrint"
        Me.cbPrint.Size = New System.Drawing.Size(100, 21)
        Me.cbPrint.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ChkActive)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.cboDocType)
        Me.GroupBox2.Controls.Add(Me.cboDocumentStatus)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 273)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(142, 131)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "กรองรายการ"
        '
        'ChkActive
        '
        Me.ChkActive.AutoSize = True
        Me.ChkActive.Checked = True
        Me.ChkActive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkActive.Location = New System.Drawing.Point(15, 62)
        Me.ChkActive.Name = "ChkActive"
        Me.ChkActive.Size = New System.Drawing.Size(61, 17)
        Me.ChkActive.TabIndex = 13
        Me.ChkActive.Text = "งานค้าง"
        Me.ChkActive.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 85)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "ประเภทงาน"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "สถานะเอกสาร"
        '
        'cboDocType
        '
        Me.cboDocType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocType.FormattingEnabled = True
        Me.cboDocType.Location = New System.Drawing.Point(15, 101)
        Me.cboDocType.Name = "cboDocType"
        Me.cboDocType.Size = New System.Drawing.Size(100, 21)
        Me.cboDocType.TabIndex = 2
        '
        'cboDocumentStatus
        '
        Me.cboDocumentStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocumentStatus.FormattingEnabled = True
        Me.cboDocumentStatus.Location = New System.Drawing.Point(15, 35)
        Me.cboDocumentStatus.Name = "cboDocumentStatus"
        Me.cboDocumentStatus.Size = New System.Drawing.Size(100, 21)
        Me.cboDocumentStatus.TabIndex = 1
        '
        'grdProductionOrderItem
        '
        Me.grdProductionOrderItem.AllowUserToAddRows = False
        Me.grdProductionOrderItem.AllowUserToDeleteRows = False
        Me.grdProductionOrderItem.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdProductionOrderItem.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdProductionOrderItem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdProductionOrderItem.BackgroundColor = System.Drawing.Color.White
        Me.grdProductionOrderItem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colselectPackingBill, Me.colPack_No, Me.colDate, Me.colStatus, Me.colDoc, Me.colCustomer, Me.colSku_Id, Me.colProduct, Me.colCountProduct, Me.col_Received_Qty, Me.colPack_index, Me.colIndex, Me.colStatus_Id, Me.Col_Customer_index, Me.Col_Doctype, Me.colEmDoc})
        Me.grdProductionOrderItem.Location = New System.Drawing.Point(155, 7)
        Me.grdProductionOrderItem.Name = "grdProductionOrderItem"
        Me.grdProductionOrderItem.RowHeadersVisible = False
        Me.grdProductionOrderItem.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdProductionOrderItem.Size = New System.Drawing.Size(853, 592)
        Me.grdProductionOrderItem.TabIndex = 1
        '
        'colselectPackingBill
        '
        Me.colselectPackingBill.DataPropertyName = "selected"
        Me.colselectPackingBill.FalseValue = "0"
        Me.colselectPackingBill.Frozen = True
        Me.colselectPackingBill.HeaderText = "เลือกรับ"
        Me.colselectPackingBill.IndeterminateValue = "0"
        Me.colselectPackingBill.Name = "colselectPackingBill"
        Me.colselectPackingBill.ReadOnly = True
        Me.colselectPackingBill.TrueValue = "1"
        Me.colselectPackingBill.Visible = False
        Me.colselectPackingBill.Width = 50
        '
        'colPack_No
        '
        Me.colPack_No.DataPropertyName = "ProductionOrder_No"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colPack_No.DefaultCellStyle = DataGridViewCellStyle2
        Me.colPack_No.Frozen = True
        Me.colPack_No.HeaderText = "เลขที่ใบแผนการผลิต"
        Me.colPack_No.Name = "colPack_No"
        Me.colPack_No.ReadOnly = True
        Me.colPack_No.Width = 140
        '
        'colDate
        '
        Me.colDate.DataPropertyName = "ProductionOrder_date"
        Me.colDate.Frozen = True
        Me.colDate.HeaderText = "วันที่"
        Me.colDate.Name = "colDate"
        Me.colDate.ReadOnly = True
        '
        'colStatus
        '
        Me.colStatus.DataPropertyName = "Description"
        Me.colStatus.HeaderText = "สถานะ"
        Me.colStatus.Name = "colStatus"
        Me.colStatus.ReadOnly = True
        '
        'colDoc
        '
        Me.colDoc.DataPropertyName = "Document"
        Me.colDoc.HeaderText = "ประเภทงาน"
        Me.colDoc.Name = "colDoc"
        Me.colDoc.ReadOnly = True
        Me.colDoc.Width = 150
        '
        'colCustomer
        '
        Me.colCustomer.DataPropertyName = "Customer_Name"
        Me.colCustomer.HeaderText = "ลูกค้า"
        Me.colCustomer.Name = "colCustomer"
        Me.colCustomer.ReadOnly = True
        Me.colCustomer.Width = 220
        '
        'colSku_Id
        '
        Me.colSku_Id.DataPropertyName = "Sku_Id"
        Me.colSku_Id.HeaderText = "รหัสสินค้า"
        Me.colSku_Id.Name = "colSku_Id"
        Me.colSku_Id.ReadOnly = True
        '
        'colProduct
        '
        Me.colProduct.DataPropertyName = "Product_Name_th"
        Me.colProduct.HeaderText = "สินค้า"
        Me.colProduct.Name = "colProduct"
        Me.colProduct.ReadOnly = True
        Me.colProduct.Width = 200
        '
        'colCountProduct
        '
        Me.colCountProduct.DataPropertyName = "Qty_Product"
        Me.colCountProduct.HeaderText = "จำนวนสินค้า"
        Me.colCountProduct.Name = "colCountProduct"
        Me.colCountProduct.ReadOnly = True
        '
        'col_Received_Qty
        '
        Me.col_Received_Qty.DataPropertyName = "Qty_Receive"
        Me.col_Received_Qty.HeaderText = "จำนวนที่รับ"
        Me.col_Received_Qty.Name = "col_Received_Qty"
        Me.col_Received_Qty.ReadOnly = True
        '
        'colPack_index
        '
        Me.colPack_index.DataPropertyName = "PackageDesc"
        Me.colPack_index.HeaderText = "หน่วย"
        Me.colPack_index.Name = "colPack_index"
        Me.colPack_index.ReadOnly = True
        '
        'colIndex
        '
        Me.colIndex.DataPropertyName = "ProductionOrder_Index"
        Me.colIndex.HeaderText = "Column1"
        Me.colIndex.Name = "colIndex"
        Me.colIndex.ReadOnly = True
        Me.colIndex.Visible = False
        '
        'colStatus_Id
        '
        Me.colStatus_Id.DataPropertyName = "Status"
        Me.colStatus_Id.HeaderText = "Status_Id"
        Me.colStatus_Id.Name = "colStatus_Id"
        Me.colStatus_Id.ReadOnly = True
        Me.colStatus_Id.Visible = False
        '
        'Col_Customer_index
        '
        Me.Col_Customer_index.DataPropertyName = "Customer_index"
        Me.Col_Customer_index.HeaderText = "Customer_index"
        Me.Col_Customer_index.Name = "Col_Customer_index"
        Me.Col_Customer_index.ReadOnly = True
        Me.Col_Customer_index.Visible = False
        '
        'Col_Doctype
        '
        Me.Col_Doctype.DataPropertyName = "DocumentType_Index"
        Me.Col_Doctype.HeaderText = "Col_Doctype"
        Me.Col_Doctype.Name = "Col_Doctype"
        Me.Col_Doctype.ReadOnly = True
        Me.Col_Doctype.Visible = False
        '
        'colEmDoc
        '
        Me.colEmDoc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colEmDoc.DataPropertyName = "add_by"
        Me.colEmDoc.HeaderText = "ผู้ออกเอกสาร"
        Me.colEmDoc.Name = "colEmDoc"
        Me.colEmDoc.ReadOnly = True
        '
        'lbCountRows
        '
        Me.lbCountRows.AutoSize = True
        Me.lbCountRows.ForeColor = System.Drawing.Color.Blue
        Me.lbCountRows.Location = New System.Drawing.Point(140, 603)
        Me.lbCountRows.Name = "lbCountRows"
        Me.lbCountRows.Size = New System.Drawing.Size(71, 13)
        Me.lbCountRows.TabIndex = 2
        Me.lbCountRows.Text = "ไม่พบรายการ"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Packing_No"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn1.HeaderText = "เลขที่ใบประกอบสินค้า"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 140
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Description"
        Me.DataGridViewTextBoxColumn2.HeaderText = "วันที่"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Packing_date"
        Me.DataGridViewTextBoxColumn3.HeaderText = "ประเภทการประกอบ"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Document"
        Me.DataGridViewTextBoxColumn4.HeaderText = "ลูกค้า"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 220
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Customer_Name"
        Me.DataGridViewTextBoxColumn5.HeaderText = "สถานะ"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 220
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Sku_Id"
        Me.DataGridViewTextBoxColumn6.HeaderText = "ผู้ออกเอกสาร"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 120
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Product_Name_th"
        Me.DataGridViewTextBoxColumn7.HeaderText = "สินค้า"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 200
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Qty_Product"
        Me.DataGridViewTextBoxColumn8.HeaderText = "จำนวนสินค้า"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Received_Qty"
        Me.DataGridViewTextBoxColumn9.HeaderText = "จำนวนที่รับ"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "PackageDesc"
        Me.DataGridViewTextBoxColumn10.HeaderText = "หนวย"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "add_by"
        Me.DataGridViewTextBoxColumn11.HeaderText = "ผู้ออกเอกสาร"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 120
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "Packing_Index"
        Me.DataGridViewTextBoxColumn12.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Status"
        Me.DataGridViewTextBoxColumn13.HeaderText = "Status_Id"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(811, 621)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 17)
        Me.Label3.TabIndex = 219
        Me.Label3.Text = "Top View"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txttopView
        '
        Me.txttopView.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txttopView.Location = New System.Drawing.Point(814, 641)
        Me.txttopView.MaxLength = 50
        Me.txttopView.Name = "txttopView"
        Me.txttopView.Size = New System.Drawing.Size(80, 20)
        Me.txttopView.TabIndex = 218
        Me.txttopView.Text = "40"
        '
        'btnMemo
        '
        Me.btnMemo.Enabled = False
        Me.btnMemo.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnMemo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMemo.Location = New System.Drawing.Point(431, 696)
        Me.btnMemo.Name = "btnMemo"
        Me.btnMemo.Size = New System.Drawing.Size(101, 38)
        Me.btnMemo.TabIndex = 221
        Me.btnMemo.Text = "   Memo"
        Me.btnMemo.UseVisualStyleBackColor = True
        Me.btnMemo.Visible = False
        '
        'btnSubmit
        '
        Me.btnSubmit.Enabled = False
        Me.btnSubmit.Image = My.Resources.Resources.เลือกรายการ___เลือก
        Me.btnSubmit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSubmit.Location = New System.Drawing.Point(309, 696)
        Me.btnSubmit.Name = "btnSubmit"
        Me.btnSubmit.Size = New System.Drawing.Size(116, 38)
        Me.btnSubmit.TabIndex = 220
        Me.btnSubmit.Text = "ปิดเอกสาร"
        Me.btnSubmit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSubmit.UseVisualStyleBackColor = True
        '
        'btnStatus
        '
        Me.btnStatus.Image = My.Resources.Resources.ล้างหน้าจอ
        Me.btnStatus.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStatus.Location = New System.Drawing.Point(538, 696)
        Me.btnStatus.Name = "btnStatus"
        Me.btnStatus.Size = New System.Drawing.Size(114, 38)
        Me.btnStatus.TabIndex = 9
        Me.btnStatus.Text = "   คืนสถานะยืนยัน"
        Me.btnStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnStatus.UseVisualStyleBackColor = True
        Me.btnStatus.Visible = False
        '
        'btnResiveOrder
        '
        Me.btnResiveOrder.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnResiveOrder.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnResiveOrder.Location = New System.Drawing.Point(658, 696)
        Me.btnResiveOrder.Name = "btnResiveOrder"
        Me.btnResiveOrder.Size = New System.Drawing.Size(115, 38)
        Me.btnResiveOrder.TabIndex = 7
        Me.btnResiveOrder.Text = "   สร้างใบรับสินค้า"
        Me.btnResiveOrder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnResiveOrder.UseVisualStyleBackColor = True
        Me.btnResiveOrder.Visible = False
        '
        'btnConfirm
        '
        Me.btnConfirm.Enabled = False
        Me.btnConfirm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnConfirm.Image = CType(resources.GetObject("btnConfirm.Image"), System.Drawing.Image)
        Me.btnConfirm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfirm.Location = New System.Drawing.Point(358, 623)
        Me.btnConfirm.Name = "btnConfirm"
        Me.btnConfirm.Size = New System.Drawing.Size(110, 38)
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
        Me.btnExit.Location = New System.Drawing.Point(900, 623)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 38)
        Me.btnExit.TabIndex = 8
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btn_Cancel
        '
        Me.btn_Cancel.Enabled = False
        Me.btn_Cancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btn_Cancel.Image = CType(resources.GetObject("btn_Cancel.Image"), System.Drawing.Image)
        Me.btn_Cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Cancel.Location = New System.Drawing.Point(468, 623)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.Size = New System.Drawing.Size(107, 38)
        Me.btn_Cancel.TabIndex = 5
        Me.btn_Cancel.Text = "ยกเลิกรายการ"
        Me.btn_Cancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Cancel.UseVisualStyleBackColor = True
        '
        'btn_Edit
        '
        Me.btn_Edit.Enabled = False
        Me.btn_Edit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btn_Edit.Image = CType(resources.GetObject("btn_Edit.Image"), System.Drawing.Image)
        Me.btn_Edit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Edit.Location = New System.Drawing.Point(251, 623)
        Me.btn_Edit.Name = "btn_Edit"
        Me.btn_Edit.Size = New System.Drawing.Size(107, 38)
        Me.btn_Edit.TabIndex = 4
        Me.btn_Edit.Text = "แก้ไขรายการ"
        Me.btn_Edit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Edit.UseVisualStyleBackColor = True
        '
        'btn_Add
        '
        Me.btn_Add.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btn_Add.Image = CType(resources.GetObject("btn_Add.Image"), System.Drawing.Image)
        Me.btn_Add.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Add.Location = New System.Drawing.Point(144, 623)
        Me.btn_Add.Name = "btn_Add"
        Me.btn_Add.Size = New System.Drawing.Size(107, 38)
        Me.btn_Add.TabIndex = 3
        Me.btn_Add.Text = "เพิ่มรายการ"
        Me.btn_Add.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Add.UseVisualStyleBackColor = True
        '
        'btnTAG
        '
        Me.btnTAG.Location = New System.Drawing.Point(581, 623)
        Me.btnTAG.Name = "btnTAG"
        Me.btnTAG.Size = New System.Drawing.Size(107, 38)
        Me.btnTAG.TabIndex = 222
        Me.btnTAG.Text = "จัดการTAG"
        Me.btnTAG.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnTAG.UseVisualStyleBackColor = True
        Me.btnTAG.Visible = False
        '
        'frmProductionOrderView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 742)
        Me.Controls.Add(Me.btnTAG)
        Me.Controls.Add(Me.btnMemo)
        Me.Controls.Add(Me.btnSubmit)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txttopView)
        Me.Controls.Add(Me.btnStatus)
        Me.Controls.Add(Me.btnResiveOrder)
        Me.Controls.Add(Me.btnConfirm)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.lbCountRows)
        Me.Controls.Add(Me.btn_Cancel)
        Me.Controls.Add(Me.btn_Edit)
        Me.Controls.Add(Me.btn_Add)
        Me.Controls.Add(Me.pnLeftmenu)
        Me.Controls.Add(Me.grdProductionOrderItem)
        Me.KeyPreview = True
        Me.Name = "frmProductionOrderView"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายการใบแผนการผลิต"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.pnLeftmenu.ResumeLayout(False)
        Me.gbCondition.ResumeLayout(False)
        Me.gbCondition.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.grdProductionOrderItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnLeftmenu As System.Windows.Forms.Panel
    Friend WithEvents gbCondition As System.Windows.Forms.GroupBox
    Friend WithEvents lb_to As System.Windows.Forms.Label
    Friend WithEvents txtKeySearch As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents rdbReference As System.Windows.Forms.RadioButton
    Friend WithEvents rdbSKU As System.Windows.Forms.RadioButton
    Friend WithEvents rdbCustomer As System.Windows.Forms.RadioButton
    Friend WithEvents rdbDO_No As System.Windows.Forms.RadioButton
    Friend WithEvents rdbDO_Date As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Print As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbPrint As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboDocType As System.Windows.Forms.ComboBox
    Friend WithEvents cboDocumentStatus As System.Windows.Forms.ComboBox
    Friend WithEvents grdProductionOrderItem As System.Windows.Forms.DataGridView
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents lbCountRows As System.Windows.Forms.Label
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents btn_Edit As System.Windows.Forms.Button
    Friend WithEvents btn_Add As System.Windows.Forms.Button
    Friend WithEvents btnConfirm As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dateEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnStatus As System.Windows.Forms.Button
    Friend WithEvents btnResiveOrder As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ChkActive As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txttopView As System.Windows.Forms.TextBox
    Friend WithEvents btnSubmit As System.Windows.Forms.Button
    Friend WithEvents btnMemo As System.Windows.Forms.Button
    Friend WithEvents btnTAG As System.Windows.Forms.Button
    Friend WithEvents colselectPackingBill As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colPack_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDoc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCustomer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSku_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colProduct As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCountProduct As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Received_Qty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPack_index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colStatus_Id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Customer_index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Doctype As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEmDoc As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
