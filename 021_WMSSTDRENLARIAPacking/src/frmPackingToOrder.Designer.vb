Partial Class frmPackingToOrder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle2 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle3 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle4 = New System.Windows.Forms.DataGridViewCellStyle
        DataGridViewCellStyle5 = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPackingToOrder))
        Me.lblOrder_No = New System.Windows.Forms.Label()
        Me.lblDocumentType_Index = New System.Windows.Forms.Label()
        Me.txtOrder_No = New System.Windows.Forms.TextBox()
        Me.txtRef_No1 = New System.Windows.Forms.TextBox()
        Me.txtComment = New System.Windows.Forms.TextBox()
        Me.cboDocumentType = New System.Windows.Forms.ComboBox()
        Me.txtTime = New System.Windows.Forms.TextBox()
        Me.lblOrder_Date = New System.Windows.Forms.Label()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.lblRef_No1 = New System.Windows.Forms.Label()
        Me.lblRef_No2 = New System.Windows.Forms.Label()
        Me.txtRef_No2 = New System.Windows.Forms.TextBox()
        Me.lblRef_No3 = New System.Windows.Forms.Label()
        Me.lblRef_No4 = New System.Windows.Forms.Label()
        Me.txtRef_No3 = New System.Windows.Forms.TextBox()
        Me.txtRef_No4 = New System.Windows.Forms.TextBox()
        Me.lblLot_No = New System.Windows.Forms.Label()
        Me.txtLot_No = New System.Windows.Forms.TextBox()
        Me.lblRef_No5 = New System.Windows.Forms.Label()
        Me.lblOrder_Index = New System.Windows.Forms.Label()
        Me.btnTestSave = New System.Windows.Forms.Button()
        Me.txtRef_No5 = New System.Windows.Forms.TextBox()
        Me.dtpOrder_Date = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCustomer_Id = New System.Windows.Forms.TextBox()
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox()
        Me.btnSeachCustomer = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboContact_Name = New System.Windows.Forms.ComboBox()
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
        Me.CalendarColumn1 = New WMS_STD_Master.CalendarColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grdOrderItem = New System.Windows.Forms.DataGridView()
        Me.col_OrderItem_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Packing_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_PO_Number = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.COL_Tag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Packing_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btn_PO_Popup = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.col_SKU_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_SKU_Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btn_SKU_Popup = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.col_SKU_Description = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_ProductName_th = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_SKU_Package = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnPO_Item = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Invoice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Plan_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cbo_Receive_Package = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.cbo_PalletType = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Col_location = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Weight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Net_Weight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Volume = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_ItemStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btn_ItemStatus = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.col_Pallet_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Pallet_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Plot = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Mfg_Date = New WMS_STD_Master.CalendarColumn()
        Me.chk_Mfg_Date = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.chkExp_date = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.col_Exp_Date = New WMS_STD_Master.CalendarColumn()
        Me.col_ItemDefinition = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btn_ItemDefinition = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.col_Reference = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Reference2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Coment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Serial_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbListRecive = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnCopy = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtConsignee_id = New System.Windows.Forms.TextBox()
        Me.txtConsignee_name = New System.Windows.Forms.TextBox()
        Me.btnConsignee = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        CType(Me.grdOrderItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbListRecive.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblOrder_No
        '
        Me.lblOrder_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblOrder_No.Location = New System.Drawing.Point(4, 12)
        Me.lblOrder_No.Name = "lblOrder_No"
        Me.lblOrder_No.Size = New System.Drawing.Size(109, 13)
        Me.lblOrder_No.TabIndex = 1
        Me.lblOrder_No.Text = "เลขที่ใบรับสินค้า "
        Me.lblOrder_No.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDocumentType_Index
        '
        Me.lblDocumentType_Index.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDocumentType_Index.Location = New System.Drawing.Point(20, 59)
        Me.lblDocumentType_Index.Name = "lblDocumentType_Index"
        Me.lblDocumentType_Index.Size = New System.Drawing.Size(87, 13)
        Me.lblDocumentType_Index.TabIndex = 1
        Me.lblDocumentType_Index.Text = "ประเภทการรับ"
        Me.lblDocumentType_Index.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtOrder_No
        '
        Me.txtOrder_No.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtOrder_No.ForeColor = System.Drawing.Color.White
        Me.txtOrder_No.Location = New System.Drawing.Point(113, 9)
        Me.txtOrder_No.Name = "txtOrder_No"
        Me.txtOrder_No.Size = New System.Drawing.Size(133, 20)
        Me.txtOrder_No.TabIndex = 0
        '
        'txtRef_No1
        '
        Me.txtRef_No1.Location = New System.Drawing.Point(571, 5)
        Me.txtRef_No1.Name = "txtRef_No1"
        Me.txtRef_No1.Size = New System.Drawing.Size(108, 20)
        Me.txtRef_No1.TabIndex = 15
        '
        'txtComment
        '
        Me.txtComment.Location = New System.Drawing.Point(571, 80)
        Me.txtComment.Multiline = True
        Me.txtComment.Name = "txtComment"
        Me.txtComment.Size = New System.Drawing.Size(340, 67)
        Me.txtComment.TabIndex = 24
        '
        'cboDocumentType
        '
        Me.cboDocumentType.FormattingEnabled = True
        Me.cboDocumentType.Location = New System.Drawing.Point(113, 58)
        Me.cboDocumentType.Name = "cboDocumentType"
        Me.cboDocumentType.Size = New System.Drawing.Size(133, 21)
        Me.cboDocumentType.TabIndex = 2
        '
        'txtTime
        '
        Me.txtTime.Location = New System.Drawing.Point(363, 34)
        Me.txtTime.Name = "txtTime"
        Me.txtTime.Size = New System.Drawing.Size(106, 20)
        Me.txtTime.TabIndex = 13
        '
        'lblOrder_Date
        '
        Me.lblOrder_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblOrder_Date.Location = New System.Drawing.Point(28, 37)
        Me.lblOrder_Date.Name = "lblOrder_Date"
        Me.lblOrder_Date.Size = New System.Drawing.Size(79, 13)
        Me.lblOrder_Date.TabIndex = 1
        Me.lblOrder_Date.Text = "วันที่"
        Me.lblOrder_Date.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTime
        '
        Me.lblTime.Location = New System.Drawing.Point(278, 38)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(79, 13)
        Me.lblTime.TabIndex = 1
        Me.lblTime.Text = "เวลา"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRef_No1
        '
        Me.lblRef_No1.Location = New System.Drawing.Point(482, 9)
        Me.lblRef_No1.Name = "lblRef_No1"
        Me.lblRef_No1.Size = New System.Drawing.Size(79, 13)
        Me.lblRef_No1.TabIndex = 1
        Me.lblRef_No1.Text = "เอกสารอ้างอิง1"
        Me.lblRef_No1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRef_No2
        '
        Me.lblRef_No2.Location = New System.Drawing.Point(482, 35)
        Me.lblRef_No2.Name = "lblRef_No2"
        Me.lblRef_No2.Size = New System.Drawing.Size(79, 13)
        Me.lblRef_No2.TabIndex = 1
        Me.lblRef_No2.Text = "เอกสารอ้างอิง2"
        Me.lblRef_No2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRef_No2
        '
        Me.txtRef_No2.Location = New System.Drawing.Point(571, 30)
        Me.txtRef_No2.Name = "txtRef_No2"
        Me.txtRef_No2.Size = New System.Drawing.Size(108, 20)
        Me.txtRef_No2.TabIndex = 16
        '
        'lblRef_No3
        '
        Me.lblRef_No3.Location = New System.Drawing.Point(482, 59)
        Me.lblRef_No3.Name = "lblRef_No3"
        Me.lblRef_No3.Size = New System.Drawing.Size(79, 13)
        Me.lblRef_No3.TabIndex = 1
        Me.lblRef_No3.Text = "เอกสารอ้างอิง3"
        Me.lblRef_No3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRef_No4
        '
        Me.lblRef_No4.Location = New System.Drawing.Point(685, 8)
        Me.lblRef_No4.Name = "lblRef_No4"
        Me.lblRef_No4.Size = New System.Drawing.Size(96, 13)
        Me.lblRef_No4.TabIndex = 1
        Me.lblRef_No4.Text = "เอกสารอ้างอิง4"
        Me.lblRef_No4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRef_No3
        '
        Me.txtRef_No3.Location = New System.Drawing.Point(571, 54)
        Me.txtRef_No3.Name = "txtRef_No3"
        Me.txtRef_No3.Size = New System.Drawing.Size(108, 20)
        Me.txtRef_No3.TabIndex = 17
        '
        'txtRef_No4
        '
        Me.txtRef_No4.Location = New System.Drawing.Point(787, 5)
        Me.txtRef_No4.Name = "txtRef_No4"
        Me.txtRef_No4.Size = New System.Drawing.Size(108, 20)
        Me.txtRef_No4.TabIndex = 18
        '
        'lblLot_No
        '
        Me.lblLot_No.Location = New System.Drawing.Point(278, 12)
        Me.lblLot_No.Name = "lblLot_No"
        Me.lblLot_No.Size = New System.Drawing.Size(79, 13)
        Me.lblLot_No.TabIndex = 1
        Me.lblLot_No.Text = "เลขที่ Lot คลัง"
        Me.lblLot_No.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLot_No
        '
        Me.txtLot_No.Location = New System.Drawing.Point(363, 9)
        Me.txtLot_No.Name = "txtLot_No"
        Me.txtLot_No.Size = New System.Drawing.Size(106, 20)
        Me.txtLot_No.TabIndex = 12
        '
        'lblRef_No5
        '
        Me.lblRef_No5.Location = New System.Drawing.Point(432, -52)
        Me.lblRef_No5.Name = "lblRef_No5"
        Me.lblRef_No5.Size = New System.Drawing.Size(92, 13)
        Me.lblRef_No5.TabIndex = 1
        Me.lblRef_No5.Text = "อ้างอิง5"
        Me.lblRef_No5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblRef_No5.Visible = False
        '
        'lblOrder_Index
        '
        Me.lblOrder_Index.AutoSize = True
        Me.lblOrder_Index.Location = New System.Drawing.Point(605, 582)
        Me.lblOrder_Index.Name = "lblOrder_Index"
        Me.lblOrder_Index.Size = New System.Drawing.Size(85, 13)
        Me.lblOrder_Index.TabIndex = 8
        Me.lblOrder_Index.Text = "ORDER_INDEX"
        Me.lblOrder_Index.Visible = False
        '
        'btnTestSave
        '
        Me.btnTestSave.Location = New System.Drawing.Point(608, 601)
        Me.btnTestSave.Name = "btnTestSave"
        Me.btnTestSave.Size = New System.Drawing.Size(75, 23)
        Me.btnTestSave.TabIndex = 9
        Me.btnTestSave.Text = "Test Save"
        Me.btnTestSave.UseVisualStyleBackColor = True
        Me.btnTestSave.Visible = False
        '
        'txtRef_No5
        '
        Me.txtRef_No5.Location = New System.Drawing.Point(787, 32)
        Me.txtRef_No5.Name = "txtRef_No5"
        Me.txtRef_No5.Size = New System.Drawing.Size(108, 20)
        Me.txtRef_No5.TabIndex = 19
        '
        'dtpOrder_Date
        '
        Me.dtpOrder_Date.CustomFormat = "dd/MM/yyy"
        Me.dtpOrder_Date.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpOrder_Date.Location = New System.Drawing.Point(113, 34)
        Me.dtpOrder_Date.Name = "dtpOrder_Date"
        Me.dtpOrder_Date.Size = New System.Drawing.Size(133, 20)
        Me.dtpOrder_Date.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label1.Location = New System.Drawing.Point(19, 86)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 13)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "ลูกค้า"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCustomer_Id
        '
        Me.txtCustomer_Id.Location = New System.Drawing.Point(113, 83)
        Me.txtCustomer_Id.Name = "txtCustomer_Id"
        Me.txtCustomer_Id.Size = New System.Drawing.Size(81, 20)
        Me.txtCustomer_Id.TabIndex = 3
        '
        'txtCustomer_Name
        '
        Me.txtCustomer_Name.Location = New System.Drawing.Point(226, 83)
        Me.txtCustomer_Name.Name = "txtCustomer_Name"
        Me.txtCustomer_Name.Size = New System.Drawing.Size(243, 20)
        Me.txtCustomer_Name.TabIndex = 5
        '
        'btnSeachCustomer
        '
        Me.btnSeachCustomer.Location = New System.Drawing.Point(196, 82)
        Me.btnSeachCustomer.Name = "btnSeachCustomer"
        Me.btnSeachCustomer.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachCustomer.TabIndex = 4
        Me.btnSeachCustomer.Text = "..."
        Me.btnSeachCustomer.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(492, 86)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 13)
        Me.Label4.TabIndex = 37
        Me.Label4.Text = "หมายเหตุ"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(278, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 13)
        Me.Label2.TabIndex = 38
        Me.Label2.Text = "ผู้ติดต่อ"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboContact_Name
        '
        Me.cboContact_Name.FormattingEnabled = True
        Me.cboContact_Name.Location = New System.Drawing.Point(363, 58)
        Me.cboContact_Name.Name = "cboContact_Name"
        Me.cboContact_Name.Size = New System.Drawing.Size(106, 21)
        Me.cboContact_Name.TabIndex = 14
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "OrderItem_Index"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Sku_Index"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Sku_Id"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Product_Name_th"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Qty"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Plan_Qty"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Pallet_Quantity"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Weight"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Volume"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Serial_No"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Mfg_Date"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Exp_date"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "PLot"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        '
        'CalendarColumn1
        '
        Me.CalendarColumn1.HeaderText = "Exp_date"
        Me.CalendarColumn1.Name = "CalendarColumn1"
        Me.CalendarColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CalendarColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Item_Status_Index"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Package_Index"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Item_Status_Index"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        '
        'grdOrderItem
        '
        Me.grdOrderItem.AllowUserToDeleteRows = False
        Me.grdOrderItem.BackgroundColor = System.Drawing.Color.White
        Me.grdOrderItem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdOrderItem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_OrderItem_Index, Me.col_Packing_Index, Me.col_PO_Number, Me.col_status, Me.COL_Tag, Me.col_Packing_No, Me.btn_PO_Popup, Me.col_SKU_Index, Me.col_SKU_Id, Me.btn_SKU_Popup, Me.col_SKU_Description, Me.col_ProductName_th, Me.col_SKU_Package, Me.ColumnPO_Item, Me.col_Invoice, Me.col_Plan_Qty, Me.col_Qty, Me.cbo_Receive_Package, Me.cbo_PalletType, Me.Col_location, Me.col_Weight, Me.col_Net_Weight, Me.col_Volume, Me.col_ItemStatus, Me.btn_ItemStatus, Me.col_Pallet_No, Me.col_Pallet_Qty, Me.col_Plot, Me.Col_Mfg_Date, Me.chk_Mfg_Date, Me.chkExp_date, Me.col_Exp_Date, Me.col_ItemDefinition, Me.btn_ItemDefinition, Me.col_Reference, Me.col_Reference2, Me.col_Coment, Me.col_Serial_No})
        Me.grdOrderItem.Location = New System.Drawing.Point(11, 19)
        Me.grdOrderItem.Name = "grdOrderItem"
        Me.grdOrderItem.Size = New System.Drawing.Size(911, 358)
        Me.grdOrderItem.TabIndex = 1
        '
        'col_OrderItem_Index
        '
        Me.col_OrderItem_Index.HeaderText = "OrderItem_Index"
        Me.col_OrderItem_Index.Name = "col_OrderItem_Index"
        Me.col_OrderItem_Index.Visible = False
        '
        'col_Packing_Index
        '
        Me.col_Packing_Index.HeaderText = "Packing_Index"
        Me.col_Packing_Index.Name = "col_Packing_Index"
        Me.col_Packing_Index.Visible = False
        '
        'col_PO_Number
        '
        Me.col_PO_Number.HeaderText = "PO"
        Me.col_PO_Number.Name = "col_PO_Number"
        Me.col_PO_Number.Visible = False
        '
        'col_status
        '
        Me.col_status.HeaderText = "Status"
        Me.col_status.Name = "col_status"
        Me.col_status.Visible = False
        '
        'COL_Tag
        '
        Me.COL_Tag.HeaderText = "Tag"
        Me.COL_Tag.Name = "COL_Tag"
        Me.COL_Tag.Visible = False
        '
        'col_Packing_No
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Packing_No.DefaultCellStyle = DataGridViewCellStyle1
        Me.col_Packing_No.HeaderText = "เลขที่เอกสาร"
        Me.col_Packing_No.Name = "col_Packing_No"
        Me.col_Packing_No.ReadOnly = True
        Me.col_Packing_No.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_Packing_No.Width = 150
        '
        'btn_PO_Popup
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.NullValue = "..."
        Me.btn_PO_Popup.DefaultCellStyle = DataGridViewCellStyle6
        Me.btn_PO_Popup.HeaderText = ""
        Me.btn_PO_Popup.Name = "btn_PO_Popup"
        Me.btn_PO_Popup.Width = 25
        '
        'col_SKU_Index
        '
        Me.col_SKU_Index.HeaderText = "รหัสสินค้าระบบ"
        Me.col_SKU_Index.Name = "col_SKU_Index"
        Me.col_SKU_Index.ReadOnly = True
        Me.col_SKU_Index.Visible = False
        '
        'col_SKU_Id
        '
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_SKU_Id.DefaultCellStyle = DataGridViewCellStyle7
        Me.col_SKU_Id.HeaderText = "รหัส SKU"
        Me.col_SKU_Id.Name = "col_SKU_Id"
        Me.col_SKU_Id.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'btn_SKU_Popup
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.NullValue = "..."
        Me.btn_SKU_Popup.DefaultCellStyle = DataGridViewCellStyle8
        Me.btn_SKU_Popup.HeaderText = ""
        Me.btn_SKU_Popup.Name = "btn_SKU_Popup"
        Me.btn_SKU_Popup.Visible = False
        Me.btn_SKU_Popup.Width = 25
        '
        'col_SKU_Description
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_SKU_Description.DefaultCellStyle = DataGridViewCellStyle9
        Me.col_SKU_Description.HeaderText = "ชื่อรายการ"
        Me.col_SKU_Description.Name = "col_SKU_Description"
        Me.col_SKU_Description.ReadOnly = True
        '
        'col_ProductName_th
        '
        Me.col_ProductName_th.HeaderText = "ชื่อสินค้า"
        Me.col_ProductName_th.Name = "col_ProductName_th"
        Me.col_ProductName_th.ReadOnly = True
        Me.col_ProductName_th.Visible = False
        '
        'col_SKU_Package
        '
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_SKU_Package.DefaultCellStyle = DataGridViewCellStyle10
        Me.col_SKU_Package.HeaderText = "หน่วยย่อยสินค้า"
        Me.col_SKU_Package.Name = "col_SKU_Package"
        Me.col_SKU_Package.ReadOnly = True
        Me.col_SKU_Package.Visible = False
        Me.col_SKU_Package.Width = 120
        '
        'ColumnPO_Item
        '
        Me.ColumnPO_Item.HeaderText = "PO_Item(Visible)"
        Me.ColumnPO_Item.Name = "ColumnPO_Item"
        Me.ColumnPO_Item.Visible = False
        '
        'col_Invoice
        '
        Me.col_Invoice.HeaderText = "Invoice"
        Me.col_Invoice.Name = "col_Invoice"
        Me.col_Invoice.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_Invoice.Visible = False
        '
        'col_Plan_Qty
        '
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Plan_Qty.DefaultCellStyle = DataGridViewCellStyle11
        Me.col_Plan_Qty.HeaderText = "ค้างรับจำนวน"
        Me.col_Plan_Qty.Name = "col_Plan_Qty"
        Me.col_Plan_Qty.ReadOnly = True
        Me.col_Plan_Qty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_Plan_Qty.Visible = False
        Me.col_Plan_Qty.Width = 90
        '
        'col_Qty
        '
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Qty.DefaultCellStyle = DataGridViewCellStyle12
        Me.col_Qty.HeaderText = "รับเข้าจำนวน"
        Me.col_Qty.Name = "col_Qty"
        Me.col_Qty.ReadOnly = True
        Me.col_Qty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_Qty.Width = 120
        '
        'cbo_Receive_Package
        '
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cbo_Receive_Package.DefaultCellStyle = DataGridViewCellStyle13
        Me.cbo_Receive_Package.HeaderText = "หน่วยที่รับเข้า"
        Me.cbo_Receive_Package.Name = "cbo_Receive_Package"
        Me.cbo_Receive_Package.ReadOnly = True
        Me.cbo_Receive_Package.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'cbo_PalletType
        '
        Me.cbo_PalletType.HeaderText = "ประเภทพาเลท"
        Me.cbo_PalletType.Name = "cbo_PalletType"
        Me.cbo_PalletType.Visible = False
        '
        'Col_location
        '
        Me.Col_location.HeaderText = "ตำแหน่ง"
        Me.Col_location.Name = "Col_location"
        Me.Col_location.Visible = False
        '
        'col_Weight
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Weight.DefaultCellStyle = DataGridViewCellStyle2
        Me.col_Weight.HeaderText = "น้ำหนัก"
        Me.col_Weight.Name = "col_Weight"
        Me.col_Weight.ReadOnly = True
        Me.col_Weight.Width = 50
        '
        'col_Net_Weight
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Net_Weight.DefaultCellStyle = DataGridViewCellStyle3
        Me.col_Net_Weight.HeaderText = "Net Weight (Kg)"
        Me.col_Net_Weight.Name = "col_Net_Weight"
        Me.col_Net_Weight.Width = 120
        '
        'col_Volume
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Volume.DefaultCellStyle = DataGridViewCellStyle4
        Me.col_Volume.HeaderText = "ปริมาตร"
        Me.col_Volume.Name = "col_Volume"
        Me.col_Volume.ReadOnly = True
        Me.col_Volume.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_Volume.Width = 50
        '
        'col_ItemStatus
        '
        Me.col_ItemStatus.HeaderText = "สถานะสินค้า"
        Me.col_ItemStatus.Name = "col_ItemStatus"
        Me.col_ItemStatus.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_ItemStatus.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'btn_ItemStatus
        '
        Me.btn_ItemStatus.HeaderText = "..."
        Me.btn_ItemStatus.Name = "btn_ItemStatus"
        Me.btn_ItemStatus.Width = 25
        '
        'col_Pallet_No
        '
        Me.col_Pallet_No.HeaderText = "รหัสพาเลท "
        Me.col_Pallet_No.Name = "col_Pallet_No"
        Me.col_Pallet_No.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_Pallet_No.Width = 80
        '
        'col_Pallet_Qty
        '
        Me.col_Pallet_Qty.HeaderText = "จำนวนพาเลท"
        Me.col_Pallet_Qty.Name = "col_Pallet_Qty"
        Me.col_Pallet_Qty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_Plot
        '
        Me.col_Plot.HeaderText = "Lot ผลิต"
        Me.col_Plot.Name = "col_Plot"
        Me.col_Plot.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Col_Mfg_Date
        '
        Me.Col_Mfg_Date.HeaderText = "วันผลิต"
        Me.Col_Mfg_Date.Name = "Col_Mfg_Date"
        Me.Col_Mfg_Date.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'chk_Mfg_Date
        '
        Me.chk_Mfg_Date.HeaderText = ""
        Me.chk_Mfg_Date.Name = "chk_Mfg_Date"
        Me.chk_Mfg_Date.TrueValue = "true"
        Me.chk_Mfg_Date.Width = 20
        '
        'chkExp_date
        '
        Me.chkExp_date.HeaderText = ""
        Me.chkExp_date.Name = "chkExp_date"
        Me.chkExp_date.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.chkExp_date.Visible = False
        Me.chkExp_date.Width = 20
        '
        'col_Exp_Date
        '
        Me.col_Exp_Date.HeaderText = "วันหมดอายุ"
        Me.col_Exp_Date.Name = "col_Exp_Date"
        Me.col_Exp_Date.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'col_ItemDefinition
        '
        Me.col_ItemDefinition.HeaderText = "ประเภทการรับ"
        Me.col_ItemDefinition.Name = "col_ItemDefinition"
        Me.col_ItemDefinition.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.col_ItemDefinition.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col_ItemDefinition.Width = 120
        '
        'btn_ItemDefinition
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.NullValue = "..."
        Me.btn_ItemDefinition.DefaultCellStyle = DataGridViewCellStyle5
        Me.btn_ItemDefinition.HeaderText = ""
        Me.btn_ItemDefinition.Name = "btn_ItemDefinition"
        Me.btn_ItemDefinition.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.btn_ItemDefinition.Visible = False
        Me.btn_ItemDefinition.Width = 25
        '
        'col_Reference
        '
        Me.col_Reference.HeaderText = "Reference"
        Me.col_Reference.Name = "col_Reference"
        Me.col_Reference.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'col_Reference2
        '
        Me.col_Reference2.HeaderText = "Reference 2"
        Me.col_Reference2.Name = "col_Reference2"
        '
        'col_Coment
        '
        Me.col_Coment.HeaderText = "หมายเหตุ"
        Me.col_Coment.Name = "col_Coment"
        '
        'col_Serial_No
        '
        Me.col_Serial_No.HeaderText = "Serail No"
        Me.col_Serial_No.Name = "col_Serial_No"
        '
        'gbListRecive
        '
        Me.gbListRecive.Controls.Add(Me.Panel2)
        Me.gbListRecive.Controls.Add(Me.grdOrderItem)
        Me.gbListRecive.Controls.Add(Me.lblRef_No5)
        Me.gbListRecive.Location = New System.Drawing.Point(7, 153)
        Me.gbListRecive.Name = "gbListRecive"
        Me.gbListRecive.Size = New System.Drawing.Size(937, 427)
        Me.gbListRecive.TabIndex = 25
        Me.gbListRecive.TabStop = False
        Me.gbListRecive.Text = "รายการสินค้าที่รับ"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel2.Controls.Add(Me.btnDelete)
        Me.Panel2.Controls.Add(Me.btnCopy)
        Me.Panel2.Location = New System.Drawing.Point(8, 381)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(912, 40)
        Me.Panel2.TabIndex = 89
        '
        'btnDelete
        '
        Me.btnDelete.Image = CType(resources.GetObject("btnDelete.Image"), System.Drawing.Image)
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.Location = New System.Drawing.Point(3, 2)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(107, 38)
        Me.btnDelete.TabIndex = 0
        Me.btnDelete.Text = "       ลบรายการ"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnCopy
        '
        Me.btnCopy.Image = CType(resources.GetObject("btnCopy.Image"), System.Drawing.Image)
        Me.btnCopy.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCopy.Location = New System.Drawing.Point(116, 2)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(107, 38)
        Me.btnCopy.TabIndex = 1
        Me.btnCopy.Text = "    คัดลอก"
        Me.btnCopy.UseVisualStyleBackColor = True
        Me.btnCopy.Visible = False
        '
        'Button3
        '
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(476, 586)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(123, 38)
        Me.Button3.TabIndex = 53
        Me.Button3.Text = "ใบส่งตรวจสินค้า "
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button3.Visible = False
        '
        'btnClear
        '
        Me.btnClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnClear.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClear.Location = New System.Drawing.Point(707, 586)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(107, 38)
        Me.btnClear.TabIndex = 27
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = True
        Me.btnClear.Visible = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(820, 586)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(107, 38)
        Me.Button1.TabIndex = 28
        Me.Button1.Text = "ออก"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(18, 586)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 38)
        Me.btnSave.TabIndex = 26
        Me.btnSave.Text = "       บันทึกข้อมูล"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(19, 111)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 13)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "ผู้รับ"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtConsignee_id
        '
        Me.txtConsignee_id.Location = New System.Drawing.Point(113, 108)
        Me.txtConsignee_id.Name = "txtConsignee_id"
        Me.txtConsignee_id.Size = New System.Drawing.Size(81, 20)
        Me.txtConsignee_id.TabIndex = 3
        '
        'txtConsignee_name
        '
        Me.txtConsignee_name.Location = New System.Drawing.Point(226, 108)
        Me.txtConsignee_name.Name = "txtConsignee_name"
        Me.txtConsignee_name.Size = New System.Drawing.Size(243, 20)
        Me.txtConsignee_name.TabIndex = 5
        '
        'btnConsignee
        '
        Me.btnConsignee.Location = New System.Drawing.Point(196, 107)
        Me.btnConsignee.Name = "btnConsignee"
        Me.btnConsignee.Size = New System.Drawing.Size(24, 23)
        Me.btnConsignee.TabIndex = 4
        Me.btnConsignee.Text = "..."
        Me.btnConsignee.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(685, 33)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "เอกสารอ้างอิง5"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frmPackingToOrder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(948, 642)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.lblOrder_No)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.txtRef_No5)
        Me.Controls.Add(Me.gbListRecive)
        Me.Controls.Add(Me.cboContact_Name)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btnConsignee)
        Me.Controls.Add(Me.btnSeachCustomer)
        Me.Controls.Add(Me.txtConsignee_name)
        Me.Controls.Add(Me.txtConsignee_id)
        Me.Controls.Add(Me.txtCustomer_Name)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtCustomer_Id)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dtpOrder_Date)
        Me.Controls.Add(Me.btnTestSave)
        Me.Controls.Add(Me.lblOrder_Index)
        Me.Controls.Add(Me.cboDocumentType)
        Me.Controls.Add(Me.txtComment)
        Me.Controls.Add(Me.txtTime)
        Me.Controls.Add(Me.txtRef_No4)
        Me.Controls.Add(Me.txtRef_No2)
        Me.Controls.Add(Me.txtRef_No1)
        Me.Controls.Add(Me.txtRef_No3)
        Me.Controls.Add(Me.txtLot_No)
        Me.Controls.Add(Me.txtOrder_No)
        Me.Controls.Add(Me.lblDocumentType_Index)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblTime)
        Me.Controls.Add(Me.lblRef_No4)
        Me.Controls.Add(Me.lblRef_No2)
        Me.Controls.Add(Me.lblRef_No3)
        Me.Controls.Add(Me.lblLot_No)
        Me.Controls.Add(Me.lblOrder_Date)
        Me.Controls.Add(Me.lblRef_No1)
        Me.Name = "frmPackingToOrder"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ใบรับสินค้า"
        CType(Me.grdOrderItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbListRecive.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
