Partial Class frmTracking
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTracking))
        Me.gbConditionSearch = New System.Windows.Forms.GroupBox
        Me.txtDocType = New System.Windows.Forms.TextBox
        Me.lblDocumentNo = New System.Windows.Forms.Label
        Me.cboDocType = New System.Windows.Forms.ComboBox
        Me.btnSku_Popup = New System.Windows.Forms.Button
        Me.txtSku_Name = New System.Windows.Forms.TextBox
        Me.dtpToOrderDate_M = New System.Windows.Forms.DateTimePicker
        Me.txtSKU_ID = New System.Windows.Forms.TextBox
        Me.chkMfgDate = New System.Windows.Forms.CheckBox
        Me.chkSku = New System.Windows.Forms.CheckBox
        Me.chkExpDate = New System.Windows.Forms.CheckBox
        Me.dtpFromOrderDate_M = New System.Windows.Forms.DateTimePicker
        Me.lblTo1 = New System.Windows.Forms.Label
        Me.chkCustomer = New System.Windows.Forms.CheckBox
        Me.lblTo2 = New System.Windows.Forms.Label
        Me.lblTo3 = New System.Windows.Forms.Label
        Me.btnSearch = New System.Windows.Forms.Button
        Me.dtpFromDate_M = New System.Windows.Forms.DateTimePicker
        Me.btnSeachCustomer = New System.Windows.Forms.Button
        Me.txtReference = New System.Windows.Forms.TextBox
        Me.dtpFromDate_Ex = New System.Windows.Forms.DateTimePicker
        Me.dtpToDate_M = New System.Windows.Forms.DateTimePicker
        Me.cboOther1 = New System.Windows.Forms.ComboBox
        Me.dtpToDate_Ex = New System.Windows.Forms.DateTimePicker
        Me.chkOrderDate = New System.Windows.Forms.CheckBox
        Me.txtOther1 = New System.Windows.Forms.TextBox
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox
        Me.txtCustomerID = New System.Windows.Forms.TextBox
        Me.chkOther1 = New System.Windows.Forms.CheckBox
        Me.cboReference = New System.Windows.Forms.ComboBox
        Me.lblItemStatus = New System.Windows.Forms.Label
        Me.lblProductType = New System.Windows.Forms.Label
        Me.cbProductType = New System.Windows.Forms.ComboBox
        Me.chkReference = New System.Windows.Forms.CheckBox
        Me.cboItemStatus = New System.Windows.Forms.ComboBox
        Me.gbItemOut = New System.Windows.Forms.GroupBox
        Me.PanelOrderItemButton = New System.Windows.Forms.Panel
        Me.lblSumPriceOut = New System.Windows.Forms.Label
        Me.txtRate = New System.Windows.Forms.TextBox
        Me.lblSumTotalQtyOut = New System.Windows.Forms.Label
        Me.txtSumVolume = New System.Windows.Forms.TextBox
        Me.lblSumItemQtyOut = New System.Windows.Forms.Label
        Me.txtSumNet_Wt = New System.Windows.Forms.TextBox
        Me.lblSumNetWtOut = New System.Windows.Forms.Label
        Me.txtSumQty = New System.Windows.Forms.TextBox
        Me.lblSumVolumeOut = New System.Windows.Forms.Label
        Me.txtPackage = New System.Windows.Forms.TextBox
        Me.lblTotalOut = New System.Windows.Forms.Label
        Me.grdWithdrawItemLocation = New System.Windows.Forms.DataGridView
        Me.OutOrder_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.outOrderItem_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutWithdrawItemLocation_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SO_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutWithdraw_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutWithdraw_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutTag_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutLocation_Alias = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutSKU_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutSku_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutSKU_Description = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutQty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutWithdraw_Package = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutTotalQty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutSKU_Package = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutWeight = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutVolume = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutPallet_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutPlot = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutItemStatus = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutWithdrawItemLocation_Add_By = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutMfg_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OutExp_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Price_Out = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.QtyItemOut = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gbItemIn = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblSumPriceIn = New System.Windows.Forms.Label
        Me.txtOrderRate = New System.Windows.Forms.TextBox
        Me.lblSumTotalQtyIn = New System.Windows.Forms.Label
        Me.txtOrderSumVolume = New System.Windows.Forms.TextBox
        Me.lblSumItemQtyIn = New System.Windows.Forms.Label
        Me.txtOrderSumNet_Wt = New System.Windows.Forms.TextBox
        Me.lblSumNetWtIn = New System.Windows.Forms.Label
        Me.txtOrderSumQty = New System.Windows.Forms.TextBox
        Me.lblSumVolumeIn = New System.Windows.Forms.Label
        Me.txtOrderPackage = New System.Windows.Forms.TextBox
        Me.lblTotalIn = New System.Windows.Forms.Label
        Me.grdOrderItem = New System.Windows.Forms.DataGridView
        Me.OrderItem_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Order_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_PO = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Order_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Orderdate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Sku_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Sku_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SKU_Description = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Product_Name_th = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PackageRecieve = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Total_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PackageSku = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Weight = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Volume = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Plan_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColPallNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PalletType_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Pallet_Quantity = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PLot = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ItemStatus_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Serial_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OrderItem_Add_By = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColMfg = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColExp = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Qty_Item = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OrderItem_Price = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Weight_Net = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmdExport = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.picSKU = New System.Windows.Forms.PictureBox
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
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gbConditionSearch.SuspendLayout()
        Me.gbItemOut.SuspendLayout()
        Me.PanelOrderItemButton.SuspendLayout()
        CType(Me.grdWithdrawItemLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbItemIn.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.grdOrderItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSKU, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'gbConditionSearch
        Me.gbConditionSearch.Controls.Add(Me.txtDocType)
        Me.gbConditionSearch.Controls.Add(Me.lblDocumentNo)
        Me.gbConditionSearch.Controls.Add(Me.cboDocType)
        Me.gbConditionSearch.Controls.Add(Me.btnSku_Popup)
        Me.gbConditionSearch.Controls.Add(Me.txtSku_Name)
        Me.gbConditionSearch.Controls.Add(Me.dtpToOrderDate_M)
        Me.gbConditionSearch.Controls.Add(Me.txtSKU_ID)
        Me.gbConditionSearch.Controls.Add(Me.chkMfgDate)
        Me.gbConditionSearch.Controls.Add(Me.chkSku)
        Me.gbConditionSearch.Controls.Add(Me.chkExpDate)
        Me.gbConditionSearch.Controls.Add(Me.dtpFromOrderDate_M)
        Me.gbConditionSearch.Controls.Add(Me.lblTo1)
        Me.gbConditionSearch.Controls.Add(Me.chkCustomer)
        Me.gbConditionSearch.Controls.Add(Me.lblTo2)
        Me.gbConditionSearch.Controls.Add(Me.lblTo3)
        Me.gbConditionSearch.Controls.Add(Me.btnSearch)
        Me.gbConditionSearch.Controls.Add(Me.dtpFromDate_M)
        Me.gbConditionSearch.Controls.Add(Me.btnSeachCustomer)
        Me.gbConditionSearch.Controls.Add(Me.txtReference)
        Me.gbConditionSearch.Controls.Add(Me.dtpFromDate_Ex)
        Me.gbConditionSearch.Controls.Add(Me.dtpToDate_M)
        Me.gbConditionSearch.Controls.Add(Me.cboOther1)
        Me.gbConditionSearch.Controls.Add(Me.dtpToDate_Ex)
        Me.gbConditionSearch.Controls.Add(Me.chkOrderDate)
        Me.gbConditionSearch.Controls.Add(Me.txtOther1)
        Me.gbConditionSearch.Controls.Add(Me.txtCustomer_Name)
        Me.gbConditionSearch.Controls.Add(Me.txtCustomerID)
        Me.gbConditionSearch.Controls.Add(Me.chkOther1)
        Me.gbConditionSearch.Controls.Add(Me.cboReference)
        Me.gbConditionSearch.Controls.Add(Me.lblItemStatus)
        Me.gbConditionSearch.Controls.Add(Me.lblProductType)
        Me.gbConditionSearch.Controls.Add(Me.cbProductType)
        Me.gbConditionSearch.Controls.Add(Me.chkReference)
        Me.gbConditionSearch.Controls.Add(Me.cboItemStatus)
        Me.gbConditionSearch.Location = New System.Drawing.Point(8, 5)
        Me.gbConditionSearch.Name = "gbConditionSearch"
        Me.gbConditionSearch.Size = New System.Drawing.Size(800, 160)
        Me.gbConditionSearch.TabIndex = 0
        Me.gbConditionSearch.TabStop = False
        Me.gbConditionSearch.Text = "เงื่อนไขการค้นหา"
        'txtDocType
        Me.txtDocType.Location = New System.Drawing.Point(222, 63)
        Me.txtDocType.Name = "txtDocType"
        Me.txtDocType.Size = New System.Drawing.Size(168, 20)
        Me.txtDocType.TabIndex = 10
        'lblDocumentNo
        Me.lblDocumentNo.Location = New System.Drawing.Point(17, 62)
        Me.lblDocumentNo.Name = "lblDocumentNo"
        Me.lblDocumentNo.Size = New System.Drawing.Size(69, 21)
        Me.lblDocumentNo.TabIndex = 8
        Me.lblDocumentNo.Text = "เลขที่เอกสาร"
        Me.lblDocumentNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'cboDocType
        Me.cboDocType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocType.FormattingEnabled = True
        Me.cboDocType.Items.AddRange(New Object() {"ใบรับสินค้า", "ใบเบิกสินค้า"})
        Me.cboDocType.Location = New System.Drawing.Point(91, 62)
        Me.cboDocType.Name = "cboDocType"
        Me.cboDocType.Size = New System.Drawing.Size(125, 21)
        Me.cboDocType.TabIndex = 9
        'btnSku_Popup
        Me.btnSku_Popup.Location = New System.Drawing.Point(192, 38)
        Me.btnSku_Popup.Name = "btnSku_Popup"
        Me.btnSku_Popup.Size = New System.Drawing.Size(24, 23)
        Me.btnSku_Popup.TabIndex = 6
        Me.btnSku_Popup.Text = "..."
        Me.btnSku_Popup.UseVisualStyleBackColor = True
        'txtSku_Name
        Me.txtSku_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSku_Name.Location = New System.Drawing.Point(222, 40)
        Me.txtSku_Name.MaxLength = 100
        Me.txtSku_Name.Name = "txtSku_Name"
        Me.txtSku_Name.ReadOnly = True
        Me.txtSku_Name.Size = New System.Drawing.Size(168, 20)
        Me.txtSku_Name.TabIndex = 7
        'dtpToOrderDate_M
        Me.dtpToOrderDate_M.CustomFormat = "dd/MM/yyyy"
        Me.dtpToOrderDate_M.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpToOrderDate_M.Location = New System.Drawing.Point(259, 87)
        Me.dtpToOrderDate_M.Name = "dtpToOrderDate_M"
        Me.dtpToOrderDate_M.Size = New System.Drawing.Size(131, 20)
        Me.dtpToOrderDate_M.TabIndex = 14
        'txtSKU_ID
        Me.txtSKU_ID.Location = New System.Drawing.Point(91, 38)
        Me.txtSKU_ID.MaxLength = 50
        Me.txtSKU_ID.Name = "txtSKU_ID"
        Me.txtSKU_ID.Size = New System.Drawing.Size(99, 20)
        Me.txtSKU_ID.TabIndex = 5
        'chkMfgDate
        Me.chkMfgDate.AutoSize = True
        Me.chkMfgDate.Location = New System.Drawing.Point(408, 66)
        Me.chkMfgDate.Name = "chkMfgDate"
        Me.chkMfgDate.Size = New System.Drawing.Size(67, 17)
        Me.chkMfgDate.TabIndex = 25
        Me.chkMfgDate.Text = "วันที่ผลิต"
        Me.chkMfgDate.UseVisualStyleBackColor = True
        'chkSku
        Me.chkSku.AutoSize = True
        Me.chkSku.Location = New System.Drawing.Point(14, 41)
        Me.chkSku.Name = "chkSku"
        Me.chkSku.Size = New System.Drawing.Size(48, 17)
        Me.chkSku.TabIndex = 4
        Me.chkSku.Text = "SKU"
        Me.chkSku.UseVisualStyleBackColor = True
        'chkExpDate
        Me.chkExpDate.AutoSize = True
        Me.chkExpDate.Location = New System.Drawing.Point(408, 91)
        Me.chkExpDate.Name = "chkExpDate"
        Me.chkExpDate.Size = New System.Drawing.Size(79, 17)
        Me.chkExpDate.TabIndex = 29
        Me.chkExpDate.Text = "วันหมดอายุ"
        Me.chkExpDate.UseVisualStyleBackColor = True
        'dtpFromOrderDate_M
        Me.dtpFromOrderDate_M.CustomFormat = "dd/MM/yyyy"
        Me.dtpFromOrderDate_M.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFromOrderDate_M.Location = New System.Drawing.Point(91, 87)
        Me.dtpFromOrderDate_M.Name = "dtpFromOrderDate_M"
        Me.dtpFromOrderDate_M.Size = New System.Drawing.Size(125, 20)
        Me.dtpFromOrderDate_M.TabIndex = 12
        'lblTo1
        Me.lblTo1.Location = New System.Drawing.Point(624, 70)
        Me.lblTo1.Name = "lblTo1"
        Me.lblTo1.Size = New System.Drawing.Size(31, 13)
        Me.lblTo1.TabIndex = 27
        Me.lblTo1.Text = "ถึง"
        Me.lblTo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'chkCustomer
        Me.chkCustomer.AutoSize = True
        Me.chkCustomer.Location = New System.Drawing.Point(14, 17)
        Me.chkCustomer.Name = "chkCustomer"
        Me.chkCustomer.Size = New System.Drawing.Size(51, 17)
        Me.chkCustomer.TabIndex = 0
        Me.chkCustomer.Text = "ลูกค้า"
        Me.chkCustomer.UseVisualStyleBackColor = True
        'lblTo2
        Me.lblTo2.Location = New System.Drawing.Point(624, 95)
        Me.lblTo2.Name = "lblTo2"
        Me.lblTo2.Size = New System.Drawing.Size(31, 13)
        Me.lblTo2.TabIndex = 31
        Me.lblTo2.Text = "ถึง"
        Me.lblTo2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblTo3
        Me.lblTo3.Location = New System.Drawing.Point(222, 90)
        Me.lblTo3.Name = "lblTo3"
        Me.lblTo3.Size = New System.Drawing.Size(31, 13)
        Me.lblTo3.TabIndex = 13
        Me.lblTo3.Text = "ถึง"
        Me.lblTo3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'btnSearch
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSearch.Location = New System.Drawing.Point(679, 113)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(107, 38)
        Me.btnSearch.TabIndex = 33
        Me.btnSearch.Text = "   ค้นหา"
        Me.btnSearch.UseVisualStyleBackColor = True
        'dtpFromDate_M
        Me.dtpFromDate_M.CustomFormat = "dd/MM/yyyy"
        Me.dtpFromDate_M.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFromDate_M.Location = New System.Drawing.Point(493, 63)
        Me.dtpFromDate_M.Name = "dtpFromDate_M"
        Me.dtpFromDate_M.Size = New System.Drawing.Size(125, 20)
        Me.dtpFromDate_M.TabIndex = 26
        'btnSeachCustomer
        Me.btnSeachCustomer.Location = New System.Drawing.Point(192, 14)
        Me.btnSeachCustomer.Name = "btnSeachCustomer"
        Me.btnSeachCustomer.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachCustomer.TabIndex = 2
        Me.btnSeachCustomer.Text = "..."
        Me.btnSeachCustomer.UseVisualStyleBackColor = True
        'txtReference
        Me.txtReference.Location = New System.Drawing.Point(222, 110)
        Me.txtReference.Name = "txtReference"
        Me.txtReference.Size = New System.Drawing.Size(168, 20)
        Me.txtReference.TabIndex = 17
        'dtpFromDate_Ex
        Me.dtpFromDate_Ex.CustomFormat = "dd/MM/yyyy"
        Me.dtpFromDate_Ex.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFromDate_Ex.Location = New System.Drawing.Point(493, 88)
        Me.dtpFromDate_Ex.Name = "dtpFromDate_Ex"
        Me.dtpFromDate_Ex.Size = New System.Drawing.Size(125, 20)
        Me.dtpFromDate_Ex.TabIndex = 30
        'dtpToDate_M
        Me.dtpToDate_M.CustomFormat = "dd/MM/yyyy"
        Me.dtpToDate_M.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpToDate_M.Location = New System.Drawing.Point(661, 63)
        Me.dtpToDate_M.Name = "dtpToDate_M"
        Me.dtpToDate_M.Size = New System.Drawing.Size(125, 20)
        Me.dtpToDate_M.TabIndex = 28
        'cboOther1
        Me.cboOther1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOther1.FormattingEnabled = True
        Me.cboOther1.Items.AddRange(New Object() {"Lot / Batch", "รหัส SKU", "ตำแหน่ง", "เลขที่พาเลท"})
        Me.cboOther1.Location = New System.Drawing.Point(91, 134)
        Me.cboOther1.Name = "cboOther1"
        Me.cboOther1.Size = New System.Drawing.Size(125, 21)
        Me.cboOther1.TabIndex = 19
        'dtpToDate_Ex
        Me.dtpToDate_Ex.CustomFormat = "dd/MM/yyyy"
        Me.dtpToDate_Ex.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpToDate_Ex.Location = New System.Drawing.Point(661, 88)
        Me.dtpToDate_Ex.Name = "dtpToDate_Ex"
        Me.dtpToDate_Ex.Size = New System.Drawing.Size(125, 20)
        Me.dtpToDate_Ex.TabIndex = 32
        'chkOrderDate
        Me.chkOrderDate.AutoSize = True
        Me.chkOrderDate.Location = New System.Drawing.Point(14, 90)
        Me.chkOrderDate.Name = "chkOrderDate"
        Me.chkOrderDate.Size = New System.Drawing.Size(82, 17)
        Me.chkOrderDate.TabIndex = 11
        Me.chkOrderDate.Text = "วันที่เอกสาร"
        Me.chkOrderDate.UseVisualStyleBackColor = True
        'txtOther1
        Me.txtOther1.Location = New System.Drawing.Point(222, 134)
        Me.txtOther1.Name = "txtOther1"
        Me.txtOther1.Size = New System.Drawing.Size(168, 20)
        Me.txtOther1.TabIndex = 20
        'txtCustomer_Name
        Me.txtCustomer_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomer_Name.Location = New System.Drawing.Point(222, 15)
        Me.txtCustomer_Name.Name = "txtCustomer_Name"
        Me.txtCustomer_Name.ReadOnly = True
        Me.txtCustomer_Name.Size = New System.Drawing.Size(168, 20)
        Me.txtCustomer_Name.TabIndex = 3
        'txtCustomerID
        Me.txtCustomerID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomerID.Location = New System.Drawing.Point(91, 15)
        Me.txtCustomerID.Name = "txtCustomerID"
        Me.txtCustomerID.ReadOnly = True
        Me.txtCustomerID.Size = New System.Drawing.Size(99, 20)
        Me.txtCustomerID.TabIndex = 1
        'chkOther1
        Me.chkOther1.AutoSize = True
        Me.chkOther1.Location = New System.Drawing.Point(14, 138)
        Me.chkOther1.Name = "chkOther1"
        Me.chkOther1.Size = New System.Drawing.Size(76, 17)
        Me.chkOther1.TabIndex = 18
        Me.chkOther1.Text = "เงื่อนไขอื่น"
        Me.chkOther1.UseVisualStyleBackColor = True
        'cboReference
        Me.cboReference.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboReference.FormattingEnabled = True
        Me.cboReference.Location = New System.Drawing.Point(91, 110)
        Me.cboReference.Name = "cboReference"
        Me.cboReference.Size = New System.Drawing.Size(125, 21)
        Me.cboReference.TabIndex = 16
        'lblItemStatus
        Me.lblItemStatus.Location = New System.Drawing.Point(402, 42)
        Me.lblItemStatus.Name = "lblItemStatus"
        Me.lblItemStatus.Size = New System.Drawing.Size(73, 13)
        Me.lblItemStatus.TabIndex = 23
        Me.lblItemStatus.Text = "สถานะสินค้า"
        Me.lblItemStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'lblProductType
        Me.lblProductType.Location = New System.Drawing.Point(405, 18)
        Me.lblProductType.Name = "lblProductType"
        Me.lblProductType.Size = New System.Drawing.Size(73, 13)
        Me.lblProductType.TabIndex = 21
        Me.lblProductType.Text = "ประเภทสินค้า"
        Me.lblProductType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'cbProductType
        Me.cbProductType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbProductType.FormattingEnabled = True
        Me.cbProductType.Location = New System.Drawing.Point(493, 15)
        Me.cbProductType.Name = "cbProductType"
        Me.cbProductType.Size = New System.Drawing.Size(162, 21)
        Me.cbProductType.TabIndex = 22
        'chkReference
        Me.chkReference.AutoSize = True
        Me.chkReference.Location = New System.Drawing.Point(14, 113)
        Me.chkReference.Name = "chkReference"
        Me.chkReference.Size = New System.Drawing.Size(77, 17)
        Me.chkReference.TabIndex = 15
        Me.chkReference.Text = "เลขที่อ้างอิง"
        Me.chkReference.UseVisualStyleBackColor = True
        'cboItemStatus
        Me.cboItemStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboItemStatus.FormattingEnabled = True
        Me.cboItemStatus.Location = New System.Drawing.Point(493, 39)
        Me.cboItemStatus.Name = "cboItemStatus"
        Me.cboItemStatus.Size = New System.Drawing.Size(162, 21)
        Me.cboItemStatus.TabIndex = 24
        'gbItemOut
        Me.gbItemOut.Controls.Add(Me.PanelOrderItemButton)
        Me.gbItemOut.Controls.Add(Me.grdWithdrawItemLocation)
        Me.gbItemOut.Location = New System.Drawing.Point(11, 408)
        Me.gbItemOut.Name = "gbItemOut"
        Me.gbItemOut.Size = New System.Drawing.Size(994, 236)
        Me.gbItemOut.TabIndex = 2
        Me.gbItemOut.TabStop = False
        Me.gbItemOut.Text = "รายการสินค้าออก"
        'PanelOrderItemButton
        Me.PanelOrderItemButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.PanelOrderItemButton.Controls.Add(Me.lblSumPriceOut)
        Me.PanelOrderItemButton.Controls.Add(Me.txtRate)
        Me.PanelOrderItemButton.Controls.Add(Me.lblSumTotalQtyOut)
        Me.PanelOrderItemButton.Controls.Add(Me.txtSumVolume)
        Me.PanelOrderItemButton.Controls.Add(Me.lblSumItemQtyOut)
        Me.PanelOrderItemButton.Controls.Add(Me.txtSumNet_Wt)
        Me.PanelOrderItemButton.Controls.Add(Me.lblSumNetWtOut)
        Me.PanelOrderItemButton.Controls.Add(Me.txtSumQty)
        Me.PanelOrderItemButton.Controls.Add(Me.lblSumVolumeOut)
        Me.PanelOrderItemButton.Controls.Add(Me.txtPackage)
        Me.PanelOrderItemButton.Controls.Add(Me.lblTotalOut)
        Me.PanelOrderItemButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelOrderItemButton.Location = New System.Drawing.Point(3, 189)
        Me.PanelOrderItemButton.Name = "PanelOrderItemButton"
        Me.PanelOrderItemButton.Size = New System.Drawing.Size(988, 44)
        Me.PanelOrderItemButton.TabIndex = 1
        'lblSumPriceOut
        Me.lblSumPriceOut.AutoSize = True
        Me.lblSumPriceOut.Location = New System.Drawing.Point(832, 6)
        Me.lblSumPriceOut.Name = "lblSumPriceOut"
        Me.lblSumPriceOut.Size = New System.Drawing.Size(30, 13)
        Me.lblSumPriceOut.TabIndex = 10
        Me.lblSumPriceOut.Text = "ราคา"
        'txtRate
        Me.txtRate.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtRate.Location = New System.Drawing.Point(828, 20)
        Me.txtRate.Name = "txtRate"
        Me.txtRate.ReadOnly = True
        Me.txtRate.Size = New System.Drawing.Size(83, 20)
        Me.txtRate.TabIndex = 9
        Me.txtRate.Text = "0.00"
        Me.txtRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblSumTotalQtyOut
        Me.lblSumTotalQtyOut.AutoSize = True
        Me.lblSumTotalQtyOut.Location = New System.Drawing.Point(465, 7)
        Me.lblSumTotalQtyOut.Name = "lblSumTotalQtyOut"
        Me.lblSumTotalQtyOut.Size = New System.Drawing.Size(86, 13)
        Me.lblSumTotalQtyOut.TabIndex = 2
        Me.lblSumTotalQtyOut.Text = "หีบห่อ (Package)"
        'txtSumVolume
        Me.txtSumVolume.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtSumVolume.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSumVolume.Location = New System.Drawing.Point(739, 20)
        Me.txtSumVolume.Name = "txtSumVolume"
        Me.txtSumVolume.ReadOnly = True
        Me.txtSumVolume.Size = New System.Drawing.Size(83, 20)
        Me.txtSumVolume.TabIndex = 7
        Me.txtSumVolume.Text = "0.0000"
        Me.txtSumVolume.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblSumItemQtyOut
        Me.lblSumItemQtyOut.AutoSize = True
        Me.lblSumItemQtyOut.Location = New System.Drawing.Point(559, 7)
        Me.lblSumItemQtyOut.Name = "lblSumItemQtyOut"
        Me.lblSumItemQtyOut.Size = New System.Drawing.Size(86, 13)
        Me.lblSumItemQtyOut.TabIndex = 4
        Me.lblSumItemQtyOut.Text = "จำนวนชิ้น (QTY)"
        'txtSumNet_Wt
        Me.txtSumNet_Wt.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtSumNet_Wt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSumNet_Wt.Location = New System.Drawing.Point(650, 21)
        Me.txtSumNet_Wt.Name = "txtSumNet_Wt"
        Me.txtSumNet_Wt.ReadOnly = True
        Me.txtSumNet_Wt.Size = New System.Drawing.Size(83, 20)
        Me.txtSumNet_Wt.TabIndex = 5
        Me.txtSumNet_Wt.Text = "0.0000"
        Me.txtSumNet_Wt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblSumNetWtOut
        Me.lblSumNetWtOut.AutoSize = True
        Me.lblSumNetWtOut.Location = New System.Drawing.Point(656, 7)
        Me.lblSumNetWtOut.Name = "lblSumNetWtOut"
        Me.lblSumNetWtOut.Size = New System.Drawing.Size(66, 13)
        Me.lblSumNetWtOut.TabIndex = 6
        Me.lblSumNetWtOut.Text = "Net.Wt. (Kg)"
        'txtSumQty
        Me.txtSumQty.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtSumQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSumQty.Location = New System.Drawing.Point(468, 21)
        Me.txtSumQty.Name = "txtSumQty"
        Me.txtSumQty.ReadOnly = True
        Me.txtSumQty.Size = New System.Drawing.Size(83, 20)
        Me.txtSumQty.TabIndex = 1
        Me.txtSumQty.Text = "0"
        Me.txtSumQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblSumVolumeOut
        Me.lblSumVolumeOut.AutoSize = True
        Me.lblSumVolumeOut.Location = New System.Drawing.Point(743, 6)
        Me.lblSumVolumeOut.Name = "lblSumVolumeOut"
        Me.lblSumVolumeOut.Size = New System.Drawing.Size(69, 13)
        Me.lblSumVolumeOut.TabIndex = 8
        Me.lblSumVolumeOut.Text = "ปริมาตร (M3)"
        'txtPackage
        Me.txtPackage.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtPackage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtPackage.Location = New System.Drawing.Point(559, 21)
        Me.txtPackage.Name = "txtPackage"
        Me.txtPackage.ReadOnly = True
        Me.txtPackage.Size = New System.Drawing.Size(83, 20)
        Me.txtPackage.TabIndex = 3
        Me.txtPackage.Text = "0.00"
        Me.txtPackage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblTotalOut
        Me.lblTotalOut.AutoSize = True
        Me.lblTotalOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTotalOut.Location = New System.Drawing.Point(430, 21)
        Me.lblTotalOut.Name = "lblTotalOut"
        Me.lblTotalOut.Size = New System.Drawing.Size(30, 16)
        Me.lblTotalOut.TabIndex = 0
        Me.lblTotalOut.Text = "รวม"
        'grdWithdrawItemLocation
        Me.grdWithdrawItemLocation.AllowUserToAddRows = False
        Me.grdWithdrawItemLocation.AllowUserToDeleteRows = False
        Me.grdWithdrawItemLocation.BackgroundColor = System.Drawing.Color.White
        Me.grdWithdrawItemLocation.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdWithdrawItemLocation.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.OutOrder_Index, Me.outOrderItem_Index, Me.OutWithdrawItemLocation_Index, Me.SO_No, Me.OutWithdraw_No, Me.OutWithdraw_Date, Me.OutTag_No, Me.OutLocation_Alias, Me.OutSKU_Id, Me.OutSku_Index, Me.OutSKU_Description, Me.OutQty, Me.OutWithdraw_Package, Me.OutTotalQty, Me.OutSKU_Package, Me.OutWeight, Me.OutVolume, Me.OutPallet_No, Me.OutPlot, Me.OutItemStatus, Me.OutWithdrawItemLocation_Add_By, Me.OutMfg_Date, Me.OutExp_Date, Me.Price_Out, Me.QtyItemOut})
        Me.grdWithdrawItemLocation.Location = New System.Drawing.Point(6, 19)
        Me.grdWithdrawItemLocation.Name = "grdWithdrawItemLocation"
        Me.grdWithdrawItemLocation.RowHeadersVisible = False
        Me.grdWithdrawItemLocation.Size = New System.Drawing.Size(982, 167)
        Me.grdWithdrawItemLocation.TabIndex = 0
        'OutOrder_Index
        Me.OutOrder_Index.DataPropertyName = "Order_Index"
        Me.OutOrder_Index.HeaderText = "Order_Index"
        Me.OutOrder_Index.Name = "OutOrder_Index"
        Me.OutOrder_Index.Visible = False
        'outOrderItem_Index
        Me.outOrderItem_Index.HeaderText = "OrderItem_Index"
        Me.outOrderItem_Index.Name = "outOrderItem_Index"
        Me.outOrderItem_Index.Visible = False
        'OutWithdrawItemLocation_Index
        Me.OutWithdrawItemLocation_Index.DataPropertyName = "WithdrawItemLocation_Index"
        Me.OutWithdrawItemLocation_Index.HeaderText = "WithdrawItemLocation_Index"
        Me.OutWithdrawItemLocation_Index.Name = "OutWithdrawItemLocation_Index"
        Me.OutWithdrawItemLocation_Index.ReadOnly = True
        Me.OutWithdrawItemLocation_Index.Visible = False
        'SO_No
        Me.SO_No.DataPropertyName = "SO_No"
        Me.SO_No.HeaderText = "เลขที่ใบสั่งขาย"
        Me.SO_No.Name = "SO_No"
        Me.SO_No.ReadOnly = True
        'OutWithdraw_No
        Me.OutWithdraw_No.DataPropertyName = "Withdraw_No"
        Me.OutWithdraw_No.HeaderText = "เลขที่ใบเบิก"
        Me.OutWithdraw_No.Name = "OutWithdraw_No"
        Me.OutWithdraw_No.ReadOnly = True
        'OutWithdraw_Date
        Me.OutWithdraw_Date.DataPropertyName = "Withdraw_Date"
        Me.OutWithdraw_Date.HeaderText = "วันที่ใบเบิก"
        Me.OutWithdraw_Date.Name = "OutWithdraw_Date"
        Me.OutWithdraw_Date.ReadOnly = True
        'OutTag_No
        Me.OutTag_No.DataPropertyName = "Tag_No"
        Me.OutTag_No.FillWeight = 120.0!
        Me.OutTag_No.HeaderText = "เลขที่ TAG"
        Me.OutTag_No.Name = "OutTag_No"
        Me.OutTag_No.ReadOnly = True
        Me.OutTag_No.Visible = False
        Me.OutTag_No.Width = 120
        'OutLocation_Alias
        Me.OutLocation_Alias.DataPropertyName = "Location_Alias"
        Me.OutLocation_Alias.HeaderText = "ตำแหน่ง"
        Me.OutLocation_Alias.Name = "OutLocation_Alias"
        Me.OutLocation_Alias.ReadOnly = True
        Me.OutLocation_Alias.Visible = False
        'OutSKU_Id
        Me.OutSKU_Id.DataPropertyName = "SKU_Id"
        Me.OutSKU_Id.HeaderText = "รหัส SKU"
        Me.OutSKU_Id.Name = "OutSKU_Id"
        Me.OutSKU_Id.ReadOnly = True
        'OutSku_Index
        Me.OutSku_Index.HeaderText = "Sku_Index"
        Me.OutSku_Index.Name = "OutSku_Index"
        Me.OutSku_Index.Visible = False
        'OutSKU_Description
        Me.OutSKU_Description.DataPropertyName = "SKU_Description"
        Me.OutSKU_Description.FillWeight = 150.0!
        Me.OutSKU_Description.HeaderText = "ชื่อรายการ"
        Me.OutSKU_Description.Name = "OutSKU_Description"
        Me.OutSKU_Description.ReadOnly = True
        Me.OutSKU_Description.Width = 150
        'OutQty
        Me.OutQty.DataPropertyName = "Qty"
        Me.OutQty.FillWeight = 120.0!
        Me.OutQty.HeaderText = "จำนวนเบิก"
        Me.OutQty.Name = "OutQty"
        Me.OutQty.ReadOnly = True
        Me.OutQty.Width = 120
        'OutWithdraw_Package
        Me.OutWithdraw_Package.DataPropertyName = "Sku_PackageDescription"
        Me.OutWithdraw_Package.HeaderText = "หน่วยเบิก"
        Me.OutWithdraw_Package.Name = "OutWithdraw_Package"
        Me.OutWithdraw_Package.ReadOnly = True
        'OutTotalQty
        Me.OutTotalQty.DataPropertyName = "Total_Qty"
        Me.OutTotalQty.FillWeight = 120.0!
        Me.OutTotalQty.HeaderText = "จำนวนหน่วยหลัก"
        Me.OutTotalQty.Name = "OutTotalQty"
        Me.OutTotalQty.ReadOnly = True
        Me.OutTotalQty.Width = 120
        'OutSKU_Package
        Me.OutSKU_Package.DataPropertyName = "Description"
        Me.OutSKU_Package.HeaderText = "หน่วยหลัก"
        Me.OutSKU_Package.Name = "OutSKU_Package"
        Me.OutSKU_Package.ReadOnly = True
        'OutWeight
        Me.OutWeight.DataPropertyName = "WeightOut"
        Me.OutWeight.HeaderText = "น้ำหนัก (kg.)"
        Me.OutWeight.Name = "OutWeight"
        Me.OutWeight.ReadOnly = True
        'OutVolume
        Me.OutVolume.DataPropertyName = "VolumeOut"
        Me.OutVolume.HeaderText = "ปริมาตร (m3)"
        Me.OutVolume.Name = "OutVolume"
        Me.OutVolume.ReadOnly = True
        'OutPallet_No
        Me.OutPallet_No.DataPropertyName = "Pallet_Name"
        Me.OutPallet_No.HeaderText = "เลขที่พาเลท"
        Me.OutPallet_No.Name = "OutPallet_No"
        Me.OutPallet_No.ReadOnly = True
        'OutPlot
        Me.OutPlot.DataPropertyName = "Plot"
        Me.OutPlot.HeaderText = "Lot / Batch"
        Me.OutPlot.Name = "OutPlot"
        Me.OutPlot.ReadOnly = True
        'OutItemStatus
        Me.OutItemStatus.DataPropertyName = "ItemStatus_Description"
        Me.OutItemStatus.HeaderText = "สถานะสินค้า"
        Me.OutItemStatus.Name = "OutItemStatus"
        Me.OutItemStatus.ReadOnly = True
        'OutWithdrawItemLocation_Add_By
        Me.OutWithdrawItemLocation_Add_By.DataPropertyName = "Add_By"
        Me.OutWithdrawItemLocation_Add_By.HeaderText = "ผู้ทำรายการ"
        Me.OutWithdrawItemLocation_Add_By.Name = "OutWithdrawItemLocation_Add_By"
        Me.OutWithdrawItemLocation_Add_By.ReadOnly = True
        'OutMfg_Date
        Me.OutMfg_Date.DataPropertyName = "Mfg_Date"
        Me.OutMfg_Date.HeaderText = "วันผลิต"
        Me.OutMfg_Date.Name = "OutMfg_Date"
        Me.OutMfg_Date.ReadOnly = True
        'OutExp_Date
        Me.OutExp_Date.DataPropertyName = "Exp_Date"
        Me.OutExp_Date.HeaderText = "วันหมดอายุ"
        Me.OutExp_Date.Name = "OutExp_Date"
        Me.OutExp_Date.ReadOnly = True
        'Price_Out
        Me.Price_Out.HeaderText = "Price_Out"
        Me.Price_Out.Name = "Price_Out"
        Me.Price_Out.Visible = False
        'QtyItemOut
        Me.QtyItemOut.HeaderText = "QtyItemOut"
        Me.QtyItemOut.Name = "QtyItemOut"
        Me.QtyItemOut.Visible = False
        'gbItemIn
        Me.gbItemIn.Controls.Add(Me.Panel1)
        Me.gbItemIn.Controls.Add(Me.grdOrderItem)
        Me.gbItemIn.Location = New System.Drawing.Point(8, 171)
        Me.gbItemIn.Name = "gbItemIn"
        Me.gbItemIn.Size = New System.Drawing.Size(994, 231)
        Me.gbItemIn.TabIndex = 1
        Me.gbItemIn.TabStop = False
        Me.gbItemIn.Text = "รายการสินค้าเข้า"
        'Panel1
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.Controls.Add(Me.lblSumPriceIn)
        Me.Panel1.Controls.Add(Me.txtOrderRate)
        Me.Panel1.Controls.Add(Me.lblSumTotalQtyIn)
        Me.Panel1.Controls.Add(Me.txtOrderSumVolume)
        Me.Panel1.Controls.Add(Me.lblSumItemQtyIn)
        Me.Panel1.Controls.Add(Me.txtOrderSumNet_Wt)
        Me.Panel1.Controls.Add(Me.lblSumNetWtIn)
        Me.Panel1.Controls.Add(Me.txtOrderSumQty)
        Me.Panel1.Controls.Add(Me.lblSumVolumeIn)
        Me.Panel1.Controls.Add(Me.txtOrderPackage)
        Me.Panel1.Controls.Add(Me.lblTotalIn)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(3, 184)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(988, 44)
        Me.Panel1.TabIndex = 1
        'lblSumPriceIn
        Me.lblSumPriceIn.AutoSize = True
        Me.lblSumPriceIn.Location = New System.Drawing.Point(832, 6)
        Me.lblSumPriceIn.Name = "lblSumPriceIn"
        Me.lblSumPriceIn.Size = New System.Drawing.Size(30, 13)
        Me.lblSumPriceIn.TabIndex = 10
        Me.lblSumPriceIn.Text = "ราคา"
        'txtOrderRate
        Me.txtOrderRate.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtOrderRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtOrderRate.Location = New System.Drawing.Point(828, 20)
        Me.txtOrderRate.Name = "txtOrderRate"
        Me.txtOrderRate.ReadOnly = True
        Me.txtOrderRate.Size = New System.Drawing.Size(83, 20)
        Me.txtOrderRate.TabIndex = 9
        Me.txtOrderRate.Text = "0.00"
        Me.txtOrderRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblSumTotalQtyIn
        Me.lblSumTotalQtyIn.AutoSize = True
        Me.lblSumTotalQtyIn.Location = New System.Drawing.Point(465, 7)
        Me.lblSumTotalQtyIn.Name = "lblSumTotalQtyIn"
        Me.lblSumTotalQtyIn.Size = New System.Drawing.Size(86, 13)
        Me.lblSumTotalQtyIn.TabIndex = 2
        Me.lblSumTotalQtyIn.Text = "หีบห่อ (Package)"
        'txtOrderSumVolume
        Me.txtOrderSumVolume.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtOrderSumVolume.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtOrderSumVolume.Location = New System.Drawing.Point(739, 20)
        Me.txtOrderSumVolume.Name = "txtOrderSumVolume"
        Me.txtOrderSumVolume.ReadOnly = True
        Me.txtOrderSumVolume.Size = New System.Drawing.Size(83, 20)
        Me.txtOrderSumVolume.TabIndex = 7
        Me.txtOrderSumVolume.Text = "0.0000"
        Me.txtOrderSumVolume.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblSumItemQtyIn
        Me.lblSumItemQtyIn.AutoSize = True
        Me.lblSumItemQtyIn.Location = New System.Drawing.Point(559, 7)
        Me.lblSumItemQtyIn.Name = "lblSumItemQtyIn"
        Me.lblSumItemQtyIn.Size = New System.Drawing.Size(86, 13)
        Me.lblSumItemQtyIn.TabIndex = 4
        Me.lblSumItemQtyIn.Text = "จำนวนชิ้น (QTY)"
        'txtOrderSumNet_Wt
        Me.txtOrderSumNet_Wt.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtOrderSumNet_Wt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtOrderSumNet_Wt.Location = New System.Drawing.Point(650, 21)
        Me.txtOrderSumNet_Wt.Name = "txtOrderSumNet_Wt"
        Me.txtOrderSumNet_Wt.ReadOnly = True
        Me.txtOrderSumNet_Wt.Size = New System.Drawing.Size(83, 20)
        Me.txtOrderSumNet_Wt.TabIndex = 5
        Me.txtOrderSumNet_Wt.Text = "0.0000"
        Me.txtOrderSumNet_Wt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblSumNetWtIn
        Me.lblSumNetWtIn.AutoSize = True
        Me.lblSumNetWtIn.Location = New System.Drawing.Point(656, 7)
        Me.lblSumNetWtIn.Name = "lblSumNetWtIn"
        Me.lblSumNetWtIn.Size = New System.Drawing.Size(66, 13)
        Me.lblSumNetWtIn.TabIndex = 6
        Me.lblSumNetWtIn.Text = "Net.Wt. (Kg)"
        'txtOrderSumQty
        Me.txtOrderSumQty.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtOrderSumQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtOrderSumQty.Location = New System.Drawing.Point(468, 21)
        Me.txtOrderSumQty.Name = "txtOrderSumQty"
        Me.txtOrderSumQty.ReadOnly = True
        Me.txtOrderSumQty.Size = New System.Drawing.Size(83, 20)
        Me.txtOrderSumQty.TabIndex = 1
        Me.txtOrderSumQty.Text = "0"
        Me.txtOrderSumQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblSumVolumeIn
        Me.lblSumVolumeIn.AutoSize = True
        Me.lblSumVolumeIn.Location = New System.Drawing.Point(743, 6)
        Me.lblSumVolumeIn.Name = "lblSumVolumeIn"
        Me.lblSumVolumeIn.Size = New System.Drawing.Size(69, 13)
        Me.lblSumVolumeIn.TabIndex = 8
        Me.lblSumVolumeIn.Text = "ปริมาตร (M3)"
        'txtOrderPackage
        Me.txtOrderPackage.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtOrderPackage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtOrderPackage.Location = New System.Drawing.Point(559, 21)
        Me.txtOrderPackage.Name = "txtOrderPackage"
        Me.txtOrderPackage.ReadOnly = True
        Me.txtOrderPackage.Size = New System.Drawing.Size(83, 20)
        Me.txtOrderPackage.TabIndex = 3
        Me.txtOrderPackage.Text = "0.00"
        Me.txtOrderPackage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblTotalIn
        Me.lblTotalIn.AutoSize = True
        Me.lblTotalIn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTotalIn.Location = New System.Drawing.Point(430, 21)
        Me.lblTotalIn.Name = "lblTotalIn"
        Me.lblTotalIn.Size = New System.Drawing.Size(30, 16)
        Me.lblTotalIn.TabIndex = 0
        Me.lblTotalIn.Text = "รวม"
        'grdOrderItem
        Me.grdOrderItem.AllowUserToAddRows = False
        Me.grdOrderItem.AllowUserToDeleteRows = False
        Me.grdOrderItem.BackgroundColor = System.Drawing.Color.White
        Me.grdOrderItem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdOrderItem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.OrderItem_Index, Me.Order_Index, Me.col_PO, Me.Order_No, Me.col_Orderdate, Me.Sku_Index, Me.Sku_Id, Me.SKU_Description, Me.Product_Name_th, Me.Qty, Me.PackageRecieve, Me.Total_Qty, Me.PackageSku, Me.Weight, Me.Volume, Me.Plan_Qty, Me.ColPallNo, Me.PalletType_Index, Me.Pallet_Quantity, Me.PLot, Me.ItemStatus_Index, Me.Serial_No, Me.OrderItem_Add_By, Me.ColMfg, Me.ColExp, Me.Qty_Item, Me.OrderItem_Price, Me.Weight_Net})
        Me.grdOrderItem.Location = New System.Drawing.Point(6, 16)
        Me.grdOrderItem.Name = "grdOrderItem"
        Me.grdOrderItem.RowHeadersVisible = False
        Me.grdOrderItem.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdOrderItem.Size = New System.Drawing.Size(982, 167)
        Me.grdOrderItem.TabIndex = 0
        'OrderItem_Index
        Me.OrderItem_Index.HeaderText = "OrderItem_Index"
        Me.OrderItem_Index.Name = "OrderItem_Index"
        Me.OrderItem_Index.ReadOnly = True
        Me.OrderItem_Index.Visible = False
        'Order_Index
        Me.Order_Index.HeaderText = "เลขที่ใบรับระบบ"
        Me.Order_Index.Name = "Order_Index"
        Me.Order_Index.ReadOnly = True
        Me.Order_Index.Visible = False
        Me.Order_Index.Width = 120
        'col_PO
        Me.col_PO.HeaderText = "เลขที่ใบสั่งซื้อ"
        Me.col_PO.Name = "col_PO"
        Me.col_PO.ReadOnly = True
        'Order_No
        Me.Order_No.HeaderText = "เลขที่ใบรับสินค้า"
        Me.Order_No.Name = "Order_No"
        Me.Order_No.ReadOnly = True
        Me.Order_No.Width = 120
        'col_Orderdate
        Me.col_Orderdate.HeaderText = "วันที่รับ"
        Me.col_Orderdate.Name = "col_Orderdate"
        Me.col_Orderdate.ReadOnly = True
        'Sku_Index
        Me.Sku_Index.HeaderText = "รหัสสินค้าระบบ"
        Me.Sku_Index.Name = "Sku_Index"
        Me.Sku_Index.ReadOnly = True
        Me.Sku_Index.Visible = False
        'Sku_Id
        Me.Sku_Id.HeaderText = "รหัส SKU"
        Me.Sku_Id.Name = "Sku_Id"
        Me.Sku_Id.ReadOnly = True
        'SKU_Description
        Me.SKU_Description.FillWeight = 150.0!
        Me.SKU_Description.HeaderText = "ชื่อรายการ"
        Me.SKU_Description.Name = "SKU_Description"
        Me.SKU_Description.ReadOnly = True
        Me.SKU_Description.Width = 150
        'Product_Name_th
        Me.Product_Name_th.HeaderText = "ชื่อสินค้า"
        Me.Product_Name_th.Name = "Product_Name_th"
        Me.Product_Name_th.ReadOnly = True
        Me.Product_Name_th.Visible = False
        'Qty
        Me.Qty.HeaderText = "จำนวนที่รับ"
        Me.Qty.Name = "Qty"
        Me.Qty.ReadOnly = True
        'PackageRecieve
        Me.PackageRecieve.HeaderText = "หน่วยที่รับเข้า"
        Me.PackageRecieve.Name = "PackageRecieve"
        Me.PackageRecieve.ReadOnly = True
        Me.PackageRecieve.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        'Total_Qty
        Me.Total_Qty.FillWeight = 125.0!
        Me.Total_Qty.HeaderText = "จำนวนหน่วยหลัก"
        Me.Total_Qty.Name = "Total_Qty"
        Me.Total_Qty.ReadOnly = True
        Me.Total_Qty.Width = 125
        'PackageSku
        Me.PackageSku.HeaderText = "หน่วยหลัก"
        Me.PackageSku.Name = "PackageSku"
        Me.PackageSku.ReadOnly = True
        'Weight
        Me.Weight.HeaderText = "น้ำหนัก (kg.)"
        Me.Weight.Name = "Weight"
        Me.Weight.ReadOnly = True
        'Volume
        Me.Volume.HeaderText = "ปริมาตร (m3)"
        Me.Volume.Name = "Volume"
        Me.Volume.ReadOnly = True
        'Plan_Qty
        Me.Plan_Qty.HeaderText = "Plan Qty"
        Me.Plan_Qty.Name = "Plan_Qty"
        Me.Plan_Qty.ReadOnly = True
        Me.Plan_Qty.Visible = False
        'ColPallNo
        Me.ColPallNo.HeaderText = "เลขที่พาเลท"
        Me.ColPallNo.Name = "ColPallNo"
        Me.ColPallNo.ReadOnly = True
        'PalletType_Index
        Me.PalletType_Index.HeaderText = "ประเภทพาเลท"
        Me.PalletType_Index.Name = "PalletType_Index"
        Me.PalletType_Index.ReadOnly = True
        Me.PalletType_Index.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PalletType_Index.Visible = False
        'Pallet_Quantity
        Me.Pallet_Quantity.HeaderText = "จำนวนพาเลท"
        Me.Pallet_Quantity.Name = "Pallet_Quantity"
        Me.Pallet_Quantity.ReadOnly = True
        Me.Pallet_Quantity.Visible = False
        'PLot
        Me.PLot.HeaderText = "Lot / Batch"
        Me.PLot.Name = "PLot"
        Me.PLot.ReadOnly = True
        'ItemStatus_Index
        Me.ItemStatus_Index.HeaderText = "สถานะสินค้า"
        Me.ItemStatus_Index.Name = "ItemStatus_Index"
        Me.ItemStatus_Index.ReadOnly = True
        Me.ItemStatus_Index.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        'Serial_No
        Me.Serial_No.HeaderText = "Serial No."
        Me.Serial_No.Name = "Serial_No"
        Me.Serial_No.ReadOnly = True
        Me.Serial_No.Visible = False
        'OrderItem_Add_By
        Me.OrderItem_Add_By.HeaderText = "ผู้ทำรายการ"
        Me.OrderItem_Add_By.Name = "OrderItem_Add_By"
        Me.OrderItem_Add_By.ReadOnly = True
        'ColMfg
        Me.ColMfg.HeaderText = "วันผลิต"
        Me.ColMfg.Name = "ColMfg"
        Me.ColMfg.ReadOnly = True
        'ColExp
        Me.ColExp.HeaderText = "วันหมดอายุ"
        Me.ColExp.Name = "ColExp"
        Me.ColExp.ReadOnly = True
        'Qty_Item
        Me.Qty_Item.HeaderText = "จำนวนชิ้นรวม"
        Me.Qty_Item.Name = "Qty_Item"
        Me.Qty_Item.ReadOnly = True
        Me.Qty_Item.Visible = False
        'OrderItem_Price
        Me.OrderItem_Price.HeaderText = "มูลค่าสินค้า"
        Me.OrderItem_Price.Name = "OrderItem_Price"
        Me.OrderItem_Price.ReadOnly = True
        Me.OrderItem_Price.Visible = False
        'Weight_Net
        Me.Weight_Net.HeaderText = "Net Weight (Kg)"
        Me.Weight_Net.Name = "Weight_Net"
        Me.Weight_Net.ReadOnly = True
        Me.Weight_Net.Visible = False
        'cmdExport
        Me.cmdExport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdExport.Image = CType(resources.GetObject("cmdExport.Image"), System.Drawing.Image)
        Me.cmdExport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdExport.Location = New System.Drawing.Point(782, 647)
        Me.cmdExport.Name = "cmdExport"
        Me.cmdExport.Size = New System.Drawing.Size(107, 40)
        Me.cmdExport.TabIndex = 3
        Me.cmdExport.Text = "Export"
        Me.cmdExport.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdExport.UseVisualStyleBackColor = True
        Me.cmdExport.Visible = False
        'btnExit
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(895, 647)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(107, 40)
        Me.btnExit.TabIndex = 4
        Me.btnExit.Text = "ออก"
        Me.btnExit.UseVisualStyleBackColor = True
        'picSKU
        Me.picSKU.BackColor = System.Drawing.Color.White
        Me.picSKU.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picSKU.Location = New System.Drawing.Point(814, 8)
        Me.picSKU.Name = "picSKU"
        Me.picSKU.Size = New System.Drawing.Size(188, 166)
        Me.picSKU.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picSKU.TabIndex = 298
        Me.picSKU.TabStop = False
        'DataGridViewTextBoxColumn1
        Me.DataGridViewTextBoxColumn1.HeaderText = "OrderItem_Index"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        'DataGridViewTextBoxColumn2
        Me.DataGridViewTextBoxColumn2.HeaderText = "เลขที่ใบรับระบบ"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 120
        'DataGridViewTextBoxColumn3
        Me.DataGridViewTextBoxColumn3.HeaderText = "เลขที่ใบสั่งซื้อ"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        'DataGridViewTextBoxColumn4
        Me.DataGridViewTextBoxColumn4.HeaderText = "เลขที่ใบรับสินค้า"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 120
        'DataGridViewTextBoxColumn5
        Me.DataGridViewTextBoxColumn5.HeaderText = "วันที่รับ"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        'DataGridViewTextBoxColumn6
        Me.DataGridViewTextBoxColumn6.HeaderText = "รหัสสินค้าระบบ"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        'DataGridViewTextBoxColumn7
        Me.DataGridViewTextBoxColumn7.HeaderText = "รหัส SKU"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        'DataGridViewTextBoxColumn8
        Me.DataGridViewTextBoxColumn8.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn8.HeaderText = "ชื่อรายการ"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 150
        'DataGridViewTextBoxColumn9
        Me.DataGridViewTextBoxColumn9.HeaderText = "ชื่อสินค้า"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        'DataGridViewTextBoxColumn10
        Me.DataGridViewTextBoxColumn10.HeaderText = "จำนวนที่รับ"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        'DataGridViewTextBoxColumn11
        Me.DataGridViewTextBoxColumn11.HeaderText = "หน่วยที่รับเข้า"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        'DataGridViewTextBoxColumn12
        Me.DataGridViewTextBoxColumn12.FillWeight = 125.0!
        Me.DataGridViewTextBoxColumn12.HeaderText = "จำนวนหน่วยหลัก"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 125
        'DataGridViewTextBoxColumn13
        Me.DataGridViewTextBoxColumn13.HeaderText = "หน่วยหลัก"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        'DataGridViewTextBoxColumn14
        Me.DataGridViewTextBoxColumn14.HeaderText = "น้ำหนัก (kg.)"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        'DataGridViewTextBoxColumn15
        Me.DataGridViewTextBoxColumn15.HeaderText = "ปริมาตร (m3)"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        'DataGridViewTextBoxColumn16
        Me.DataGridViewTextBoxColumn16.HeaderText = "Plan Qty"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Visible = False
        'DataGridViewTextBoxColumn17
        Me.DataGridViewTextBoxColumn17.HeaderText = "เลขที่พาเลท"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        'DataGridViewTextBoxColumn18
        Me.DataGridViewTextBoxColumn18.HeaderText = "ประเภทพาเลท"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn18.Visible = False
        'DataGridViewTextBoxColumn19
        Me.DataGridViewTextBoxColumn19.HeaderText = "จำนวนพาเลท"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Visible = False
        'DataGridViewTextBoxColumn20
        Me.DataGridViewTextBoxColumn20.HeaderText = "Lot / Batch"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        'DataGridViewTextBoxColumn21
        Me.DataGridViewTextBoxColumn21.HeaderText = "สถานะสินค้า"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        'DataGridViewTextBoxColumn22
        Me.DataGridViewTextBoxColumn22.HeaderText = "Serial No."
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Visible = False
        'DataGridViewTextBoxColumn23
        Me.DataGridViewTextBoxColumn23.HeaderText = "ผู้ทำรายการ"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        'DataGridViewTextBoxColumn24
        Me.DataGridViewTextBoxColumn24.HeaderText = "วันผลิต"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        'DataGridViewTextBoxColumn25
        Me.DataGridViewTextBoxColumn25.HeaderText = "วันหมดอายุ"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        'DataGridViewTextBoxColumn26
        Me.DataGridViewTextBoxColumn26.HeaderText = "Order_Index"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Visible = False
        'DataGridViewTextBoxColumn27
        Me.DataGridViewTextBoxColumn27.HeaderText = "WithdrawItemLocation_Index"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Visible = False
        'DataGridViewTextBoxColumn28
        Me.DataGridViewTextBoxColumn28.HeaderText = "เลขที่ใบสั่งขาย"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Visible = False
        'DataGridViewTextBoxColumn29
        Me.DataGridViewTextBoxColumn29.DataPropertyName = "Order_Index"
        Me.DataGridViewTextBoxColumn29.HeaderText = "เลขที่ใบเบิก"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.Visible = False
        'DataGridViewTextBoxColumn30
        Me.DataGridViewTextBoxColumn30.DataPropertyName = "WithdrawItemLocation_Index"
        Me.DataGridViewTextBoxColumn30.HeaderText = "วันที่ใบเบิก"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Visible = False
        'DataGridViewTextBoxColumn31
        Me.DataGridViewTextBoxColumn31.DataPropertyName = "SO_No"
        Me.DataGridViewTextBoxColumn31.HeaderText = "เลขที่พาเลท"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Visible = False
        'DataGridViewTextBoxColumn32
        Me.DataGridViewTextBoxColumn32.DataPropertyName = "Withdraw_No"
        Me.DataGridViewTextBoxColumn32.FillWeight = 140.0!
        Me.DataGridViewTextBoxColumn32.HeaderText = "สถานะเอกสาร"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.Width = 140
        'DataGridViewTextBoxColumn33
        Me.DataGridViewTextBoxColumn33.DataPropertyName = "Withdraw_Date"
        Me.DataGridViewTextBoxColumn33.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn33.HeaderText = "เลขที่ TAG"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        Me.DataGridViewTextBoxColumn33.Width = 120
        'DataGridViewTextBoxColumn34
        Me.DataGridViewTextBoxColumn34.DataPropertyName = "Pallet_No"
        Me.DataGridViewTextBoxColumn34.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn34.HeaderText = "ตำแหน่ง"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        Me.DataGridViewTextBoxColumn34.Visible = False
        Me.DataGridViewTextBoxColumn34.Width = 120
        'DataGridViewTextBoxColumn35
        Me.DataGridViewTextBoxColumn35.DataPropertyName = "Tag_No"
        Me.DataGridViewTextBoxColumn35.FillWeight = 140.0!
        Me.DataGridViewTextBoxColumn35.HeaderText = "รหัส SKU"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        Me.DataGridViewTextBoxColumn35.Visible = False
        Me.DataGridViewTextBoxColumn35.Width = 140
        'DataGridViewTextBoxColumn36
        Me.DataGridViewTextBoxColumn36.DataPropertyName = "Tag_No"
        Me.DataGridViewTextBoxColumn36.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn36.HeaderText = "ชื่อรายการ"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.ReadOnly = True
        Me.DataGridViewTextBoxColumn36.Width = 150
        'DataGridViewTextBoxColumn37
        Me.DataGridViewTextBoxColumn37.DataPropertyName = "Location_Alias"
        Me.DataGridViewTextBoxColumn37.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn37.HeaderText = "จำนวนเบิก"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.Visible = False
        Me.DataGridViewTextBoxColumn37.Width = 120
        'DataGridViewTextBoxColumn38
        Me.DataGridViewTextBoxColumn38.DataPropertyName = "SKU_Id"
        Me.DataGridViewTextBoxColumn38.FillWeight = 150.0!
        Me.DataGridViewTextBoxColumn38.HeaderText = "หน่วยเบิก"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.ReadOnly = True
        Me.DataGridViewTextBoxColumn38.Visible = False
        Me.DataGridViewTextBoxColumn38.Width = 150
        'DataGridViewTextBoxColumn39
        Me.DataGridViewTextBoxColumn39.DataPropertyName = "SKU_Description"
        Me.DataGridViewTextBoxColumn39.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn39.HeaderText = "จำนวนหน่วยหลัก"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.ReadOnly = True
        Me.DataGridViewTextBoxColumn39.Width = 120
        'DataGridViewTextBoxColumn40
        Me.DataGridViewTextBoxColumn40.DataPropertyName = "Qty"
        Me.DataGridViewTextBoxColumn40.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn40.HeaderText = "หน่วยหลัก"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.ReadOnly = True
        Me.DataGridViewTextBoxColumn40.Width = 120
        'DataGridViewTextBoxColumn41
        Me.DataGridViewTextBoxColumn41.DataPropertyName = "Withdraw_Package"
        Me.DataGridViewTextBoxColumn41.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn41.HeaderText = "น้ำหนัก (kg.)"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.ReadOnly = True
        Me.DataGridViewTextBoxColumn41.Width = 120
        'DataGridViewTextBoxColumn42
        Me.DataGridViewTextBoxColumn42.DataPropertyName = "TotalQty"
        Me.DataGridViewTextBoxColumn42.FillWeight = 120.0!
        Me.DataGridViewTextBoxColumn42.HeaderText = "ปริมาตร (m3)"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.ReadOnly = True
        Me.DataGridViewTextBoxColumn42.Width = 120
        'DataGridViewTextBoxColumn43
        Me.DataGridViewTextBoxColumn43.DataPropertyName = "SKU_Package"
        Me.DataGridViewTextBoxColumn43.HeaderText = "Lot / Batch"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        'DataGridViewTextBoxColumn44
        Me.DataGridViewTextBoxColumn44.DataPropertyName = "Weight"
        Me.DataGridViewTextBoxColumn44.HeaderText = "สถานะสินค้า"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.ReadOnly = True
        'DataGridViewTextBoxColumn45
        Me.DataGridViewTextBoxColumn45.DataPropertyName = "Volume"
        Me.DataGridViewTextBoxColumn45.HeaderText = "ผู้ทำรายการ"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.ReadOnly = True
        'DataGridViewTextBoxColumn46
        Me.DataGridViewTextBoxColumn46.DataPropertyName = "Plot"
        Me.DataGridViewTextBoxColumn46.HeaderText = "วันผลิต"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.ReadOnly = True
        Me.DataGridViewTextBoxColumn46.Visible = False
        'DataGridViewTextBoxColumn47
        Me.DataGridViewTextBoxColumn47.DataPropertyName = "ItemStatus"
        Me.DataGridViewTextBoxColumn47.HeaderText = "วันหมดอายุ"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.ReadOnly = True
        Me.DataGridViewTextBoxColumn47.Visible = False
        'DataGridViewTextBoxColumn48
        Me.DataGridViewTextBoxColumn48.DataPropertyName = "Add_By"
        Me.DataGridViewTextBoxColumn48.HeaderText = "ผู้ทำรายการ"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.ReadOnly = True
        Me.DataGridViewTextBoxColumn48.Visible = False
        'DataGridViewTextBoxColumn49
        Me.DataGridViewTextBoxColumn49.DataPropertyName = "Mfg_Date"
        Me.DataGridViewTextBoxColumn49.HeaderText = "วันผลิต"
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.ReadOnly = True
        Me.DataGridViewTextBoxColumn49.Visible = False
        'DataGridViewTextBoxColumn50
        Me.DataGridViewTextBoxColumn50.DataPropertyName = "Exp_Date"
        Me.DataGridViewTextBoxColumn50.HeaderText = "วันหมดอายุ"
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.ReadOnly = True
        Me.DataGridViewTextBoxColumn50.Visible = False
        'DataGridViewTextBoxColumn51
        Me.DataGridViewTextBoxColumn51.HeaderText = "QtyItemOut"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.Visible = False
        'DataGridViewTextBoxColumn52
        Me.DataGridViewTextBoxColumn52.HeaderText = "QtyItemOut"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.Visible = False
        'frmTracking
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 748)
        Me.Controls.Add(Me.picSKU)
        Me.Controls.Add(Me.cmdExport)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.gbItemOut)
        Me.Controls.Add(Me.gbItemIn)
        Me.Controls.Add(Me.gbConditionSearch)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTracking"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ติดตามสินค้าย้อนหลัง"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.gbConditionSearch.ResumeLayout(False)
        Me.gbConditionSearch.PerformLayout()
        Me.gbItemOut.ResumeLayout(False)
        Me.PanelOrderItemButton.ResumeLayout(False)
        Me.PanelOrderItemButton.PerformLayout()
        CType(Me.grdWithdrawItemLocation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbItemIn.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.grdOrderItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSKU, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
