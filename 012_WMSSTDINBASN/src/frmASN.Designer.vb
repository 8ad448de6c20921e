Partial Class frmASN
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmASN))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.txtDiscount_Amt = New System.Windows.Forms.TextBox()
        Me.txtDiscount_Percent = New System.Windows.Forms.TextBox()
        Me.lblSubtotal = New System.Windows.Forms.Label()
        Me.gbShippingAddress = New System.Windows.Forms.GroupBox()
        Me.dtpDue_Date = New System.Windows.Forms.DateTimePicker()
        Me.lblDue_Date = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cboConditionPay = New System.Windows.Forms.ComboBox()
        Me.lblCurrency = New System.Windows.Forms.Label()
        Me.cboCurrency = New System.Windows.Forms.ComboBox()
        Me.txtExRate = New System.Windows.Forms.TextBox()
        Me.lblExRate = New System.Windows.Forms.Label()
        Me.txtCreditTerm = New System.Windows.Forms.TextBox()
        Me.lblCreditTerm = New System.Windows.Forms.Label()
        Me.lblDay = New System.Windows.Forms.Label()
        Me.lblCarrier = New System.Windows.Forms.Label()
        Me.btnCarrier = New System.Windows.Forms.Button()
        Me.txtCarrier_Name = New System.Windows.Forms.TextBox()
        Me.txtCarrier_ID = New System.Windows.Forms.TextBox()
        Me.lblCustomer = New System.Windows.Forms.Label()
        Me.btnCustomer = New System.Windows.Forms.Button()
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox()
        Me.txtCustomer_Id = New System.Windows.Forms.TextBox()
        Me.gbAmountSummary = New System.Windows.Forms.GroupBox()
        Me.chkDiscount = New System.Windows.Forms.CheckBox()
        Me.lblPercent2 = New System.Windows.Forms.Label()
        Me.chkVAT = New System.Windows.Forms.CheckBox()
        Me.lblCurrency1 = New System.Windows.Forms.Label()
        Me.txtSubtotal = New System.Windows.Forms.TextBox()
        Me.lblCurrency5 = New System.Windows.Forms.Label()
        Me.lblCurrency2 = New System.Windows.Forms.Label()
        Me.lblCurrency4 = New System.Windows.Forms.Label()
        Me.lblDeposit_Amt = New System.Windows.Forms.Label()
        Me.lblCurrency3 = New System.Windows.Forms.Label()
        Me.txtNet_Amt = New System.Windows.Forms.TextBox()
        Me.txtDeposit_Amt = New System.Windows.Forms.TextBox()
        Me.lblNet_Amt = New System.Windows.Forms.Label()
        Me.txtVAT = New System.Windows.Forms.TextBox()
        Me.lblPercent1 = New System.Windows.Forms.Label()
        Me.txtVAT_Percent = New System.Windows.Forms.TextBox()
        Me.tbcASN = New System.Windows.Forms.TabControl()
        Me.tbpPO = New System.Windows.Forms.TabPage()
        Me.lblSumPck = New System.Windows.Forms.Label()
        Me.txtSumVolume = New System.Windows.Forms.TextBox()
        Me.txtSumWeight = New System.Windows.Forms.TextBox()
        Me.lblSumNet = New System.Windows.Forms.Label()
        Me.txtSumQty = New System.Windows.Forms.TextBox()
        Me.lblSumVolume = New System.Windows.Forms.Label()
        Me.txtFilterData = New System.Windows.Forms.TextBox()
        Me.ChkFilter = New System.Windows.Forms.CheckBox()
        Me.BtnInsert = New System.Windows.Forms.Button()
        Me.BntGridMng = New System.Windows.Forms.Button()
        Me.BtnSort = New System.Windows.Forms.Button()
        Me.btnCopy = New System.Windows.Forms.Button()
        Me.dgvASNItem = New System.Windows.Forms.DataGridView()
        Me.Col_SeqNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cl_Btn_GetSku = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.col_Sku_Id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cbo_Package_Index = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.col_QtyCal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cbo_PackageCal = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.colProductType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_PLot = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_SN_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Receiving_Inv = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_ReciveQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_remain_qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColUnitPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Str4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_B_For_Vet = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Vet = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Netweight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColVolume = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Volume_Per_Unit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Weight_Per_Unit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Price_Per_Unit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCurrency = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Ref1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Ref2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Str1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Str5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColRemark = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColIndex = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Reserve_index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_No = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPackage = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Sku_Index = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.tbpRemain = New System.Windows.Forms.TabPage()
        Me.grdPORemain = New System.Windows.Forms.DataGridView()
        Me.Col_SKU_ID_Pending = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Description_Pending = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Product_Type_Pending = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Qty_Pending = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_UOM_Pending = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Qty_Remain = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Last_Received_Date = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_POItem_Index_Pending = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.lblFilterStatus = New System.Windows.Forms.Label()
        Me.cboDocumentStatus = New System.Windows.Forms.ComboBox()
        Me.grdAsnAlreadyReceipt = New System.Windows.Forms.DataGridView()
        Me.Col_OrderNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_OrderDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_SkuId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_SkuDes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_Package = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_Status_Desc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_AsnIndex = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_AsnItemIndex = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col_OrderIndex = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_PONoHeader = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_INVNoDetail = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tabHeader = New System.Windows.Forms.TabControl()
        Me.TabOrderReturn = New System.Windows.Forms.TabPage()
        Me.cboTruckOwner = New System.Windows.Forms.ComboBox()
        Me.txtIssueDate = New System.Windows.Forms.TextBox()
        Me.txtChecker_Name = New System.Windows.Forms.TextBox()
        Me.lblChecker_Name = New System.Windows.Forms.Label()
        Me.txtTrip_Qty = New System.Windows.Forms.TextBox()
        Me.chkIsAdditional = New System.Windows.Forms.CheckBox()
        Me.lblTrip_Qty = New System.Windows.Forms.Label()
        Me.lblTruckOwner = New System.Windows.Forms.Label()
        Me.txtDepartment_Name = New System.Windows.Forms.TextBox()
        Me.txtDepartment_ID = New System.Windows.Forms.TextBox()
        Me.txtStr6 = New System.Windows.Forms.TextBox()
        Me.lblDepartment = New System.Windows.Forms.Label()
        Me.txtUser = New System.Windows.Forms.TextBox()
        Me.btnSearchDepartment = New System.Windows.Forms.Button()
        Me.lblUser = New System.Windows.Forms.Label()
        Me.lblStr6 = New System.Windows.Forms.Label()
        Me.txtStr5 = New System.Windows.Forms.TextBox()
        Me.lblStr5 = New System.Windows.Forms.Label()
        Me.txtStr2 = New System.Windows.Forms.TextBox()
        Me.lblStr2 = New System.Windows.Forms.Label()
        Me.txtStr1 = New System.Windows.Forms.TextBox()
        Me.lblStr1 = New System.Windows.Forms.Label()
        Me.txtCustomer_Receive_Location_Name = New System.Windows.Forms.TextBox()
        Me.btnSearchCustomer_Receive_Location = New System.Windows.Forms.Button()
        Me.lblChstomerShippingLocation = New System.Windows.Forms.Label()
        Me.txtCustomer_Receive_Location_ID = New System.Windows.Forms.TextBox()
        Me.txtCustomerShipping_Name = New System.Windows.Forms.TextBox()
        Me.btnSearchCustomerShipping = New System.Windows.Forms.Button()
        Me.lblCustomerShipping = New System.Windows.Forms.Label()
        Me.txtCustomerShipping_ID = New System.Windows.Forms.TextBox()
        Me.dtpASN_Date = New System.Windows.Forms.DateTimePicker()
        Me.lblASN_Date = New System.Windows.Forms.Label()
        Me.txtASN_No = New System.Windows.Forms.TextBox()
        Me.lblASN_No = New System.Windows.Forms.Label()
        Me.lblRemark = New System.Windows.Forms.Label()
        Me.txtRemark = New System.Windows.Forms.TextBox()
        Me.lblDocumentType = New System.Windows.Forms.Label()
        Me.txtStr3 = New System.Windows.Forms.TextBox()
        Me.lblStr3 = New System.Windows.Forms.Label()
        Me.cboDocumentType = New System.Windows.Forms.ComboBox()
        Me.txtStr4 = New System.Windows.Forms.TextBox()
        Me.txtStatus = New System.Windows.Forms.TextBox()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.lblStr4 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnCustomer_Shipping_Location = New System.Windows.Forms.Button()
        Me.txtCustomer_Shipping_Location_Name = New System.Windows.Forms.TextBox()
        Me.btnSeachSupplier = New System.Windows.Forms.Button()
        Me.txtCustomer_Shipping_Location_ID = New System.Windows.Forms.TextBox()
        Me.txtSupplier_ID = New System.Windows.Forms.TextBox()
        Me.txtSupplier_Name = New System.Windows.Forms.TextBox()
        Me.lblSupplier = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtVessel_Name = New System.Windows.Forms.TextBox()
        Me.txtFlight_No = New System.Windows.Forms.TextBox()
        Me.lblVessel_Name = New System.Windows.Forms.Label()
        Me.lblFlight_No = New System.Windows.Forms.Label()
        Me.txtTransport_by = New System.Windows.Forms.ComboBox()
        Me.lblVehicleType = New System.Windows.Forms.Label()
        Me.btnSearch_Destination_Country = New System.Windows.Forms.Button()
        Me.btnSearch_Destination_Port = New System.Windows.Forms.Button()
        Me.btnSearch_Origin_Country = New System.Windows.Forms.Button()
        Me.lblDestination_Port = New System.Windows.Forms.Label()
        Me.dtpArrival_Date = New System.Windows.Forms.DateTimePicker()
        Me.txtDestination_Port = New System.Windows.Forms.TextBox()
        Me.dtpDeparture_Date = New System.Windows.Forms.DateTimePicker()
        Me.lbDeparture_Date = New System.Windows.Forms.Label()
        Me.txtOrigin_Country = New System.Windows.Forms.TextBox()
        Me.lbArrival_Date = New System.Windows.Forms.Label()
        Me.txtDestination_Country = New System.Windows.Forms.TextBox()
        Me.btnSearch_Terminal = New System.Windows.Forms.Button()
        Me.txtOrigin_Port = New System.Windows.Forms.TextBox()
        Me.lblterminal = New System.Windows.Forms.Label()
        Me.lblOrigin_Country = New System.Windows.Forms.Label()
        Me.lblOrigin_Port = New System.Windows.Forms.Label()
        Me.txtTerminal = New System.Windows.Forms.TextBox()
        Me.btnSearch_Origin_Port = New System.Windows.Forms.Button()
        Me.lblDestination_Country = New System.Windows.Forms.Label()
        Me.tbpVisible = New System.Windows.Forms.TabPage()
        Me.dtpBondDeclarationDate = New System.Windows.Forms.DateTimePicker()
        Me.lblBondDeclarationDate = New System.Windows.Forms.Label()
        Me.txtSupplier_Address = New System.Windows.Forms.TextBox()
        Me.txtShip_Phone = New System.Windows.Forms.TextBox()
        Me.txtTax_No = New System.Windows.Forms.TextBox()
        Me.lblShip_Fax = New System.Windows.Forms.Label()
        Me.lblPO_Phone = New System.Windows.Forms.Label()
        Me.txtShip_Fax = New System.Windows.Forms.TextBox()
        Me.lblTax_No = New System.Windows.Forms.Label()
        Me.txtSupplier_Phone = New System.Windows.Forms.TextBox()
        Me.lblPO_Address = New System.Windows.Forms.Label()
        Me.txSupplier_Fax = New System.Windows.Forms.TextBox()
        Me.lblShip_Phone = New System.Windows.Forms.Label()
        Me.lblPO_Fax = New System.Windows.Forms.Label()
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
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnSubmit = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnSendOrder = New System.Windows.Forms.Button()
        Me.btnConfirm = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.gbPrintReport = New System.Windows.Forms.GroupBox()
        Me.btnAsnPrint = New System.Windows.Forms.Button()
        Me.lblHideWeight = New System.Windows.Forms.Label()
        Me.cboAsnPrint = New System.Windows.Forms.ComboBox()
        Me.gbShippingAddress.SuspendLayout()
        Me.gbAmountSummary.SuspendLayout()
        Me.tbcASN.SuspendLayout()
        Me.tbpPO.SuspendLayout()
        CType(Me.dgvASNItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpRemain.SuspendLayout()
        CType(Me.grdPORemain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        CType(Me.grdAsnAlreadyReceipt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabHeader.SuspendLayout()
        Me.TabOrderReturn.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tbpVisible.SuspendLayout()
        Me.gbPrintReport.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtDiscount_Amt
        '
        Me.txtDiscount_Amt.BackColor = System.Drawing.Color.White
        Me.txtDiscount_Amt.Location = New System.Drawing.Point(261, 37)
        Me.txtDiscount_Amt.Name = "txtDiscount_Amt"
        Me.txtDiscount_Amt.Size = New System.Drawing.Size(100, 20)
        Me.txtDiscount_Amt.TabIndex = 2
        Me.txtDiscount_Amt.Text = "0"
        Me.txtDiscount_Amt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDiscount_Percent
        '
        Me.txtDiscount_Percent.Enabled = False
        Me.txtDiscount_Percent.Location = New System.Drawing.Point(164, 36)
        Me.txtDiscount_Percent.Name = "txtDiscount_Percent"
        Me.txtDiscount_Percent.Size = New System.Drawing.Size(61, 20)
        Me.txtDiscount_Percent.TabIndex = 1
        Me.txtDiscount_Percent.Text = "0"
        Me.txtDiscount_Percent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSubtotal
        '
        Me.lblSubtotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSubtotal.Location = New System.Drawing.Point(170, 14)
        Me.lblSubtotal.Name = "lblSubtotal"
        Me.lblSubtotal.Size = New System.Drawing.Size(77, 17)
        Me.lblSubtotal.TabIndex = 238
        Me.lblSubtotal.Text = "รวมเป็นเงิน"
        Me.lblSubtotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gbShippingAddress
        '
        Me.gbShippingAddress.Controls.Add(Me.dtpDue_Date)
        Me.gbShippingAddress.Controls.Add(Me.lblDue_Date)
        Me.gbShippingAddress.Controls.Add(Me.Label7)
        Me.gbShippingAddress.Controls.Add(Me.cboConditionPay)
        Me.gbShippingAddress.Controls.Add(Me.lblCurrency)
        Me.gbShippingAddress.Controls.Add(Me.cboCurrency)
        Me.gbShippingAddress.Controls.Add(Me.txtExRate)
        Me.gbShippingAddress.Controls.Add(Me.lblExRate)
        Me.gbShippingAddress.Controls.Add(Me.txtCreditTerm)
        Me.gbShippingAddress.Controls.Add(Me.lblCreditTerm)
        Me.gbShippingAddress.Controls.Add(Me.lblDay)
        Me.gbShippingAddress.Location = New System.Drawing.Point(6, 492)
        Me.gbShippingAddress.Name = "gbShippingAddress"
        Me.gbShippingAddress.Size = New System.Drawing.Size(481, 134)
        Me.gbShippingAddress.TabIndex = 2
        Me.gbShippingAddress.TabStop = False
        Me.gbShippingAddress.Text = "ข้อมูลการเงิน"
        Me.gbShippingAddress.Visible = False
        '
        'dtpDue_Date
        '
        Me.dtpDue_Date.CustomFormat = "dd/MM/yyyy"
        Me.dtpDue_Date.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDue_Date.Location = New System.Drawing.Point(115, 91)
        Me.dtpDue_Date.Name = "dtpDue_Date"
        Me.dtpDue_Date.Size = New System.Drawing.Size(133, 20)
        Me.dtpDue_Date.TabIndex = 287
        '
        'lblDue_Date
        '
        Me.lblDue_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDue_Date.Location = New System.Drawing.Point(29, 94)
        Me.lblDue_Date.Name = "lblDue_Date"
        Me.lblDue_Date.Size = New System.Drawing.Size(86, 15)
        Me.lblDue_Date.TabIndex = 294
        Me.lblDue_Date.Text = "วันที่กำหนดส่ง"
        Me.lblDue_Date.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label7.Location = New System.Drawing.Point(24, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 13)
        Me.Label7.TabIndex = 295
        Me.Label7.Text = "ประเภทการชำระเงิน"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboConditionPay
        '
        Me.cboConditionPay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboConditionPay.FormattingEnabled = True
        Me.cboConditionPay.Location = New System.Drawing.Point(115, 37)
        Me.cboConditionPay.Name = "cboConditionPay"
        Me.cboConditionPay.Size = New System.Drawing.Size(133, 21)
        Me.cboConditionPay.TabIndex = 284
        '
        'lblCurrency
        '
        Me.lblCurrency.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCurrency.Location = New System.Drawing.Point(63, 63)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(52, 15)
        Me.lblCurrency.TabIndex = 304
        Me.lblCurrency.Text = "สกุลเงิน"
        Me.lblCurrency.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboCurrency
        '
        Me.cboCurrency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCurrency.FormattingEnabled = True
        Me.cboCurrency.Location = New System.Drawing.Point(115, 61)
        Me.cboCurrency.Name = "cboCurrency"
        Me.cboCurrency.Size = New System.Drawing.Size(133, 21)
        Me.cboCurrency.TabIndex = 283
        '
        'txtExRate
        '
        Me.txtExRate.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtExRate.Location = New System.Drawing.Point(115, 84)
        Me.txtExRate.Name = "txtExRate"
        Me.txtExRate.ReadOnly = True
        Me.txtExRate.Size = New System.Drawing.Size(133, 20)
        Me.txtExRate.TabIndex = 285
        Me.txtExRate.Text = "0"
        Me.txtExRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblExRate
        '
        Me.lblExRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblExRate.Location = New System.Drawing.Point(29, 84)
        Me.lblExRate.Name = "lblExRate"
        Me.lblExRate.Size = New System.Drawing.Size(86, 18)
        Me.lblExRate.TabIndex = 306
        Me.lblExRate.Text = "อัตราแลกเปลี่ยน"
        Me.lblExRate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCreditTerm
        '
        Me.txtCreditTerm.Location = New System.Drawing.Point(115, 14)
        Me.txtCreditTerm.Name = "txtCreditTerm"
        Me.txtCreditTerm.Size = New System.Drawing.Size(98, 20)
        Me.txtCreditTerm.TabIndex = 286
        '
        'lblCreditTerm
        '
        Me.lblCreditTerm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCreditTerm.Location = New System.Drawing.Point(49, 17)
        Me.lblCreditTerm.Name = "lblCreditTerm"
        Me.lblCreditTerm.Size = New System.Drawing.Size(65, 14)
        Me.lblCreditTerm.TabIndex = 302
        Me.lblCreditTerm.Text = "เครดิต"
        Me.lblCreditTerm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDay
        '
        Me.lblDay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDay.Location = New System.Drawing.Point(220, 15)
        Me.lblDay.Name = "lblDay"
        Me.lblDay.Size = New System.Drawing.Size(28, 17)
        Me.lblDay.TabIndex = 305
        Me.lblDay.Text = "วัน"
        Me.lblDay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCarrier
        '
        Me.lblCarrier.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCarrier.Location = New System.Drawing.Point(13, 126)
        Me.lblCarrier.Name = "lblCarrier"
        Me.lblCarrier.Size = New System.Drawing.Size(87, 13)
        Me.lblCarrier.TabIndex = 285
        Me.lblCarrier.Text = "Destination"
        Me.lblCarrier.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCarrier
        '
        Me.btnCarrier.Location = New System.Drawing.Point(211, 123)
        Me.btnCarrier.Name = "btnCarrier"
        Me.btnCarrier.Size = New System.Drawing.Size(24, 23)
        Me.btnCarrier.TabIndex = 8
        Me.btnCarrier.TabStop = False
        Me.btnCarrier.Text = "..."
        Me.btnCarrier.UseVisualStyleBackColor = True
        '
        'txtCarrier_Name
        '
        Me.txtCarrier_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCarrier_Name.Location = New System.Drawing.Point(238, 123)
        Me.txtCarrier_Name.Name = "txtCarrier_Name"
        Me.txtCarrier_Name.ReadOnly = True
        Me.txtCarrier_Name.Size = New System.Drawing.Size(239, 20)
        Me.txtCarrier_Name.TabIndex = 16
        Me.txtCarrier_Name.TabStop = False
        '
        'txtCarrier_ID
        '
        Me.txtCarrier_ID.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCarrier_ID.Location = New System.Drawing.Point(103, 123)
        Me.txtCarrier_ID.Name = "txtCarrier_ID"
        Me.txtCarrier_ID.ReadOnly = True
        Me.txtCarrier_ID.Size = New System.Drawing.Size(106, 20)
        Me.txtCarrier_ID.TabIndex = 7
        Me.txtCarrier_ID.TabStop = False
        '
        'lblCustomer
        '
        Me.lblCustomer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCustomer.Location = New System.Drawing.Point(12, 56)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(87, 13)
        Me.lblCustomer.TabIndex = 275
        Me.lblCustomer.Text = "ลูกค้า"
        Me.lblCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCustomer
        '
        Me.btnCustomer.Location = New System.Drawing.Point(211, 53)
        Me.btnCustomer.Name = "btnCustomer"
        Me.btnCustomer.Size = New System.Drawing.Size(24, 23)
        Me.btnCustomer.TabIndex = 5
        Me.btnCustomer.TabStop = False
        Me.btnCustomer.Text = "..."
        Me.btnCustomer.UseVisualStyleBackColor = True
        '
        'txtCustomer_Name
        '
        Me.txtCustomer_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCustomer_Name.Location = New System.Drawing.Point(238, 54)
        Me.txtCustomer_Name.Name = "txtCustomer_Name"
        Me.txtCustomer_Name.ReadOnly = True
        Me.txtCustomer_Name.Size = New System.Drawing.Size(239, 20)
        Me.txtCustomer_Name.TabIndex = 4
        Me.txtCustomer_Name.TabStop = False
        '
        'txtCustomer_Id
        '
        Me.txtCustomer_Id.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCustomer_Id.Location = New System.Drawing.Point(103, 54)
        Me.txtCustomer_Id.Name = "txtCustomer_Id"
        Me.txtCustomer_Id.ReadOnly = True
        Me.txtCustomer_Id.Size = New System.Drawing.Size(106, 20)
        Me.txtCustomer_Id.TabIndex = 4
        Me.txtCustomer_Id.TabStop = False
        '
        'gbAmountSummary
        '
        Me.gbAmountSummary.Controls.Add(Me.chkDiscount)
        Me.gbAmountSummary.Controls.Add(Me.lblPercent2)
        Me.gbAmountSummary.Controls.Add(Me.chkVAT)
        Me.gbAmountSummary.Controls.Add(Me.lblCurrency1)
        Me.gbAmountSummary.Controls.Add(Me.txtSubtotal)
        Me.gbAmountSummary.Controls.Add(Me.lblCurrency5)
        Me.gbAmountSummary.Controls.Add(Me.lblCurrency2)
        Me.gbAmountSummary.Controls.Add(Me.lblCurrency4)
        Me.gbAmountSummary.Controls.Add(Me.lblDeposit_Amt)
        Me.gbAmountSummary.Controls.Add(Me.lblCurrency3)
        Me.gbAmountSummary.Controls.Add(Me.txtNet_Amt)
        Me.gbAmountSummary.Controls.Add(Me.txtDeposit_Amt)
        Me.gbAmountSummary.Controls.Add(Me.lblNet_Amt)
        Me.gbAmountSummary.Controls.Add(Me.txtVAT)
        Me.gbAmountSummary.Controls.Add(Me.lblPercent1)
        Me.gbAmountSummary.Controls.Add(Me.txtVAT_Percent)
        Me.gbAmountSummary.Controls.Add(Me.lblSubtotal)
        Me.gbAmountSummary.Controls.Add(Me.txtDiscount_Amt)
        Me.gbAmountSummary.Controls.Add(Me.txtDiscount_Percent)
        Me.gbAmountSummary.Location = New System.Drawing.Point(468, 12)
        Me.gbAmountSummary.Name = "gbAmountSummary"
        Me.gbAmountSummary.Size = New System.Drawing.Size(499, 134)
        Me.gbAmountSummary.TabIndex = 3
        Me.gbAmountSummary.TabStop = False
        Me.gbAmountSummary.Text = "สรุปยอดเงิน"
        Me.gbAmountSummary.Visible = False
        '
        'chkDiscount
        '
        Me.chkDiscount.AutoSize = True
        Me.chkDiscount.Location = New System.Drawing.Point(90, 40)
        Me.chkDiscount.Name = "chkDiscount"
        Me.chkDiscount.Size = New System.Drawing.Size(70, 17)
        Me.chkDiscount.TabIndex = 1
        Me.chkDiscount.Text = "ส่วนลด %"
        Me.chkDiscount.UseVisualStyleBackColor = True
        '
        'lblPercent2
        '
        Me.lblPercent2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblPercent2.Location = New System.Drawing.Point(225, 60)
        Me.lblPercent2.Name = "lblPercent2"
        Me.lblPercent2.Size = New System.Drawing.Size(21, 13)
        Me.lblPercent2.TabIndex = 254
        Me.lblPercent2.Text = "%"
        Me.lblPercent2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkVAT
        '
        Me.chkVAT.AutoSize = True
        Me.chkVAT.Location = New System.Drawing.Point(90, 61)
        Me.chkVAT.Name = "chkVAT"
        Me.chkVAT.Size = New System.Drawing.Size(46, 17)
        Me.chkVAT.TabIndex = 5
        Me.chkVAT.Text = "ภาษี"
        Me.chkVAT.UseVisualStyleBackColor = True
        '
        'lblCurrency1
        '
        Me.lblCurrency1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCurrency1.Location = New System.Drawing.Point(367, 16)
        Me.lblCurrency1.Name = "lblCurrency1"
        Me.lblCurrency1.Size = New System.Drawing.Size(40, 15)
        Me.lblCurrency1.TabIndex = 253
        Me.lblCurrency1.Text = "บาท"
        Me.lblCurrency1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSubtotal
        '
        Me.txtSubtotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSubtotal.Location = New System.Drawing.Point(261, 13)
        Me.txtSubtotal.Name = "txtSubtotal"
        Me.txtSubtotal.Size = New System.Drawing.Size(100, 20)
        Me.txtSubtotal.TabIndex = 0
        Me.txtSubtotal.Text = "0"
        Me.txtSubtotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCurrency5
        '
        Me.lblCurrency5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCurrency5.Location = New System.Drawing.Point(367, 107)
        Me.lblCurrency5.Name = "lblCurrency5"
        Me.lblCurrency5.Size = New System.Drawing.Size(40, 13)
        Me.lblCurrency5.TabIndex = 251
        Me.lblCurrency5.Text = "บาท"
        Me.lblCurrency5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCurrency2
        '
        Me.lblCurrency2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCurrency2.Location = New System.Drawing.Point(367, 38)
        Me.lblCurrency2.Name = "lblCurrency2"
        Me.lblCurrency2.Size = New System.Drawing.Size(40, 15)
        Me.lblCurrency2.TabIndex = 248
        Me.lblCurrency2.Text = "บาท"
        Me.lblCurrency2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCurrency4
        '
        Me.lblCurrency4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCurrency4.Location = New System.Drawing.Point(367, 85)
        Me.lblCurrency4.Name = "lblCurrency4"
        Me.lblCurrency4.Size = New System.Drawing.Size(40, 17)
        Me.lblCurrency4.TabIndex = 250
        Me.lblCurrency4.Text = "บาท"
        Me.lblCurrency4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDeposit_Amt
        '
        Me.lblDeposit_Amt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDeposit_Amt.Location = New System.Drawing.Point(154, 88)
        Me.lblDeposit_Amt.Name = "lblDeposit_Amt"
        Me.lblDeposit_Amt.Size = New System.Drawing.Size(93, 18)
        Me.lblDeposit_Amt.TabIndex = 246
        Me.lblDeposit_Amt.Text = "หักลดหนี้ / มัดจำ"
        Me.lblDeposit_Amt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCurrency3
        '
        Me.lblCurrency3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCurrency3.Location = New System.Drawing.Point(367, 61)
        Me.lblCurrency3.Name = "lblCurrency3"
        Me.lblCurrency3.Size = New System.Drawing.Size(40, 15)
        Me.lblCurrency3.TabIndex = 249
        Me.lblCurrency3.Text = "บาท"
        Me.lblCurrency3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNet_Amt
        '
        Me.txtNet_Amt.Location = New System.Drawing.Point(261, 105)
        Me.txtNet_Amt.Name = "txtNet_Amt"
        Me.txtNet_Amt.Size = New System.Drawing.Size(100, 20)
        Me.txtNet_Amt.TabIndex = 6
        Me.txtNet_Amt.Text = "0"
        Me.txtNet_Amt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDeposit_Amt
        '
        Me.txtDeposit_Amt.Location = New System.Drawing.Point(261, 82)
        Me.txtDeposit_Amt.Name = "txtDeposit_Amt"
        Me.txtDeposit_Amt.Size = New System.Drawing.Size(100, 20)
        Me.txtDeposit_Amt.TabIndex = 5
        Me.txtDeposit_Amt.Text = "0"
        Me.txtDeposit_Amt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblNet_Amt
        '
        Me.lblNet_Amt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblNet_Amt.Location = New System.Drawing.Point(130, 111)
        Me.lblNet_Amt.Name = "lblNet_Amt"
        Me.lblNet_Amt.Size = New System.Drawing.Size(117, 13)
        Me.lblNet_Amt.TabIndex = 244
        Me.lblNet_Amt.Text = "รวมเป็นเงินสุทธิ"
        Me.lblNet_Amt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtVAT
        '
        Me.txtVAT.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtVAT.Location = New System.Drawing.Point(261, 59)
        Me.txtVAT.Name = "txtVAT"
        Me.txtVAT.ReadOnly = True
        Me.txtVAT.Size = New System.Drawing.Size(100, 20)
        Me.txtVAT.TabIndex = 4
        Me.txtVAT.Text = "0"
        Me.txtVAT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPercent1
        '
        Me.lblPercent1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblPercent1.Location = New System.Drawing.Point(229, 39)
        Me.lblPercent1.Name = "lblPercent1"
        Me.lblPercent1.Size = New System.Drawing.Size(17, 16)
        Me.lblPercent1.TabIndex = 242
        Me.lblPercent1.Text = "%"
        Me.lblPercent1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtVAT_Percent
        '
        Me.txtVAT_Percent.Enabled = False
        Me.txtVAT_Percent.Location = New System.Drawing.Point(164, 59)
        Me.txtVAT_Percent.Name = "txtVAT_Percent"
        Me.txtVAT_Percent.Size = New System.Drawing.Size(61, 20)
        Me.txtVAT_Percent.TabIndex = 3
        Me.txtVAT_Percent.Text = "0"
        Me.txtVAT_Percent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbcASN
        '
        Me.tbcASN.Controls.Add(Me.tbpPO)
        Me.tbcASN.Controls.Add(Me.tbpRemain)
        Me.tbcASN.Controls.Add(Me.TabPage1)
        Me.tbcASN.Location = New System.Drawing.Point(6, 208)
        Me.tbcASN.Name = "tbcASN"
        Me.tbcASN.SelectedIndex = 0
        Me.tbcASN.Size = New System.Drawing.Size(996, 425)
        Me.tbcASN.TabIndex = 0
        Me.tbcASN.TabStop = False
        '
        'tbpPO
        '
        Me.tbpPO.Controls.Add(Me.lblSumPck)
        Me.tbpPO.Controls.Add(Me.txtSumVolume)
        Me.tbpPO.Controls.Add(Me.txtSumWeight)
        Me.tbpPO.Controls.Add(Me.lblSumNet)
        Me.tbpPO.Controls.Add(Me.txtSumQty)
        Me.tbpPO.Controls.Add(Me.lblSumVolume)
        Me.tbpPO.Controls.Add(Me.txtFilterData)
        Me.tbpPO.Controls.Add(Me.ChkFilter)
        Me.tbpPO.Controls.Add(Me.BtnInsert)
        Me.tbpPO.Controls.Add(Me.BntGridMng)
        Me.tbpPO.Controls.Add(Me.BtnSort)
        Me.tbpPO.Controls.Add(Me.btnCopy)
        Me.tbpPO.Controls.Add(Me.dgvASNItem)
        Me.tbpPO.Controls.Add(Me.btnDelete)
        Me.tbpPO.Location = New System.Drawing.Point(4, 22)
        Me.tbpPO.Name = "tbpPO"
        Me.tbpPO.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpPO.Size = New System.Drawing.Size(988, 399)
        Me.tbpPO.TabIndex = 0
        Me.tbpPO.Text = "รายการสินค้า"
        Me.tbpPO.UseVisualStyleBackColor = True
        '
        'lblSumPck
        '
        Me.lblSumPck.Location = New System.Drawing.Point(721, 355)
        Me.lblSumPck.Name = "lblSumPck"
        Me.lblSumPck.Size = New System.Drawing.Size(76, 13)
        Me.lblSumPck.TabIndex = 362
        Me.lblSumPck.Text = "Qty"
        Me.lblSumPck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtSumVolume
        '
        Me.txtSumVolume.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtSumVolume.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSumVolume.Location = New System.Drawing.Point(893, 371)
        Me.txtSumVolume.Name = "txtSumVolume"
        Me.txtSumVolume.ReadOnly = True
        Me.txtSumVolume.Size = New System.Drawing.Size(83, 20)
        Me.txtSumVolume.TabIndex = 361
        Me.txtSumVolume.TabStop = False
        Me.txtSumVolume.Text = "0.0000"
        Me.txtSumVolume.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSumWeight
        '
        Me.txtSumWeight.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtSumWeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSumWeight.Location = New System.Drawing.Point(806, 371)
        Me.txtSumWeight.Name = "txtSumWeight"
        Me.txtSumWeight.ReadOnly = True
        Me.txtSumWeight.Size = New System.Drawing.Size(83, 20)
        Me.txtSumWeight.TabIndex = 360
        Me.txtSumWeight.TabStop = False
        Me.txtSumWeight.Text = "0.0000"
        Me.txtSumWeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSumNet
        '
        Me.lblSumNet.AutoSize = True
        Me.lblSumNet.Location = New System.Drawing.Point(811, 355)
        Me.lblSumNet.Name = "lblSumNet"
        Me.lblSumNet.Size = New System.Drawing.Size(65, 13)
        Me.lblSumNet.TabIndex = 363
        Me.lblSumNet.Text = "Grs.Wt. (Kg)"
        '
        'txtSumQty
        '
        Me.txtSumQty.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtSumQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtSumQty.Location = New System.Drawing.Point(718, 371)
        Me.txtSumQty.Name = "txtSumQty"
        Me.txtSumQty.ReadOnly = True
        Me.txtSumQty.Size = New System.Drawing.Size(83, 20)
        Me.txtSumQty.TabIndex = 359
        Me.txtSumQty.TabStop = False
        Me.txtSumQty.Text = "0"
        Me.txtSumQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSumVolume
        '
        Me.lblSumVolume.AutoSize = True
        Me.lblSumVolume.Location = New System.Drawing.Point(923, 355)
        Me.lblSumVolume.Name = "lblSumVolume"
        Me.lblSumVolume.Size = New System.Drawing.Size(22, 13)
        Me.lblSumVolume.TabIndex = 364
        Me.lblSumVolume.Text = "M3"
        '
        'txtFilterData
        '
        Me.txtFilterData.Location = New System.Drawing.Point(555, 371)
        Me.txtFilterData.Name = "txtFilterData"
        Me.txtFilterData.Size = New System.Drawing.Size(133, 20)
        Me.txtFilterData.TabIndex = 352
        '
        'ChkFilter
        '
        Me.ChkFilter.AutoSize = True
        Me.ChkFilter.ForeColor = System.Drawing.Color.Black
        Me.ChkFilter.Location = New System.Drawing.Point(476, 374)
        Me.ChkFilter.Name = "ChkFilter"
        Me.ChkFilter.Size = New System.Drawing.Size(74, 17)
        Me.ChkFilter.TabIndex = 213
        Me.ChkFilter.TabStop = False
        Me.ChkFilter.Text = "Filter Data"
        Me.ChkFilter.UseVisualStyleBackColor = True
        '
        'BtnInsert
        '
        Me.BtnInsert.Image = My.Resources.Resources.aligntops1
        Me.BtnInsert.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnInsert.Location = New System.Drawing.Point(250, 357)
        Me.BtnInsert.Name = "BtnInsert"
        Me.BtnInsert.Size = New System.Drawing.Size(108, 38)
        Me.BtnInsert.TabIndex = 211
        Me.BtnInsert.Text = "    แทรกรายการ"
        Me.BtnInsert.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnInsert.UseVisualStyleBackColor = True
        '
        'BntGridMng
        '
        Me.BntGridMng.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.BntGridMng.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BntGridMng.Location = New System.Drawing.Point(413, 357)
        Me.BntGridMng.Name = "BntGridMng"
        Me.BntGridMng.Size = New System.Drawing.Size(45, 38)
        Me.BntGridMng.TabIndex = 210
        Me.BntGridMng.Text = "Grid"
        Me.BntGridMng.UseVisualStyleBackColor = True
        '
        'BtnSort
        '
        Me.BtnSort.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.BtnSort.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSort.Location = New System.Drawing.Point(363, 357)
        Me.BtnSort.Name = "BtnSort"
        Me.BtnSort.Size = New System.Drawing.Size(45, 38)
        Me.BtnSort.TabIndex = 209
        Me.BtnSort.Text = "A ->Z"
        Me.BtnSort.UseVisualStyleBackColor = True
        '
        'btnCopy
        '
        Me.btnCopy.Image = CType(resources.GetObject("btnCopy.Image"), System.Drawing.Image)
        Me.btnCopy.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCopy.Location = New System.Drawing.Point(117, 357)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(127, 38)
        Me.btnCopy.TabIndex = 208
        Me.btnCopy.Text = "    คัดลอกรายการ (F6)"
        Me.btnCopy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCopy.UseVisualStyleBackColor = True
        '
        'dgvASNItem
        '
        Me.dgvASNItem.AllowUserToDeleteRows = False
        Me.dgvASNItem.AllowUserToOrderColumns = True
        Me.dgvASNItem.AllowUserToResizeRows = False
        Me.dgvASNItem.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvASNItem.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvASNItem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvASNItem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_SeqNo, Me.cl_Btn_GetSku, Me.col_Sku_Id, Me.ColDescription, Me.ColQty, Me.cbo_Package_Index, Me.col_QtyCal, Me.cbo_PackageCal, Me.colProductType, Me.col_PLot, Me.Col_SN_No, Me.Col_Receiving_Inv, Me.col_ReciveQty, Me.col_remain_qty, Me.ColUnitPrice, Me.col_Str4, Me.Col_B_For_Vet, Me.Col_Vet, Me.ColAmount, Me.Col_Netweight, Me.ColWeight, Me.ColVolume, Me.col_Volume_Per_Unit, Me.col_Weight_Per_Unit, Me.col_Price_Per_Unit, Me.ColCurrency, Me.col_Ref1, Me.col_Ref2, Me.col_Str1, Me.col_Str5, Me.ColRemark, Me.ColIndex, Me.col_Reserve_index, Me.col_No, Me.ColPackage, Me.col_Sku_Index})
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvASNItem.DefaultCellStyle = DataGridViewCellStyle19
        Me.dgvASNItem.Location = New System.Drawing.Point(3, 3)
        Me.dgvASNItem.Name = "dgvASNItem"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvASNItem.RowHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.dgvASNItem.RowHeadersVisible = False
        Me.dgvASNItem.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvASNItem.Size = New System.Drawing.Size(981, 350)
        Me.dgvASNItem.TabIndex = 1
        '
        'Col_SeqNo
        '
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_SeqNo.DefaultCellStyle = DataGridViewCellStyle7
        Me.Col_SeqNo.Frozen = True
        Me.Col_SeqNo.HeaderText = "ลำดับ"
        Me.Col_SeqNo.Name = "Col_SeqNo"
        Me.Col_SeqNo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.Col_SeqNo.Width = 40
        '
        'cl_Btn_GetSku
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.NullValue = "..."
        Me.cl_Btn_GetSku.DefaultCellStyle = DataGridViewCellStyle23
        Me.cl_Btn_GetSku.HeaderText = ""
        Me.cl_Btn_GetSku.Name = "cl_Btn_GetSku"
        Me.cl_Btn_GetSku.Width = 25
        '
        'col_Sku_Id
        '
        Me.col_Sku_Id.HeaderText = "รหัสสินค้า"
        Me.col_Sku_Id.Name = "col_Sku_Id"
        Me.col_Sku_Id.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColDescription
        '
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ColDescription.DefaultCellStyle = DataGridViewCellStyle24
        Me.ColDescription.HeaderText = "ชื่อสินค้า"
        Me.ColDescription.Name = "ColDescription"
        Me.ColDescription.ReadOnly = True
        Me.ColDescription.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColDescription.Width = 150
        '
        'ColQty
        '
        DataGridViewCellStyle25.NullValue = "0"
        Me.ColQty.DefaultCellStyle = DataGridViewCellStyle25
        Me.ColQty.HeaderText = "จำนวน"
        Me.ColQty.Name = "ColQty"
        '
        'cbo_Package_Index
        '
        Me.cbo_Package_Index.HeaderText = "หน่วย"
        Me.cbo_Package_Index.Name = "cbo_Package_Index"
        Me.cbo_Package_Index.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'col_QtyCal
        '
        DataGridViewCellStyle26.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.col_QtyCal.DefaultCellStyle = DataGridViewCellStyle26
        Me.col_QtyCal.HeaderText = "จำนวน(แปลง)"
        Me.col_QtyCal.Name = "col_QtyCal"
        Me.col_QtyCal.Width = 90
        '
        'cbo_PackageCal
        '
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cbo_PackageCal.DefaultCellStyle = DataGridViewCellStyle27
        Me.cbo_PackageCal.HeaderText = "หน่วย(แปลง)"
        Me.cbo_PackageCal.Name = "cbo_PackageCal"
        Me.cbo_PackageCal.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cbo_PackageCal.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'colProductType
        '
        Me.colProductType.HeaderText = "ประเภทสินค้า"
        Me.colProductType.Name = "colProductType"
        Me.colProductType.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colProductType.Visible = False
        Me.colProductType.Width = 180
        '
        'col_PLot
        '
        Me.col_PLot.HeaderText = "Lot\Batch"
        Me.col_PLot.Name = "col_PLot"
        '
        'Col_SN_No
        '
        Me.Col_SN_No.HeaderText = "Notification No."
        Me.Col_SN_No.Name = "Col_SN_No"
        Me.Col_SN_No.Width = 120
        '
        'Col_Receiving_Inv
        '
        Me.Col_Receiving_Inv.HeaderText = "Receiving Inv. No."
        Me.Col_Receiving_Inv.Name = "Col_Receiving_Inv"
        Me.Col_Receiving_Inv.Width = 130
        '
        'col_ReciveQty
        '
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle12.NullValue = Nothing
        Me.col_ReciveQty.DefaultCellStyle = DataGridViewCellStyle12
        Me.col_ReciveQty.HeaderText = "จำนวน(รับแล้ว)"
        Me.col_ReciveQty.Name = "col_ReciveQty"
        Me.col_ReciveQty.ReadOnly = True
        Me.col_ReciveQty.Width = 120
        '
        'col_remain_qty
        '
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle13.Format = "N2"
        DataGridViewCellStyle13.NullValue = Nothing
        Me.col_remain_qty.DefaultCellStyle = DataGridViewCellStyle13
        Me.col_remain_qty.HeaderText = "จำนวน(ค้างรับ)"
        Me.col_remain_qty.Name = "col_remain_qty"
        Me.col_remain_qty.ReadOnly = True
        Me.col_remain_qty.Width = 120
        '
        'ColUnitPrice
        '
        DataGridViewCellStyle3.NullValue = "0"
        Me.ColUnitPrice.DefaultCellStyle = DataGridViewCellStyle3
        Me.ColUnitPrice.HeaderText = "ราคารวม"
        Me.ColUnitPrice.Name = "ColUnitPrice"
        Me.ColUnitPrice.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColUnitPrice.Visible = False
        Me.ColUnitPrice.Width = 150
        '
        'col_Str4
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Str4.DefaultCellStyle = DataGridViewCellStyle4
        Me.col_Str4.HeaderText = "ตำแหน่ง"
        Me.col_Str4.Name = "col_Str4"
        Me.col_Str4.Visible = False
        '
        'Col_B_For_Vet
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle5.NullValue = "0"
        Me.Col_B_For_Vet.DefaultCellStyle = DataGridViewCellStyle5
        Me.Col_B_For_Vet.HeaderText = "มูลค่าก่อน Vat"
        Me.Col_B_For_Vet.Name = "Col_B_For_Vet"
        Me.Col_B_For_Vet.Visible = False
        Me.Col_B_For_Vet.Width = 250
        '
        'Col_Vet
        '
        DataGridViewCellStyle6.NullValue = "0"
        Me.Col_Vet.DefaultCellStyle = DataGridViewCellStyle6
        Me.Col_Vet.HeaderText = "มูลค่า Vat"
        Me.Col_Vet.Name = "Col_Vet"
        Me.Col_Vet.Visible = False
        Me.Col_Vet.Width = 150
        '
        'ColAmount
        '
        DataGridViewCellStyle8.NullValue = "0"
        Me.ColAmount.DefaultCellStyle = DataGridViewCellStyle8
        Me.ColAmount.HeaderText = "รวมเป็นเงิน"
        Me.ColAmount.Name = "ColAmount"
        Me.ColAmount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColAmount.Visible = False
        Me.ColAmount.Width = 150
        '
        'Col_Netweight
        '
        Me.Col_Netweight.HeaderText = "Net Weight (Kg.)"
        Me.Col_Netweight.Name = "Col_Netweight"
        Me.Col_Netweight.Width = 120
        '
        'ColWeight
        '
        DataGridViewCellStyle9.NullValue = "0"
        Me.ColWeight.DefaultCellStyle = DataGridViewCellStyle9
        Me.ColWeight.HeaderText = "Gross Weight (Kg.)"
        Me.ColWeight.Name = "ColWeight"
        Me.ColWeight.Width = 120
        '
        'ColVolume
        '
        DataGridViewCellStyle10.NullValue = "0"
        Me.ColVolume.DefaultCellStyle = DataGridViewCellStyle10
        Me.ColVolume.HeaderText = "Cubage (M3)"
        Me.ColVolume.Name = "ColVolume"
        Me.ColVolume.Width = 120
        '
        'col_Volume_Per_Unit
        '
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Volume_Per_Unit.DefaultCellStyle = DataGridViewCellStyle11
        Me.col_Volume_Per_Unit.HeaderText = "M3/Unit"
        Me.col_Volume_Per_Unit.Name = "col_Volume_Per_Unit"
        Me.col_Volume_Per_Unit.ReadOnly = True
        '
        'col_Weight_Per_Unit
        '
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Weight_Per_Unit.DefaultCellStyle = DataGridViewCellStyle21
        Me.col_Weight_Per_Unit.HeaderText = "Weight/Unit"
        Me.col_Weight_Per_Unit.Name = "col_Weight_Per_Unit"
        Me.col_Weight_Per_Unit.ReadOnly = True
        '
        'col_Price_Per_Unit
        '
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_Price_Per_Unit.DefaultCellStyle = DataGridViewCellStyle28
        Me.col_Price_Per_Unit.HeaderText = "ราคา/หน่วย"
        Me.col_Price_Per_Unit.Name = "col_Price_Per_Unit"
        Me.col_Price_Per_Unit.ReadOnly = True
        Me.col_Price_Per_Unit.Visible = False
        '
        'ColCurrency
        '
        Me.ColCurrency.HeaderText = "สกุลเงิน"
        Me.ColCurrency.Name = "ColCurrency"
        Me.ColCurrency.Visible = False
        Me.ColCurrency.Width = 150
        '
        'col_Ref1
        '
        Me.col_Ref1.HeaderText = "Ref No1."
        Me.col_Ref1.Name = "col_Ref1"
        '
        'col_Ref2
        '
        Me.col_Ref2.HeaderText = "Ref No2."
        Me.col_Ref2.Name = "col_Ref2"
        '
        'col_Str1
        '
        Me.col_Str1.HeaderText = "Container No"
        Me.col_Str1.Name = "col_Str1"
        Me.col_Str1.Visible = False
        '
        'col_Str5
        '
        Me.col_Str5.HeaderText = "Pallet No"
        Me.col_Str5.Name = "col_Str5"
        Me.col_Str5.Visible = False
        '
        'ColRemark
        '
        Me.ColRemark.HeaderText = "หมายเหตุ"
        Me.ColRemark.Name = "ColRemark"
        '
        'ColIndex
        '
        Me.ColIndex.HeaderText = "ColIndex"
        Me.ColIndex.Name = "ColIndex"
        Me.ColIndex.Visible = False
        '
        'col_Reserve_index
        '
        Me.col_Reserve_index.HeaderText = "Reserve_index"
        Me.col_Reserve_index.Name = "col_Reserve_index"
        Me.col_Reserve_index.Visible = False
        '
        'col_No
        '
        Me.col_No.HeaderText = "col_No"
        Me.col_No.Name = "col_No"
        Me.col_No.Visible = False
        '
        'ColPackage
        '
        Me.ColPackage.HeaderText = "Package_Index"
        Me.ColPackage.Name = "ColPackage"
        Me.ColPackage.Visible = False
        Me.ColPackage.Width = 300
        '
        'col_Sku_Index
        '
        DataGridViewCellStyle14.NullValue = Nothing
        Me.col_Sku_Index.DefaultCellStyle = DataGridViewCellStyle14
        Me.col_Sku_Index.HeaderText = "Sku_Index"
        Me.col_Sku_Index.Name = "col_Sku_Index"
        Me.col_Sku_Index.Visible = False
        '
        'btnDelete
        '
        Me.btnDelete.Image = CType(resources.GetObject("btnDelete.Image"), System.Drawing.Image)
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.Location = New System.Drawing.Point(4, 357)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(107, 38)
        Me.btnDelete.TabIndex = 1
        Me.btnDelete.Text = "       ลบรายการ"
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'tbpRemain
        '
        Me.tbpRemain.Controls.Add(Me.grdPORemain)
        Me.tbpRemain.Location = New System.Drawing.Point(4, 22)
        Me.tbpRemain.Name = "tbpRemain"
        Me.tbpRemain.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpRemain.Size = New System.Drawing.Size(988, 399)
        Me.tbpRemain.TabIndex = 1
        Me.tbpRemain.Text = "รายการสินค้าค้างรับ"
        Me.tbpRemain.UseVisualStyleBackColor = True
        '
        'grdPORemain
        '
        Me.grdPORemain.AllowUserToAddRows = False
        Me.grdPORemain.AllowUserToDeleteRows = False
        Me.grdPORemain.AllowUserToResizeRows = False
        DataGridViewCellStyle31.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdPORemain.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle31
        Me.grdPORemain.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle32.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle32.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdPORemain.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle32
        Me.grdPORemain.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdPORemain.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_SKU_ID_Pending, Me.Col_Description_Pending, Me.Col_Product_Type_Pending, Me.Col_Qty_Pending, Me.Col_UOM_Pending, Me.Col_Qty_Remain, Me.Col_Last_Received_Date, Me.Col_POItem_Index_Pending})
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle33.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle33.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle33.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle33.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle33.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdPORemain.DefaultCellStyle = DataGridViewCellStyle33
        Me.grdPORemain.Location = New System.Drawing.Point(3, 3)
        Me.grdPORemain.Name = "grdPORemain"
        Me.grdPORemain.ReadOnly = True
        Me.grdPORemain.RowHeadersVisible = False
        Me.grdPORemain.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grdPORemain.Size = New System.Drawing.Size(982, 363)
        Me.grdPORemain.TabIndex = 1
        '
        'Col_SKU_ID_Pending
        '
        Me.Col_SKU_ID_Pending.HeaderText = "รหัสสินค้า"
        Me.Col_SKU_ID_Pending.Name = "Col_SKU_ID_Pending"
        Me.Col_SKU_ID_Pending.ReadOnly = True
        '
        'Col_Description_Pending
        '
        Me.Col_Description_Pending.HeaderText = "ชื่อสินค้า"
        Me.Col_Description_Pending.Name = "Col_Description_Pending"
        Me.Col_Description_Pending.ReadOnly = True
        Me.Col_Description_Pending.Width = 180
        '
        'Col_Product_Type_Pending
        '
        Me.Col_Product_Type_Pending.HeaderText = "ประเภทสินค้า"
        Me.Col_Product_Type_Pending.Name = "Col_Product_Type_Pending"
        Me.Col_Product_Type_Pending.ReadOnly = True
        Me.Col_Product_Type_Pending.Width = 120
        '
        'Col_Qty_Pending
        '
        Me.Col_Qty_Pending.HeaderText = "จำนวน"
        Me.Col_Qty_Pending.Name = "Col_Qty_Pending"
        Me.Col_Qty_Pending.ReadOnly = True
        Me.Col_Qty_Pending.Width = 80
        '
        'Col_UOM_Pending
        '
        Me.Col_UOM_Pending.HeaderText = "หน่วย"
        Me.Col_UOM_Pending.Name = "Col_UOM_Pending"
        Me.Col_UOM_Pending.ReadOnly = True
        Me.Col_UOM_Pending.Width = 80
        '
        'Col_Qty_Remain
        '
        Me.Col_Qty_Remain.HeaderText = "จำนวน(ค้างรับ)"
        Me.Col_Qty_Remain.Name = "Col_Qty_Remain"
        Me.Col_Qty_Remain.ReadOnly = True
        Me.Col_Qty_Remain.Width = 120
        '
        'Col_Last_Received_Date
        '
        Me.Col_Last_Received_Date.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Col_Last_Received_Date.HeaderText = "วันที่รับล่าสุด"
        Me.Col_Last_Received_Date.Name = "Col_Last_Received_Date"
        Me.Col_Last_Received_Date.ReadOnly = True
        '
        'Col_POItem_Index_Pending
        '
        Me.Col_POItem_Index_Pending.HeaderText = "Col_POItem_Index_Pending"
        Me.Col_POItem_Index_Pending.Name = "Col_POItem_Index_Pending"
        Me.Col_POItem_Index_Pending.ReadOnly = True
        Me.Col_POItem_Index_Pending.Visible = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lblFilterStatus)
        Me.TabPage1.Controls.Add(Me.cboDocumentStatus)
        Me.TabPage1.Controls.Add(Me.grdAsnAlreadyReceipt)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(988, 399)
        Me.TabPage1.TabIndex = 2
        Me.TabPage1.Text = "รายการประวัติการรับสินค้า"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'lblFilterStatus
        '
        Me.lblFilterStatus.AutoSize = True
        Me.lblFilterStatus.Location = New System.Drawing.Point(20, 9)
        Me.lblFilterStatus.Name = "lblFilterStatus"
        Me.lblFilterStatus.Size = New System.Drawing.Size(69, 13)
        Me.lblFilterStatus.TabIndex = 2
        Me.lblFilterStatus.Text = "สถานะการรับ"
        '
        'cboDocumentStatus
        '
        Me.cboDocumentStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocumentStatus.FormattingEnabled = True
        Me.cboDocumentStatus.Location = New System.Drawing.Point(122, 9)
        Me.cboDocumentStatus.Name = "cboDocumentStatus"
        Me.cboDocumentStatus.Size = New System.Drawing.Size(159, 21)
        Me.cboDocumentStatus.TabIndex = 3
        '
        'grdAsnAlreadyReceipt
        '
        Me.grdAsnAlreadyReceipt.AllowUserToAddRows = False
        Me.grdAsnAlreadyReceipt.AllowUserToDeleteRows = False
        Me.grdAsnAlreadyReceipt.AllowUserToResizeRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdAsnAlreadyReceipt.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.grdAsnAlreadyReceipt.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdAsnAlreadyReceipt.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle29
        Me.grdAsnAlreadyReceipt.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdAsnAlreadyReceipt.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_OrderNo, Me.Col_OrderDate, Me.Col_SkuId, Me.Col_SkuDes, Me.Col_Qty, Me.Col_Package, Me.col_Status_Desc, Me.Col_AsnIndex, Me.Col_AsnItemIndex, Me.Col_OrderIndex, Me.col_PONoHeader, Me.col_INVNoDetail})
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdAsnAlreadyReceipt.DefaultCellStyle = DataGridViewCellStyle30
        Me.grdAsnAlreadyReceipt.Location = New System.Drawing.Point(3, 33)
        Me.grdAsnAlreadyReceipt.Name = "grdAsnAlreadyReceipt"
        Me.grdAsnAlreadyReceipt.ReadOnly = True
        Me.grdAsnAlreadyReceipt.RowHeadersVisible = False
        Me.grdAsnAlreadyReceipt.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grdAsnAlreadyReceipt.Size = New System.Drawing.Size(982, 333)
        Me.grdAsnAlreadyReceipt.TabIndex = 1
        '
        'Col_OrderNo
        '
        Me.Col_OrderNo.HeaderText = "เลขที่ใบรับ"
        Me.Col_OrderNo.Name = "Col_OrderNo"
        Me.Col_OrderNo.ReadOnly = True
        Me.Col_OrderNo.Width = 110
        '
        'Col_OrderDate
        '
        Me.Col_OrderDate.HeaderText = "วันที่รับ"
        Me.Col_OrderDate.Name = "Col_OrderDate"
        Me.Col_OrderDate.ReadOnly = True
        Me.Col_OrderDate.Width = 110
        '
        'Col_SkuId
        '
        Me.Col_SkuId.FillWeight = 180.0!
        Me.Col_SkuId.HeaderText = "รหัสสินค้า"
        Me.Col_SkuId.Name = "Col_SkuId"
        Me.Col_SkuId.ReadOnly = True
        Me.Col_SkuId.Width = 140
        '
        'Col_SkuDes
        '
        Me.Col_SkuDes.HeaderText = "ชื่อสินค้า"
        Me.Col_SkuDes.Name = "Col_SkuDes"
        Me.Col_SkuDes.ReadOnly = True
        Me.Col_SkuDes.Width = 200
        '
        'Col_Qty
        '
        Me.Col_Qty.FillWeight = 140.0!
        Me.Col_Qty.HeaderText = "จำนวน"
        Me.Col_Qty.Name = "Col_Qty"
        Me.Col_Qty.ReadOnly = True
        Me.Col_Qty.Width = 90
        '
        'Col_Package
        '
        Me.Col_Package.HeaderText = "หน่วย"
        Me.Col_Package.Name = "Col_Package"
        Me.Col_Package.ReadOnly = True
        Me.Col_Package.Width = 90
        '
        'col_Status_Desc
        '
        Me.col_Status_Desc.HeaderText = "สถานะ"
        Me.col_Status_Desc.Name = "col_Status_Desc"
        Me.col_Status_Desc.ReadOnly = True
        '
        'Col_AsnIndex
        '
        Me.Col_AsnIndex.HeaderText = "ASN_index"
        Me.Col_AsnIndex.Name = "Col_AsnIndex"
        Me.Col_AsnIndex.ReadOnly = True
        Me.Col_AsnIndex.Visible = False
        '
        'Col_AsnItemIndex
        '
        Me.Col_AsnItemIndex.HeaderText = "AsnItem_Index"
        Me.Col_AsnItemIndex.Name = "Col_AsnItemIndex"
        Me.Col_AsnItemIndex.ReadOnly = True
        Me.Col_AsnItemIndex.Visible = False
        '
        'Col_OrderIndex
        '
        Me.Col_OrderIndex.HeaderText = "Order_Index"
        Me.Col_OrderIndex.Name = "Col_OrderIndex"
        Me.Col_OrderIndex.ReadOnly = True
        Me.Col_OrderIndex.Visible = False
        '
        'col_PONoHeader
        '
        Me.col_PONoHeader.HeaderText = "Ref No1."
        Me.col_PONoHeader.Name = "col_PONoHeader"
        Me.col_PONoHeader.ReadOnly = True
        Me.col_PONoHeader.Width = 120
        '
        'col_INVNoDetail
        '
        Me.col_INVNoDetail.HeaderText = "Receiving Inv.No."
        Me.col_INVNoDetail.Name = "col_INVNoDetail"
        Me.col_INVNoDetail.ReadOnly = True
        Me.col_INVNoDetail.Width = 120
        '
        'tabHeader
        '
        Me.tabHeader.Controls.Add(Me.TabOrderReturn)
        Me.tabHeader.Controls.Add(Me.TabPage2)
        Me.tabHeader.Controls.Add(Me.tbpVisible)
        Me.tabHeader.Location = New System.Drawing.Point(6, 7)
        Me.tabHeader.Name = "tabHeader"
        Me.tabHeader.SelectedIndex = 0
        Me.tabHeader.Size = New System.Drawing.Size(1000, 199)
        Me.tabHeader.TabIndex = 10
        Me.tabHeader.TabStop = False
        '
        'TabOrderReturn
        '
        Me.TabOrderReturn.Controls.Add(Me.cboTruckOwner)
        Me.TabOrderReturn.Controls.Add(Me.txtIssueDate)
        Me.TabOrderReturn.Controls.Add(Me.txtChecker_Name)
        Me.TabOrderReturn.Controls.Add(Me.lblChecker_Name)
        Me.TabOrderReturn.Controls.Add(Me.txtTrip_Qty)
        Me.TabOrderReturn.Controls.Add(Me.chkIsAdditional)
        Me.TabOrderReturn.Controls.Add(Me.lblTrip_Qty)
        Me.TabOrderReturn.Controls.Add(Me.lblTruckOwner)
        Me.TabOrderReturn.Controls.Add(Me.lblCarrier)
        Me.TabOrderReturn.Controls.Add(Me.btnCarrier)
        Me.TabOrderReturn.Controls.Add(Me.txtCarrier_Name)
        Me.TabOrderReturn.Controls.Add(Me.txtCarrier_ID)
        Me.TabOrderReturn.Controls.Add(Me.txtDepartment_Name)
        Me.TabOrderReturn.Controls.Add(Me.txtDepartment_ID)
        Me.TabOrderReturn.Controls.Add(Me.txtStr6)
        Me.TabOrderReturn.Controls.Add(Me.lblDepartment)
        Me.TabOrderReturn.Controls.Add(Me.txtUser)
        Me.TabOrderReturn.Controls.Add(Me.btnSearchDepartment)
        Me.TabOrderReturn.Controls.Add(Me.lblUser)
        Me.TabOrderReturn.Controls.Add(Me.lblStr6)
        Me.TabOrderReturn.Controls.Add(Me.txtStr5)
        Me.TabOrderReturn.Controls.Add(Me.lblStr5)
        Me.TabOrderReturn.Controls.Add(Me.txtStr2)
        Me.TabOrderReturn.Controls.Add(Me.lblStr2)
        Me.TabOrderReturn.Controls.Add(Me.txtStr1)
        Me.TabOrderReturn.Controls.Add(Me.lblStr1)
        Me.TabOrderReturn.Controls.Add(Me.txtCustomer_Receive_Location_Name)
        Me.TabOrderReturn.Controls.Add(Me.btnSearchCustomer_Receive_Location)
        Me.TabOrderReturn.Controls.Add(Me.lblChstomerShippingLocation)
        Me.TabOrderReturn.Controls.Add(Me.txtCustomer_Receive_Location_ID)
        Me.TabOrderReturn.Controls.Add(Me.txtCustomerShipping_Name)
        Me.TabOrderReturn.Controls.Add(Me.btnSearchCustomerShipping)
        Me.TabOrderReturn.Controls.Add(Me.lblCustomerShipping)
        Me.TabOrderReturn.Controls.Add(Me.txtCustomerShipping_ID)
        Me.TabOrderReturn.Controls.Add(Me.dtpASN_Date)
        Me.TabOrderReturn.Controls.Add(Me.lblASN_Date)
        Me.TabOrderReturn.Controls.Add(Me.txtASN_No)
        Me.TabOrderReturn.Controls.Add(Me.lblCustomer)
        Me.TabOrderReturn.Controls.Add(Me.lblASN_No)
        Me.TabOrderReturn.Controls.Add(Me.btnCustomer)
        Me.TabOrderReturn.Controls.Add(Me.lblRemark)
        Me.TabOrderReturn.Controls.Add(Me.txtCustomer_Name)
        Me.TabOrderReturn.Controls.Add(Me.txtCustomer_Id)
        Me.TabOrderReturn.Controls.Add(Me.txtRemark)
        Me.TabOrderReturn.Controls.Add(Me.lblDocumentType)
        Me.TabOrderReturn.Controls.Add(Me.txtStr3)
        Me.TabOrderReturn.Controls.Add(Me.lblStr3)
        Me.TabOrderReturn.Controls.Add(Me.cboDocumentType)
        Me.TabOrderReturn.Controls.Add(Me.txtStr4)
        Me.TabOrderReturn.Controls.Add(Me.txtStatus)
        Me.TabOrderReturn.Controls.Add(Me.lblStatus)
        Me.TabOrderReturn.Controls.Add(Me.lblStr4)
        Me.TabOrderReturn.Location = New System.Drawing.Point(4, 22)
        Me.TabOrderReturn.Name = "TabOrderReturn"
        Me.TabOrderReturn.Padding = New System.Windows.Forms.Padding(3)
        Me.TabOrderReturn.Size = New System.Drawing.Size(992, 173)
        Me.TabOrderReturn.TabIndex = 2
        Me.TabOrderReturn.Text = "ข้อมูลเอกสารการแจ้งรับ"
        Me.TabOrderReturn.UseVisualStyleBackColor = True
        '
        'cboTruckOwner
        '
        Me.cboTruckOwner.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTruckOwner.FormattingEnabled = True
        Me.cboTruckOwner.Items.AddRange(New Object() {"OWNER Truck", "CUST Truck", "SUB Truck"})
        Me.cboTruckOwner.Location = New System.Drawing.Point(590, 6)
        Me.cboTruckOwner.Name = "cboTruckOwner"
        Me.cboTruckOwner.Size = New System.Drawing.Size(133, 21)
        Me.cboTruckOwner.TabIndex = 10
        Me.cboTruckOwner.TabStop = False
        '
        'txtIssueDate
        '
        Me.txtIssueDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtIssueDate.Location = New System.Drawing.Point(869, 6)
        Me.txtIssueDate.Name = "txtIssueDate"
        Me.txtIssueDate.ReadOnly = True
        Me.txtIssueDate.Size = New System.Drawing.Size(117, 20)
        Me.txtIssueDate.TabIndex = 351
        Me.txtIssueDate.TabStop = False
        Me.txtIssueDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtChecker_Name
        '
        Me.txtChecker_Name.Location = New System.Drawing.Point(374, 29)
        Me.txtChecker_Name.Name = "txtChecker_Name"
        Me.txtChecker_Name.Size = New System.Drawing.Size(102, 20)
        Me.txtChecker_Name.TabIndex = 4
        Me.txtChecker_Name.TabStop = False
        '
        'lblChecker_Name
        '
        Me.lblChecker_Name.Location = New System.Drawing.Point(325, 32)
        Me.lblChecker_Name.Name = "lblChecker_Name"
        Me.lblChecker_Name.Size = New System.Drawing.Size(49, 13)
        Me.lblChecker_Name.TabIndex = 344
        Me.lblChecker_Name.Text = "ผู้ตรวจสอบ"
        Me.lblChecker_Name.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTrip_Qty
        '
        Me.txtTrip_Qty.Location = New System.Drawing.Point(834, 98)
        Me.txtTrip_Qty.Name = "txtTrip_Qty"
        Me.txtTrip_Qty.Size = New System.Drawing.Size(152, 20)
        Me.txtTrip_Qty.TabIndex = 18
        Me.txtTrip_Qty.Text = "1"
        '
        'chkIsAdditional
        '
        Me.chkIsAdditional.AutoSize = True
        Me.chkIsAdditional.Location = New System.Drawing.Point(238, 31)
        Me.chkIsAdditional.Name = "chkIsAdditional"
        Me.chkIsAdditional.Size = New System.Drawing.Size(72, 17)
        Me.chkIsAdditional.TabIndex = 3
        Me.chkIsAdditional.TabStop = False
        Me.chkIsAdditional.Text = "Additional"
        Me.chkIsAdditional.UseVisualStyleBackColor = True
        '
        'lblTrip_Qty
        '
        Me.lblTrip_Qty.Location = New System.Drawing.Point(726, 102)
        Me.lblTrip_Qty.Name = "lblTrip_Qty"
        Me.lblTrip_Qty.Size = New System.Drawing.Size(105, 13)
        Me.lblTrip_Qty.TabIndex = 342
        Me.lblTrip_Qty.Text = "Trip Qty"
        Me.lblTrip_Qty.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTruckOwner
        '
        Me.lblTruckOwner.AutoSize = True
        Me.lblTruckOwner.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTruckOwner.Location = New System.Drawing.Point(505, 9)
        Me.lblTruckOwner.Name = "lblTruckOwner"
        Me.lblTruckOwner.Size = New System.Drawing.Size(80, 13)
        Me.lblTruckOwner.TabIndex = 339
        Me.lblTruckOwner.Text = "Truck Owner"
        '
        'txtDepartment_Name
        '
        Me.txtDepartment_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtDepartment_Name.Location = New System.Drawing.Point(238, 146)
        Me.txtDepartment_Name.Name = "txtDepartment_Name"
        Me.txtDepartment_Name.ReadOnly = True
        Me.txtDepartment_Name.Size = New System.Drawing.Size(239, 20)
        Me.txtDepartment_Name.TabIndex = 7
        Me.txtDepartment_Name.TabStop = False
        '
        'txtDepartment_ID
        '
        Me.txtDepartment_ID.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtDepartment_ID.Location = New System.Drawing.Point(103, 146)
        Me.txtDepartment_ID.Name = "txtDepartment_ID"
        Me.txtDepartment_ID.ReadOnly = True
        Me.txtDepartment_ID.Size = New System.Drawing.Size(106, 20)
        Me.txtDepartment_ID.TabIndex = 8
        Me.txtDepartment_ID.TabStop = False
        '
        'txtStr6
        '
        Me.txtStr6.Location = New System.Drawing.Point(834, 76)
        Me.txtStr6.Name = "txtStr6"
        Me.txtStr6.Size = New System.Drawing.Size(152, 20)
        Me.txtStr6.TabIndex = 17
        '
        'lblDepartment
        '
        Me.lblDepartment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDepartment.Location = New System.Drawing.Point(12, 149)
        Me.lblDepartment.Name = "lblDepartment"
        Me.lblDepartment.Size = New System.Drawing.Size(87, 13)
        Me.lblDepartment.TabIndex = 312
        Me.lblDepartment.Text = "Department"
        Me.lblDepartment.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUser
        '
        Me.txtUser.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtUser.Location = New System.Drawing.Point(795, 6)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.ReadOnly = True
        Me.txtUser.Size = New System.Drawing.Size(73, 20)
        Me.txtUser.TabIndex = 24
        Me.txtUser.TabStop = False
        Me.txtUser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnSearchDepartment
        '
        Me.btnSearchDepartment.Location = New System.Drawing.Point(211, 146)
        Me.btnSearchDepartment.Name = "btnSearchDepartment"
        Me.btnSearchDepartment.Size = New System.Drawing.Size(24, 23)
        Me.btnSearchDepartment.TabIndex = 9
        Me.btnSearchDepartment.TabStop = False
        Me.btnSearchDepartment.Text = "..."
        Me.btnSearchDepartment.UseVisualStyleBackColor = True
        '
        'lblUser
        '
        Me.lblUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblUser.Location = New System.Drawing.Point(729, 9)
        Me.lblUser.Name = "lblUser"
        Me.lblUser.Size = New System.Drawing.Size(62, 15)
        Me.lblUser.TabIndex = 293
        Me.lblUser.Text = "Issue By"
        Me.lblUser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStr6
        '
        Me.lblStr6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblStr6.Location = New System.Drawing.Point(726, 79)
        Me.lblStr6.Name = "lblStr6"
        Me.lblStr6.Size = New System.Drawing.Size(105, 15)
        Me.lblStr6.TabIndex = 330
        Me.lblStr6.Text = "อ้างอิง 6"
        Me.lblStr6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtStr5
        '
        Me.txtStr5.BackColor = System.Drawing.SystemColors.Window
        Me.txtStr5.Location = New System.Drawing.Point(834, 54)
        Me.txtStr5.Name = "txtStr5"
        Me.txtStr5.Size = New System.Drawing.Size(152, 20)
        Me.txtStr5.TabIndex = 16
        '
        'lblStr5
        '
        Me.lblStr5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblStr5.Location = New System.Drawing.Point(726, 56)
        Me.lblStr5.Name = "lblStr5"
        Me.lblStr5.Size = New System.Drawing.Size(105, 15)
        Me.lblStr5.TabIndex = 328
        Me.lblStr5.Text = "อ้างอิง 5"
        Me.lblStr5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtStr2
        '
        Me.txtStr2.BackColor = System.Drawing.SystemColors.Window
        Me.txtStr2.Location = New System.Drawing.Point(590, 54)
        Me.txtStr2.Name = "txtStr2"
        Me.txtStr2.Size = New System.Drawing.Size(133, 20)
        Me.txtStr2.TabIndex = 12
        '
        'lblStr2
        '
        Me.lblStr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblStr2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStr2.Location = New System.Drawing.Point(480, 54)
        Me.lblStr2.Name = "lblStr2"
        Me.lblStr2.Size = New System.Drawing.Size(104, 15)
        Me.lblStr2.TabIndex = 326
        Me.lblStr2.Text = "อ้างอิง 2"
        Me.lblStr2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtStr1
        '
        Me.txtStr1.BackColor = System.Drawing.SystemColors.Window
        Me.txtStr1.Location = New System.Drawing.Point(590, 31)
        Me.txtStr1.Name = "txtStr1"
        Me.txtStr1.Size = New System.Drawing.Size(133, 20)
        Me.txtStr1.TabIndex = 11
        '
        'lblStr1
        '
        Me.lblStr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblStr1.Location = New System.Drawing.Point(480, 36)
        Me.lblStr1.Name = "lblStr1"
        Me.lblStr1.Size = New System.Drawing.Size(104, 15)
        Me.lblStr1.TabIndex = 324
        Me.lblStr1.Text = "อ้างอิง 1"
        Me.lblStr1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCustomer_Receive_Location_Name
        '
        Me.txtCustomer_Receive_Location_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCustomer_Receive_Location_Name.Location = New System.Drawing.Point(238, 76)
        Me.txtCustomer_Receive_Location_Name.Name = "txtCustomer_Receive_Location_Name"
        Me.txtCustomer_Receive_Location_Name.ReadOnly = True
        Me.txtCustomer_Receive_Location_Name.Size = New System.Drawing.Size(239, 20)
        Me.txtCustomer_Receive_Location_Name.TabIndex = 13
        Me.txtCustomer_Receive_Location_Name.TabStop = False
        '
        'btnSearchCustomer_Receive_Location
        '
        Me.btnSearchCustomer_Receive_Location.Location = New System.Drawing.Point(211, 76)
        Me.btnSearchCustomer_Receive_Location.Name = "btnSearchCustomer_Receive_Location"
        Me.btnSearchCustomer_Receive_Location.Size = New System.Drawing.Size(24, 23)
        Me.btnSearchCustomer_Receive_Location.TabIndex = 6
        Me.btnSearchCustomer_Receive_Location.TabStop = False
        Me.btnSearchCustomer_Receive_Location.Text = "..."
        Me.btnSearchCustomer_Receive_Location.UseVisualStyleBackColor = True
        '
        'lblChstomerShippingLocation
        '
        Me.lblChstomerShippingLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblChstomerShippingLocation.Location = New System.Drawing.Point(13, 78)
        Me.lblChstomerShippingLocation.Name = "lblChstomerShippingLocation"
        Me.lblChstomerShippingLocation.Size = New System.Drawing.Size(87, 13)
        Me.lblChstomerShippingLocation.TabIndex = 320
        Me.lblChstomerShippingLocation.Text = "สถานที่รับ"
        Me.lblChstomerShippingLocation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCustomer_Receive_Location_ID
        '
        Me.txtCustomer_Receive_Location_ID.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCustomer_Receive_Location_ID.Location = New System.Drawing.Point(103, 76)
        Me.txtCustomer_Receive_Location_ID.Name = "txtCustomer_Receive_Location_ID"
        Me.txtCustomer_Receive_Location_ID.Size = New System.Drawing.Size(106, 20)
        Me.txtCustomer_Receive_Location_ID.TabIndex = 0
        '
        'txtCustomerShipping_Name
        '
        Me.txtCustomerShipping_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCustomerShipping_Name.Location = New System.Drawing.Point(238, 99)
        Me.txtCustomerShipping_Name.Name = "txtCustomerShipping_Name"
        Me.txtCustomerShipping_Name.ReadOnly = True
        Me.txtCustomerShipping_Name.Size = New System.Drawing.Size(239, 20)
        Me.txtCustomerShipping_Name.TabIndex = 10
        Me.txtCustomerShipping_Name.TabStop = False
        '
        'btnSearchCustomerShipping
        '
        Me.btnSearchCustomerShipping.Location = New System.Drawing.Point(211, 99)
        Me.btnSearchCustomerShipping.Name = "btnSearchCustomerShipping"
        Me.btnSearchCustomerShipping.Size = New System.Drawing.Size(24, 23)
        Me.btnSearchCustomerShipping.TabIndex = 7
        Me.btnSearchCustomerShipping.TabStop = False
        Me.btnSearchCustomerShipping.Text = "..."
        Me.btnSearchCustomerShipping.UseVisualStyleBackColor = True
        '
        'lblCustomerShipping
        '
        Me.lblCustomerShipping.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCustomerShipping.Location = New System.Drawing.Point(12, 101)
        Me.lblCustomerShipping.Name = "lblCustomerShipping"
        Me.lblCustomerShipping.Size = New System.Drawing.Size(87, 13)
        Me.lblCustomerShipping.TabIndex = 316
        Me.lblCustomerShipping.Text = "ผู้รับ"
        Me.lblCustomerShipping.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCustomerShipping_ID
        '
        Me.txtCustomerShipping_ID.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCustomerShipping_ID.Location = New System.Drawing.Point(103, 99)
        Me.txtCustomerShipping_ID.Name = "txtCustomerShipping_ID"
        Me.txtCustomerShipping_ID.ReadOnly = True
        Me.txtCustomerShipping_ID.Size = New System.Drawing.Size(106, 20)
        Me.txtCustomerShipping_ID.TabIndex = 6
        Me.txtCustomerShipping_ID.TabStop = False
        '
        'dtpASN_Date
        '
        Me.dtpASN_Date.CustomFormat = "dd/MM/yyyy"
        Me.dtpASN_Date.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpASN_Date.Location = New System.Drawing.Point(344, 4)
        Me.dtpASN_Date.Name = "dtpASN_Date"
        Me.dtpASN_Date.Size = New System.Drawing.Size(112, 20)
        Me.dtpASN_Date.TabIndex = 1
        Me.dtpASN_Date.TabStop = False
        '
        'lblASN_Date
        '
        Me.lblASN_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblASN_Date.Location = New System.Drawing.Point(238, 8)
        Me.lblASN_Date.Name = "lblASN_Date"
        Me.lblASN_Date.Size = New System.Drawing.Size(109, 13)
        Me.lblASN_Date.TabIndex = 310
        Me.lblASN_Date.Text = "วันที่เอกสาร"
        Me.lblASN_Date.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtASN_No
        '
        Me.txtASN_No.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtASN_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtASN_No.ForeColor = System.Drawing.Color.Black
        Me.txtASN_No.Location = New System.Drawing.Point(102, 6)
        Me.txtASN_No.Name = "txtASN_No"
        Me.txtASN_No.ReadOnly = True
        Me.txtASN_No.Size = New System.Drawing.Size(132, 20)
        Me.txtASN_No.TabIndex = 0
        Me.txtASN_No.TabStop = False
        '
        'lblASN_No
        '
        Me.lblASN_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblASN_No.Location = New System.Drawing.Point(14, 5)
        Me.lblASN_No.Name = "lblASN_No"
        Me.lblASN_No.Size = New System.Drawing.Size(84, 21)
        Me.lblASN_No.TabIndex = 289
        Me.lblASN_No.Text = "เลขที่เอกสาร"
        Me.lblASN_No.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRemark
        '
        Me.lblRemark.Location = New System.Drawing.Point(480, 124)
        Me.lblRemark.Name = "lblRemark"
        Me.lblRemark.Size = New System.Drawing.Size(104, 13)
        Me.lblRemark.TabIndex = 291
        Me.lblRemark.Text = "หมายเหตุ"
        Me.lblRemark.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRemark
        '
        Me.txtRemark.BackColor = System.Drawing.SystemColors.Window
        Me.txtRemark.Location = New System.Drawing.Point(590, 120)
        Me.txtRemark.Multiline = True
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRemark.Size = New System.Drawing.Size(396, 42)
        Me.txtRemark.TabIndex = 15
        '
        'lblDocumentType
        '
        Me.lblDocumentType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDocumentType.ForeColor = System.Drawing.Color.Red
        Me.lblDocumentType.Location = New System.Drawing.Point(-16, 32)
        Me.lblDocumentType.Name = "lblDocumentType"
        Me.lblDocumentType.Size = New System.Drawing.Size(115, 17)
        Me.lblDocumentType.TabIndex = 301
        Me.lblDocumentType.Text = "ประเภทเอกสาร"
        Me.lblDocumentType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtStr3
        '
        Me.txtStr3.Location = New System.Drawing.Point(590, 76)
        Me.txtStr3.Name = "txtStr3"
        Me.txtStr3.Size = New System.Drawing.Size(133, 20)
        Me.txtStr3.TabIndex = 13
        '
        'lblStr3
        '
        Me.lblStr3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblStr3.Location = New System.Drawing.Point(480, 76)
        Me.lblStr3.Name = "lblStr3"
        Me.lblStr3.Size = New System.Drawing.Size(104, 15)
        Me.lblStr3.TabIndex = 298
        Me.lblStr3.Text = "อ้างอิง 3"
        Me.lblStr3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboDocumentType
        '
        Me.cboDocumentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocumentType.FormattingEnabled = True
        Me.cboDocumentType.Location = New System.Drawing.Point(103, 29)
        Me.cboDocumentType.Name = "cboDocumentType"
        Me.cboDocumentType.Size = New System.Drawing.Size(130, 21)
        Me.cboDocumentType.TabIndex = 2
        Me.cboDocumentType.TabStop = False
        '
        'txtStr4
        '
        Me.txtStr4.Location = New System.Drawing.Point(590, 98)
        Me.txtStr4.Name = "txtStr4"
        Me.txtStr4.Size = New System.Drawing.Size(133, 20)
        Me.txtStr4.TabIndex = 14
        '
        'txtStatus
        '
        Me.txtStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtStatus.Location = New System.Drawing.Point(834, 32)
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.ReadOnly = True
        Me.txtStatus.Size = New System.Drawing.Size(152, 20)
        Me.txtStatus.TabIndex = 26
        Me.txtStatus.TabStop = False
        '
        'lblStatus
        '
        Me.lblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(726, 31)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(105, 17)
        Me.lblStatus.TabIndex = 300
        Me.lblStatus.Text = "สถานะ"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStr4
        '
        Me.lblStr4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblStr4.Location = New System.Drawing.Point(480, 98)
        Me.lblStr4.Name = "lblStr4"
        Me.lblStr4.Size = New System.Drawing.Size(104, 15)
        Me.lblStr4.TabIndex = 299
        Me.lblStr4.Text = "อ้างอิง 4"
        Me.lblStr4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.GroupBox1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(992, 173)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "ข้อมูลเอกสารเพิ่มเติม"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnCustomer_Shipping_Location)
        Me.GroupBox2.Controls.Add(Me.txtCustomer_Shipping_Location_Name)
        Me.GroupBox2.Controls.Add(Me.btnSeachSupplier)
        Me.GroupBox2.Controls.Add(Me.txtCustomer_Shipping_Location_ID)
        Me.GroupBox2.Controls.Add(Me.txtSupplier_ID)
        Me.GroupBox2.Controls.Add(Me.txtSupplier_Name)
        Me.GroupBox2.Controls.Add(Me.lblSupplier)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(520, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(464, 161)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        '
        'btnCustomer_Shipping_Location
        '
        Me.btnCustomer_Shipping_Location.Location = New System.Drawing.Point(200, 38)
        Me.btnCustomer_Shipping_Location.Name = "btnCustomer_Shipping_Location"
        Me.btnCustomer_Shipping_Location.Size = New System.Drawing.Size(24, 23)
        Me.btnCustomer_Shipping_Location.TabIndex = 7
        Me.btnCustomer_Shipping_Location.Text = "..."
        Me.btnCustomer_Shipping_Location.UseVisualStyleBackColor = True
        '
        'txtCustomer_Shipping_Location_Name
        '
        Me.txtCustomer_Shipping_Location_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCustomer_Shipping_Location_Name.Location = New System.Drawing.Point(229, 39)
        Me.txtCustomer_Shipping_Location_Name.Multiline = True
        Me.txtCustomer_Shipping_Location_Name.Name = "txtCustomer_Shipping_Location_Name"
        Me.txtCustomer_Shipping_Location_Name.ReadOnly = True
        Me.txtCustomer_Shipping_Location_Name.Size = New System.Drawing.Size(230, 22)
        Me.txtCustomer_Shipping_Location_Name.TabIndex = 8
        '
        'btnSeachSupplier
        '
        Me.btnSeachSupplier.Location = New System.Drawing.Point(200, 12)
        Me.btnSeachSupplier.Name = "btnSeachSupplier"
        Me.btnSeachSupplier.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachSupplier.TabIndex = 307
        Me.btnSeachSupplier.Text = "..."
        Me.btnSeachSupplier.UseVisualStyleBackColor = True
        '
        'txtCustomer_Shipping_Location_ID
        '
        Me.txtCustomer_Shipping_Location_ID.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCustomer_Shipping_Location_ID.Location = New System.Drawing.Point(97, 40)
        Me.txtCustomer_Shipping_Location_ID.Name = "txtCustomer_Shipping_Location_ID"
        Me.txtCustomer_Shipping_Location_ID.ReadOnly = True
        Me.txtCustomer_Shipping_Location_ID.Size = New System.Drawing.Size(98, 20)
        Me.txtCustomer_Shipping_Location_ID.TabIndex = 6
        '
        'txtSupplier_ID
        '
        Me.txtSupplier_ID.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSupplier_ID.Location = New System.Drawing.Point(97, 14)
        Me.txtSupplier_ID.Name = "txtSupplier_ID"
        Me.txtSupplier_ID.ReadOnly = True
        Me.txtSupplier_ID.Size = New System.Drawing.Size(98, 20)
        Me.txtSupplier_ID.TabIndex = 273
        '
        'txtSupplier_Name
        '
        Me.txtSupplier_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSupplier_Name.Location = New System.Drawing.Point(229, 15)
        Me.txtSupplier_Name.Name = "txtSupplier_Name"
        Me.txtSupplier_Name.ReadOnly = True
        Me.txtSupplier_Name.Size = New System.Drawing.Size(229, 20)
        Me.txtSupplier_Name.TabIndex = 308
        '
        'lblSupplier
        '
        Me.lblSupplier.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblSupplier.Location = New System.Drawing.Point(6, 17)
        Me.lblSupplier.Name = "lblSupplier"
        Me.lblSupplier.Size = New System.Drawing.Size(87, 13)
        Me.lblSupplier.TabIndex = 290
        Me.lblSupplier.Text = "ผู้จัดจำหน่าย"
        Me.lblSupplier.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 13)
        Me.Label2.TabIndex = 289
        Me.Label2.Text = "สถานที่จัดส่ง"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.dtpBondDeclarationDate)
        Me.GroupBox1.Controls.Add(Me.lblBondDeclarationDate)
        Me.GroupBox1.Controls.Add(Me.txtVessel_Name)
        Me.GroupBox1.Controls.Add(Me.txtFlight_No)
        Me.GroupBox1.Controls.Add(Me.lblVessel_Name)
        Me.GroupBox1.Controls.Add(Me.lblFlight_No)
        Me.GroupBox1.Controls.Add(Me.txtTransport_by)
        Me.GroupBox1.Controls.Add(Me.lblVehicleType)
        Me.GroupBox1.Controls.Add(Me.btnSearch_Destination_Country)
        Me.GroupBox1.Controls.Add(Me.btnSearch_Destination_Port)
        Me.GroupBox1.Controls.Add(Me.btnSearch_Origin_Country)
        Me.GroupBox1.Controls.Add(Me.lblDestination_Port)
        Me.GroupBox1.Controls.Add(Me.dtpArrival_Date)
        Me.GroupBox1.Controls.Add(Me.txtDestination_Port)
        Me.GroupBox1.Controls.Add(Me.dtpDeparture_Date)
        Me.GroupBox1.Controls.Add(Me.lbDeparture_Date)
        Me.GroupBox1.Controls.Add(Me.txtOrigin_Country)
        Me.GroupBox1.Controls.Add(Me.lbArrival_Date)
        Me.GroupBox1.Controls.Add(Me.txtDestination_Country)
        Me.GroupBox1.Controls.Add(Me.btnSearch_Terminal)
        Me.GroupBox1.Controls.Add(Me.txtOrigin_Port)
        Me.GroupBox1.Controls.Add(Me.lblterminal)
        Me.GroupBox1.Controls.Add(Me.lblOrigin_Country)
        Me.GroupBox1.Controls.Add(Me.lblOrigin_Port)
        Me.GroupBox1.Controls.Add(Me.txtTerminal)
        Me.GroupBox1.Controls.Add(Me.btnSearch_Origin_Port)
        Me.GroupBox1.Controls.Add(Me.lblDestination_Country)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(508, 161)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        '
        'txtVessel_Name
        '
        Me.txtVessel_Name.Location = New System.Drawing.Point(358, 13)
        Me.txtVessel_Name.Name = "txtVessel_Name"
        Me.txtVessel_Name.Size = New System.Drawing.Size(121, 20)
        Me.txtVessel_Name.TabIndex = 4
        '
        'txtFlight_No
        '
        Me.txtFlight_No.Location = New System.Drawing.Point(111, 36)
        Me.txtFlight_No.Name = "txtFlight_No"
        Me.txtFlight_No.Size = New System.Drawing.Size(121, 20)
        Me.txtFlight_No.TabIndex = 1
        '
        'lblVessel_Name
        '
        Me.lblVessel_Name.Location = New System.Drawing.Point(267, 15)
        Me.lblVessel_Name.Name = "lblVessel_Name"
        Me.lblVessel_Name.Size = New System.Drawing.Size(88, 15)
        Me.lblVessel_Name.TabIndex = 345
        Me.lblVessel_Name.Text = "Vessel Name"
        Me.lblVessel_Name.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFlight_No
        '
        Me.lblFlight_No.BackColor = System.Drawing.Color.White
        Me.lblFlight_No.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFlight_No.Location = New System.Drawing.Point(6, 36)
        Me.lblFlight_No.Name = "lblFlight_No"
        Me.lblFlight_No.Size = New System.Drawing.Size(104, 18)
        Me.lblFlight_No.TabIndex = 346
        Me.lblFlight_No.Text = "Flight No."
        Me.lblFlight_No.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTransport_by
        '
        Me.txtTransport_by.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtTransport_by.FormattingEnabled = True
        Me.txtTransport_by.Items.AddRange(New Object() {"TRUCK", "PLANE", "SHIP"})
        Me.txtTransport_by.Location = New System.Drawing.Point(111, 13)
        Me.txtTransport_by.Name = "txtTransport_by"
        Me.txtTransport_by.Size = New System.Drawing.Size(121, 21)
        Me.txtTransport_by.TabIndex = 0
        '
        'lblVehicleType
        '
        Me.lblVehicleType.Location = New System.Drawing.Point(6, 15)
        Me.lblVehicleType.Name = "lblVehicleType"
        Me.lblVehicleType.Size = New System.Drawing.Size(104, 18)
        Me.lblVehicleType.TabIndex = 0
        Me.lblVehicleType.Text = "Vehicle Type"
        Me.lblVehicleType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSearch_Destination_Country
        '
        Me.btnSearch_Destination_Country.Location = New System.Drawing.Point(479, 59)
        Me.btnSearch_Destination_Country.Name = "btnSearch_Destination_Country"
        Me.btnSearch_Destination_Country.Size = New System.Drawing.Size(25, 22)
        Me.btnSearch_Destination_Country.TabIndex = 8
        Me.btnSearch_Destination_Country.TabStop = False
        Me.btnSearch_Destination_Country.Text = "..."
        Me.btnSearch_Destination_Country.UseVisualStyleBackColor = True
        '
        'btnSearch_Destination_Port
        '
        Me.btnSearch_Destination_Port.Location = New System.Drawing.Point(233, 80)
        Me.btnSearch_Destination_Port.Name = "btnSearch_Destination_Port"
        Me.btnSearch_Destination_Port.Size = New System.Drawing.Size(25, 22)
        Me.btnSearch_Destination_Port.TabIndex = 19
        Me.btnSearch_Destination_Port.TabStop = False
        Me.btnSearch_Destination_Port.Text = "..."
        Me.btnSearch_Destination_Port.UseVisualStyleBackColor = True
        '
        'btnSearch_Origin_Country
        '
        Me.btnSearch_Origin_Country.Location = New System.Drawing.Point(479, 82)
        Me.btnSearch_Origin_Country.Name = "btnSearch_Origin_Country"
        Me.btnSearch_Origin_Country.Size = New System.Drawing.Size(25, 22)
        Me.btnSearch_Origin_Country.TabIndex = 10
        Me.btnSearch_Origin_Country.TabStop = False
        Me.btnSearch_Origin_Country.Text = "..."
        Me.btnSearch_Origin_Country.UseVisualStyleBackColor = True
        '
        'lblDestination_Port
        '
        Me.lblDestination_Port.Location = New System.Drawing.Point(6, 83)
        Me.lblDestination_Port.Name = "lblDestination_Port"
        Me.lblDestination_Port.Size = New System.Drawing.Size(104, 18)
        Me.lblDestination_Port.TabIndex = 17
        Me.lblDestination_Port.Text = "Destination Port"
        Me.lblDestination_Port.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dtpArrival_Date
        '
        Me.dtpArrival_Date.CustomFormat = "dd/MM/yyyy"
        Me.dtpArrival_Date.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpArrival_Date.Location = New System.Drawing.Point(111, 133)
        Me.dtpArrival_Date.Name = "dtpArrival_Date"
        Me.dtpArrival_Date.Size = New System.Drawing.Size(121, 20)
        Me.dtpArrival_Date.TabIndex = 9
        '
        'txtDestination_Port
        '
        Me.txtDestination_Port.Location = New System.Drawing.Point(111, 81)
        Me.txtDestination_Port.Name = "txtDestination_Port"
        Me.txtDestination_Port.Size = New System.Drawing.Size(121, 20)
        Me.txtDestination_Port.TabIndex = 3
        '
        'dtpDeparture_Date
        '
        Me.dtpDeparture_Date.CustomFormat = "dd/MM/yyyy"
        Me.dtpDeparture_Date.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDeparture_Date.Location = New System.Drawing.Point(111, 107)
        Me.dtpDeparture_Date.Name = "dtpDeparture_Date"
        Me.dtpDeparture_Date.Size = New System.Drawing.Size(121, 20)
        Me.dtpDeparture_Date.TabIndex = 7
        '
        'lbDeparture_Date
        '
        Me.lbDeparture_Date.Location = New System.Drawing.Point(6, 107)
        Me.lbDeparture_Date.Name = "lbDeparture_Date"
        Me.lbDeparture_Date.Size = New System.Drawing.Size(104, 18)
        Me.lbDeparture_Date.TabIndex = 6
        Me.lbDeparture_Date.Text = "Departure Date"
        Me.lbDeparture_Date.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtOrigin_Country
        '
        Me.txtOrigin_Country.Location = New System.Drawing.Point(358, 83)
        Me.txtOrigin_Country.Name = "txtOrigin_Country"
        Me.txtOrigin_Country.Size = New System.Drawing.Size(121, 20)
        Me.txtOrigin_Country.TabIndex = 9
        '
        'lbArrival_Date
        '
        Me.lbArrival_Date.Location = New System.Drawing.Point(6, 133)
        Me.lbArrival_Date.Name = "lbArrival_Date"
        Me.lbArrival_Date.Size = New System.Drawing.Size(104, 18)
        Me.lbArrival_Date.TabIndex = 8
        Me.lbArrival_Date.Text = "Arrival Date"
        Me.lbArrival_Date.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDestination_Country
        '
        Me.txtDestination_Country.Location = New System.Drawing.Point(358, 60)
        Me.txtDestination_Country.Name = "txtDestination_Country"
        Me.txtDestination_Country.Size = New System.Drawing.Size(121, 20)
        Me.txtDestination_Country.TabIndex = 7
        '
        'btnSearch_Terminal
        '
        Me.btnSearch_Terminal.Location = New System.Drawing.Point(233, 58)
        Me.btnSearch_Terminal.Name = "btnSearch_Terminal"
        Me.btnSearch_Terminal.Size = New System.Drawing.Size(25, 22)
        Me.btnSearch_Terminal.TabIndex = 12
        Me.btnSearch_Terminal.TabStop = False
        Me.btnSearch_Terminal.Text = "..."
        Me.btnSearch_Terminal.UseVisualStyleBackColor = True
        '
        'txtOrigin_Port
        '
        Me.txtOrigin_Port.Location = New System.Drawing.Point(358, 36)
        Me.txtOrigin_Port.Name = "txtOrigin_Port"
        Me.txtOrigin_Port.Size = New System.Drawing.Size(121, 20)
        Me.txtOrigin_Port.TabIndex = 5
        '
        'lblterminal
        '
        Me.lblterminal.Location = New System.Drawing.Point(6, 59)
        Me.lblterminal.Name = "lblterminal"
        Me.lblterminal.Size = New System.Drawing.Size(104, 18)
        Me.lblterminal.TabIndex = 10
        Me.lblterminal.Text = "Terminal/WA"
        Me.lblterminal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOrigin_Country
        '
        Me.lblOrigin_Country.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOrigin_Country.Location = New System.Drawing.Point(267, 89)
        Me.lblOrigin_Country.Name = "lblOrigin_Country"
        Me.lblOrigin_Country.Size = New System.Drawing.Size(88, 13)
        Me.lblOrigin_Country.TabIndex = 23
        Me.lblOrigin_Country.Text = "Country Of Origin"
        Me.lblOrigin_Country.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOrigin_Port
        '
        Me.lblOrigin_Port.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOrigin_Port.Location = New System.Drawing.Point(267, 38)
        Me.lblOrigin_Port.Name = "lblOrigin_Port"
        Me.lblOrigin_Port.Size = New System.Drawing.Size(88, 13)
        Me.lblOrigin_Port.TabIndex = 13
        Me.lblOrigin_Port.Text = "Port"
        Me.lblOrigin_Port.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTerminal
        '
        Me.txtTerminal.Location = New System.Drawing.Point(111, 59)
        Me.txtTerminal.Name = "txtTerminal"
        Me.txtTerminal.Size = New System.Drawing.Size(121, 20)
        Me.txtTerminal.TabIndex = 2
        '
        'btnSearch_Origin_Port
        '
        Me.btnSearch_Origin_Port.Location = New System.Drawing.Point(480, 35)
        Me.btnSearch_Origin_Port.Name = "btnSearch_Origin_Port"
        Me.btnSearch_Origin_Port.Size = New System.Drawing.Size(25, 22)
        Me.btnSearch_Origin_Port.TabIndex = 6
        Me.btnSearch_Origin_Port.TabStop = False
        Me.btnSearch_Origin_Port.Text = "..."
        Me.btnSearch_Origin_Port.UseVisualStyleBackColor = True
        '
        'lblDestination_Country
        '
        Me.lblDestination_Country.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDestination_Country.Location = New System.Drawing.Point(267, 62)
        Me.lblDestination_Country.Name = "lblDestination_Country"
        Me.lblDestination_Country.Size = New System.Drawing.Size(88, 15)
        Me.lblDestination_Country.TabIndex = 20
        Me.lblDestination_Country.Text = "Origin Of Dest."
        Me.lblDestination_Country.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbpVisible
        '
        Me.tbpVisible.Controls.Add(Me.txtSupplier_Address)
        Me.tbpVisible.Controls.Add(Me.txtShip_Phone)
        Me.tbpVisible.Controls.Add(Me.gbAmountSummary)
        Me.tbpVisible.Controls.Add(Me.txtTax_No)
        Me.tbpVisible.Controls.Add(Me.lblShip_Fax)
        Me.tbpVisible.Controls.Add(Me.lblPO_Phone)
        Me.tbpVisible.Controls.Add(Me.txtShip_Fax)
        Me.tbpVisible.Controls.Add(Me.lblTax_No)
        Me.tbpVisible.Controls.Add(Me.txtSupplier_Phone)
        Me.tbpVisible.Controls.Add(Me.lblPO_Address)
        Me.tbpVisible.Controls.Add(Me.txSupplier_Fax)
        Me.tbpVisible.Controls.Add(Me.lblShip_Phone)
        Me.tbpVisible.Controls.Add(Me.lblPO_Fax)
        Me.tbpVisible.Location = New System.Drawing.Point(4, 22)
        Me.tbpVisible.Name = "tbpVisible"
        Me.tbpVisible.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpVisible.Size = New System.Drawing.Size(992, 173)
        Me.tbpVisible.TabIndex = 3
        Me.tbpVisible.Text = "ซ่อน"
        Me.tbpVisible.UseVisualStyleBackColor = True
        '
        'dtpBondDeclarationDate
        '
        Me.dtpBondDeclarationDate.Checked = False
        Me.dtpBondDeclarationDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpBondDeclarationDate.Enabled = False
        Me.dtpBondDeclarationDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpBondDeclarationDate.Location = New System.Drawing.Point(358, 107)
        Me.dtpBondDeclarationDate.Name = "dtpBondDeclarationDate"
        Me.dtpBondDeclarationDate.ShowCheckBox = True
        Me.dtpBondDeclarationDate.Size = New System.Drawing.Size(121, 20)
        Me.dtpBondDeclarationDate.TabIndex = 333
        '
        'lblBondDeclarationDate
        '
        Me.lblBondDeclarationDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblBondDeclarationDate.Location = New System.Drawing.Point(274, 112)
        Me.lblBondDeclarationDate.Name = "lblBondDeclarationDate"
        Me.lblBondDeclarationDate.Size = New System.Drawing.Size(81, 13)
        Me.lblBondDeclarationDate.TabIndex = 334
        Me.lblBondDeclarationDate.Text = "Permit Date"
        Me.lblBondDeclarationDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblBondDeclarationDate.Visible = False
        '
        'txtSupplier_Address
        '
        Me.txtSupplier_Address.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSupplier_Address.Location = New System.Drawing.Point(89, 36)
        Me.txtSupplier_Address.Multiline = True
        Me.txtSupplier_Address.Name = "txtSupplier_Address"
        Me.txtSupplier_Address.ReadOnly = True
        Me.txtSupplier_Address.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSupplier_Address.Size = New System.Drawing.Size(358, 55)
        Me.txtSupplier_Address.TabIndex = 274
        Me.txtSupplier_Address.Visible = False
        '
        'txtShip_Phone
        '
        Me.txtShip_Phone.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtShip_Phone.Location = New System.Drawing.Point(89, 94)
        Me.txtShip_Phone.Name = "txtShip_Phone"
        Me.txtShip_Phone.ReadOnly = True
        Me.txtShip_Phone.Size = New System.Drawing.Size(133, 20)
        Me.txtShip_Phone.TabIndex = 9
        Me.txtShip_Phone.Visible = False
        '
        'txtTax_No
        '
        Me.txtTax_No.Location = New System.Drawing.Point(155, 12)
        Me.txtTax_No.Name = "txtTax_No"
        Me.txtTax_No.Size = New System.Drawing.Size(292, 20)
        Me.txtTax_No.TabIndex = 279
        Me.txtTax_No.Visible = False
        '
        'lblShip_Fax
        '
        Me.lblShip_Fax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblShip_Fax.Location = New System.Drawing.Point(28, 119)
        Me.lblShip_Fax.Name = "lblShip_Fax"
        Me.lblShip_Fax.Size = New System.Drawing.Size(59, 13)
        Me.lblShip_Fax.TabIndex = 279
        Me.lblShip_Fax.Text = "โทรสาร"
        Me.lblShip_Fax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblShip_Fax.Visible = False
        '
        'lblPO_Phone
        '
        Me.lblPO_Phone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblPO_Phone.Location = New System.Drawing.Point(229, 120)
        Me.lblPO_Phone.Name = "lblPO_Phone"
        Me.lblPO_Phone.Size = New System.Drawing.Size(60, 13)
        Me.lblPO_Phone.TabIndex = 296
        Me.lblPO_Phone.Text = "โทรศัพท์"
        Me.lblPO_Phone.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblPO_Phone.Visible = False
        '
        'txtShip_Fax
        '
        Me.txtShip_Fax.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtShip_Fax.Location = New System.Drawing.Point(89, 116)
        Me.txtShip_Fax.Name = "txtShip_Fax"
        Me.txtShip_Fax.ReadOnly = True
        Me.txtShip_Fax.Size = New System.Drawing.Size(133, 20)
        Me.txtShip_Fax.TabIndex = 10
        Me.txtShip_Fax.Visible = False
        '
        'lblTax_No
        '
        Me.lblTax_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTax_No.Location = New System.Drawing.Point(10, 11)
        Me.lblTax_No.Name = "lblTax_No"
        Me.lblTax_No.Size = New System.Drawing.Size(139, 20)
        Me.lblTax_No.TabIndex = 303
        Me.lblTax_No.Text = "หมายเลขประจำตัวผู้เสียภาษี"
        Me.lblTax_No.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTax_No.Visible = False
        '
        'txtSupplier_Phone
        '
        Me.txtSupplier_Phone.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtSupplier_Phone.Location = New System.Drawing.Point(292, 117)
        Me.txtSupplier_Phone.Name = "txtSupplier_Phone"
        Me.txtSupplier_Phone.ReadOnly = True
        Me.txtSupplier_Phone.Size = New System.Drawing.Size(155, 20)
        Me.txtSupplier_Phone.TabIndex = 275
        Me.txtSupplier_Phone.Visible = False
        '
        'lblPO_Address
        '
        Me.lblPO_Address.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblPO_Address.Location = New System.Drawing.Point(6, 36)
        Me.lblPO_Address.Name = "lblPO_Address"
        Me.lblPO_Address.Size = New System.Drawing.Size(81, 13)
        Me.lblPO_Address.TabIndex = 292
        Me.lblPO_Address.Text = "ที่อยู่"
        Me.lblPO_Address.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblPO_Address.Visible = False
        '
        'txSupplier_Fax
        '
        Me.txSupplier_Fax.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txSupplier_Fax.Location = New System.Drawing.Point(291, 94)
        Me.txSupplier_Fax.Name = "txSupplier_Fax"
        Me.txSupplier_Fax.ReadOnly = True
        Me.txSupplier_Fax.Size = New System.Drawing.Size(155, 20)
        Me.txSupplier_Fax.TabIndex = 276
        Me.txSupplier_Fax.Visible = False
        '
        'lblShip_Phone
        '
        Me.lblShip_Phone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblShip_Phone.Location = New System.Drawing.Point(28, 97)
        Me.lblShip_Phone.Name = "lblShip_Phone"
        Me.lblShip_Phone.Size = New System.Drawing.Size(60, 13)
        Me.lblShip_Phone.TabIndex = 278
        Me.lblShip_Phone.Text = "โทรศัพท์"
        Me.lblShip_Phone.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblShip_Phone.Visible = False
        '
        'lblPO_Fax
        '
        Me.lblPO_Fax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblPO_Fax.Location = New System.Drawing.Point(230, 98)
        Me.lblPO_Fax.Name = "lblPO_Fax"
        Me.lblPO_Fax.Size = New System.Drawing.Size(59, 13)
        Me.lblPO_Fax.TabIndex = 297
        Me.lblPO_Fax.Text = "โทรสาร"
        Me.lblPO_Fax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblPO_Fax.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.FillWeight = 40.0!
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "OrderItem_Index"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 80
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.Frozen = True
        Me.DataGridViewTextBoxColumn2.HeaderText = "Sku_Index"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 120
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.Frozen = True
        Me.DataGridViewTextBoxColumn3.HeaderText = "Sku_Id"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.Frozen = True
        Me.DataGridViewTextBoxColumn4.HeaderText = "Product_Name_th"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 70
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle34.NullValue = "0"
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn5.Frozen = True
        Me.DataGridViewTextBoxColumn5.HeaderText = "Qty"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Visible = False
        Me.DataGridViewTextBoxColumn5.Width = 70
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle15.NullValue = "0"
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn6.Frozen = True
        Me.DataGridViewTextBoxColumn6.HeaderText = "Plan_Qty"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 300
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle16.NullValue = "0"
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn7.HeaderText = "Pallet_Quantity"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Width = 300
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle17.NullValue = "0"
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn8.HeaderText = "Weight"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Visible = False
        Me.DataGridViewTextBoxColumn8.Width = 150
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle18.NullValue = "0"
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn9.HeaderText = "Volume"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 120
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle22.NullValue = "0"
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn10.HeaderText = "Serial_No"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 105
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle35.NullValue = "0"
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn11.HeaderText = "Mfg_Date"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 150
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle36.NullValue = "0"
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn12.FillWeight = 200.0!
        Me.DataGridViewTextBoxColumn12.HeaderText = "Exp_date"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle37.NullValue = "0"
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle37
        Me.DataGridViewTextBoxColumn13.HeaderText = "PLot"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn13.Width = 105
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "Sku_Id"
        Me.DataGridViewTextBoxColumn14.FillWeight = 200.0!
        Me.DataGridViewTextBoxColumn14.HeaderText = "Item_Status_Index"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Visible = False
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Total_Received_Qty"
        Me.DataGridViewTextBoxColumn15.FillWeight = 200.0!
        Me.DataGridViewTextBoxColumn15.HeaderText = "Package_Index"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Visible = False
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "PurchaseOrder_Index"
        Me.DataGridViewTextBoxColumn16.HeaderText = "Item_Status_Index"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Visible = False
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Description"
        Me.DataGridViewTextBoxColumn17.HeaderText = "ประเภทสินค้า"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "Str1"
        Me.DataGridViewTextBoxColumn18.HeaderText = "รายละเอียด"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        Me.DataGridViewTextBoxColumn18.Width = 180
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "Qty"
        Me.DataGridViewTextBoxColumn19.HeaderText = "จำนวน"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Visible = False
        Me.DataGridViewTextBoxColumn19.Width = 80
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "DesPack"
        Me.DataGridViewTextBoxColumn20.HeaderText = "หน่วย"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Width = 80
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "PurQty"
        Me.DataGridViewTextBoxColumn21.HeaderText = "ค้างร้บ"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Visible = False
        Me.DataGridViewTextBoxColumn21.Width = 180
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "Last_Received_Date"
        Me.DataGridViewTextBoxColumn22.HeaderText = "วันที่รับ"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Visible = False
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "PurchaseOrderItem_Index"
        Me.DataGridViewTextBoxColumn23.HeaderText = "ColIndex"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Visible = False
        Me.DataGridViewTextBoxColumn23.Width = 80
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "Sku_Id"
        Me.DataGridViewTextBoxColumn24.HeaderText = "รหัส SKU"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Width = 180
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "Order_No"
        Me.DataGridViewTextBoxColumn25.HeaderText = "เอกสารรับเลขที่"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = "จำนวน"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.Width = 80
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "Str1"
        Me.DataGridViewTextBoxColumn27.HeaderText = "รายละเอียด"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Visible = False
        Me.DataGridViewTextBoxColumn27.Width = 180
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.DataPropertyName = "Qty"
        Me.DataGridViewTextBoxColumn28.HeaderText = "จำนวน"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Width = 80
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn29.DataPropertyName = "Description"
        Me.DataGridViewTextBoxColumn29.HeaderText = "หน่วย"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.DataPropertyName = "UnitPrice"
        Me.DataGridViewTextBoxColumn30.HeaderText = "ราคา/หน่วย"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Visible = False
        Me.DataGridViewTextBoxColumn30.Width = 90
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.DataPropertyName = "PurchaseOrder_No"
        Me.DataGridViewTextBoxColumn31.HeaderText = "ColIndex"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Visible = False
        Me.DataGridViewTextBoxColumn31.Width = 80
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn32.DataPropertyName = "totalQty"
        Me.DataGridViewTextBoxColumn32.HeaderText = "รวมเป็นเงิน"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.DataPropertyName = "Description"
        Me.DataGridViewTextBoxColumn33.HeaderText = "หน่วย"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.ReadOnly = True
        Me.DataGridViewTextBoxColumn33.Width = 80
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.DataPropertyName = "PurchaseOrder_No"
        Me.DataGridViewTextBoxColumn34.HeaderText = "ColIndex"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.ReadOnly = True
        Me.DataGridViewTextBoxColumn34.Visible = False
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn35.DataPropertyName = "totalQty"
        Me.DataGridViewTextBoxColumn35.HeaderText = "รวมเป็นเงิน"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.ReadOnly = True
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(536, 639)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(107, 38)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "ยกเลิก"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnEdit
        '
        Me.btnEdit.Image = My.Resources.Resources.แก้ไขรายการ
        Me.btnEdit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEdit.Location = New System.Drawing.Point(113, 639)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(98, 38)
        Me.btnEdit.TabIndex = 2
        Me.btnEdit.Text = "     แก้ไข"
        Me.btnEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'btnSubmit
        '
        Me.btnSubmit.Image = My.Resources.Resources.เลือกรายการ___เลือก
        Me.btnSubmit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSubmit.Location = New System.Drawing.Point(428, 639)
        Me.btnSubmit.Name = "btnSubmit"
        Me.btnSubmit.Size = New System.Drawing.Size(107, 38)
        Me.btnSubmit.TabIndex = 4
        Me.btnSubmit.Text = "       ปิดเอกสาร"
        Me.btnSubmit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSubmit.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(906, 639)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(92, 38)
        Me.btnExit.TabIndex = 7
        Me.btnExit.Text = "ออก"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSendOrder
        '
        Me.btnSendOrder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnSendOrder.Image = My.Resources.Resources.ดึงข้อมูล
        Me.btnSendOrder.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSendOrder.Location = New System.Drawing.Point(320, 639)
        Me.btnSendOrder.Name = "btnSendOrder"
        Me.btnSendOrder.Size = New System.Drawing.Size(107, 38)
        Me.btnSendOrder.TabIndex = 5
        Me.btnSendOrder.Text = "รับสินค้า"
        Me.btnSendOrder.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSendOrder.UseVisualStyleBackColor = True
        '
        'btnConfirm
        '
        Me.btnConfirm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnConfirm.Image = My.Resources.Resources.ยืนยันรายการ
        Me.btnConfirm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfirm.Location = New System.Drawing.Point(212, 639)
        Me.btnConfirm.Name = "btnConfirm"
        Me.btnConfirm.Size = New System.Drawing.Size(105, 38)
        Me.btnConfirm.TabIndex = 3
        Me.btnConfirm.Text = "    ยืนยัน"
        Me.btnConfirm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnConfirm.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.Location = New System.Drawing.Point(4, 639)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(107, 38)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "       บันทึก (F4)"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'gbPrintReport
        '
        Me.gbPrintReport.Controls.Add(Me.btnAsnPrint)
        Me.gbPrintReport.Controls.Add(Me.lblHideWeight)
        Me.gbPrintReport.Controls.Add(Me.cboAsnPrint)
        Me.gbPrintReport.Location = New System.Drawing.Point(649, 635)
        Me.gbPrintReport.Name = "gbPrintReport"
        Me.gbPrintReport.Size = New System.Drawing.Size(246, 53)
        Me.gbPrintReport.TabIndex = 11
        Me.gbPrintReport.TabStop = False
        Me.gbPrintReport.Text = "รายงาน"
        '
        'btnAsnPrint
        '
        Me.btnAsnPrint.Image = CType(resources.GetObject("btnAsnPrint.Image"), System.Drawing.Image)
        Me.btnAsnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAsnPrint.Location = New System.Drawing.Point(147, 10)
        Me.btnAsnPrint.Name = "btnAsnPrint"
        Me.btnAsnPrint.Size = New System.Drawing.Size(93, 38)
        Me.btnAsnPrint.TabIndex = 3
        Me.btnAsnPrint.Text = "     พิมพ์"
        Me.btnAsnPrint.UseVisualStyleBackColor = True
        '
        'lblHideWeight
        '
        Me.lblHideWeight.AutoSize = True
        Me.lblHideWeight.Location = New System.Drawing.Point(298, 23)
        Me.lblHideWeight.Name = "lblHideWeight"
        Me.lblHideWeight.Size = New System.Drawing.Size(39, 13)
        Me.lblHideWeight.TabIndex = 3
        Me.lblHideWeight.Text = "Label3"
        Me.lblHideWeight.Visible = False
        '
        'cboAsnPrint
        '
        Me.cboAsnPrint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAsnPrint.FormattingEnabled = True
        Me.cboAsnPrint.Location = New System.Drawing.Point(6, 15)
        Me.cboAsnPrint.Name = "cboAsnPrint"
        Me.cboAsnPrint.Size = New System.Drawing.Size(136, 21)
        Me.cboAsnPrint.TabIndex = 2
        '
        'frmASN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1006, 691)
        Me.Controls.Add(Me.gbPrintReport)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.btnSubmit)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSendOrder)
        Me.Controls.Add(Me.btnConfirm)
        Me.Controls.Add(Me.tabHeader)
        Me.Controls.Add(Me.tbcASN)
        Me.Controls.Add(Me.gbShippingAddress)
        Me.Controls.Add(Me.btnSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frmASN"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Receive Process"
        Me.gbShippingAddress.ResumeLayout(False)
        Me.gbShippingAddress.PerformLayout()
        Me.gbAmountSummary.ResumeLayout(False)
        Me.gbAmountSummary.PerformLayout()
        Me.tbcASN.ResumeLayout(False)
        Me.tbpPO.ResumeLayout(False)
        Me.tbpPO.PerformLayout()
        CType(Me.dgvASNItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpRemain.ResumeLayout(False)
        CType(Me.grdPORemain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.grdAsnAlreadyReceipt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabHeader.ResumeLayout(False)
        Me.TabOrderReturn.ResumeLayout(False)
        Me.TabOrderReturn.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.tbpVisible.ResumeLayout(False)
        Me.tbpVisible.PerformLayout()
        Me.gbPrintReport.ResumeLayout(False)
        Me.gbPrintReport.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
