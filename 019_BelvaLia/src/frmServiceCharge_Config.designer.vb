Partial Class frmServiceCharge_Config
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmServiceCharge_Config))
        Me.grbHeader = New System.Windows.Forms.GroupBox
        Me.chkActiveGroup = New System.Windows.Forms.CheckBox
        Me.btnServiceChargeGroup = New System.Windows.Forms.Button
        Me.cboServiceChargeGroup = New System.Windows.Forms.ComboBox
        Me.lblServiceChargeGroup = New System.Windows.Forms.Label
        Me.txtConsignee_Name = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtConsignee_ID = New System.Windows.Forms.TextBox
        Me.lblConsignee = New System.Windows.Forms.Label
        Me.txtCustomer_Id = New System.Windows.Forms.TextBox
        Me.cboServiceCharge = New System.Windows.Forms.ComboBox
        Me.lblCustomer = New System.Windows.Forms.Label
        Me.lblCurrency = New System.Windows.Forms.Label
        Me.cboCurrency = New System.Windows.Forms.ComboBox
        Me.btnSeachCustomer = New System.Windows.Forms.Button
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox
        Me.tbcServiceChargeConfig = New System.Windows.Forms.TabControl
        Me.tbpServiceCharge = New System.Windows.Forms.TabPage
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.grdShowService = New System.Windows.Forms.DataGridView
        Me.Col_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_StatusName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Status = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_DEFAULT_Process_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnAddServiceCharge = New System.Windows.Forms.Button
        Me.tbpStorageCharge = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.cboUnitOverStorageChargeFee = New System.Windows.Forms.ComboBox
        Me.cboUnitOverStorageFee = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtRateOverStorageFee = New System.Windows.Forms.TextBox
        Me.txtOverFlowCharge_StorageFree = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnDeleteStorageCharge = New System.Windows.Forms.Button
        Me.radStorageCharge_Package = New System.Windows.Forms.RadioButton
        Me.grbStorageFree = New System.Windows.Forms.GroupBox
        Me.cboSkuType_Storage = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtFreeDay = New System.Windows.Forms.TextBox
        Me.lblFreeDay = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtStorageDay = New System.Windows.Forms.TextBox
        Me.lblStorageDay = New System.Windows.Forms.Label
        Me.txtMinimumRate_StorageFree = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.lblPerdayStorageFee = New System.Windows.Forms.Label
        Me.lblUnitStorageFee = New System.Windows.Forms.Label
        Me.btnAddRateStorageFee = New System.Windows.Forms.Button
        Me.txtQtyEndStorageFee = New System.Windows.Forms.TextBox
        Me.LbTo1 = New System.Windows.Forms.Label
        Me.txtQtyBeginStorageFee = New System.Windows.Forms.TextBox
        Me.lblUpStorageFee = New System.Windows.Forms.Label
        Me.ChkRateStorageFee = New System.Windows.Forms.CheckBox
        Me.cboUnitStorageFee = New System.Windows.Forms.ComboBox
        Me.lblCurrencyStorageFee = New System.Windows.Forms.Label
        Me.lblRateStorageFee = New System.Windows.Forms.Label
        Me.txtRateStorageFee = New System.Windows.Forms.TextBox
        Me.btnEditStorageCharge = New System.Windows.Forms.Button
        Me.btnSaveStorageCharge = New System.Windows.Forms.Button
        Me.rdFee = New System.Windows.Forms.RadioButton
        Me.btnClearRateStorageFee = New System.Windows.Forms.Button
        Me.grdStorageFee = New System.Windows.Forms.DataGridView
        Me.col_ServiceChargeGroupStorageFee = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColNumBeginStorageFee = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColNumEndStorageFee = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colTypeSkuStorage = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColUnitStorageFee = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColUnitStorageFee_Package = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColRateStorageFee = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colMiniMumRateStorageFee = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_StorageDay = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_FreeDay = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Description = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_StorageChargeGroup_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColIndexStorageFee = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.lbCountRows = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtRentalFix_Storage_Charge = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkRentalLocation = New System.Windows.Forms.CheckBox
        Me.chkRentalUnit = New System.Windows.Forms.CheckBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.cboUnitContractors = New System.Windows.Forms.ComboBox
        Me.txtMaximumContractors_Unit = New System.Windows.Forms.TextBox
        Me.btnClearLocation = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.grdLocation = New System.Windows.Forms.DataGridView
        Me.Co_Location_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Location_ServiceChargeGroup_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_LocationAlais = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Location_ServiceChargeGroup_desc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Flo1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cbo_Str1 = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.tbpHandlingCharge = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.btnClearSku = New System.Windows.Forms.Button
        Me.cboSkuType_Handling = New System.Windows.Forms.ComboBox
        Me.grdProduct = New System.Windows.Forms.DataGridView
        Me.col_Type_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Type_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Type_Desc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Type = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.chkSku = New System.Windows.Forms.CheckBox
        Me.btnDelSku = New System.Windows.Forms.Button
        Me.btnAddSku = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.CboDocumentType = New System.Windows.Forms.ComboBox
        Me.cboProcess = New System.Windows.Forms.ComboBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.grbUnLoadFee = New System.Windows.Forms.GroupBox
        Me.cboHandlingType = New System.Windows.Forms.ComboBox
        Me.chkHandling = New System.Windows.Forms.CheckBox
        Me.cboDocumentRef = New System.Windows.Forms.ComboBox
        Me.rdDocRef = New System.Windows.Forms.RadioButton
        Me.btnEditHandling = New System.Windows.Forms.Button
        Me.btnClearHandling = New System.Windows.Forms.Button
        Me.btnSaveHandling = New System.Windows.Forms.Button
        Me.rdUnit = New System.Windows.Forms.RadioButton
        Me.btnClearUnload = New System.Windows.Forms.Button
        Me.grdServiceCharge = New System.Windows.Forms.DataGridView
        Me.chkActive = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.chkAuto = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.chkOverflow = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.chkFraction = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.chkHandlingType = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ColServiceCharge_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_ServiceChargeGroup = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_DoctypeName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColUnitType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColUnitName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColRate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Type = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Type_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Type_Desc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_HandlingType_Desc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColMinimumrate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_add_By = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_add_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_CurrencyName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Procees_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_DocRef = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_DocType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Type_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_ServiceChargeGroup_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColUnitIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Cntr_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Truck_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Currency_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Handling_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cboTruckType = New System.Windows.Forms.ComboBox
        Me.btnAddUnloadFee = New System.Windows.Forms.Button
        Me.cboCtnrSize = New System.Windows.Forms.ComboBox
        Me.lblCrMinimumrateUnload = New System.Windows.Forms.Label
        Me.lblCrUnLoadFee = New System.Windows.Forms.Label
        Me.lblPerUnloadFee = New System.Windows.Forms.Label
        Me.lblMinimumrateUnload = New System.Windows.Forms.Label
        Me.cboUnitFee = New System.Windows.Forms.ComboBox
        Me.rdCtnr = New System.Windows.Forms.RadioButton
        Me.txtMinimumrate = New System.Windows.Forms.TextBox
        Me.rdTruck = New System.Windows.Forms.RadioButton
        Me.lblRateUnLoadFee = New System.Windows.Forms.Label
        Me.txtRate = New System.Windows.Forms.TextBox
        Me.tbpBillingCharge = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.btn_editfixamount = New System.Windows.Forms.Button
        Me.pnlBilling_Round = New System.Windows.Forms.Panel
        Me.txtheader = New System.Windows.Forms.TextBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.txtServiceChargeGroup = New System.Windows.Forms.TextBox
        Me.txtServiceCharge = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.btnConfirm = New System.Windows.Forms.Button
        Me.btnFIxExit = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtRemark = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtFixAmountRate = New System.Windows.Forms.TextBox
        Me.grdFixAmount = New System.Windows.Forms.DataGridView
        Me.Col_SvName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_ServiceChargeGroup_desc_Fix = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_rateFix = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_remark = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_SvIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_ServiceChargeGroup_Index_Fix = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColHandling_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_currencyindex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_ProductType_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnDelFixamount = New System.Windows.Forms.Button
        Me.btnAddFixamount = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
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
        Me.DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn54 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn55 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn56 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.grbHeader.SuspendLayout()
        Me.tbcServiceChargeConfig.SuspendLayout()
        Me.tbpServiceCharge.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.grdShowService, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpStorageCharge.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.grbStorageFree.SuspendLayout()
        CType(Me.grdStorageFee, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.grdLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpHandlingCharge.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.grdProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbUnLoadFee.SuspendLayout()
        CType(Me.grdServiceCharge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpBillingCharge.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.pnlBilling_Round.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.grdFixAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grbHeader
        '
        Me.grbHeader.Controls.Add(Me.chkActiveGroup)
        Me.grbHeader.Controls.Add(Me.btnServiceChargeGroup)
        Me.grbHeader.Controls.Add(Me.cboServiceChargeGroup)
        Me.grbHeader.Controls.Add(Me.lblServiceChargeGroup)
        Me.grbHeader.Controls.Add(Me.txtConsignee_Name)
        Me.grbHeader.Controls.Add(Me.Label3)
        Me.grbHeader.Controls.Add(Me.txtConsignee_ID)
        Me.grbHeader.Controls.Add(Me.lblConsignee)
        Me.grbHeader.Controls.Add(Me.txtCustomer_Id)
        Me.grbHeader.Controls.Add(Me.cboServiceCharge)
        Me.grbHeader.Controls.Add(Me.lblCustomer)
        Me.grbHeader.Controls.Add(Me.lblCurrency)
        Me.grbHeader.Controls.Add(Me.cboCurrency)
        Me.grbHeader.Controls.Add(Me.btnSeachCustomer)
        Me.grbHeader.Controls.Add(Me.txtCustomer_Name)
        Me.grbHeader.Location = New System.Drawing.Point(12, 5)
        Me.grbHeader.Name = "grbHeader"
        Me.grbHeader.Size = New System.Drawing.Size(919, 76)
        Me.grbHeader.TabIndex = 12
        Me.grbHeader.TabStop = False
        Me.grbHeader.Text = "รายละเอียดการคิดเงิน"
        '
        'chkActiveGroup
        '
        Me.chkActiveGroup.AutoSize = True
        Me.chkActiveGroup.Enabled = False
        Me.chkActiveGroup.Location = New System.Drawing.Point(703, 49)
        Me.chkActiveGroup.Name = "chkActiveGroup"
        Me.chkActiveGroup.Size = New System.Drawing.Size(144, 17)
        Me.chkActiveGroup.TabIndex = 37
        Me.chkActiveGroup.Text = "Active Group(Read Only)"
        Me.chkActiveGroup.UseVisualStyleBackColor = True
        '
        'btnServiceChargeGroup
        '
        Me.btnServiceChargeGroup.Location = New System.Drawing.Point(666, 46)
        Me.btnServiceChargeGroup.Name = "btnServiceChargeGroup"
        Me.btnServiceChargeGroup.Size = New System.Drawing.Size(31, 23)
        Me.btnServiceChargeGroup.TabIndex = 34
        Me.btnServiceChargeGroup.Text = "+ -"
        Me.btnServiceChargeGroup.UseVisualStyleBackColor = True
        '
        'cboServiceChargeGroup
        '
        Me.cboServiceChargeGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboServiceChargeGroup.FormattingEnabled = True
        Me.cboServiceChargeGroup.Location = New System.Drawing.Point(444, 47)
        Me.cboServiceChargeGroup.Name = "cboServiceChargeGroup"
        Me.cboServiceChargeGroup.Size = New System.Drawing.Size(216, 21)
        Me.cboServiceChargeGroup.TabIndex = 33
        '
        'lblServiceChargeGroup
        '
        Me.lblServiceChargeGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblServiceChargeGroup.Location = New System.Drawing.Point(301, 47)
        Me.lblServiceChargeGroup.Name = "lblServiceChargeGroup"
        Me.lblServiceChargeGroup.Size = New System.Drawing.Size(137, 23)
        Me.lblServiceChargeGroup.TabIndex = 32
        Me.lblServiceChargeGroup.Text = "Service Charge Group"
        Me.lblServiceChargeGroup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtConsignee_Name
        '
        Me.txtConsignee_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtConsignee_Name.Location = New System.Drawing.Point(253, 131)
        Me.txtConsignee_Name.Name = "txtConsignee_Name"
        Me.txtConsignee_Name.ReadOnly = True
        Me.txtConsignee_Name.Size = New System.Drawing.Size(243, 20)
        Me.txtConsignee_Name.TabIndex = 23
        Me.txtConsignee_Name.TabStop = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(98, 23)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "Service Charge"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtConsignee_ID
        '
        Me.txtConsignee_ID.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtConsignee_ID.Location = New System.Drawing.Point(119, 131)
        Me.txtConsignee_ID.Name = "txtConsignee_ID"
        Me.txtConsignee_ID.ReadOnly = True
        Me.txtConsignee_ID.Size = New System.Drawing.Size(108, 20)
        Me.txtConsignee_ID.TabIndex = 21
        Me.txtConsignee_ID.TabStop = False
        '
        'lblConsignee
        '
        Me.lblConsignee.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblConsignee.Location = New System.Drawing.Point(15, 131)
        Me.lblConsignee.Name = "lblConsignee"
        Me.lblConsignee.Size = New System.Drawing.Size(102, 23)
        Me.lblConsignee.TabIndex = 20
        Me.lblConsignee.Text = "ผู้รับ "
        Me.lblConsignee.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCustomer_Id
        '
        Me.txtCustomer_Id.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomer_Id.Location = New System.Drawing.Point(108, 19)
        Me.txtCustomer_Id.Name = "txtCustomer_Id"
        Me.txtCustomer_Id.ReadOnly = True
        Me.txtCustomer_Id.Size = New System.Drawing.Size(108, 20)
        Me.txtCustomer_Id.TabIndex = 1
        '
        'cboServiceCharge
        '
        Me.cboServiceCharge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboServiceCharge.Enabled = False
        Me.cboServiceCharge.FormattingEnabled = True
        Me.cboServiceCharge.Location = New System.Drawing.Point(108, 48)
        Me.cboServiceCharge.Name = "cboServiceCharge"
        Me.cboServiceCharge.Size = New System.Drawing.Size(187, 21)
        Me.cboServiceCharge.TabIndex = 26
        '
        'lblCustomer
        '
        Me.lblCustomer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCustomer.Location = New System.Drawing.Point(15, 22)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(87, 23)
        Me.lblCustomer.TabIndex = 0
        Me.lblCustomer.Text = "ลูกค้า"
        Me.lblCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCurrency
        '
        Me.lblCurrency.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblCurrency.Location = New System.Drawing.Point(488, 17)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(52, 23)
        Me.lblCurrency.TabIndex = 6
        Me.lblCurrency.Text = "สกุลเงิน"
        Me.lblCurrency.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboCurrency
        '
        Me.cboCurrency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCurrency.FormattingEnabled = True
        Me.cboCurrency.Location = New System.Drawing.Point(546, 19)
        Me.cboCurrency.Name = "cboCurrency"
        Me.cboCurrency.Size = New System.Drawing.Size(114, 21)
        Me.cboCurrency.TabIndex = 7
        '
        'btnSeachCustomer
        '
        Me.btnSeachCustomer.Location = New System.Drawing.Point(217, 19)
        Me.btnSeachCustomer.Name = "btnSeachCustomer"
        Me.btnSeachCustomer.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachCustomer.TabIndex = 2
        Me.btnSeachCustomer.Text = "..."
        Me.btnSeachCustomer.UseVisualStyleBackColor = True
        '
        'txtCustomer_Name
        '
        Me.txtCustomer_Name.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCustomer_Name.Location = New System.Drawing.Point(242, 19)
        Me.txtCustomer_Name.Name = "txtCustomer_Name"
        Me.txtCustomer_Name.ReadOnly = True
        Me.txtCustomer_Name.Size = New System.Drawing.Size(243, 20)
        Me.txtCustomer_Name.TabIndex = 3
        '
        'tbcServiceChargeConfig
        '
        Me.tbcServiceChargeConfig.Controls.Add(Me.tbpServiceCharge)
        Me.tbcServiceChargeConfig.Controls.Add(Me.tbpStorageCharge)
        Me.tbcServiceChargeConfig.Controls.Add(Me.tbpHandlingCharge)
        Me.tbcServiceChargeConfig.Controls.Add(Me.tbpBillingCharge)
        Me.tbcServiceChargeConfig.Location = New System.Drawing.Point(12, 87)
        Me.tbcServiceChargeConfig.Name = "tbcServiceChargeConfig"
        Me.tbcServiceChargeConfig.SelectedIndex = 0
        Me.tbcServiceChargeConfig.Size = New System.Drawing.Size(923, 529)
        Me.tbcServiceChargeConfig.TabIndex = 13
        '
        'tbpServiceCharge
        '
        Me.tbpServiceCharge.Controls.Add(Me.SplitContainer1)
        Me.tbpServiceCharge.Location = New System.Drawing.Point(4, 22)
        Me.tbpServiceCharge.Name = "tbpServiceCharge"
        Me.tbpServiceCharge.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpServiceCharge.Size = New System.Drawing.Size(915, 503)
        Me.tbpServiceCharge.TabIndex = 3
        Me.tbpServiceCharge.Text = "สรุปรายการคิดเงิน"
        Me.tbpServiceCharge.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.grdShowService)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnCancel)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnAddServiceCharge)
        Me.SplitContainer1.Size = New System.Drawing.Size(909, 497)
        Me.SplitContainer1.SplitterDistance = 451
        Me.SplitContainer1.TabIndex = 0
        '
        'grdShowService
        '
        Me.grdShowService.AllowUserToAddRows = False
        Me.grdShowService.AllowUserToDeleteRows = False
        Me.grdShowService.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdShowService.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdShowService.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdShowService.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.grdShowService.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdShowService.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_Index, Me.Col_Name, Me.Col_StatusName, Me.Col_Status, Me.col_DEFAULT_Process_Id})
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdShowService.DefaultCellStyle = DataGridViewCellStyle20
        Me.grdShowService.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdShowService.Location = New System.Drawing.Point(0, 0)
        Me.grdShowService.Name = "grdShowService"
        Me.grdShowService.ReadOnly = True
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdShowService.RowHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.grdShowService.RowHeadersVisible = False
        Me.grdShowService.Size = New System.Drawing.Size(909, 451)
        Me.grdShowService.TabIndex = 13
        '
        'Col_Index
        '
        Me.Col_Index.HeaderText = "Sku_index"
        Me.Col_Index.Name = "Col_Index"
        Me.Col_Index.ReadOnly = True
        Me.Col_Index.Visible = False
        '
        'Col_Name
        '
        Me.Col_Name.HeaderText = "ประเภทบริการ"
        Me.Col_Name.Name = "Col_Name"
        Me.Col_Name.ReadOnly = True
        Me.Col_Name.Width = 600
        '
        'Col_StatusName
        '
        Me.Col_StatusName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Col_StatusName.HeaderText = "สถานะ"
        Me.Col_StatusName.Name = "Col_StatusName"
        Me.Col_StatusName.ReadOnly = True
        '
        'Col_Status
        '
        Me.Col_Status.HeaderText = "Status"
        Me.Col_Status.Name = "Col_Status"
        Me.Col_Status.ReadOnly = True
        Me.Col_Status.Visible = False
        '
        'col_DEFAULT_Process_Id
        '
        Me.col_DEFAULT_Process_Id.HeaderText = "DEFAULT_Process_Id"
        Me.col_DEFAULT_Process_Id.Name = "col_DEFAULT_Process_Id"
        Me.col_DEFAULT_Process_Id.ReadOnly = True
        Me.col_DEFAULT_Process_Id.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.btnCancel.Image = CType(resources.GetObject("btnCancel.Image"), System.Drawing.Image)
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Location = New System.Drawing.Point(99, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(101, 38)
        Me.btnCancel.TabIndex = 259
        Me.btnCancel.Text = "ยกเลิก"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnAddServiceCharge
        '
        Me.btnAddServiceCharge.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnAddServiceCharge.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddServiceCharge.Location = New System.Drawing.Point(4, 3)
        Me.btnAddServiceCharge.Name = "btnAddServiceCharge"
        Me.btnAddServiceCharge.Size = New System.Drawing.Size(96, 38)
        Me.btnAddServiceCharge.TabIndex = 15
        Me.btnAddServiceCharge.Text = "เพิ่มค่าบริการ"
        Me.btnAddServiceCharge.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddServiceCharge.UseVisualStyleBackColor = True
        '
        'tbpStorageCharge
        '
        Me.tbpStorageCharge.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tbpStorageCharge.Controls.Add(Me.GroupBox4)
        Me.tbpStorageCharge.Controls.Add(Me.GroupBox2)
        Me.tbpStorageCharge.Controls.Add(Me.GroupBox1)
        Me.tbpStorageCharge.Location = New System.Drawing.Point(4, 22)
        Me.tbpStorageCharge.Name = "tbpStorageCharge"
        Me.tbpStorageCharge.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpStorageCharge.Size = New System.Drawing.Size(915, 503)
        Me.tbpStorageCharge.TabIndex = 0
        Me.tbpStorageCharge.Text = "ค่าบริการเช่าพื้นที่"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox4.Controls.Add(Me.cboUnitOverStorageChargeFee)
        Me.GroupBox4.Controls.Add(Me.cboUnitOverStorageFee)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.txtRateOverStorageFee)
        Me.GroupBox4.Controls.Add(Me.txtOverFlowCharge_StorageFree)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Location = New System.Drawing.Point(3, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(345, 97)
        Me.GroupBox4.TabIndex = 273
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "การคิดเงินเกินพื้นที่(Overflow)"
        '
        'cboUnitOverStorageChargeFee
        '
        Me.cboUnitOverStorageChargeFee.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUnitOverStorageChargeFee.FormattingEnabled = True
        Me.cboUnitOverStorageChargeFee.Location = New System.Drawing.Point(191, 45)
        Me.cboUnitOverStorageChargeFee.Name = "cboUnitOverStorageChargeFee"
        Me.cboUnitOverStorageChargeFee.Size = New System.Drawing.Size(97, 21)
        Me.cboUnitOverStorageChargeFee.TabIndex = 286
        '
        'cboUnitOverStorageFee
        '
        Me.cboUnitOverStorageFee.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUnitOverStorageFee.FormattingEnabled = True
        Me.cboUnitOverStorageFee.Location = New System.Drawing.Point(191, 19)
        Me.cboUnitOverStorageFee.Name = "cboUnitOverStorageFee"
        Me.cboUnitOverStorageFee.Size = New System.Drawing.Size(97, 21)
        Me.cboUnitOverStorageFee.TabIndex = 277
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(65, 49)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(31, 13)
        Me.Label14.TabIndex = 285
        Me.Label14.Text = "อัตรา"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 23)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(98, 13)
        Me.Label8.TabIndex = 275
        Me.Label8.Text = "Overflow Charge > "
        '
        'txtRateOverStorageFee
        '
        Me.txtRateOverStorageFee.Location = New System.Drawing.Point(106, 46)
        Me.txtRateOverStorageFee.Name = "txtRateOverStorageFee"
        Me.txtRateOverStorageFee.Size = New System.Drawing.Size(79, 20)
        Me.txtRateOverStorageFee.TabIndex = 280
        Me.txtRateOverStorageFee.Text = "0"
        '
        'txtOverFlowCharge_StorageFree
        '
        Me.txtOverFlowCharge_StorageFree.Location = New System.Drawing.Point(106, 20)
        Me.txtOverFlowCharge_StorageFree.Name = "txtOverFlowCharge_StorageFree"
        Me.txtOverFlowCharge_StorageFree.Size = New System.Drawing.Size(79, 20)
        Me.txtOverFlowCharge_StorageFree.TabIndex = 276
        Me.txtOverFlowCharge_StorageFree.Text = "0"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(292, 49)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 13)
        Me.Label4.TabIndex = 278
        Me.Label4.Text = "บาท/วัน"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnDeleteStorageCharge)
        Me.GroupBox2.Controls.Add(Me.radStorageCharge_Package)
        Me.GroupBox2.Controls.Add(Me.grbStorageFree)
        Me.GroupBox2.Controls.Add(Me.btnEditStorageCharge)
        Me.GroupBox2.Controls.Add(Me.btnSaveStorageCharge)
        Me.GroupBox2.Controls.Add(Me.rdFee)
        Me.GroupBox2.Controls.Add(Me.btnClearRateStorageFee)
        Me.GroupBox2.Controls.Add(Me.grdStorageFee)
        Me.GroupBox2.Location = New System.Drawing.Point(354, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(555, 494)
        Me.GroupBox2.TabIndex = 272
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "อัตราส่วนต่างนอกเหนือจากที่ระบุพื้นจัดเก็บ"
        '
        'btnDeleteStorageCharge
        '
        Me.btnDeleteStorageCharge.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteStorageCharge.Image = My.Resources.Resources.ลบรายการ
        Me.btnDeleteStorageCharge.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeleteStorageCharge.Location = New System.Drawing.Point(356, 452)
        Me.btnDeleteStorageCharge.Name = "btnDeleteStorageCharge"
        Me.btnDeleteStorageCharge.Size = New System.Drawing.Size(84, 38)
        Me.btnDeleteStorageCharge.TabIndex = 274
        Me.btnDeleteStorageCharge.Text = "ลบ"
        Me.btnDeleteStorageCharge.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDeleteStorageCharge.UseVisualStyleBackColor = True
        '
        'radStorageCharge_Package
        '
        Me.radStorageCharge_Package.AutoSize = True
        Me.radStorageCharge_Package.Location = New System.Drawing.Point(196, 27)
        Me.radStorageCharge_Package.Name = "radStorageCharge_Package"
        Me.radStorageCharge_Package.Size = New System.Drawing.Size(165, 17)
        Me.radStorageCharge_Package.TabIndex = 272
        Me.radStorageCharge_Package.Text = "อัตราค่าบริการตามหน่วยสินค้า"
        Me.radStorageCharge_Package.UseVisualStyleBackColor = True
        '
        'grbStorageFree
        '
        Me.grbStorageFree.Controls.Add(Me.cboSkuType_Storage)
        Me.grbStorageFree.Controls.Add(Me.Label17)
        Me.grbStorageFree.Controls.Add(Me.Label16)
        Me.grbStorageFree.Controls.Add(Me.txtFreeDay)
        Me.grbStorageFree.Controls.Add(Me.lblFreeDay)
        Me.grbStorageFree.Controls.Add(Me.Label11)
        Me.grbStorageFree.Controls.Add(Me.txtStorageDay)
        Me.grbStorageFree.Controls.Add(Me.lblStorageDay)
        Me.grbStorageFree.Controls.Add(Me.txtMinimumRate_StorageFree)
        Me.grbStorageFree.Controls.Add(Me.Label20)
        Me.grbStorageFree.Controls.Add(Me.lblPerdayStorageFee)
        Me.grbStorageFree.Controls.Add(Me.lblUnitStorageFee)
        Me.grbStorageFree.Controls.Add(Me.btnAddRateStorageFee)
        Me.grbStorageFree.Controls.Add(Me.txtQtyEndStorageFee)
        Me.grbStorageFree.Controls.Add(Me.LbTo1)
        Me.grbStorageFree.Controls.Add(Me.txtQtyBeginStorageFee)
        Me.grbStorageFree.Controls.Add(Me.lblUpStorageFee)
        Me.grbStorageFree.Controls.Add(Me.ChkRateStorageFee)
        Me.grbStorageFree.Controls.Add(Me.cboUnitStorageFee)
        Me.grbStorageFree.Controls.Add(Me.lblCurrencyStorageFee)
        Me.grbStorageFree.Controls.Add(Me.lblRateStorageFee)
        Me.grbStorageFree.Controls.Add(Me.txtRateStorageFee)
        Me.grbStorageFree.Location = New System.Drawing.Point(9, 50)
        Me.grbStorageFree.Name = "grbStorageFree"
        Me.grbStorageFree.Size = New System.Drawing.Size(540, 113)
        Me.grbStorageFree.TabIndex = 3
        Me.grbStorageFree.TabStop = False
        Me.grbStorageFree.Text = "อัตราค่าบริการตามช่วงปริมาณสินค้า"
        '
        'cboSkuType_Storage
        '
        Me.cboSkuType_Storage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSkuType_Storage.FormattingEnabled = True
        Me.cboSkuType_Storage.Location = New System.Drawing.Point(326, 85)
        Me.cboSkuType_Storage.Name = "cboSkuType_Storage"
        Me.cboSkuType_Storage.Size = New System.Drawing.Size(115, 21)
        Me.cboSkuType_Storage.TabIndex = 280
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(476, 16)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(26, 13)
        Me.Label17.TabIndex = 275
        Me.Label17.Text = "บาท"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(299, 88)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(21, 13)
        Me.Label16.TabIndex = 274
        Me.Label16.Text = "วัน"
        '
        'txtFreeDay
        '
        Me.txtFreeDay.Location = New System.Drawing.Point(232, 85)
        Me.txtFreeDay.Name = "txtFreeDay"
        Me.txtFreeDay.Size = New System.Drawing.Size(61, 20)
        Me.txtFreeDay.TabIndex = 273
        Me.txtFreeDay.Text = "0"
        '
        'lblFreeDay
        '
        Me.lblFreeDay.AutoSize = True
        Me.lblFreeDay.Location = New System.Drawing.Point(176, 89)
        Me.lblFreeDay.Name = "lblFreeDay"
        Me.lblFreeDay.Size = New System.Drawing.Size(50, 13)
        Me.lblFreeDay.TabIndex = 272
        Me.lblFreeDay.Text = "Free Day"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(150, 88)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(21, 13)
        Me.Label11.TabIndex = 271
        Me.Label11.Text = "วัน"
        '
        'txtStorageDay
        '
        Me.txtStorageDay.Location = New System.Drawing.Point(62, 85)
        Me.txtStorageDay.Name = "txtStorageDay"
        Me.txtStorageDay.Size = New System.Drawing.Size(81, 20)
        Me.txtStorageDay.TabIndex = 270
        Me.txtStorageDay.Text = "1"
        '
        'lblStorageDay
        '
        Me.lblStorageDay.AutoSize = True
        Me.lblStorageDay.Location = New System.Drawing.Point(5, 89)
        Me.lblStorageDay.Name = "lblStorageDay"
        Me.lblStorageDay.Size = New System.Drawing.Size(53, 13)
        Me.lblStorageDay.TabIndex = 269
        Me.lblStorageDay.Text = "คิดเงินทุก"
        '
        'txtMinimumRate_StorageFree
        '
        Me.txtMinimumRate_StorageFree.Location = New System.Drawing.Point(347, 13)
        Me.txtMinimumRate_StorageFree.Name = "txtMinimumRate_StorageFree"
        Me.txtMinimumRate_StorageFree.Size = New System.Drawing.Size(123, 20)
        Me.txtMinimumRate_StorageFree.TabIndex = 268
        Me.txtMinimumRate_StorageFree.Text = "0"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(267, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(76, 13)
        Me.Label20.TabIndex = 267
        Me.Label20.Text = "ค่าบริการขั้นต่ำ"
        '
        'lblPerdayStorageFee
        '
        Me.lblPerdayStorageFee.AutoSize = True
        Me.lblPerdayStorageFee.Location = New System.Drawing.Point(508, 42)
        Me.lblPerdayStorageFee.Name = "lblPerdayStorageFee"
        Me.lblPerdayStorageFee.Size = New System.Drawing.Size(26, 13)
        Me.lblPerdayStorageFee.TabIndex = 9
        Me.lblPerdayStorageFee.Text = "/วัน"
        '
        'lblUnitStorageFee
        '
        Me.lblUnitStorageFee.AutoSize = True
        Me.lblUnitStorageFee.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblUnitStorageFee.Location = New System.Drawing.Point(16, 42)
        Me.lblUnitStorageFee.Name = "lblUnitStorageFee"
        Me.lblUnitStorageFee.Size = New System.Drawing.Size(45, 13)
        Me.lblUnitStorageFee.TabIndex = 0
        Me.lblUnitStorageFee.Text = "จำนวน"
        '
        'btnAddRateStorageFee
        '
        Me.btnAddRateStorageFee.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnAddRateStorageFee.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddRateStorageFee.Location = New System.Drawing.Point(447, 70)
        Me.btnAddRateStorageFee.Name = "btnAddRateStorageFee"
        Me.btnAddRateStorageFee.Size = New System.Drawing.Size(87, 37)
        Me.btnAddRateStorageFee.TabIndex = 12
        Me.btnAddRateStorageFee.Text = "เพิ่ม"
        Me.btnAddRateStorageFee.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddRateStorageFee.UseVisualStyleBackColor = True
        '
        'txtQtyEndStorageFee
        '
        Me.txtQtyEndStorageFee.Location = New System.Drawing.Point(112, 39)
        Me.txtQtyEndStorageFee.Name = "txtQtyEndStorageFee"
        Me.txtQtyEndStorageFee.Size = New System.Drawing.Size(42, 20)
        Me.txtQtyEndStorageFee.TabIndex = 3
        Me.txtQtyEndStorageFee.Text = "0"
        '
        'LbTo1
        '
        Me.LbTo1.AutoSize = True
        Me.LbTo1.Location = New System.Drawing.Point(104, 42)
        Me.LbTo1.Name = "LbTo1"
        Me.LbTo1.Size = New System.Drawing.Size(10, 13)
        Me.LbTo1.TabIndex = 2
        Me.LbTo1.Text = "-"
        '
        'txtQtyBeginStorageFee
        '
        Me.txtQtyBeginStorageFee.Location = New System.Drawing.Point(62, 39)
        Me.txtQtyBeginStorageFee.Name = "txtQtyBeginStorageFee"
        Me.txtQtyBeginStorageFee.ReadOnly = True
        Me.txtQtyBeginStorageFee.Size = New System.Drawing.Size(42, 20)
        Me.txtQtyBeginStorageFee.TabIndex = 1
        Me.txtQtyBeginStorageFee.Text = "0"
        '
        'lblUpStorageFee
        '
        Me.lblUpStorageFee.AutoSize = True
        Me.lblUpStorageFee.Location = New System.Drawing.Point(263, 42)
        Me.lblUpStorageFee.Name = "lblUpStorageFee"
        Me.lblUpStorageFee.Size = New System.Drawing.Size(34, 13)
        Me.lblUpStorageFee.TabIndex = 5
        Me.lblUpStorageFee.Text = "ขึ้นไป"
        Me.lblUpStorageFee.Visible = False
        '
        'ChkRateStorageFee
        '
        Me.ChkRateStorageFee.AutoSize = True
        Me.ChkRateStorageFee.Checked = True
        Me.ChkRateStorageFee.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkRateStorageFee.Location = New System.Drawing.Point(63, 61)
        Me.ChkRateStorageFee.Name = "ChkRateStorageFee"
        Me.ChkRateStorageFee.Size = New System.Drawing.Size(53, 17)
        Me.ChkRateStorageFee.TabIndex = 11
        Me.ChkRateStorageFee.Text = "สิ้นสุด"
        Me.ChkRateStorageFee.UseVisualStyleBackColor = True
        '
        'cboUnitStorageFee
        '
        Me.cboUnitStorageFee.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUnitStorageFee.FormattingEnabled = True
        Me.cboUnitStorageFee.Location = New System.Drawing.Point(160, 39)
        Me.cboUnitStorageFee.Name = "cboUnitStorageFee"
        Me.cboUnitStorageFee.Size = New System.Drawing.Size(97, 21)
        Me.cboUnitStorageFee.TabIndex = 4
        '
        'lblCurrencyStorageFee
        '
        Me.lblCurrencyStorageFee.AutoSize = True
        Me.lblCurrencyStorageFee.Location = New System.Drawing.Point(476, 42)
        Me.lblCurrencyStorageFee.Name = "lblCurrencyStorageFee"
        Me.lblCurrencyStorageFee.Size = New System.Drawing.Size(26, 13)
        Me.lblCurrencyStorageFee.TabIndex = 8
        Me.lblCurrencyStorageFee.Text = "บาท"
        '
        'lblRateStorageFee
        '
        Me.lblRateStorageFee.AutoSize = True
        Me.lblRateStorageFee.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblRateStorageFee.Location = New System.Drawing.Point(305, 42)
        Me.lblRateStorageFee.Name = "lblRateStorageFee"
        Me.lblRateStorageFee.Size = New System.Drawing.Size(35, 13)
        Me.lblRateStorageFee.TabIndex = 6
        Me.lblRateStorageFee.Text = "อัตรา"
        '
        'txtRateStorageFee
        '
        Me.txtRateStorageFee.Location = New System.Drawing.Point(346, 39)
        Me.txtRateStorageFee.Name = "txtRateStorageFee"
        Me.txtRateStorageFee.Size = New System.Drawing.Size(124, 20)
        Me.txtRateStorageFee.TabIndex = 7
        Me.txtRateStorageFee.Text = "0"
        '
        'btnEditStorageCharge
        '
        Me.btnEditStorageCharge.Image = My.Resources.Resources.แก้ไขรายการ
        Me.btnEditStorageCharge.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditStorageCharge.Location = New System.Drawing.Point(101, 453)
        Me.btnEditStorageCharge.Name = "btnEditStorageCharge"
        Me.btnEditStorageCharge.Size = New System.Drawing.Size(89, 38)
        Me.btnEditStorageCharge.TabIndex = 271
        Me.btnEditStorageCharge.Text = "แก้ไข"
        Me.btnEditStorageCharge.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEditStorageCharge.UseVisualStyleBackColor = True
        '
        'btnSaveStorageCharge
        '
        Me.btnSaveStorageCharge.Image = My.Resources.Resources.Save
        Me.btnSaveStorageCharge.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSaveStorageCharge.Location = New System.Drawing.Point(9, 453)
        Me.btnSaveStorageCharge.Name = "btnSaveStorageCharge"
        Me.btnSaveStorageCharge.Size = New System.Drawing.Size(89, 38)
        Me.btnSaveStorageCharge.TabIndex = 270
        Me.btnSaveStorageCharge.Text = "บันทึก"
        Me.btnSaveStorageCharge.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSaveStorageCharge.UseVisualStyleBackColor = True
        '
        'rdFee
        '
        Me.rdFee.AutoSize = True
        Me.rdFee.Location = New System.Drawing.Point(19, 27)
        Me.rdFee.Name = "rdFee"
        Me.rdFee.Size = New System.Drawing.Size(171, 17)
        Me.rdFee.TabIndex = 14
        Me.rdFee.Text = "อัตราค่าบริการตามปริมาณสินค้า"
        Me.rdFee.UseVisualStyleBackColor = True
        '
        'btnClearRateStorageFee
        '
        Me.btnClearRateStorageFee.Image = My.Resources.Resources.ล้างหน้าจอ
        Me.btnClearRateStorageFee.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClearRateStorageFee.Location = New System.Drawing.Point(446, 453)
        Me.btnClearRateStorageFee.Name = "btnClearRateStorageFee"
        Me.btnClearRateStorageFee.Size = New System.Drawing.Size(93, 36)
        Me.btnClearRateStorageFee.TabIndex = 13
        Me.btnClearRateStorageFee.Text = "ลบทั้งหมด"
        Me.btnClearRateStorageFee.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClearRateStorageFee.UseVisualStyleBackColor = True
        '
        'grdStorageFee
        '
        Me.grdStorageFee.AllowUserToAddRows = False
        Me.grdStorageFee.AllowUserToDeleteRows = False
        Me.grdStorageFee.AllowUserToResizeRows = False
        Me.grdStorageFee.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grdStorageFee.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdStorageFee.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.grdStorageFee.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdStorageFee.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_ServiceChargeGroupStorageFee, Me.ColNumBeginStorageFee, Me.ColNumEndStorageFee, Me.colTypeSkuStorage, Me.ColUnitStorageFee, Me.ColUnitStorageFee_Package, Me.ColRateStorageFee, Me.colMiniMumRateStorageFee, Me.col_StorageDay, Me.col_FreeDay, Me.Description, Me.col_StorageChargeGroup_Id, Me.ColIndexStorageFee})
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdStorageFee.DefaultCellStyle = DataGridViewCellStyle7
        Me.grdStorageFee.Location = New System.Drawing.Point(11, 169)
        Me.grdStorageFee.Name = "grdStorageFee"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdStorageFee.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.grdStorageFee.RowHeadersVisible = False
        Me.grdStorageFee.Size = New System.Drawing.Size(538, 278)
        Me.grdStorageFee.TabIndex = 14
        '
        'col_ServiceChargeGroupStorageFee
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_ServiceChargeGroupStorageFee.DefaultCellStyle = DataGridViewCellStyle5
        Me.col_ServiceChargeGroupStorageFee.HeaderText = "ServiceChargeGroup"
        Me.col_ServiceChargeGroupStorageFee.Name = "col_ServiceChargeGroupStorageFee"
        Me.col_ServiceChargeGroupStorageFee.ReadOnly = True
        '
        'ColNumBeginStorageFee
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ColNumBeginStorageFee.DefaultCellStyle = DataGridViewCellStyle2
        Me.ColNumBeginStorageFee.HeaderText = "จำนวน(เริ่ม)"
        Me.ColNumBeginStorageFee.Name = "ColNumBeginStorageFee"
        Me.ColNumBeginStorageFee.ReadOnly = True
        Me.ColNumBeginStorageFee.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColNumEndStorageFee
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ColNumEndStorageFee.DefaultCellStyle = DataGridViewCellStyle4
        Me.ColNumEndStorageFee.HeaderText = "จำนวน(ถึง)"
        Me.ColNumEndStorageFee.Name = "ColNumEndStorageFee"
        Me.ColNumEndStorageFee.ReadOnly = True
        Me.ColNumEndStorageFee.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colTypeSkuStorage
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.colTypeSkuStorage.DefaultCellStyle = DataGridViewCellStyle3
        Me.colTypeSkuStorage.HeaderText = "ประเภท"
        Me.colTypeSkuStorage.Name = "colTypeSkuStorage"
        Me.colTypeSkuStorage.ReadOnly = True
        '
        'ColUnitStorageFee
        '
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ColUnitStorageFee.DefaultCellStyle = DataGridViewCellStyle10
        Me.ColUnitStorageFee.HeaderText = "หน่วย"
        Me.ColUnitStorageFee.Name = "ColUnitStorageFee"
        Me.ColUnitStorageFee.ReadOnly = True
        Me.ColUnitStorageFee.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColUnitStorageFee_Package
        '
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ColUnitStorageFee_Package.DefaultCellStyle = DataGridViewCellStyle11
        Me.ColUnitStorageFee_Package.HeaderText = "หน่วยคิดเงิน"
        Me.ColUnitStorageFee_Package.Name = "ColUnitStorageFee_Package"
        Me.ColUnitStorageFee_Package.ReadOnly = True
        Me.ColUnitStorageFee_Package.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColRateStorageFee
        '
        Me.ColRateStorageFee.HeaderText = "ราคา/วัน"
        Me.ColRateStorageFee.Name = "ColRateStorageFee"
        Me.ColRateStorageFee.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colMiniMumRateStorageFee
        '
        Me.colMiniMumRateStorageFee.DataPropertyName = "Flo1"
        Me.colMiniMumRateStorageFee.HeaderText = "ค่าบริการขั้นต่ำ"
        Me.colMiniMumRateStorageFee.Name = "colMiniMumRateStorageFee"
        '
        'col_StorageDay
        '
        Me.col_StorageDay.HeaderText = "คิดเงินทุก(วัน)"
        Me.col_StorageDay.Name = "col_StorageDay"
        '
        'col_FreeDay
        '
        Me.col_FreeDay.HeaderText = "Free Day"
        Me.col_FreeDay.Name = "col_FreeDay"
        Me.col_FreeDay.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Description
        '
        Me.Description.DataPropertyName = "Description"
        Me.Description.HeaderText = "Description"
        Me.Description.Name = "Description"
        Me.Description.ReadOnly = True
        '
        'col_StorageChargeGroup_Id
        '
        Me.col_StorageChargeGroup_Id.HeaderText = "StorageChargeGroup_Id"
        Me.col_StorageChargeGroup_Id.Name = "col_StorageChargeGroup_Id"
        Me.col_StorageChargeGroup_Id.Visible = False
        '
        'ColIndexStorageFee
        '
        Me.ColIndexStorageFee.HeaderText = "StorageCharge_Index"
        Me.ColIndexStorageFee.Name = "ColIndexStorageFee"
        Me.ColIndexStorageFee.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColIndexStorageFee.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.lbCountRows)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txtRentalFix_Storage_Charge)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.chkRentalLocation)
        Me.GroupBox1.Controls.Add(Me.chkRentalUnit)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.cboUnitContractors)
        Me.GroupBox1.Controls.Add(Me.txtMaximumContractors_Unit)
        Me.GroupBox1.Controls.Add(Me.btnClearLocation)
        Me.GroupBox1.Controls.Add(Me.btnAdd)
        Me.GroupBox1.Controls.Add(Me.btnDelete)
        Me.GroupBox1.Controls.Add(Me.grdLocation)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 104)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(345, 396)
        Me.GroupBox1.TabIndex = 271
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "การคิดพื้นที่แบบเหมา(Rental Fix)"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(175, 45)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(59, 13)
        Me.Label18.TabIndex = 289
        Me.Label18.Text = "หน่วยเหมา"
        '
        'lbCountRows
        '
        Me.lbCountRows.AutoSize = True
        Me.lbCountRows.ForeColor = System.Drawing.Color.Blue
        Me.lbCountRows.Location = New System.Drawing.Point(78, 355)
        Me.lbCountRows.Name = "lbCountRows"
        Me.lbCountRows.Size = New System.Drawing.Size(62, 13)
        Me.lbCountRows.TabIndex = 288
        Me.lbCountRows.Tag = "ตำแหน่ง : "
        Me.lbCountRows.Text = "ตำแหน่ง : 0"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(157, 21)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(26, 13)
        Me.Label9.TabIndex = 287
        Me.Label9.Text = "บาท"
        '
        'txtRentalFix_Storage_Charge
        '
        Me.txtRentalFix_Storage_Charge.Location = New System.Drawing.Point(62, 19)
        Me.txtRentalFix_Storage_Charge.Name = "txtRentalFix_Storage_Charge"
        Me.txtRentalFix_Storage_Charge.Size = New System.Drawing.Size(89, 20)
        Me.txtRentalFix_Storage_Charge.TabIndex = 286
        Me.txtRentalFix_Storage_Charge.Text = "0"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(5, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 285
        Me.Label1.Text = "ราคาเหมา"
        '
        'chkRentalLocation
        '
        Me.chkRentalLocation.AutoSize = True
        Me.chkRentalLocation.Location = New System.Drawing.Point(6, 71)
        Me.chkRentalLocation.Name = "chkRentalLocation"
        Me.chkRentalLocation.Size = New System.Drawing.Size(109, 17)
        Me.chkRentalLocation.TabIndex = 284
        Me.chkRentalLocation.Text = "เหมาตามตำแหน่ง"
        Me.chkRentalLocation.UseVisualStyleBackColor = True
        '
        'chkRentalUnit
        '
        Me.chkRentalUnit.AutoSize = True
        Me.chkRentalUnit.Location = New System.Drawing.Point(210, 20)
        Me.chkRentalUnit.Name = "chkRentalUnit"
        Me.chkRentalUnit.Size = New System.Drawing.Size(123, 17)
        Me.chkRentalUnit.TabIndex = 283
        Me.chkRentalUnit.Text = "เหมาตามหน่วยสินค้า"
        Me.chkRentalUnit.UseVisualStyleBackColor = True
        Me.chkRentalUnit.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(10, 48)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(46, 13)
        Me.Label13.TabIndex = 282
        Me.Label13.Text = "Booking"
        '
        'cboUnitContractors
        '
        Me.cboUnitContractors.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUnitContractors.FormattingEnabled = True
        Me.cboUnitContractors.Location = New System.Drawing.Point(235, 40)
        Me.cboUnitContractors.Name = "cboUnitContractors"
        Me.cboUnitContractors.Size = New System.Drawing.Size(97, 21)
        Me.cboUnitContractors.TabIndex = 281
        '
        'txtMaximumContractors_Unit
        '
        Me.txtMaximumContractors_Unit.Location = New System.Drawing.Point(62, 45)
        Me.txtMaximumContractors_Unit.Name = "txtMaximumContractors_Unit"
        Me.txtMaximumContractors_Unit.Size = New System.Drawing.Size(89, 20)
        Me.txtMaximumContractors_Unit.TabIndex = 280
        Me.txtMaximumContractors_Unit.Text = "0"
        '
        'btnClearLocation
        '
        Me.btnClearLocation.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClearLocation.Image = My.Resources.Resources.ล้างหน้าจอ
        Me.btnClearLocation.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClearLocation.Location = New System.Drawing.Point(175, 353)
        Me.btnClearLocation.Name = "btnClearLocation"
        Me.btnClearLocation.Size = New System.Drawing.Size(90, 38)
        Me.btnClearLocation.TabIndex = 277
        Me.btnClearLocation.Text = "ลบทั้งหมด"
        Me.btnClearLocation.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClearLocation.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdd.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdd.Location = New System.Drawing.Point(4, 355)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(68, 38)
        Me.btnAdd.TabIndex = 272
        Me.btnAdd.Text = "เพิ่ม"
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.Image = My.Resources.Resources.ลบรายการ
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.Location = New System.Drawing.Point(271, 354)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(68, 38)
        Me.btnDelete.TabIndex = 273
        Me.btnDelete.Text = "ลบ"
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'grdLocation
        '
        Me.grdLocation.AllowUserToAddRows = False
        Me.grdLocation.AllowUserToDeleteRows = False
        Me.grdLocation.AllowUserToResizeRows = False
        Me.grdLocation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdLocation.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdLocation.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.grdLocation.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdLocation.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Co_Location_Index, Me.col_Location_ServiceChargeGroup_Index, Me.col_LocationAlais, Me.col_Location_ServiceChargeGroup_desc, Me.col_Flo1, Me.cbo_Str1})
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdLocation.DefaultCellStyle = DataGridViewCellStyle14
        Me.grdLocation.Location = New System.Drawing.Point(4, 90)
        Me.grdLocation.Name = "grdLocation"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdLocation.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.grdLocation.RowHeadersVisible = False
        Me.grdLocation.Size = New System.Drawing.Size(335, 259)
        Me.grdLocation.TabIndex = 271
        '
        'Co_Location_Index
        '
        Me.Co_Location_Index.DataPropertyName = "Location_index"
        Me.Co_Location_Index.HeaderText = "Location Index"
        Me.Co_Location_Index.Name = "Co_Location_Index"
        Me.Co_Location_Index.Visible = False
        '
        'col_Location_ServiceChargeGroup_Index
        '
        Me.col_Location_ServiceChargeGroup_Index.DataPropertyName = "ServiceChargeGroup_Index"
        Me.col_Location_ServiceChargeGroup_Index.HeaderText = "ServiceChargeGroup_Index"
        Me.col_Location_ServiceChargeGroup_Index.Name = "col_Location_ServiceChargeGroup_Index"
        Me.col_Location_ServiceChargeGroup_Index.Visible = False
        '
        'col_LocationAlais
        '
        Me.col_LocationAlais.DataPropertyName = "location_alias"
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_LocationAlais.DefaultCellStyle = DataGridViewCellStyle13
        Me.col_LocationAlais.HeaderText = "ตำแหน่งจัดเก็บ"
        Me.col_LocationAlais.Name = "col_LocationAlais"
        Me.col_LocationAlais.ReadOnly = True
        Me.col_LocationAlais.Width = 120
        '
        'col_Location_ServiceChargeGroup_desc
        '
        Me.col_Location_ServiceChargeGroup_desc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_Location_ServiceChargeGroup_desc.DataPropertyName = "ServiceChargeGroup_desc"
        Me.col_Location_ServiceChargeGroup_desc.HeaderText = "Service Charge Group"
        Me.col_Location_ServiceChargeGroup_desc.Name = "col_Location_ServiceChargeGroup_desc"
        Me.col_Location_ServiceChargeGroup_desc.ReadOnly = True
        '
        'col_Flo1
        '
        Me.col_Flo1.DataPropertyName = "Flo1"
        Me.col_Flo1.HeaderText = "OverFlow Charge"
        Me.col_Flo1.Name = "col_Flo1"
        Me.col_Flo1.ReadOnly = True
        Me.col_Flo1.Visible = False
        Me.col_Flo1.Width = 134
        '
        'cbo_Str1
        '
        Me.cbo_Str1.DataPropertyName = "ServiceFee_Unit_Index"
        Me.cbo_Str1.HeaderText = "หน่วย"
        Me.cbo_Str1.Name = "cbo_Str1"
        Me.cbo_Str1.ReadOnly = True
        Me.cbo_Str1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cbo_Str1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cbo_Str1.Visible = False
        '
        'tbpHandlingCharge
        '
        Me.tbpHandlingCharge.Controls.Add(Me.GroupBox3)
        Me.tbpHandlingCharge.Controls.Add(Me.Label2)
        Me.tbpHandlingCharge.Controls.Add(Me.CboDocumentType)
        Me.tbpHandlingCharge.Controls.Add(Me.cboProcess)
        Me.tbpHandlingCharge.Controls.Add(Me.Label28)
        Me.tbpHandlingCharge.Controls.Add(Me.grbUnLoadFee)
        Me.tbpHandlingCharge.Location = New System.Drawing.Point(4, 22)
        Me.tbpHandlingCharge.Name = "tbpHandlingCharge"
        Me.tbpHandlingCharge.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpHandlingCharge.Size = New System.Drawing.Size(915, 503)
        Me.tbpHandlingCharge.TabIndex = 1
        Me.tbpHandlingCharge.Text = "ค่าบริการตามกิจกรรมในคลังสินค้า"
        Me.tbpHandlingCharge.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.btnClearSku)
        Me.GroupBox3.Controls.Add(Me.cboSkuType_Handling)
        Me.GroupBox3.Controls.Add(Me.grdProduct)
        Me.GroupBox3.Controls.Add(Me.chkSku)
        Me.GroupBox3.Controls.Add(Me.btnDelSku)
        Me.GroupBox3.Controls.Add(Me.btnAddSku)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 8)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(318, 468)
        Me.GroupBox3.TabIndex = 30
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "เงื่อนไขเพิ่มเติม"
        '
        'btnClearSku
        '
        Me.btnClearSku.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClearSku.Image = My.Resources.Resources.ล้างหน้าจอ
        Me.btnClearSku.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClearSku.Location = New System.Drawing.Point(146, 423)
        Me.btnClearSku.Name = "btnClearSku"
        Me.btnClearSku.Size = New System.Drawing.Size(84, 38)
        Me.btnClearSku.TabIndex = 280
        Me.btnClearSku.Text = "ลบทั้งหมด"
        Me.btnClearSku.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClearSku.UseVisualStyleBackColor = True
        '
        'cboSkuType_Handling
        '
        Me.cboSkuType_Handling.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSkuType_Handling.FormattingEnabled = True
        Me.cboSkuType_Handling.Location = New System.Drawing.Point(106, 18)
        Me.cboSkuType_Handling.Name = "cboSkuType_Handling"
        Me.cboSkuType_Handling.Size = New System.Drawing.Size(206, 21)
        Me.cboSkuType_Handling.TabIndex = 279
        '
        'grdProduct
        '
        Me.grdProduct.AllowUserToAddRows = False
        Me.grdProduct.AllowUserToDeleteRows = False
        Me.grdProduct.AllowUserToResizeRows = False
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdProduct.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle25
        Me.grdProduct.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdProduct.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle26
        Me.grdProduct.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdProduct.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_Type_Index, Me.col_Type_Id, Me.col_Type_Desc, Me.col_Type})
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdProduct.DefaultCellStyle = DataGridViewCellStyle27
        Me.grdProduct.Location = New System.Drawing.Point(12, 42)
        Me.grdProduct.Name = "grdProduct"
        Me.grdProduct.ReadOnly = True
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdProduct.RowHeadersDefaultCellStyle = DataGridViewCellStyle28
        Me.grdProduct.RowHeadersVisible = False
        Me.grdProduct.Size = New System.Drawing.Size(300, 377)
        Me.grdProduct.TabIndex = 13
        '
        'col_Type_Index
        '
        Me.col_Type_Index.DataPropertyName = "Type_Index"
        Me.col_Type_Index.Frozen = True
        Me.col_Type_Index.HeaderText = "Type_Index"
        Me.col_Type_Index.Name = "col_Type_Index"
        Me.col_Type_Index.ReadOnly = True
        Me.col_Type_Index.Visible = False
        '
        'col_Type_Id
        '
        Me.col_Type_Id.DataPropertyName = "Type_Id"
        Me.col_Type_Id.Frozen = True
        Me.col_Type_Id.HeaderText = "รหัส"
        Me.col_Type_Id.Name = "col_Type_Id"
        Me.col_Type_Id.ReadOnly = True
        Me.col_Type_Id.Width = 120
        '
        'col_Type_Desc
        '
        Me.col_Type_Desc.DataPropertyName = "Type_Desc"
        Me.col_Type_Desc.HeaderText = "รายละเอียด"
        Me.col_Type_Desc.Name = "col_Type_Desc"
        Me.col_Type_Desc.ReadOnly = True
        Me.col_Type_Desc.Width = 200
        '
        'col_Type
        '
        Me.col_Type.DataPropertyName = "Type"
        Me.col_Type.HeaderText = "ประเภท"
        Me.col_Type.Name = "col_Type"
        Me.col_Type.ReadOnly = True
        Me.col_Type.Visible = False
        '
        'chkSku
        '
        Me.chkSku.AutoSize = True
        Me.chkSku.Location = New System.Drawing.Point(14, 20)
        Me.chkSku.Name = "chkSku"
        Me.chkSku.Size = New System.Drawing.Size(88, 17)
        Me.chkSku.TabIndex = 14
        Me.chkSku.Text = "เงื่อนไขสินค้า"
        Me.chkSku.UseVisualStyleBackColor = True
        '
        'btnDelSku
        '
        Me.btnDelSku.Image = My.Resources.Resources.ลบรายการ
        Me.btnDelSku.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelSku.Location = New System.Drawing.Point(231, 424)
        Me.btnDelSku.Name = "btnDelSku"
        Me.btnDelSku.Size = New System.Drawing.Size(81, 38)
        Me.btnDelSku.TabIndex = 275
        Me.btnDelSku.Text = "ลบ"
        Me.btnDelSku.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDelSku.UseVisualStyleBackColor = True
        '
        'btnAddSku
        '
        Me.btnAddSku.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnAddSku.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddSku.Location = New System.Drawing.Point(12, 421)
        Me.btnAddSku.Name = "btnAddSku"
        Me.btnAddSku.Size = New System.Drawing.Size(83, 38)
        Me.btnAddSku.TabIndex = 274
        Me.btnAddSku.Text = "เพิ่ม"
        Me.btnAddSku.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddSku.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.Location = New System.Drawing.Point(577, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 23)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "ประเภทเอกสาร"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CboDocumentType
        '
        Me.CboDocumentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboDocumentType.FormattingEnabled = True
        Me.CboDocumentType.Location = New System.Drawing.Point(681, 8)
        Me.CboDocumentType.Name = "CboDocumentType"
        Me.CboDocumentType.Size = New System.Drawing.Size(187, 21)
        Me.CboDocumentType.TabIndex = 28
        '
        'cboProcess
        '
        Me.cboProcess.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProcess.FormattingEnabled = True
        Me.cboProcess.Location = New System.Drawing.Point(383, 8)
        Me.cboProcess.Name = "cboProcess"
        Me.cboProcess.Size = New System.Drawing.Size(187, 21)
        Me.cboProcess.TabIndex = 30
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label28.Location = New System.Drawing.Point(324, 6)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(53, 23)
        Me.Label28.TabIndex = 27
        Me.Label28.Text = "กิจกรรม"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grbUnLoadFee
        '
        Me.grbUnLoadFee.Controls.Add(Me.cboHandlingType)
        Me.grbUnLoadFee.Controls.Add(Me.chkHandling)
        Me.grbUnLoadFee.Controls.Add(Me.cboDocumentRef)
        Me.grbUnLoadFee.Controls.Add(Me.rdDocRef)
        Me.grbUnLoadFee.Controls.Add(Me.btnEditHandling)
        Me.grbUnLoadFee.Controls.Add(Me.btnClearHandling)
        Me.grbUnLoadFee.Controls.Add(Me.btnSaveHandling)
        Me.grbUnLoadFee.Controls.Add(Me.rdUnit)
        Me.grbUnLoadFee.Controls.Add(Me.btnClearUnload)
        Me.grbUnLoadFee.Controls.Add(Me.grdServiceCharge)
        Me.grbUnLoadFee.Controls.Add(Me.cboTruckType)
        Me.grbUnLoadFee.Controls.Add(Me.btnAddUnloadFee)
        Me.grbUnLoadFee.Controls.Add(Me.cboCtnrSize)
        Me.grbUnLoadFee.Controls.Add(Me.lblCrMinimumrateUnload)
        Me.grbUnLoadFee.Controls.Add(Me.lblCrUnLoadFee)
        Me.grbUnLoadFee.Controls.Add(Me.lblPerUnloadFee)
        Me.grbUnLoadFee.Controls.Add(Me.lblMinimumrateUnload)
        Me.grbUnLoadFee.Controls.Add(Me.cboUnitFee)
        Me.grbUnLoadFee.Controls.Add(Me.rdCtnr)
        Me.grbUnLoadFee.Controls.Add(Me.txtMinimumrate)
        Me.grbUnLoadFee.Controls.Add(Me.rdTruck)
        Me.grbUnLoadFee.Controls.Add(Me.lblRateUnLoadFee)
        Me.grbUnLoadFee.Controls.Add(Me.txtRate)
        Me.grbUnLoadFee.Location = New System.Drawing.Point(331, 35)
        Me.grbUnLoadFee.Name = "grbUnLoadFee"
        Me.grbUnLoadFee.Size = New System.Drawing.Size(578, 441)
        Me.grbUnLoadFee.TabIndex = 1
        Me.grbUnLoadFee.TabStop = False
        Me.grbUnLoadFee.Text = "อัตราค่าบริการ"
        '
        'cboHandlingType
        '
        Me.cboHandlingType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHandlingType.FormattingEnabled = True
        Me.cboHandlingType.Items.AddRange(New Object() {"On Pallet", "Loose"})
        Me.cboHandlingType.Location = New System.Drawing.Point(345, 14)
        Me.cboHandlingType.Name = "cboHandlingType"
        Me.cboHandlingType.Size = New System.Drawing.Size(120, 21)
        Me.cboHandlingType.TabIndex = 283
        '
        'chkHandling
        '
        Me.chkHandling.AutoSize = True
        Me.chkHandling.Location = New System.Drawing.Point(250, 16)
        Me.chkHandling.Name = "chkHandling"
        Me.chkHandling.Size = New System.Drawing.Size(68, 17)
        Me.chkHandling.TabIndex = 282
        Me.chkHandling.Text = "Handling"
        Me.chkHandling.UseVisualStyleBackColor = True
        '
        'cboDocumentRef
        '
        Me.cboDocumentRef.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocumentRef.FormattingEnabled = True
        Me.cboDocumentRef.Location = New System.Drawing.Point(345, 110)
        Me.cboDocumentRef.Name = "cboDocumentRef"
        Me.cboDocumentRef.Size = New System.Drawing.Size(120, 21)
        Me.cboDocumentRef.TabIndex = 276
        '
        'rdDocRef
        '
        Me.rdDocRef.AutoSize = True
        Me.rdDocRef.Location = New System.Drawing.Point(249, 111)
        Me.rdDocRef.Name = "rdDocRef"
        Me.rdDocRef.Size = New System.Drawing.Size(97, 17)
        Me.rdDocRef.TabIndex = 2
        Me.rdDocRef.TabStop = True
        Me.rdDocRef.Text = "ประเภทเอกสาร"
        Me.rdDocRef.UseVisualStyleBackColor = True
        '
        'btnEditHandling
        '
        Me.btnEditHandling.Image = My.Resources.Resources.แก้ไขรายการ
        Me.btnEditHandling.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEditHandling.Location = New System.Drawing.Point(100, 396)
        Me.btnEditHandling.Name = "btnEditHandling"
        Me.btnEditHandling.Size = New System.Drawing.Size(89, 38)
        Me.btnEditHandling.TabIndex = 281
        Me.btnEditHandling.Text = "แก้ไข"
        Me.btnEditHandling.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEditHandling.UseVisualStyleBackColor = True
        '
        'btnClearHandling
        '
        Me.btnClearHandling.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClearHandling.Image = My.Resources.Resources.ล้างหน้าจอ
        Me.btnClearHandling.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClearHandling.Location = New System.Drawing.Point(485, 395)
        Me.btnClearHandling.Name = "btnClearHandling"
        Me.btnClearHandling.Size = New System.Drawing.Size(90, 41)
        Me.btnClearHandling.TabIndex = 280
        Me.btnClearHandling.Text = "ลบทั้งหมด"
        Me.btnClearHandling.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClearHandling.UseVisualStyleBackColor = True
        '
        'btnSaveHandling
        '
        Me.btnSaveHandling.Image = My.Resources.Resources.Save
        Me.btnSaveHandling.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSaveHandling.Location = New System.Drawing.Point(6, 395)
        Me.btnSaveHandling.Name = "btnSaveHandling"
        Me.btnSaveHandling.Size = New System.Drawing.Size(88, 40)
        Me.btnSaveHandling.TabIndex = 31
        Me.btnSaveHandling.Text = "บันทึก"
        Me.btnSaveHandling.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSaveHandling.UseVisualStyleBackColor = True
        '
        'rdUnit
        '
        Me.rdUnit.AutoSize = True
        Me.rdUnit.Checked = True
        Me.rdUnit.Location = New System.Drawing.Point(249, 42)
        Me.rdUnit.Name = "rdUnit"
        Me.rdUnit.Size = New System.Drawing.Size(85, 17)
        Me.rdUnit.TabIndex = 279
        Me.rdUnit.TabStop = True
        Me.rdUnit.Text = "ปริมาณสินค้า"
        Me.rdUnit.UseVisualStyleBackColor = True
        '
        'btnClearUnload
        '
        Me.btnClearUnload.Image = My.Resources.Resources.ลบรายการ
        Me.btnClearUnload.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClearUnload.Location = New System.Drawing.Point(389, 396)
        Me.btnClearUnload.Name = "btnClearUnload"
        Me.btnClearUnload.Size = New System.Drawing.Size(87, 40)
        Me.btnClearUnload.TabIndex = 11
        Me.btnClearUnload.Text = "ลบ"
        Me.btnClearUnload.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClearUnload.UseVisualStyleBackColor = True
        '
        'grdServiceCharge
        '
        Me.grdServiceCharge.AllowUserToAddRows = False
        Me.grdServiceCharge.AllowUserToDeleteRows = False
        Me.grdServiceCharge.AllowUserToResizeColumns = False
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdServiceCharge.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle29
        Me.grdServiceCharge.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grdServiceCharge.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdServiceCharge.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.grdServiceCharge.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdServiceCharge.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.chkActive, Me.chkAuto, Me.chkOverflow, Me.chkFraction, Me.chkHandlingType, Me.ColServiceCharge_Name, Me.col_ServiceChargeGroup, Me.Col_DoctypeName, Me.ColUnitType, Me.ColUnitName, Me.ColRate, Me.Type, Me.Type_Id, Me.Type_Desc, Me.col_HandlingType_Desc, Me.ColMinimumrate, Me.col_add_By, Me.col_add_Date, Me.Col_CurrencyName, Me.Col_Procees_Id, Me.Col_DocRef, Me.Col_DocType, Me.Type_Index, Me.ColIndex, Me.col_ServiceChargeGroup_Index, Me.Column2, Me.Column1, Me.ColUnitIndex, Me.Col_Cntr_Index, Me.Col_Truck_Index, Me.Col_Currency_Index, Me.col_Handling_Index})
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdServiceCharge.DefaultCellStyle = DataGridViewCellStyle18
        Me.grdServiceCharge.Location = New System.Drawing.Point(6, 141)
        Me.grdServiceCharge.Name = "grdServiceCharge"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdServiceCharge.RowHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.grdServiceCharge.RowHeadersVisible = False
        Me.grdServiceCharge.Size = New System.Drawing.Size(566, 253)
        Me.grdServiceCharge.TabIndex = 12
        '
        'chkActive
        '
        Me.chkActive.DataPropertyName = "IsActive"
        Me.chkActive.Frozen = True
        Me.chkActive.HeaderText = "Active"
        Me.chkActive.Name = "chkActive"
        Me.chkActive.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.chkActive.Width = 40
        '
        'chkAuto
        '
        Me.chkAuto.DataPropertyName = "IsAuto"
        Me.chkAuto.Frozen = True
        Me.chkAuto.HeaderText = "Auto"
        Me.chkAuto.Name = "chkAuto"
        Me.chkAuto.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.chkAuto.Width = 35
        '
        'chkOverflow
        '
        Me.chkOverflow.DataPropertyName = "IsOverflow"
        Me.chkOverflow.Frozen = True
        Me.chkOverflow.HeaderText = "Overflow"
        Me.chkOverflow.Name = "chkOverflow"
        Me.chkOverflow.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.chkOverflow.Width = 50
        '
        'chkFraction
        '
        Me.chkFraction.DataPropertyName = "IsFraction"
        Me.chkFraction.Frozen = True
        Me.chkFraction.HeaderText = "Fraction"
        Me.chkFraction.Name = "chkFraction"
        Me.chkFraction.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.chkFraction.Width = 50
        '
        'chkHandlingType
        '
        Me.chkHandlingType.DataPropertyName = "IsHandlingType"
        Me.chkHandlingType.Frozen = True
        Me.chkHandlingType.HeaderText = "Handling"
        Me.chkHandlingType.Name = "chkHandlingType"
        Me.chkHandlingType.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.chkHandlingType.Width = 50
        '
        'ColServiceCharge_Name
        '
        Me.ColServiceCharge_Name.DataPropertyName = "ServiceCharge_Name"
        Me.ColServiceCharge_Name.HeaderText = "ประเภทบริการ"
        Me.ColServiceCharge_Name.Name = "ColServiceCharge_Name"
        Me.ColServiceCharge_Name.ReadOnly = True
        Me.ColServiceCharge_Name.Width = 120
        '
        'col_ServiceChargeGroup
        '
        Me.col_ServiceChargeGroup.DataPropertyName = "ServiceChargeGroup_desc"
        Me.col_ServiceChargeGroup.HeaderText = "ServiceChargeGroup"
        Me.col_ServiceChargeGroup.Name = "col_ServiceChargeGroup"
        Me.col_ServiceChargeGroup.ReadOnly = True
        Me.col_ServiceChargeGroup.Width = 120
        '
        'Col_DoctypeName
        '
        Me.Col_DoctypeName.DataPropertyName = "DocumentType_desc"
        Me.Col_DoctypeName.HeaderText = "ประเภทเอกสาร"
        Me.Col_DoctypeName.Name = "Col_DoctypeName"
        Me.Col_DoctypeName.ReadOnly = True
        Me.Col_DoctypeName.Width = 120
        '
        'ColUnitType
        '
        Me.ColUnitType.DataPropertyName = "UnitType"
        Me.ColUnitType.HeaderText = "ประเภทบริการ"
        Me.ColUnitType.Name = "ColUnitType"
        Me.ColUnitType.ReadOnly = True
        Me.ColUnitType.Width = 170
        '
        'ColUnitName
        '
        Me.ColUnitName.DataPropertyName = "UnitName"
        Me.ColUnitName.HeaderText = "หน่วยบริการ"
        Me.ColUnitName.Name = "ColUnitName"
        Me.ColUnitName.ReadOnly = True
        Me.ColUnitName.Width = 130
        '
        'ColRate
        '
        Me.ColRate.DataPropertyName = "Rate"
        Me.ColRate.HeaderText = "ค่าบริการ"
        Me.ColRate.Name = "ColRate"
        Me.ColRate.Width = 110
        '
        'Type
        '
        Me.Type.DataPropertyName = "Type"
        Me.Type.HeaderText = "เงื่อนไขสินค้า"
        Me.Type.Name = "Type"
        Me.Type.ReadOnly = True
        '
        'Type_Id
        '
        Me.Type_Id.DataPropertyName = "Type_Id"
        Me.Type_Id.HeaderText = "รหัส"
        Me.Type_Id.Name = "Type_Id"
        Me.Type_Id.ReadOnly = True
        '
        'Type_Desc
        '
        Me.Type_Desc.DataPropertyName = "Type_Desc"
        Me.Type_Desc.HeaderText = "รายละเอียด"
        Me.Type_Desc.Name = "Type_Desc"
        Me.Type_Desc.ReadOnly = True
        '
        'col_HandlingType_Desc
        '
        Me.col_HandlingType_Desc.DataPropertyName = "HandlingType_Desc"
        Me.col_HandlingType_Desc.HeaderText = "HandlingType"
        Me.col_HandlingType_Desc.Name = "col_HandlingType_Desc"
        '
        'ColMinimumrate
        '
        Me.ColMinimumrate.DataPropertyName = "Minimumrate"
        Me.ColMinimumrate.HeaderText = "ค่าบริการขั้นต่ำ"
        Me.ColMinimumrate.Name = "ColMinimumrate"
        '
        'col_add_By
        '
        Me.col_add_By.DataPropertyName = "add_By"
        Me.col_add_By.HeaderText = "Update By."
        Me.col_add_By.Name = "col_add_By"
        Me.col_add_By.ReadOnly = True
        '
        'col_add_Date
        '
        Me.col_add_Date.DataPropertyName = "add_Date"
        Me.col_add_Date.HeaderText = "Update Date."
        Me.col_add_Date.Name = "col_add_Date"
        Me.col_add_Date.ReadOnly = True
        '
        'Col_CurrencyName
        '
        Me.Col_CurrencyName.DataPropertyName = "Currency_Name"
        Me.Col_CurrencyName.HeaderText = "CurrencyName"
        Me.Col_CurrencyName.Name = "Col_CurrencyName"
        Me.Col_CurrencyName.ReadOnly = True
        Me.Col_CurrencyName.Visible = False
        '
        'Col_Procees_Id
        '
        Me.Col_Procees_Id.DataPropertyName = "Process_Id"
        Me.Col_Procees_Id.HeaderText = "Procees_Id"
        Me.Col_Procees_Id.Name = "Col_Procees_Id"
        Me.Col_Procees_Id.ReadOnly = True
        Me.Col_Procees_Id.Visible = False
        '
        'Col_DocRef
        '
        Me.Col_DocRef.DataPropertyName = "DocumentRef"
        Me.Col_DocRef.HeaderText = "DocRef"
        Me.Col_DocRef.Name = "Col_DocRef"
        Me.Col_DocRef.ReadOnly = True
        Me.Col_DocRef.Visible = False
        '
        'Col_DocType
        '
        Me.Col_DocType.DataPropertyName = "DocumentType_Index"
        Me.Col_DocType.HeaderText = "DocType"
        Me.Col_DocType.Name = "Col_DocType"
        Me.Col_DocType.ReadOnly = True
        Me.Col_DocType.Visible = False
        '
        'Type_Index
        '
        Me.Type_Index.DataPropertyName = "Type_Index"
        Me.Type_Index.HeaderText = "Type_Index"
        Me.Type_Index.Name = "Type_Index"
        Me.Type_Index.ReadOnly = True
        Me.Type_Index.Visible = False
        '
        'ColIndex
        '
        Me.ColIndex.DataPropertyName = "ServiceCharge_Index"
        Me.ColIndex.HeaderText = "ServiceCharge_Index"
        Me.ColIndex.Name = "ColIndex"
        Me.ColIndex.ReadOnly = True
        Me.ColIndex.Visible = False
        '
        'col_ServiceChargeGroup_Index
        '
        Me.col_ServiceChargeGroup_Index.DataPropertyName = "ServiceChargeGroup_Index"
        Me.col_ServiceChargeGroup_Index.HeaderText = "ServiceChargeGroup_Index"
        Me.col_ServiceChargeGroup_Index.Name = "col_ServiceChargeGroup_Index"
        Me.col_ServiceChargeGroup_Index.ReadOnly = True
        Me.col_ServiceChargeGroup_Index.Visible = False
        '
        'Column2
        '
        Me.Column2.DataPropertyName = "ProductType_Index"
        Me.Column2.HeaderText = "ProductType_index"
        Me.Column2.Name = "Column2"
        Me.Column2.Visible = False
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "ProductType_Id"
        Me.Column1.HeaderText = "ProductType_Id"
        Me.Column1.Name = "Column1"
        Me.Column1.Visible = False
        '
        'ColUnitIndex
        '
        Me.ColUnitIndex.DataPropertyName = "ServiceFee_Unit_Index"
        Me.ColUnitIndex.HeaderText = "Unit_Index"
        Me.ColUnitIndex.Name = "ColUnitIndex"
        Me.ColUnitIndex.ReadOnly = True
        Me.ColUnitIndex.Visible = False
        '
        'Col_Cntr_Index
        '
        Me.Col_Cntr_Index.DataPropertyName = "Container_Index"
        Me.Col_Cntr_Index.HeaderText = "Cntr_Index"
        Me.Col_Cntr_Index.Name = "Col_Cntr_Index"
        Me.Col_Cntr_Index.ReadOnly = True
        Me.Col_Cntr_Index.Visible = False
        '
        'Col_Truck_Index
        '
        Me.Col_Truck_Index.DataPropertyName = "VehicleType_Index"
        Me.Col_Truck_Index.HeaderText = "Truck_Index"
        Me.Col_Truck_Index.Name = "Col_Truck_Index"
        Me.Col_Truck_Index.ReadOnly = True
        Me.Col_Truck_Index.Visible = False
        '
        'Col_Currency_Index
        '
        Me.Col_Currency_Index.DataPropertyName = "Currency_Index"
        Me.Col_Currency_Index.HeaderText = "Currency_Index"
        Me.Col_Currency_Index.Name = "Col_Currency_Index"
        Me.Col_Currency_Index.ReadOnly = True
        Me.Col_Currency_Index.Visible = False
        '
        'col_Handling_Index
        '
        Me.col_Handling_Index.DataPropertyName = "Handling_Index"
        Me.col_Handling_Index.HeaderText = "Handling_Index"
        Me.col_Handling_Index.Name = "col_Handling_Index"
        Me.col_Handling_Index.ReadOnly = True
        Me.col_Handling_Index.Visible = False
        '
        'cboTruckType
        '
        Me.cboTruckType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTruckType.FormattingEnabled = True
        Me.cboTruckType.Location = New System.Drawing.Point(345, 64)
        Me.cboTruckType.Name = "cboTruckType"
        Me.cboTruckType.Size = New System.Drawing.Size(120, 21)
        Me.cboTruckType.TabIndex = 278
        '
        'btnAddUnloadFee
        '
        Me.btnAddUnloadFee.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnAddUnloadFee.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddUnloadFee.Location = New System.Drawing.Point(485, 91)
        Me.btnAddUnloadFee.Name = "btnAddUnloadFee"
        Me.btnAddUnloadFee.Size = New System.Drawing.Size(87, 44)
        Me.btnAddUnloadFee.TabIndex = 10
        Me.btnAddUnloadFee.Text = "เพิ่ม"
        Me.btnAddUnloadFee.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddUnloadFee.UseVisualStyleBackColor = True
        '
        'cboCtnrSize
        '
        Me.cboCtnrSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCtnrSize.FormattingEnabled = True
        Me.cboCtnrSize.Location = New System.Drawing.Point(345, 87)
        Me.cboCtnrSize.Name = "cboCtnrSize"
        Me.cboCtnrSize.Size = New System.Drawing.Size(120, 21)
        Me.cboCtnrSize.TabIndex = 277
        '
        'lblCrMinimumrateUnload
        '
        Me.lblCrMinimumrateUnload.AutoSize = True
        Me.lblCrMinimumrateUnload.Location = New System.Drawing.Point(189, 20)
        Me.lblCrMinimumrateUnload.Name = "lblCrMinimumrateUnload"
        Me.lblCrMinimumrateUnload.Size = New System.Drawing.Size(26, 13)
        Me.lblCrMinimumrateUnload.TabIndex = 9
        Me.lblCrMinimumrateUnload.Text = "บาท"
        '
        'lblCrUnLoadFee
        '
        Me.lblCrUnLoadFee.AutoSize = True
        Me.lblCrUnLoadFee.Location = New System.Drawing.Point(189, 42)
        Me.lblCrUnLoadFee.Name = "lblCrUnLoadFee"
        Me.lblCrUnLoadFee.Size = New System.Drawing.Size(26, 13)
        Me.lblCrUnLoadFee.TabIndex = 4
        Me.lblCrUnLoadFee.Text = "บาท"
        '
        'lblPerUnloadFee
        '
        Me.lblPerUnloadFee.AutoSize = True
        Me.lblPerUnloadFee.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblPerUnloadFee.Location = New System.Drawing.Point(221, 42)
        Me.lblPerUnloadFee.Name = "lblPerUnloadFee"
        Me.lblPerUnloadFee.Size = New System.Drawing.Size(22, 13)
        Me.lblPerUnloadFee.TabIndex = 5
        Me.lblPerUnloadFee.Text = "ต่อ"
        '
        'lblMinimumrateUnload
        '
        Me.lblMinimumrateUnload.AutoSize = True
        Me.lblMinimumrateUnload.Location = New System.Drawing.Point(19, 18)
        Me.lblMinimumrateUnload.Name = "lblMinimumrateUnload"
        Me.lblMinimumrateUnload.Size = New System.Drawing.Size(76, 13)
        Me.lblMinimumrateUnload.TabIndex = 7
        Me.lblMinimumrateUnload.Text = "ค่าบริการขั้นต่ำ"
        '
        'cboUnitFee
        '
        Me.cboUnitFee.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUnitFee.FormattingEnabled = True
        Me.cboUnitFee.Location = New System.Drawing.Point(345, 41)
        Me.cboUnitFee.Name = "cboUnitFee"
        Me.cboUnitFee.Size = New System.Drawing.Size(120, 21)
        Me.cboUnitFee.TabIndex = 6
        '
        'rdCtnr
        '
        Me.rdCtnr.AutoSize = True
        Me.rdCtnr.Location = New System.Drawing.Point(249, 88)
        Me.rdCtnr.Name = "rdCtnr"
        Me.rdCtnr.Size = New System.Drawing.Size(69, 17)
        Me.rdCtnr.TabIndex = 1
        Me.rdCtnr.TabStop = True
        Me.rdCtnr.Text = "ประเภทตู้"
        Me.rdCtnr.UseVisualStyleBackColor = True
        '
        'txtMinimumrate
        '
        Me.txtMinimumrate.Location = New System.Drawing.Point(95, 15)
        Me.txtMinimumrate.Name = "txtMinimumrate"
        Me.txtMinimumrate.Size = New System.Drawing.Size(88, 20)
        Me.txtMinimumrate.TabIndex = 8
        Me.txtMinimumrate.Text = "0"
        '
        'rdTruck
        '
        Me.rdTruck.AutoSize = True
        Me.rdTruck.Location = New System.Drawing.Point(250, 65)
        Me.rdTruck.Name = "rdTruck"
        Me.rdTruck.Size = New System.Drawing.Size(75, 17)
        Me.rdTruck.TabIndex = 0
        Me.rdTruck.TabStop = True
        Me.rdTruck.Text = "ประเภทรถ"
        Me.rdTruck.UseVisualStyleBackColor = True
        '
        'lblRateUnLoadFee
        '
        Me.lblRateUnLoadFee.AutoSize = True
        Me.lblRateUnLoadFee.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblRateUnLoadFee.Location = New System.Drawing.Point(32, 42)
        Me.lblRateUnLoadFee.Name = "lblRateUnLoadFee"
        Me.lblRateUnLoadFee.Size = New System.Drawing.Size(57, 13)
        Me.lblRateUnLoadFee.TabIndex = 2
        Me.lblRateUnLoadFee.Text = "ค่าบริการ"
        '
        'txtRate
        '
        Me.txtRate.Location = New System.Drawing.Point(95, 39)
        Me.txtRate.Name = "txtRate"
        Me.txtRate.Size = New System.Drawing.Size(88, 20)
        Me.txtRate.TabIndex = 3
        Me.txtRate.Text = "0"
        '
        'tbpBillingCharge
        '
        Me.tbpBillingCharge.Controls.Add(Me.GroupBox5)
        Me.tbpBillingCharge.Location = New System.Drawing.Point(4, 22)
        Me.tbpBillingCharge.Name = "tbpBillingCharge"
        Me.tbpBillingCharge.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpBillingCharge.Size = New System.Drawing.Size(915, 503)
        Me.tbpBillingCharge.TabIndex = 2
        Me.tbpBillingCharge.Text = "ค่าบริการคิดตามรอบบิล"
        Me.tbpBillingCharge.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.btn_editfixamount)
        Me.GroupBox5.Controls.Add(Me.pnlBilling_Round)
        Me.GroupBox5.Controls.Add(Me.grdFixAmount)
        Me.GroupBox5.Controls.Add(Me.btnDelFixamount)
        Me.GroupBox5.Controls.Add(Me.btnAddFixamount)
        Me.GroupBox5.Location = New System.Drawing.Point(7, 2)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(667, 461)
        Me.GroupBox5.TabIndex = 39
        Me.GroupBox5.TabStop = False
        '
        'btn_editfixamount
        '
        Me.btn_editfixamount.Image = My.Resources.Resources.แก้ไขรายการ
        Me.btn_editfixamount.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_editfixamount.Location = New System.Drawing.Point(102, 417)
        Me.btn_editfixamount.Name = "btn_editfixamount"
        Me.btn_editfixamount.Size = New System.Drawing.Size(81, 38)
        Me.btn_editfixamount.TabIndex = 37
        Me.btn_editfixamount.Text = "แก้ไข"
        Me.btn_editfixamount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_editfixamount.UseVisualStyleBackColor = True
        '
        'pnlBilling_Round
        '
        Me.pnlBilling_Round.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.pnlBilling_Round.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlBilling_Round.Controls.Add(Me.txtheader)
        Me.pnlBilling_Round.Controls.Add(Me.GroupBox6)
        Me.pnlBilling_Round.Location = New System.Drawing.Point(133, 107)
        Me.pnlBilling_Round.Name = "pnlBilling_Round"
        Me.pnlBilling_Round.Size = New System.Drawing.Size(396, 243)
        Me.pnlBilling_Round.TabIndex = 254
        Me.pnlBilling_Round.Visible = False
        '
        'txtheader
        '
        Me.txtheader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtheader.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtheader.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtheader.ForeColor = System.Drawing.Color.Yellow
        Me.txtheader.Location = New System.Drawing.Point(3, 3)
        Me.txtheader.Name = "txtheader"
        Me.txtheader.Size = New System.Drawing.Size(388, 21)
        Me.txtheader.TabIndex = 26
        Me.txtheader.Text = "ค่าบริการคิดตามรอบบิล"
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Controls.Add(Me.txtServiceChargeGroup)
        Me.GroupBox6.Controls.Add(Me.txtServiceCharge)
        Me.GroupBox6.Controls.Add(Me.Label10)
        Me.GroupBox6.Controls.Add(Me.Label15)
        Me.GroupBox6.Controls.Add(Me.btnConfirm)
        Me.GroupBox6.Controls.Add(Me.btnFIxExit)
        Me.GroupBox6.Controls.Add(Me.Label5)
        Me.GroupBox6.Controls.Add(Me.txtRemark)
        Me.GroupBox6.Controls.Add(Me.Label6)
        Me.GroupBox6.Controls.Add(Me.txtFixAmountRate)
        Me.GroupBox6.Location = New System.Drawing.Point(7, 25)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(381, 206)
        Me.GroupBox6.TabIndex = 27
        Me.GroupBox6.TabStop = False
        '
        'txtServiceChargeGroup
        '
        Me.txtServiceChargeGroup.Location = New System.Drawing.Point(146, 38)
        Me.txtServiceChargeGroup.MaxLength = 50
        Me.txtServiceChargeGroup.Name = "txtServiceChargeGroup"
        Me.txtServiceChargeGroup.ReadOnly = True
        Me.txtServiceChargeGroup.Size = New System.Drawing.Size(216, 20)
        Me.txtServiceChargeGroup.TabIndex = 39
        '
        'txtServiceCharge
        '
        Me.txtServiceCharge.Location = New System.Drawing.Point(146, 15)
        Me.txtServiceCharge.MaxLength = 50
        Me.txtServiceCharge.Name = "txtServiceCharge"
        Me.txtServiceCharge.ReadOnly = True
        Me.txtServiceCharge.Size = New System.Drawing.Size(216, 20)
        Me.txtServiceCharge.TabIndex = 38
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 36)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(137, 23)
        Me.Label10.TabIndex = 37
        Me.Label10.Text = "Service Charge Group"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label15.Location = New System.Drawing.Point(45, 13)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(98, 23)
        Me.Label15.TabIndex = 36
        Me.Label15.Text = "Service Charge"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnConfirm
        '
        Me.btnConfirm.Image = My.Resources.Resources.Save
        Me.btnConfirm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfirm.Location = New System.Drawing.Point(9, 161)
        Me.btnConfirm.Name = "btnConfirm"
        Me.btnConfirm.Size = New System.Drawing.Size(97, 39)
        Me.btnConfirm.TabIndex = 18
        Me.btnConfirm.Text = "บันทึก"
        Me.btnConfirm.UseVisualStyleBackColor = True
        '
        'btnFIxExit
        '
        Me.btnFIxExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnFIxExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFIxExit.Location = New System.Drawing.Point(265, 161)
        Me.btnFIxExit.Name = "btnFIxExit"
        Me.btnFIxExit.Size = New System.Drawing.Size(97, 39)
        Me.btnFIxExit.TabIndex = 25
        Me.btnFIxExit.Text = "ปิด"
        Me.btnFIxExit.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 133)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(74, 13)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "อัตราค่าบริการ"
        '
        'txtRemark
        '
        Me.txtRemark.Location = New System.Drawing.Point(95, 65)
        Me.txtRemark.MaxLength = 2000
        Me.txtRemark.Multiline = True
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRemark.Size = New System.Drawing.Size(267, 59)
        Me.txtRemark.TabIndex = 35
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(37, 68)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 13)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "หมายเหตุ"
        '
        'txtFixAmountRate
        '
        Me.txtFixAmountRate.Location = New System.Drawing.Point(95, 130)
        Me.txtFixAmountRate.MaxLength = 50
        Me.txtFixAmountRate.Name = "txtFixAmountRate"
        Me.txtFixAmountRate.Size = New System.Drawing.Size(187, 20)
        Me.txtFixAmountRate.TabIndex = 35
        Me.txtFixAmountRate.Text = "0"
        '
        'grdFixAmount
        '
        Me.grdFixAmount.AllowUserToAddRows = False
        Me.grdFixAmount.AllowUserToDeleteRows = False
        Me.grdFixAmount.AllowUserToResizeRows = False
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdFixAmount.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle23
        Me.grdFixAmount.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdFixAmount.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.grdFixAmount.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdFixAmount.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_SvName, Me.col_ServiceChargeGroup_desc_Fix, Me.Col_rateFix, Me.Col_remark, Me.Col_SvIndex, Me.col_ServiceChargeGroup_Index_Fix, Me.ColHandling_Index, Me.col_currencyindex, Me.col_ProductType_Index})
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdFixAmount.DefaultCellStyle = DataGridViewCellStyle30
        Me.grdFixAmount.Location = New System.Drawing.Point(6, 19)
        Me.grdFixAmount.Name = "grdFixAmount"
        Me.grdFixAmount.ReadOnly = True
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle31.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdFixAmount.RowHeadersDefaultCellStyle = DataGridViewCellStyle31
        Me.grdFixAmount.RowHeadersVisible = False
        Me.grdFixAmount.Size = New System.Drawing.Size(655, 392)
        Me.grdFixAmount.TabIndex = 38
        '
        'Col_SvName
        '
        Me.Col_SvName.DataPropertyName = "ServiceCharge_Name"
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Col_SvName.DefaultCellStyle = DataGridViewCellStyle17
        Me.Col_SvName.Frozen = True
        Me.Col_SvName.HeaderText = "ประเภทบริการ"
        Me.Col_SvName.Name = "Col_SvName"
        Me.Col_SvName.ReadOnly = True
        Me.Col_SvName.Width = 120
        '
        'col_ServiceChargeGroup_desc_Fix
        '
        Me.col_ServiceChargeGroup_desc_Fix.DataPropertyName = "ServiceChargeGroup_desc"
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.col_ServiceChargeGroup_desc_Fix.DefaultCellStyle = DataGridViewCellStyle32
        Me.col_ServiceChargeGroup_desc_Fix.Frozen = True
        Me.col_ServiceChargeGroup_desc_Fix.HeaderText = "Service Charge Group"
        Me.col_ServiceChargeGroup_desc_Fix.Name = "col_ServiceChargeGroup_desc_Fix"
        Me.col_ServiceChargeGroup_desc_Fix.ReadOnly = True
        Me.col_ServiceChargeGroup_desc_Fix.Width = 150
        '
        'Col_rateFix
        '
        Me.Col_rateFix.DataPropertyName = "Rate"
        Me.Col_rateFix.Frozen = True
        Me.Col_rateFix.HeaderText = "ค่าบริการ"
        Me.Col_rateFix.Name = "Col_rateFix"
        Me.Col_rateFix.ReadOnly = True
        Me.Col_rateFix.Width = 110
        '
        'Col_remark
        '
        Me.Col_remark.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Col_remark.DataPropertyName = "Description"
        Me.Col_remark.HeaderText = "หมายเหตุ"
        Me.Col_remark.Name = "Col_remark"
        Me.Col_remark.ReadOnly = True
        '
        'Col_SvIndex
        '
        Me.Col_SvIndex.DataPropertyName = "ServiceCharge_Index"
        Me.Col_SvIndex.HeaderText = "ServiceCharge_Index"
        Me.Col_SvIndex.Name = "Col_SvIndex"
        Me.Col_SvIndex.ReadOnly = True
        Me.Col_SvIndex.Visible = False
        '
        'col_ServiceChargeGroup_Index_Fix
        '
        Me.col_ServiceChargeGroup_Index_Fix.DataPropertyName = "ServiceChargeGroup_Index"
        Me.col_ServiceChargeGroup_Index_Fix.HeaderText = "ServiceChargeGroup_Index"
        Me.col_ServiceChargeGroup_Index_Fix.Name = "col_ServiceChargeGroup_Index_Fix"
        Me.col_ServiceChargeGroup_Index_Fix.ReadOnly = True
        Me.col_ServiceChargeGroup_Index_Fix.Visible = False
        '
        'ColHandling_Index
        '
        Me.ColHandling_Index.DataPropertyName = "Handling_Index"
        Me.ColHandling_Index.HeaderText = "ColHandling_Index"
        Me.ColHandling_Index.Name = "ColHandling_Index"
        Me.ColHandling_Index.ReadOnly = True
        Me.ColHandling_Index.Visible = False
        '
        'col_currencyindex
        '
        Me.col_currencyindex.DataPropertyName = "Currency_Index"
        Me.col_currencyindex.HeaderText = "Currency_Index"
        Me.col_currencyindex.Name = "col_currencyindex"
        Me.col_currencyindex.ReadOnly = True
        Me.col_currencyindex.Visible = False
        '
        'col_ProductType_Index
        '
        Me.col_ProductType_Index.DataPropertyName = "ProductType_Index"
        Me.col_ProductType_Index.HeaderText = "ProductType_Index"
        Me.col_ProductType_Index.Name = "col_ProductType_Index"
        Me.col_ProductType_Index.ReadOnly = True
        Me.col_ProductType_Index.Visible = False
        '
        'btnDelFixamount
        '
        Me.btnDelFixamount.Image = My.Resources.Resources.ลบรายการ
        Me.btnDelFixamount.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelFixamount.Location = New System.Drawing.Point(558, 417)
        Me.btnDelFixamount.Name = "btnDelFixamount"
        Me.btnDelFixamount.Size = New System.Drawing.Size(91, 38)
        Me.btnDelFixamount.TabIndex = 37
        Me.btnDelFixamount.Text = "ลบ"
        Me.btnDelFixamount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDelFixamount.UseVisualStyleBackColor = True
        '
        'btnAddFixamount
        '
        Me.btnAddFixamount.Image = My.Resources.Resources.เพิ่มรายการ
        Me.btnAddFixamount.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddFixamount.Location = New System.Drawing.Point(7, 417)
        Me.btnAddFixamount.Name = "btnAddFixamount"
        Me.btnAddFixamount.Size = New System.Drawing.Size(89, 38)
        Me.btnAddFixamount.TabIndex = 36
        Me.btnAddFixamount.Text = "เพิ่ม"
        Me.btnAddFixamount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddFixamount.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExit.Location = New System.Drawing.Point(819, 622)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(100, 38)
        Me.btnExit.TabIndex = 14
        Me.btnExit.Text = "ปิด"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Sku_index"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "ประเภทบริการ"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 600
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn3.HeaderText = "สถานะ"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Status"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "DEFAULT_Process_Id"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "จำนวน(เริ่ม)"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "จำนวน(ถึง)"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "หน่วย"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "อัตรา/วัน"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Flo1"
        Me.DataGridViewTextBoxColumn10.HeaderText = "ค่าบริการขั้นต่ำ"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn11.Visible = False
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "จำนวน(เริ่ม)"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn12.Width = 105
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn13.Visible = False
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "จำนวน(ถึง)"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn14.Width = 105
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = ""
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn15.Width = 50
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "อัตรา"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Flo1"
        Me.DataGridViewTextBoxColumn17.HeaderText = "ค่าบริการขั้นต่ำ"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn18.HeaderText = "หน่วย"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "Location_index"
        Me.DataGridViewTextBoxColumn19.HeaderText = "Location Index"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.Visible = False
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "location_alias"
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn20.HeaderText = "ตำแหน่งจัดเก็บ (Bin)"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "Flo1"
        Me.DataGridViewTextBoxColumn21.HeaderText = "OverFlow Charge"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Visible = False
        Me.DataGridViewTextBoxColumn21.Width = 134
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "Sku_Index"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.Visible = False
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "รหัสสินค้า"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "ชื่อสินค้า"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.Width = 200
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "Handling_Index"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.Visible = False
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = "Sku_index"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.Visible = False
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "ColIndex"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.Visible = False
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "ประเภทบริการ"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.Width = 120
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.DataPropertyName = "str11"
        Me.DataGridViewTextBoxColumn29.HeaderText = "สินค้า"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.HeaderText = "ค่าบริการ"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.Width = 110
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.HeaderText = "ค่าบริการขั้นต่ำ"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.HeaderText = "ประเภทเอกสาร"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.Width = 120
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.HeaderText = "ประเภทหน่วยที่คิดค่าบริการ"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.Width = 170
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.HeaderText = "หน่วยคิดค่าบริการ"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.Width = 130
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.HeaderText = "Procees_Id"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.Visible = False
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.HeaderText = "Unit_Index"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.Visible = False
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.HeaderText = "Cntr_Index"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.Visible = False
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.HeaderText = "Truck_Index"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.Visible = False
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.HeaderText = "DocRef"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.Visible = False
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.HeaderText = "DocType"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.Visible = False
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.HeaderText = "Currency_Index"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.Visible = False
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.HeaderText = "CurrencyName"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.Visible = False
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.HeaderText = "เพิ่มเติม"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.Visible = False
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.HeaderText = "ColIndex"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.Visible = False
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.HeaderText = "ประเภทบริการ"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.Width = 120
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.HeaderText = "ค่าบริการ"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.Width = 110
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.HeaderText = "ค่าบริการขั้นต่ำ"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn48.HeaderText = "หมายเหตุ"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.HeaderText = "ColHandling_Index"
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.Visible = False
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.HeaderText = "Procees_Id"
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.Visible = False
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.HeaderText = "Unit_Index"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.Visible = False
        '
        'DataGridViewTextBoxColumn52
        '
        Me.DataGridViewTextBoxColumn52.HeaderText = "Cntr_Index"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.Visible = False
        '
        'DataGridViewTextBoxColumn53
        '
        Me.DataGridViewTextBoxColumn53.HeaderText = "Truck_Index"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        Me.DataGridViewTextBoxColumn53.Visible = False
        '
        'DataGridViewTextBoxColumn54
        '
        Me.DataGridViewTextBoxColumn54.HeaderText = "DocRef"
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        Me.DataGridViewTextBoxColumn54.Visible = False
        '
        'DataGridViewTextBoxColumn55
        '
        Me.DataGridViewTextBoxColumn55.HeaderText = "DocType"
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        Me.DataGridViewTextBoxColumn55.Visible = False
        '
        'DataGridViewTextBoxColumn56
        '
        Me.DataGridViewTextBoxColumn56.HeaderText = "Currency_Index"
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        Me.DataGridViewTextBoxColumn56.Visible = False
        '
        'frmServiceCharge_Config
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 742)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.tbcServiceChargeConfig)
        Me.Controls.Add(Me.grbHeader)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmServiceCharge_Config"
        Me.ShowInTaskbar = False
        Me.Text = "กำหนดค่าบริการ"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.grbHeader.ResumeLayout(False)
        Me.grbHeader.PerformLayout()
        Me.tbcServiceChargeConfig.ResumeLayout(False)
        Me.tbpServiceCharge.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.grdShowService, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpStorageCharge.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.grbStorageFree.ResumeLayout(False)
        Me.grbStorageFree.PerformLayout()
        CType(Me.grdStorageFee, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.grdLocation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpHandlingCharge.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.grdProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbUnLoadFee.ResumeLayout(False)
        Me.grbUnLoadFee.PerformLayout()
        CType(Me.grdServiceCharge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpBillingCharge.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.pnlBilling_Round.ResumeLayout(False)
        Me.pnlBilling_Round.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.grdFixAmount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
