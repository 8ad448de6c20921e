<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSoView_Update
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSoView_Update))
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.grdSOView = New System.Windows.Forms.DataGridView()
        Me.chkSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Col_SalesOrder_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Ref1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Ref2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_SalesOrder_Date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Consignee = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_CustomerShippingLocation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Customer_Shipping_Location_ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Status_Desc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Status_Manifest_Des = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Carrier = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_CustomerName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_SumQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_SumWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_SumVolume = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_comment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Addby = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_SalesOrder_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnLeftmenu = New System.Windows.Forms.Panel()
        Me.gbCondition = New System.Windows.Forms.GroupBox()
        Me.lbl_to = New System.Windows.Forms.Label()
        Me.rdbRef_No2 = New System.Windows.Forms.RadioButton()
        Me.dtpEndDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpBeginDate = New System.Windows.Forms.DateTimePicker()
        Me.rdbRef_No1 = New System.Windows.Forms.RadioButton()
        Me.txtKeySearch = New System.Windows.Forms.TextBox()
        Me.rdbConsignee = New System.Windows.Forms.RadioButton()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.rdbCustomer = New System.Windows.Forms.RadioButton()
        Me.rdbSO_No = New System.Windows.Forms.RadioButton()
        Me.rdbSO_Date = New System.Windows.Forms.RadioButton()
        Me.gbPrintReport = New System.Windows.Forms.GroupBox()
        Me.btn_Print = New System.Windows.Forms.Button()
        Me.lblSelectReport = New System.Windows.Forms.Label()
        Me.cboPrint = New System.Windows.Forms.ComboBox()
        Me.gbFilter = New System.Windows.Forms.GroupBox()
        Me.lblFilterDocType = New System.Windows.Forms.Label()
        Me.cbSOType = New System.Windows.Forms.ComboBox()
        Me.lblFilterStatus2 = New System.Windows.Forms.Label()
        Me.cboDocumentStatus2 = New System.Windows.Forms.ComboBox()
        Me.lblFilterStatus = New System.Windows.Forms.Label()
        Me.cboDocumentStatus = New System.Windows.Forms.ComboBox()
        Me.rdbCustomerShippingLocationID = New System.Windows.Forms.RadioButton()
        Me.rdbCustomerShippingLocation = New System.Windows.Forms.RadioButton()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.lblCountRows = New System.Windows.Forms.Label()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.lbIndex = New System.Windows.Forms.Label()
        Me.btnConfirm = New System.Windows.Forms.Button()
        Me.btnPicking = New System.Windows.Forms.Button()
        Me.chkSelectAll = New System.Windows.Forms.CheckBox()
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
        Me.btnImportSO = New System.Windows.Forms.Button()
        Me.btnCloseSO = New System.Windows.Forms.Button()
        Me.btnBarcode = New System.Windows.Forms.Button()
        Me.chkBarcodePassOther = New System.Windows.Forms.CheckBox()
        Me.txtNumBarcodePass = New System.Windows.Forms.TextBox()
        Me.btnUpdateRefNo1 = New System.Windows.Forms.Button()
        CType(Me.grdSOView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnLeftmenu.SuspendLayout()
        Me.gbCondition.SuspendLayout()
        Me.gbPrintReport.SuspendLayout()
        Me.gbFilter.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAdd
        '
        Me.btnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnAdd.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdd.Location = New System.Drawing.Point(145, 622)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(107, 38)
        Me.btnAdd.TabIndex = 2
        Me.btnAdd.Text = "เพิ่มรายการ"
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnEdit
        '
        Me.btnEdit.Enabled = False
        Me.btnEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnEdit.Image = CType(resources.GetObject("btnEdit.Image"), System.Drawing.Image)
        Me.btnEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEdit.Location = New System.Drawing.Point(258, 622)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(107, 38)
        Me.btnEdit.TabIndex = 3
        Me.btnEdit.Text = "แก้ไขรายการ"
        Me.btnEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEdit.UseVisualStyleBackColor = True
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
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "ยกเลิกรายการ"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'grdSOView
        '
        Me.grdSOView.AllowUserToAddRows = False
        Me.grdSOView.AllowUserToDeleteRows = False
        Me.grdSOView.AllowUserToResizeRows = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdSOView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.grdSOView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdSOView.BackgroundColor = System.Drawing.Color.White
        Me.grdSOView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.chkSelect, Me.Col_SalesOrder_No, Me.col_Ref1, Me.col_Ref2, Me.Col_SalesOrder_Date, Me.Col_Consignee, Me.Col_CustomerShippingLocation, Me.Customer_Shipping_Location_ID, Me.Col_Status_Desc, Me.col_Status_Manifest_Des, Me.Col_Carrier, Me.Col_CustomerName, Me.Col_SumQty, Me.Col_SumWeight, Me.Col_SumVolume, Me.col_comment, Me.Col_Addby, Me.Col_SalesOrder_Index, Me.Col_Status})
        Me.grdSOView.Location = New System.Drawing.Point(149, 7)
        Me.grdSOView.MultiSelect = False
        Me.grdSOView.Name = "grdSOView"
        Me.grdSOView.RowHeadersVisible = False
        Me.grdSOView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdSOView.Size = New System.Drawing.Size(864, 592)
        Me.grdSOView.TabIndex = 9
        '
        'chkSelect
        '
        Me.chkSelect.DataPropertyName = "chkSelect"
        Me.chkSelect.Frozen = True
        Me.chkSelect.HeaderText = ""
        Me.chkSelect.Name = "chkSelect"
        Me.chkSelect.Width = 25
        '
        'Col_SalesOrder_No
        '
        Me.Col_SalesOrder_No.DataPropertyName = "SalesOrder_No"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Col_SalesOrder_No.DefaultCellStyle = DataGridViewCellStyle4
        Me.Col_SalesOrder_No.Frozen = True
        Me.Col_SalesOrder_No.HeaderText = "เลขที่ใบสั่งขาย"
        Me.Col_SalesOrder_No.Name = "Col_SalesOrder_No"
        Me.Col_SalesOrder_No.ReadOnly = True
        Me.Col_SalesOrder_No.Width = 120
        '
        'col_Ref1
        '
        Me.col_Ref1.DataPropertyName = "str1"
        Me.col_Ref1.Frozen = True
        Me.col_Ref1.HeaderText = "เอกสารอ้างอิง1"
        Me.col_Ref1.Name = "col_Ref1"
        Me.col_Ref1.ReadOnly = True
        '
        'col_Ref2
        '
        Me.col_Ref2.DataPropertyName = "str2"
        Me.col_Ref2.Frozen = True
        Me.col_Ref2.HeaderText = "เอกสารอ้างอิง2"
        Me.col_Ref2.Name = "col_Ref2"
        Me.col_Ref2.ReadOnly = True
        '
        'Col_SalesOrder_Date
        '
        Me.Col_SalesOrder_Date.DataPropertyName = "SalesOrder_Date"
        DataGridViewCellStyle5.Format = "d"
        Me.Col_SalesOrder_Date.DefaultCellStyle = DataGridViewCellStyle5
        Me.Col_SalesOrder_Date.Frozen = True
        Me.Col_SalesOrder_Date.HeaderText = "วันที่ใบสั่งขาย"
        Me.Col_SalesOrder_Date.Name = "Col_SalesOrder_Date"
        Me.Col_SalesOrder_Date.ReadOnly = True
        Me.Col_SalesOrder_Date.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Col_Consignee
        '
        Me.Col_Consignee.DataPropertyName = "Company_Name"
        Me.Col_Consignee.FillWeight = 120.0!
        Me.Col_Consignee.HeaderText = "ผู้รับสินค้า"
        Me.Col_Consignee.Name = "Col_Consignee"
        Me.Col_Consignee.ReadOnly = True
        Me.Col_Consignee.Width = 120
        '
        'Col_CustomerShippingLocation
        '
        Me.Col_CustomerShippingLocation.DataPropertyName = "Shipping_Location_Name"
        Me.Col_CustomerShippingLocation.FillWeight = 120.0!
        Me.Col_CustomerShippingLocation.HeaderText = "ปลายทางจัดส่ง"
        Me.Col_CustomerShippingLocation.Name = "Col_CustomerShippingLocation"
        Me.Col_CustomerShippingLocation.ReadOnly = True
        Me.Col_CustomerShippingLocation.Visible = False
        Me.Col_CustomerShippingLocation.Width = 120
        '
        'Customer_Shipping_Location_ID
        '
        Me.Customer_Shipping_Location_ID.DataPropertyName = "Customer_Shipping_Location_ID"
        Me.Customer_Shipping_Location_ID.HeaderText = "รหัสปลายทาง"
        Me.Customer_Shipping_Location_ID.Name = "Customer_Shipping_Location_ID"
        Me.Customer_Shipping_Location_ID.ReadOnly = True
        Me.Customer_Shipping_Location_ID.Visible = False
        '
        'Col_Status_Desc
        '
        Me.Col_Status_Desc.DataPropertyName = "Description"
        Me.Col_Status_Desc.HeaderText = "สถานะการเบิก"
        Me.Col_Status_Desc.Name = "Col_Status_Desc"
        Me.Col_Status_Desc.ReadOnly = True
        '
        'col_Status_Manifest_Des
        '
        Me.col_Status_Manifest_Des.DataPropertyName = "Status_Manifest_Des"
        Me.col_Status_Manifest_Des.HeaderText = "สถานะจัดส่ง"
        Me.col_Status_Manifest_Des.Name = "col_Status_Manifest_Des"
        Me.col_Status_Manifest_Des.ReadOnly = True
        '
        'Col_Carrier
        '
        Me.Col_Carrier.DataPropertyName = "CarrierDES"
        Me.Col_Carrier.HeaderText = "ผู้จัดส่ง"
        Me.Col_Carrier.Name = "Col_Carrier"
        Me.Col_Carrier.ReadOnly = True
        Me.Col_Carrier.Visible = False
        '
        'Col_CustomerName
        '
        Me.Col_CustomerName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Col_CustomerName.DataPropertyName = "Customer_Name"
        Me.Col_CustomerName.FillWeight = 150.0!
        Me.Col_CustomerName.HeaderText = "ลูกค้า"
        Me.Col_CustomerName.Name = "Col_CustomerName"
        Me.Col_CustomerName.ReadOnly = True
        '
        'Col_SumQty
        '
        Me.Col_SumQty.DataPropertyName = "QTY"
        Me.Col_SumQty.HeaderText = "จำนวน"
        Me.Col_SumQty.Name = "Col_SumQty"
        Me.Col_SumQty.ReadOnly = True
        '
        'Col_SumWeight
        '
        Me.Col_SumWeight.DataPropertyName = "Weight"
        Me.Col_SumWeight.HeaderText = "น้ำหนัก"
        Me.Col_SumWeight.Name = "Col_SumWeight"
        Me.Col_SumWeight.ReadOnly = True
        '
        'Col_SumVolume
        '
        Me.Col_SumVolume.DataPropertyName = "Volume"
        Me.Col_SumVolume.HeaderText = "ปริมาตร"
        Me.Col_SumVolume.Name = "Col_SumVolume"
        Me.Col_SumVolume.ReadOnly = True
        Me.Col_SumVolume.Visible = False
        '
        'col_comment
        '
        Me.col_comment.DataPropertyName = "Remark"
        Me.col_comment.HeaderText = "หมายเหตุ"
        Me.col_comment.Name = "col_comment"
        Me.col_comment.ReadOnly = True
        Me.col_comment.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Col_Addby
        '
        Me.Col_Addby.DataPropertyName = "add_by"
        Me.Col_Addby.HeaderText = "ผู้ทำรายการ"
        Me.Col_Addby.Name = "Col_Addby"
        Me.Col_Addby.ReadOnly = True
        '
        'Col_SalesOrder_Index
        '
        Me.Col_SalesOrder_Index.DataPropertyName = "SalesOrder_Index"
        Me.Col_SalesOrder_Index.HeaderText = "Col_SalesOrder_Index"
        Me.Col_SalesOrder_Index.Name = "Col_SalesOrder_Index"
        Me.Col_SalesOrder_Index.ReadOnly = True
        Me.Col_SalesOrder_Index.Visible = False
        '
        'Col_Status
        '
        Me.Col_Status.DataPropertyName = "Status"
        Me.Col_Status.HeaderText = "Col_Status"
        Me.Col_Status.Name = "Col_Status"
        Me.Col_Status.ReadOnly = True
        Me.Col_Status.Visible = False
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
        Me.gbCondition.Controls.Add(Me.lbl_to)
        Me.gbCondition.Controls.Add(Me.rdbRef_No2)
        Me.gbCondition.Controls.Add(Me.dtpEndDate)
        Me.gbCondition.Controls.Add(Me.dtpBeginDate)
        Me.gbCondition.Controls.Add(Me.rdbRef_No1)
        Me.gbCondition.Controls.Add(Me.txtKeySearch)
        Me.gbCondition.Controls.Add(Me.rdbConsignee)
        Me.gbCondition.Controls.Add(Me.btnSearch)
        Me.gbCondition.Controls.Add(Me.rdbCustomer)
        Me.gbCondition.Controls.Add(Me.rdbSO_No)
        Me.gbCondition.Controls.Add(Me.rdbSO_Date)
        Me.gbCondition.Location = New System.Drawing.Point(7, 2)
        Me.gbCondition.Name = "gbCondition"
        Me.gbCondition.Size = New System.Drawing.Size(131, 315)
        Me.gbCondition.TabIndex = 0
        Me.gbCondition.TabStop = False
        Me.gbCondition.Text = "เงื่อนไข"
        '
        'lbl_to
        '
        Me.lbl_to.AutoSize = True
        Me.lbl_to.Location = New System.Drawing.Point(52, 195)
        Me.lbl_to.Name = "lbl_to"
        Me.lbl_to.Size = New System.Drawing.Size(19, 13)
        Me.lbl_to.TabIndex = 5
        Me.lbl_to.Text = "ถึง"
        '
        'rdbRef_No2
        '
        Me.rdbRef_No2.AutoSize = True
        Me.rdbRef_No2.Location = New System.Drawing.Point(14, 136)
        Me.rdbRef_No2.Name = "rdbRef_No2"
        Me.rdbRef_No2.Size = New System.Drawing.Size(93, 17)
        Me.rdbRef_No2.TabIndex = 16
        Me.rdbRef_No2.TabStop = True
        Me.rdbRef_No2.Text = "เอกสารอ้างอิง2"
        Me.rdbRef_No2.UseVisualStyleBackColor = True
        '
        'dtpEndDate
        '
        Me.dtpEndDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpEndDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEndDate.Location = New System.Drawing.Point(16, 213)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Size = New System.Drawing.Size(100, 20)
        Me.dtpEndDate.TabIndex = 6
        '
        'dtpBeginDate
        '
        Me.dtpBeginDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpBeginDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpBeginDate.Location = New System.Drawing.Point(16, 168)
        Me.dtpBeginDate.Name = "dtpBeginDate"
        Me.dtpBeginDate.Size = New System.Drawing.Size(100, 20)
        Me.dtpBeginDate.TabIndex = 4
        '
        'rdbRef_No1
        '
        Me.rdbRef_No1.AutoSize = True
        Me.rdbRef_No1.Location = New System.Drawing.Point(14, 111)
        Me.rdbRef_No1.Name = "rdbRef_No1"
        Me.rdbRef_No1.Size = New System.Drawing.Size(93, 17)
        Me.rdbRef_No1.TabIndex = 15
        Me.rdbRef_No1.TabStop = True
        Me.rdbRef_No1.Text = "เอกสารอ้างอิง1"
        Me.rdbRef_No1.UseVisualStyleBackColor = True
        '
        'txtKeySearch
        '
        Me.txtKeySearch.Location = New System.Drawing.Point(16, 168)
        Me.txtKeySearch.Name = "txtKeySearch"
        Me.txtKeySearch.Size = New System.Drawing.Size(100, 20)
        Me.txtKeySearch.TabIndex = 6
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
        'btnSearch
        '
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(17, 254)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(100, 38)
        Me.btnSearch.TabIndex = 7
        Me.btnSearch.Text = "ค้นหา"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'rdbCustomer
        '
        Me.rdbCustomer.AutoSize = True
        Me.rdbCustomer.Location = New System.Drawing.Point(14, 65)
        Me.rdbCustomer.Name = "rdbCustomer"
        Me.rdbCustomer.Size = New System.Drawing.Size(101, 17)
        Me.rdbCustomer.TabIndex = 2
        Me.rdbCustomer.Text = "ชื่อลูกค้า/เจ้าของ"
        Me.rdbCustomer.UseVisualStyleBackColor = True
        '
        'rdbSO_No
        '
        Me.rdbSO_No.AutoSize = True
        Me.rdbSO_No.Location = New System.Drawing.Point(14, 42)
        Me.rdbSO_No.Name = "rdbSO_No"
        Me.rdbSO_No.Size = New System.Drawing.Size(91, 17)
        Me.rdbSO_No.TabIndex = 1
        Me.rdbSO_No.Text = "เลขที่ใบสั่งขาย"
        Me.rdbSO_No.UseVisualStyleBackColor = True
        '
        'rdbSO_Date
        '
        Me.rdbSO_Date.AutoSize = True
        Me.rdbSO_Date.Checked = True
        Me.rdbSO_Date.Location = New System.Drawing.Point(14, 19)
        Me.rdbSO_Date.Name = "rdbSO_Date"
        Me.rdbSO_Date.Size = New System.Drawing.Size(88, 17)
        Me.rdbSO_Date.TabIndex = 0
        Me.rdbSO_Date.TabStop = True
        Me.rdbSO_Date.Text = "วันที่ใบสั่งขาย"
        Me.rdbSO_Date.UseVisualStyleBackColor = True
        '
        'gbPrintReport
        '
        Me.gbPrintReport.Controls.Add(Me.btn_Print)
        Me.gbPrintReport.Controls.Add(Me.lblSelectReport)
        Me.gbPrintReport.Controls.Add(Me.cboPrint)
        Me.gbPrintReport.Location = New System.Drawing.Point(9, 478)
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
        Me.btn_Print.Location = New System.Drawing.Point(15, 62)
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
        Me.cboPrint.Location = New System.Drawing.Point(14, 35)
        Me.cboPrint.Name = "cboPrint"
        Me.cboPrint.Size = New System.Drawing.Size(108, 21)
        Me.cboPrint.TabIndex = 1
        '
        'gbFilter
        '
        Me.gbFilter.Controls.Add(Me.lblFilterDocType)
        Me.gbFilter.Controls.Add(Me.cbSOType)
        Me.gbFilter.Controls.Add(Me.lblFilterStatus2)
        Me.gbFilter.Controls.Add(Me.cboDocumentStatus2)
        Me.gbFilter.Controls.Add(Me.lblFilterStatus)
        Me.gbFilter.Controls.Add(Me.cboDocumentStatus)
        Me.gbFilter.Location = New System.Drawing.Point(9, 323)
        Me.gbFilter.Name = "gbFilter"
        Me.gbFilter.Size = New System.Drawing.Size(131, 149)
        Me.gbFilter.TabIndex = 1
        Me.gbFilter.TabStop = False
        Me.gbFilter.Text = "กรองรายการ"
        '
        'lblFilterDocType
        '
        Me.lblFilterDocType.AutoSize = True
        Me.lblFilterDocType.Location = New System.Drawing.Point(13, 16)
        Me.lblFilterDocType.Name = "lblFilterDocType"
        Me.lblFilterDocType.Size = New System.Drawing.Size(97, 13)
        Me.lblFilterDocType.TabIndex = 6
        Me.lblFilterDocType.Text = "ประเภทการเอกสาร"
        '
        'cbSOType
        '
        Me.cbSOType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSOType.FormattingEnabled = True
        Me.cbSOType.Location = New System.Drawing.Point(16, 32)
        Me.cbSOType.Name = "cbSOType"
        Me.cbSOType.Size = New System.Drawing.Size(106, 21)
        Me.cbSOType.TabIndex = 7
        '
        'lblFilterStatus2
        '
        Me.lblFilterStatus2.AutoSize = True
        Me.lblFilterStatus2.Location = New System.Drawing.Point(13, 103)
        Me.lblFilterStatus2.Name = "lblFilterStatus2"
        Me.lblFilterStatus2.Size = New System.Drawing.Size(62, 13)
        Me.lblFilterStatus2.TabIndex = 2
        Me.lblFilterStatus2.Text = "สถานะจัดส่ง"
        '
        'cboDocumentStatus2
        '
        Me.cboDocumentStatus2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocumentStatus2.FormattingEnabled = True
        Me.cboDocumentStatus2.Location = New System.Drawing.Point(16, 119)
        Me.cboDocumentStatus2.Name = "cboDocumentStatus2"
        Me.cboDocumentStatus2.Size = New System.Drawing.Size(107, 21)
        Me.cboDocumentStatus2.TabIndex = 3
        '
        'lblFilterStatus
        '
        Me.lblFilterStatus.AutoSize = True
        Me.lblFilterStatus.Location = New System.Drawing.Point(12, 57)
        Me.lblFilterStatus.Name = "lblFilterStatus"
        Me.lblFilterStatus.Size = New System.Drawing.Size(75, 13)
        Me.lblFilterStatus.TabIndex = 0
        Me.lblFilterStatus.Text = "สถานะการเบิก"
        '
        'cboDocumentStatus
        '
        Me.cboDocumentStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocumentStatus.FormattingEnabled = True
        Me.cboDocumentStatus.Location = New System.Drawing.Point(15, 73)
        Me.cboDocumentStatus.Name = "cboDocumentStatus"
        Me.cboDocumentStatus.Size = New System.Drawing.Size(107, 21)
        Me.cboDocumentStatus.TabIndex = 1
        '
        'rdbCustomerShippingLocationID
        '
        Me.rdbCustomerShippingLocationID.AutoSize = True
        Me.rdbCustomerShippingLocationID.Location = New System.Drawing.Point(20, 705)
        Me.rdbCustomerShippingLocationID.Name = "rdbCustomerShippingLocationID"
        Me.rdbCustomerShippingLocationID.Size = New System.Drawing.Size(110, 17)
        Me.rdbCustomerShippingLocationID.TabIndex = 10
        Me.rdbCustomerShippingLocationID.Text = "รหัสหลายทางจัดส่ง"
        Me.rdbCustomerShippingLocationID.UseVisualStyleBackColor = True
        '
        'rdbCustomerShippingLocation
        '
        Me.rdbCustomerShippingLocation.AutoSize = True
        Me.rdbCustomerShippingLocation.Location = New System.Drawing.Point(20, 681)
        Me.rdbCustomerShippingLocation.Name = "rdbCustomerShippingLocation"
        Me.rdbCustomerShippingLocation.Size = New System.Drawing.Size(104, 17)
        Me.rdbCustomerShippingLocation.TabIndex = 9
        Me.rdbCustomerShippingLocation.Text = "ชื่อปลายทางจัดส่ง"
        Me.rdbCustomerShippingLocation.UseVisualStyleBackColor = True
        '
        'btnClear
        '
        Me.btnClear.Image = My.Resources.Resources.ล้างหน้าจอ
        Me.btnClear.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClear.Location = New System.Drawing.Point(144, 681)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(100, 38)
        Me.btnClear.TabIndex = 8
        Me.btnClear.Text = "ล้างรายการ"
        Me.btnClear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClear.UseVisualStyleBackColor = True
        Me.btnClear.Visible = False
        '
        'lblCountRows
        '
        Me.lblCountRows.AutoSize = True
        Me.lblCountRows.ForeColor = System.Drawing.Color.Blue
        Me.lblCountRows.Location = New System.Drawing.Point(141, 602)
        Me.lblCountRows.Name = "lblCountRows"
        Me.lblCountRows.Size = New System.Drawing.Size(71, 13)
        Me.lblCountRows.TabIndex = 1
        Me.lblCountRows.Text = "ไม่พบรายการ"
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
        Me.btnExit.TabIndex = 7
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'lbIndex
        '
        Me.lbIndex.AutoSize = True
        Me.lbIndex.Location = New System.Drawing.Point(283, 143)
        Me.lbIndex.Name = "lbIndex"
        Me.lbIndex.Size = New System.Drawing.Size(41, 13)
        Me.lbIndex.TabIndex = 10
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
        Me.btnConfirm.TabIndex = 5
        Me.btnConfirm.Text = "ยืนยันรายการ"
        Me.btnConfirm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConfirm.UseVisualStyleBackColor = True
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
        Me.btnPicking.TabIndex = 6
        Me.btnPicking.Text = "เบิกสินค้า"
        Me.btnPicking.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPicking.UseVisualStyleBackColor = True
        '
        'chkSelectAll
        '
        Me.chkSelectAll.AutoSize = True
        Me.chkSelectAll.Location = New System.Drawing.Point(155, 12)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(15, 14)
        Me.chkSelectAll.TabIndex = 8
        Me.chkSelectAll.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "SalesOrder_No"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn1.HeaderText = "เลขที่ใบสั่งขาย"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 120
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Status"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Col_Status"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "SalesOrder_Date"
        DataGridViewCellStyle7.Format = "d"
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn3.HeaderText = "วันที่ใบสั่งขาย"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn3.Width = 120
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Customer_Name"
        Me.DataGridViewTextBoxColumn4.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "ลูกค้า"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 150
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Company_Name"
        Me.DataGridViewTextBoxColumn5.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn5.HeaderText = "ผู้รับสินค้า"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 150
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Description"
        Me.DataGridViewTextBoxColumn6.FillWeight = 90.0!
        Me.DataGridViewTextBoxColumn6.HeaderText = "สถานะ"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 90
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Status_Manifest_Des"
        Me.DataGridViewTextBoxColumn7.FillWeight = 90.0!
        Me.DataGridViewTextBoxColumn7.HeaderText = "สถานะจัดส่ง"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 90
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "CarrierDES"
        Me.DataGridViewTextBoxColumn8.HeaderText = "ผู้จัดส่ง"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "SalesOrder_Index"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Col_SalesOrder_Index"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "QTY"
        Me.DataGridViewTextBoxColumn10.HeaderText = "จำนวน"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Weight"
        Me.DataGridViewTextBoxColumn11.HeaderText = "น้ำหนัก"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "Volume"
        Me.DataGridViewTextBoxColumn12.HeaderText = "ปริมาตร"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Remark"
        Me.DataGridViewTextBoxColumn13.HeaderText = "หมายเหตุ"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn13.Visible = False
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "add_by"
        Me.DataGridViewTextBoxColumn14.HeaderText = "ผู้ทำรายการ"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "add_by"
        Me.DataGridViewTextBoxColumn15.HeaderText = "ผู้ทำรายการ"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        '
        'btnImportSO
        '
        Me.btnImportSO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnImportSO.Image = My.Resources.Resources.ดึงข้อมูล
        Me.btnImportSO.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImportSO.Location = New System.Drawing.Point(710, 622)
        Me.btnImportSO.Name = "btnImportSO"
        Me.btnImportSO.Size = New System.Drawing.Size(107, 38)
        Me.btnImportSO.TabIndex = 11
        Me.btnImportSO.Text = "นำเข้าข้อมูล" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Invoice"
        Me.btnImportSO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnImportSO.UseVisualStyleBackColor = True
        '
        'btnCloseSO
        '
        Me.btnCloseSO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnCloseSO.Image = My.Resources.Resources.เลือกรายการ___เลือก
        Me.btnCloseSO.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCloseSO.Location = New System.Drawing.Point(823, 622)
        Me.btnCloseSO.Name = "btnCloseSO"
        Me.btnCloseSO.Size = New System.Drawing.Size(107, 38)
        Me.btnCloseSO.TabIndex = 12
        Me.btnCloseSO.Text = "ปิดใบสั่งขาย"
        Me.btnCloseSO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCloseSO.UseVisualStyleBackColor = True
        '
        'btnBarcode
        '
        Me.btnBarcode.Image = My.Resources.Resources.print
        Me.btnBarcode.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBarcode.Location = New System.Drawing.Point(24, 622)
        Me.btnBarcode.Name = "btnBarcode"
        Me.btnBarcode.Size = New System.Drawing.Size(100, 38)
        Me.btnBarcode.TabIndex = 3
        Me.btnBarcode.Text = "พิมพ์ใบผ่าน"
        Me.btnBarcode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBarcode.UseVisualStyleBackColor = True
        '
        'chkBarcodePassOther
        '
        Me.chkBarcodePassOther.AutoSize = True
        Me.chkBarcodePassOther.Location = New System.Drawing.Point(26, 603)
        Me.chkBarcodePassOther.Name = "chkBarcodePassOther"
        Me.chkBarcodePassOther.Size = New System.Drawing.Size(52, 17)
        Me.chkBarcodePassOther.TabIndex = 13
        Me.chkBarcodePassOther.Text = "Other"
        Me.chkBarcodePassOther.UseVisualStyleBackColor = True
        '
        'txtNumBarcodePass
        '
        Me.txtNumBarcodePass.Location = New System.Drawing.Point(80, 601)
        Me.txtNumBarcodePass.Name = "txtNumBarcodePass"
        Me.txtNumBarcodePass.Size = New System.Drawing.Size(43, 20)
        Me.txtNumBarcodePass.TabIndex = 14
        Me.txtNumBarcodePass.Text = "0"
        Me.txtNumBarcodePass.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnUpdateRefNo1
        '
        Me.btnUpdateRefNo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnUpdateRefNo1.Image = My.Resources.Resources.Save
        Me.btnUpdateRefNo1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUpdateRefNo1.Location = New System.Drawing.Point(936, 622)
        Me.btnUpdateRefNo1.Name = "btnUpdateRefNo1"
        Me.btnUpdateRefNo1.Size = New System.Drawing.Size(112, 38)
        Me.btnUpdateRefNo1.TabIndex = 15
        Me.btnUpdateRefNo1.Text = "บันทึก Invoice"
        Me.btnUpdateRefNo1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnUpdateRefNo1.UseVisualStyleBackColor = True
        '
        'frmSoView_Update
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 746)
        Me.Controls.Add(Me.btnUpdateRefNo1)
        Me.Controls.Add(Me.rdbCustomerShippingLocationID)
        Me.Controls.Add(Me.rdbCustomerShippingLocation)
        Me.Controls.Add(Me.txtNumBarcodePass)
        Me.Controls.Add(Me.chkBarcodePassOther)
        Me.Controls.Add(Me.btnBarcode)
        Me.Controls.Add(Me.btnCloseSO)
        Me.Controls.Add(Me.btnImportSO)
        Me.Controls.Add(Me.chkSelectAll)
        Me.Controls.Add(Me.btnPicking)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnConfirm)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.lblCountRows)
        Me.Controls.Add(Me.pnLeftmenu)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.grdSOView)
        Me.Controls.Add(Me.lbIndex)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSoView_Update"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "รายการใบสั่งขาย"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grdSOView, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents grdSOView As System.Windows.Forms.DataGridView
    Friend WithEvents pnLeftmenu As System.Windows.Forms.Panel
    Friend WithEvents gbCondition As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_to As System.Windows.Forms.Label
    Friend WithEvents dtpEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpBeginDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtKeySearch As System.Windows.Forms.TextBox
    Friend WithEvents rdbConsignee As System.Windows.Forms.RadioButton
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents rdbCustomer As System.Windows.Forms.RadioButton
    Friend WithEvents rdbSO_No As System.Windows.Forms.RadioButton
    Friend WithEvents rdbSO_Date As System.Windows.Forms.RadioButton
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
    Friend WithEvents btnClear As System.Windows.Forms.Button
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
    Friend WithEvents chkSelectAll As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rdbCustomerShippingLocationID As System.Windows.Forms.RadioButton
    Friend WithEvents rdbCustomerShippingLocation As System.Windows.Forms.RadioButton
    Friend WithEvents lblFilterStatus2 As System.Windows.Forms.Label
    Friend WithEvents cboDocumentStatus2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblFilterDocType As System.Windows.Forms.Label
    Friend WithEvents cbSOType As System.Windows.Forms.ComboBox
    Friend WithEvents btnImportSO As System.Windows.Forms.Button
    Friend WithEvents btnCloseSO As System.Windows.Forms.Button
    Friend WithEvents btnBarcode As System.Windows.Forms.Button
    Friend WithEvents chkBarcodePassOther As System.Windows.Forms.CheckBox
    Friend WithEvents txtNumBarcodePass As System.Windows.Forms.TextBox
    Friend WithEvents chkSelect As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Col_SalesOrder_No As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Ref1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Ref2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_SalesOrder_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Consignee As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_CustomerShippingLocation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Customer_Shipping_Location_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Status_Desc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_Status_Manifest_Des As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Carrier As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_CustomerName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_SumQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_SumWeight As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_SumVolume As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col_comment As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Addby As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_SalesOrder_Index As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rdbRef_No1 As System.Windows.Forms.RadioButton
    Friend WithEvents rdbRef_No2 As System.Windows.Forms.RadioButton
    Friend WithEvents btnUpdateRefNo1 As System.Windows.Forms.Button
End Class
