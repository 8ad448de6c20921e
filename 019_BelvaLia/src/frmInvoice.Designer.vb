Partial Class frmInvoice
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lblInvoice_No = New System.Windows.Forms.Label
        Me.lblRemark = New System.Windows.Forms.Label
        Me.btnSeachCustomer = New System.Windows.Forms.Button
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox
        Me.txtCustomer_Id = New System.Windows.Forms.TextBox
        Me.lblCustomer = New System.Windows.Forms.Label
        Me.txtRemark = New System.Windows.Forms.TextBox
        Me.lblInvoice_Date = New System.Windows.Forms.Label
        Me.txtInvoice_No = New System.Windows.Forms.TextBox
        Me.dtpDue_Date = New System.Windows.Forms.DateTimePicker
        Me.dtpInvoice_Date = New System.Windows.Forms.DateTimePicker
        Me.lblExRate = New System.Windows.Forms.Label
        Me.txtExRate = New System.Windows.Forms.TextBox
        Me.cboCurrency = New System.Windows.Forms.ComboBox
        Me.lblDay = New System.Windows.Forms.Label
        Me.lblCurrency = New System.Windows.Forms.Label
        Me.txtTax_No = New System.Windows.Forms.TextBox
        Me.lblTax_No = New System.Windows.Forms.Label
        Me.lblCreditTerm = New System.Windows.Forms.Label
        Me.cboConditionPay = New System.Windows.Forms.ComboBox
        Me.lblDocumentType = New System.Windows.Forms.Label
        Me.txtCreditTerm = New System.Windows.Forms.TextBox
        Me.cboDocumentType = New System.Windows.Forms.ComboBox
        Me.txtStatus = New System.Windows.Forms.TextBox
        Me.lblStatus = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblDue_Date = New System.Windows.Forms.Label
        Me.lblRef2 = New System.Windows.Forms.Label
        Me.txtRef2 = New System.Windows.Forms.TextBox
        Me.lblRef1 = New System.Windows.Forms.Label
        Me.txtRef1 = New System.Windows.Forms.TextBox
        Me.txtUser = New System.Windows.Forms.TextBox
        Me.lblUser = New System.Windows.Forms.Label
        Me.pnlCharge_ServiceChargeGroup = New System.Windows.Forms.Panel
        Me.grdServiceCharge = New System.Windows.Forms.DataGridView
        Me.chkActive = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.chkAuto = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ColServiceCharge_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_ServiceChargeGroup = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColRate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_DoctypeName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColUnitType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColUnitName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Type = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Type_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Type_Desc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Description = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColMinimumrate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_add_By = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_add_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_CurrencyName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Procees_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_DocRef = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_DocType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_ServiceChargeGroup_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColUnitIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Cntr_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Truck_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Handling_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnClosepnl = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.txtDiscount_Amt = New System.Windows.Forms.TextBox
        Me.txtDiscount_Percent = New System.Windows.Forms.TextBox
        Me.lblSubtotal = New System.Windows.Forms.Label
        Me.lblShipping = New System.Windows.Forms.Label
        Me.btnCustomerShip = New System.Windows.Forms.Button
        Me.txtCustomerShipping_Name = New System.Windows.Forms.TextBox
        Me.txtCustomerShipping_Id = New System.Windows.Forms.TextBox
        Me.lblPercent2 = New System.Windows.Forms.Label
        Me.chkVAT = New System.Windows.Forms.CheckBox
        Me.lblCurrency1 = New System.Windows.Forms.Label
        Me.txtSubtotal = New System.Windows.Forms.TextBox
        Me.lblCurrency5 = New System.Windows.Forms.Label
        Me.lblCurrency2 = New System.Windows.Forms.Label
        Me.lblCurrency4 = New System.Windows.Forms.Label
        Me.lblDeposit_Amt = New System.Windows.Forms.Label
        Me.lblCurrency3 = New System.Windows.Forms.Label
        Me.txtNet_Amt = New System.Windows.Forms.TextBox
        Me.txtDeposit_Amt = New System.Windows.Forms.TextBox
        Me.lblNet_Amt = New System.Windows.Forms.Label
        Me.txtVAT = New System.Windows.Forms.TextBox
        Me.lblPercent1 = New System.Windows.Forms.Label
        Me.lblDiscount_Amt = New System.Windows.Forms.Label
        Me.txtVAT_Percent = New System.Windows.Forms.TextBox
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.tbHeader = New System.Windows.Forms.TabControl
        Me.tbpHeader1 = New System.Windows.Forms.TabPage
        Me.tbpHeader2 = New System.Windows.Forms.TabPage
        Me.grbCustomer = New System.Windows.Forms.GroupBox
        Me.txtBill_Fax = New System.Windows.Forms.TextBox
        Me.txtBill_Address = New System.Windows.Forms.TextBox
        Me.txtBill_Phone = New System.Windows.Forms.TextBox
        Me.lblBill_Fax = New System.Windows.Forms.Label
        Me.lblBill_Address = New System.Windows.Forms.Label
        Me.lblBill_Phone = New System.Windows.Forms.Label
        Me.gbShippingAddress = New System.Windows.Forms.GroupBox
        Me.chkUseBillingAddr = New System.Windows.Forms.CheckBox
        Me.txtShip_Fax = New System.Windows.Forms.TextBox
        Me.txtShip_Address = New System.Windows.Forms.TextBox
        Me.txtShip_Phone = New System.Windows.Forms.TextBox
        Me.lblShip_Fax = New System.Windows.Forms.Label
        Me.lblShip_Phone = New System.Windows.Forms.Label
        Me.lblShip_Address = New System.Windows.Forms.Label
        Me.gbAmountSummary = New System.Windows.Forms.GroupBox
        Me.txtStr10 = New System.Windows.Forms.TextBox
        Me.lblStr10 = New System.Windows.Forms.Label
        Me.tbpVisible = New System.Windows.Forms.TabPage
        Me.btnPayment = New System.Windows.Forms.Button
        Me.gbPrintReport = New System.Windows.Forms.GroupBox
        Me.btnPrint = New System.Windows.Forms.Button
        Me.lblHideWeight = New System.Windows.Forms.Label
        Me.cboPrint = New System.Windows.Forms.ComboBox
        Me.btnEdit = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnConfirm = New System.Windows.Forms.Button
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.CmdResetStatus = New System.Windows.Forms.Button
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.grdStorageCharge = New System.Windows.Forms.DataGridView
        Me.add_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Charge_Value = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Unit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_StorageDay = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_StorageGroupDay = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Charge_Storage = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OverFlow_Rental_Unit_Charge_desc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Storage_Charge = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OverFlow = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Total_Qty_OverFlow_BF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Total_Qty_OverFlow_IN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Total_Qty_OverFlow_OUT = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Total_Qty_OverFlow_BAL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Total_Qty_OverFlow = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Weight_OverFlow_BF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Weight_OverFlow_IN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Weight_OverFlow_OUT = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Weight_OverFlow_BAL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Weight_OverFlow = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Volume_OverFlow_BF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Volume_OverFlow_IN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Volume_OverFlow_OUT = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Volume_OverFlow_BAL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Volume_OverFlow = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RT_OverFlow_BF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RT_OverFlow_IN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RT_OverFlow_OUT = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RT_OverFlow_BAL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RT_OverFlow = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Pallet_OverFlow_BF = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Pallet_OverFlow_IN = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Pallet_OverFlow_OUT = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Pallet_OverFlow_BAL = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Pallet_OverFlow = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Overflow_Value = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Overflow_Value_StorageDay = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OverFlow_Rental_Unit_desc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Charge_Overflow = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Overflow_Charge = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RentalFix_Storage_Charge = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FreeDay = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Total_Qty_FreeDay = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Weight_FreeDay = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Volume_FreeDay = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Pallet_FreeDay = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btn_Show_Storage = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnAdjustOtherCharge = New System.Windows.Forms.Button
        Me.btn_Del_OC = New System.Windows.Forms.Button
        Me.txtAmountAll = New System.Windows.Forms.TextBox
        Me.txtCharge_Value_All = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.btn_show_OC = New System.Windows.Forms.Button
        Me.btn_Edit_OC = New System.Windows.Forms.Button
        Me.btn_Save_OC = New System.Windows.Forms.Button
        Me.grdOtherCharge = New System.Windows.Forms.DataGridView
        Me.col_Item_Seq = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Transaction_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Start_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_End_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_servicecharge_desc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_ServiceChargeGroup_Desc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Charge_Value_2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_UnitPrice = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_MinimumCharge = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Amount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_AmountItem = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_total_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Weight = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Volume = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_RT1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Pallet = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Description = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Customer_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Customer_name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Customer_Shipping_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Company_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Type_2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Type_Desc_2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Type_Id_2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Container_Desc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_VehicleType_Desc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Type_Index_2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_ServiceChargeGroup_Index_2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Container_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_VehicleType_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Remark = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Charge_Status = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Status = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_ServiceCharge_Type = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Invoice_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Invoice_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Invoice_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_ServiceFee_Unit_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_ServiceCharge_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_InvoiceOtherCharge_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.gbInvoiceItem = New System.Windows.Forms.GroupBox
        Me.btnbeginDoucument = New System.Windows.Forms.Button
        Me.pnlProgressBar = New System.Windows.Forms.Panel
        Me.lblProgress = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.txtSubtotal0 = New System.Windows.Forms.TextBox
        Me.lblCountRows = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.dtpStockAt = New System.Windows.Forms.DateTimePicker
        Me.lblCurrency0 = New System.Windows.Forms.Label
        Me.pnlSvChargeOther = New System.Windows.Forms.Panel
        Me.txtheader = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtHour = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtQty = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnServiceChargeGroup = New System.Windows.Forms.Button
        Me.cboServiceChargeGroup = New System.Windows.Forms.ComboBox
        Me.lblServiceChargeGroup = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.btnConfirm2 = New System.Windows.Forms.Button
        Me.btnCancle2 = New System.Windows.Forms.Button
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtVolume = New System.Windows.Forms.TextBox
        Me.txtWeight = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtAmount = New System.Windows.Forms.TextBox
        Me.txtUnitPrice = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtCharge_Value = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtDes = New System.Windows.Forms.TextBox
        Me.cboServiceCharge = New System.Windows.Forms.ComboBox
        Me.lblSubtotal0 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.dtpEndDate = New System.Windows.Forms.DateTimePicker
        Me.dtpBegindate = New System.Windows.Forms.DateTimePicker
        Me.grdInvoiceItem = New System.Windows.Forms.DataGridView
        Me.ColItemSeq = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_SvChargeName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ServiceChargeGroup_desc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColQty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColVolume = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColWeight = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_RT = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Pallet_Loc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Charge_Value = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColUnitPrice = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColAmount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MinimumRate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColRemark = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Str1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Str2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Str3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Str4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Str5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Str6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DocumentRef = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Memo_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Memo_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Sku_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Type = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Type_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Type_Desc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Container_desc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VehicleType_desc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_HandlingType_Desc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Type_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Memo_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Memo_Item_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ServiceChargeGroup_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Container_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.VehicleType_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Sku_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_SVIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColDescription = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColPackage = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColCurrency = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColId = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ServiceCharge_Type = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NewRow = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DocumentPlan_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DocumentPlan_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DocumentPlan_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Process_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnStorageCharge = New System.Windows.Forms.Button
        Me.btnSVChargeOther = New System.Windows.Forms.Button
        Me.btnSelectMemo = New System.Windows.Forms.Button
        Me.btnAutoMemo = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.Label22 = New System.Windows.Forms.Label
        Me.lblFlo5 = New System.Windows.Forms.Label
        Me.txtFlo5 = New System.Windows.Forms.TextBox
        Me.pnlCharge_ServiceChargeGroup.SuspendLayout()
        CType(Me.grdServiceCharge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbHeader.SuspendLayout()
        Me.tbpHeader1.SuspendLayout()
        Me.tbpHeader2.SuspendLayout()
        Me.grbCustomer.SuspendLayout()
        Me.gbShippingAddress.SuspendLayout()
        Me.gbAmountSummary.SuspendLayout()
        Me.tbpVisible.SuspendLayout()
        Me.gbPrintReport.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.grdStorageCharge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.grdOtherCharge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        Me.gbInvoiceItem.SuspendLayout()
        Me.pnlProgressBar.SuspendLayout()
        Me.pnlSvChargeOther.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.grdInvoiceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "OrderItem_Index"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 80
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.Frozen = True
        Me.DataGridViewTextBoxColumn2.HeaderText = "Sku_Index"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 120
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.Frozen = True
        Me.DataGridViewTextBoxColumn3.HeaderText = "Sku_Id"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.Frozen = True
        Me.DataGridViewTextBoxColumn4.HeaderText = "Product_Name_th"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 70
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.Frozen = True
        Me.DataGridViewTextBoxColumn5.HeaderText = "Qty"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 70
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.Frozen = True
        Me.DataGridViewTextBoxColumn6.HeaderText = "Plan_Qty"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 300
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Pallet_Quantity"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 300
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Item_Status_Index"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Volume"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Weight"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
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
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Package_Index"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Item_Status_Index"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "PLot"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        '
        'lblInvoice_No
        '
        Me.lblInvoice_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblInvoice_No.Location = New System.Drawing.Point(8, 10)
        Me.lblInvoice_No.Name = "lblInvoice_No"
        Me.lblInvoice_No.Size = New System.Drawing.Size(95, 13)
        Me.lblInvoice_No.TabIndex = 61
        Me.lblInvoice_No.Text = "เลขที่ใบแจ้งหนี้"
        Me.lblInvoice_No.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRemark
        '
        Me.lblRemark.Location = New System.Drawing.Point(32, 105)
        Me.lblRemark.Name = "lblRemark"
        Me.lblRemark.Size = New System.Drawing.Size(65, 13)
        Me.lblRemark.TabIndex = 95
        Me.lblRemark.Text = "หมายเหตุ"
        Me.lblRemark.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSeachCustomer
        '
        Me.btnSeachCustomer.Location = New System.Drawing.Point(184, 56)
        Me.btnSeachCustomer.Name = "btnSeachCustomer"
        Me.btnSeachCustomer.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachCustomer.TabIndex = 78
        Me.btnSeachCustomer.Text = "..."
        Me.btnSeachCustomer.UseVisualStyleBackColor = True
        '
        'txtCustomer_Name
        '
        Me.txtCustomer_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCustomer_Name.Location = New System.Drawing.Point(208, 58)
        Me.txtCustomer_Name.Name = "txtCustomer_Name"
        Me.txtCustomer_Name.ReadOnly = True
        Me.txtCustomer_Name.Size = New System.Drawing.Size(247, 20)
        Me.txtCustomer_Name.TabIndex = 80
        '
        'txtCustomer_Id
        '
        Me.txtCustomer_Id.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCustomer_Id.Location = New System.Drawing.Point(103, 58)
        Me.txtCustomer_Id.Name = "txtCustomer_Id"
        Me.txtCustomer_Id.ReadOnly = True
        Me.txtCustomer_Id.Size = New System.Drawing.Size(81, 20)
        Me.txtCustomer_Id.TabIndex = 77
        '
        'lblCustomer
        '
        Me.lblCustomer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCustomer.Location = New System.Drawing.Point(13, 60)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(87, 13)
        Me.lblCustomer.TabIndex = 86
        Me.lblCustomer.Text = "ลูกค้า"
        Me.lblCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRemark
        '
        Me.txtRemark.Location = New System.Drawing.Point(103, 105)
        Me.txtRemark.Multiline = True
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRemark.Size = New System.Drawing.Size(352, 56)
        Me.txtRemark.TabIndex = 92
        '
        'lblInvoice_Date
        '
        Me.lblInvoice_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblInvoice_Date.Location = New System.Drawing.Point(249, 10)
        Me.lblInvoice_Date.Name = "lblInvoice_Date"
        Me.lblInvoice_Date.Size = New System.Drawing.Size(79, 13)
        Me.lblInvoice_Date.TabIndex = 60
        Me.lblInvoice_Date.Text = "วันที่เอกสาร"
        Me.lblInvoice_Date.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtInvoice_No
        '
        Me.txtInvoice_No.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtInvoice_No.ForeColor = System.Drawing.Color.White
        Me.txtInvoice_No.Location = New System.Drawing.Point(106, 7)
        Me.txtInvoice_No.Name = "txtInvoice_No"
        Me.txtInvoice_No.Size = New System.Drawing.Size(140, 20)
        Me.txtInvoice_No.TabIndex = 52
        '
        'dtpDue_Date
        '
        Me.dtpDue_Date.CustomFormat = "dd/MM/yyyy"
        Me.dtpDue_Date.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDue_Date.Location = New System.Drawing.Point(760, 100)
        Me.dtpDue_Date.Name = "dtpDue_Date"
        Me.dtpDue_Date.Size = New System.Drawing.Size(114, 20)
        Me.dtpDue_Date.TabIndex = 272
        '
        'dtpInvoice_Date
        '
        Me.dtpInvoice_Date.CustomFormat = "dd/MM/yyyy"
        Me.dtpInvoice_Date.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpInvoice_Date.Location = New System.Drawing.Point(330, 6)
        Me.dtpInvoice_Date.Name = "dtpInvoice_Date"
        Me.dtpInvoice_Date.Size = New System.Drawing.Size(125, 20)
        Me.dtpInvoice_Date.TabIndex = 239
        '
        'lblExRate
        '
        Me.lblExRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblExRate.Location = New System.Drawing.Point(671, 79)
        Me.lblExRate.Name = "lblExRate"
        Me.lblExRate.Size = New System.Drawing.Size(86, 18)
        Me.lblExRate.TabIndex = 271
        Me.lblExRate.Text = "อัตราแลกเปลี่ยน"
        Me.lblExRate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtExRate
        '
        Me.txtExRate.Location = New System.Drawing.Point(760, 77)
        Me.txtExRate.Name = "txtExRate"
        Me.txtExRate.Size = New System.Drawing.Size(114, 20)
        Me.txtExRate.TabIndex = 270
        '
        'cboCurrency
        '
        Me.cboCurrency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCurrency.FormattingEnabled = True
        Me.cboCurrency.Location = New System.Drawing.Point(554, 125)
        Me.cboCurrency.Name = "cboCurrency"
        Me.cboCurrency.Size = New System.Drawing.Size(114, 21)
        Me.cboCurrency.TabIndex = 269
        '
        'lblDay
        '
        Me.lblDay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDay.Location = New System.Drawing.Point(632, 103)
        Me.lblDay.Name = "lblDay"
        Me.lblDay.Size = New System.Drawing.Size(28, 17)
        Me.lblDay.TabIndex = 268
        Me.lblDay.Text = "วัน"
        Me.lblDay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCurrency
        '
        Me.lblCurrency.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCurrency.Location = New System.Drawing.Point(496, 128)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(52, 15)
        Me.lblCurrency.TabIndex = 267
        Me.lblCurrency.Text = "สกุลเงิน"
        Me.lblCurrency.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtTax_No
        '
        Me.txtTax_No.Location = New System.Drawing.Point(607, 7)
        Me.txtTax_No.Name = "txtTax_No"
        Me.txtTax_No.Size = New System.Drawing.Size(267, 20)
        Me.txtTax_No.TabIndex = 265
        '
        'lblTax_No
        '
        Me.lblTax_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblTax_No.Location = New System.Drawing.Point(467, 7)
        Me.lblTax_No.Name = "lblTax_No"
        Me.lblTax_No.Size = New System.Drawing.Size(139, 20)
        Me.lblTax_No.TabIndex = 264
        Me.lblTax_No.Text = "หมายเลขประจำตัวผู้เสียภาษี"
        Me.lblTax_No.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCreditTerm
        '
        Me.lblCreditTerm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCreditTerm.Location = New System.Drawing.Point(484, 104)
        Me.lblCreditTerm.Name = "lblCreditTerm"
        Me.lblCreditTerm.Size = New System.Drawing.Size(65, 14)
        Me.lblCreditTerm.TabIndex = 261
        Me.lblCreditTerm.Text = "เครดิต"
        Me.lblCreditTerm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboConditionPay
        '
        Me.cboConditionPay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboConditionPay.FormattingEnabled = True
        Me.cboConditionPay.Location = New System.Drawing.Point(554, 77)
        Me.cboConditionPay.Name = "cboConditionPay"
        Me.cboConditionPay.Size = New System.Drawing.Size(114, 21)
        Me.cboConditionPay.TabIndex = 260
        '
        'lblDocumentType
        '
        Me.lblDocumentType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDocumentType.Location = New System.Drawing.Point(12, 31)
        Me.lblDocumentType.Name = "lblDocumentType"
        Me.lblDocumentType.Size = New System.Drawing.Size(91, 17)
        Me.lblDocumentType.TabIndex = 258
        Me.lblDocumentType.Text = "ประเภทเอกสาร"
        Me.lblDocumentType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCreditTerm
        '
        Me.txtCreditTerm.Location = New System.Drawing.Point(554, 102)
        Me.txtCreditTerm.Name = "txtCreditTerm"
        Me.txtCreditTerm.Size = New System.Drawing.Size(73, 20)
        Me.txtCreditTerm.TabIndex = 240
        '
        'cboDocumentType
        '
        Me.cboDocumentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocumentType.FormattingEnabled = True
        Me.cboDocumentType.Location = New System.Drawing.Point(106, 30)
        Me.cboDocumentType.Name = "cboDocumentType"
        Me.cboDocumentType.Size = New System.Drawing.Size(140, 21)
        Me.cboDocumentType.TabIndex = 257
        '
        'txtStatus
        '
        Me.txtStatus.Location = New System.Drawing.Point(330, 30)
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.ReadOnly = True
        Me.txtStatus.Size = New System.Drawing.Size(125, 20)
        Me.txtStatus.TabIndex = 256
        '
        'lblStatus
        '
        Me.lblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(282, 31)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(42, 17)
        Me.lblStatus.TabIndex = 255
        Me.lblStatus.Text = "สถานะ"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label7.Location = New System.Drawing.Point(458, 80)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 13)
        Me.Label7.TabIndex = 100
        Me.Label7.Text = "เงื่อนไขชำระเงิน"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDue_Date
        '
        Me.lblDue_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDue_Date.Location = New System.Drawing.Point(668, 104)
        Me.lblDue_Date.Name = "lblDue_Date"
        Me.lblDue_Date.Size = New System.Drawing.Size(86, 15)
        Me.lblDue_Date.TabIndex = 99
        Me.lblDue_Date.Text = "กำหนดชำระวันที่"
        Me.lblDue_Date.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRef2
        '
        Me.lblRef2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblRef2.Location = New System.Drawing.Point(461, 56)
        Me.lblRef2.Name = "lblRef2"
        Me.lblRef2.Size = New System.Drawing.Size(84, 15)
        Me.lblRef2.TabIndex = 254
        Me.lblRef2.Text = "เอกสารอ้างอิง 2"
        Me.lblRef2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRef2
        '
        Me.txtRef2.Location = New System.Drawing.Point(554, 54)
        Me.txtRef2.Name = "txtRef2"
        Me.txtRef2.Size = New System.Drawing.Size(320, 20)
        Me.txtRef2.TabIndex = 253
        '
        'lblRef1
        '
        Me.lblRef1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblRef1.Location = New System.Drawing.Point(460, 33)
        Me.lblRef1.Name = "lblRef1"
        Me.lblRef1.Size = New System.Drawing.Size(84, 15)
        Me.lblRef1.TabIndex = 252
        Me.lblRef1.Text = "เอกสารอ้างอิง 1"
        Me.lblRef1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRef1
        '
        Me.txtRef1.Location = New System.Drawing.Point(554, 31)
        Me.txtRef1.Name = "txtRef1"
        Me.txtRef1.Size = New System.Drawing.Size(320, 20)
        Me.txtRef1.TabIndex = 251
        '
        'txtUser
        '
        Me.txtUser.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtUser.Location = New System.Drawing.Point(760, 123)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.ReadOnly = True
        Me.txtUser.Size = New System.Drawing.Size(114, 20)
        Me.txtUser.TabIndex = 237
        '
        'lblUser
        '
        Me.lblUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblUser.Location = New System.Drawing.Point(677, 125)
        Me.lblUser.Name = "lblUser"
        Me.lblUser.Size = New System.Drawing.Size(77, 15)
        Me.lblUser.TabIndex = 98
        Me.lblUser.Text = "ผู้ออกเอกสาร"
        Me.lblUser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnlCharge_ServiceChargeGroup
        '
        Me.pnlCharge_ServiceChargeGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlCharge_ServiceChargeGroup.Controls.Add(Me.grdServiceCharge)
        Me.pnlCharge_ServiceChargeGroup.Controls.Add(Me.btnClosepnl)
        Me.pnlCharge_ServiceChargeGroup.Controls.Add(Me.TextBox1)
        Me.pnlCharge_ServiceChargeGroup.Location = New System.Drawing.Point(1000, 277)
        Me.pnlCharge_ServiceChargeGroup.Name = "pnlCharge_ServiceChargeGroup"
        Me.pnlCharge_ServiceChargeGroup.Size = New System.Drawing.Size(445, 259)
        Me.pnlCharge_ServiceChargeGroup.TabIndex = 289
        '
        'grdServiceCharge
        '
        Me.grdServiceCharge.AllowUserToAddRows = False
        Me.grdServiceCharge.AllowUserToDeleteRows = False
        Me.grdServiceCharge.AllowUserToResizeRows = False
        DataGridViewCellStyle38.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdServiceCharge.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle38
        Me.grdServiceCharge.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle39.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle39.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle39.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle39.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle39.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdServiceCharge.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle39
        Me.grdServiceCharge.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdServiceCharge.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.chkActive, Me.chkAuto, Me.ColServiceCharge_Name, Me.col_ServiceChargeGroup, Me.ColRate, Me.Col_DoctypeName, Me.ColUnitType, Me.ColUnitName, Me.Type, Me.Type_Id, Me.Type_Desc, Me.Description, Me.ColMinimumrate, Me.col_add_By, Me.col_add_Date, Me.Col_CurrencyName, Me.Col_Procees_Id, Me.Col_DocRef, Me.Col_DocType, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.col_ServiceChargeGroup_Index, Me.Column2, Me.Column1, Me.ColUnitIndex, Me.Col_Cntr_Index, Me.Col_Truck_Index, Me.DataGridViewTextBoxColumn19, Me.col_Handling_Index})
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle40.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle40.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle40.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle40.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle40.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdServiceCharge.DefaultCellStyle = DataGridViewCellStyle40
        Me.grdServiceCharge.Location = New System.Drawing.Point(0, 23)
        Me.grdServiceCharge.Name = "grdServiceCharge"
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle41.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        DataGridViewCellStyle41.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle41.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle41.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle41.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdServiceCharge.RowHeadersDefaultCellStyle = DataGridViewCellStyle41
        Me.grdServiceCharge.RowHeadersVisible = False
        Me.grdServiceCharge.Size = New System.Drawing.Size(445, 224)
        Me.grdServiceCharge.TabIndex = 13
        '
        'chkActive
        '
        Me.chkActive.DataPropertyName = "IsActive"
        Me.chkActive.Frozen = True
        Me.chkActive.HeaderText = "Active"
        Me.chkActive.Name = "chkActive"
        Me.chkActive.Visible = False
        Me.chkActive.Width = 40
        '
        'chkAuto
        '
        Me.chkAuto.DataPropertyName = "IsAuto"
        Me.chkAuto.Frozen = True
        Me.chkAuto.HeaderText = "Auto"
        Me.chkAuto.Name = "chkAuto"
        Me.chkAuto.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.chkAuto.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.chkAuto.Visible = False
        Me.chkAuto.Width = 35
        '
        'ColServiceCharge_Name
        '
        Me.ColServiceCharge_Name.DataPropertyName = "ServiceCharge_Name"
        Me.ColServiceCharge_Name.Frozen = True
        Me.ColServiceCharge_Name.HeaderText = "ประเภทบริการ"
        Me.ColServiceCharge_Name.Name = "ColServiceCharge_Name"
        Me.ColServiceCharge_Name.ReadOnly = True
        Me.ColServiceCharge_Name.Visible = False
        Me.ColServiceCharge_Name.Width = 120
        '
        'col_ServiceChargeGroup
        '
        Me.col_ServiceChargeGroup.DataPropertyName = "ServiceChargeGroup_desc"
        Me.col_ServiceChargeGroup.Frozen = True
        Me.col_ServiceChargeGroup.HeaderText = "ServiceChargeGroup"
        Me.col_ServiceChargeGroup.Name = "col_ServiceChargeGroup"
        Me.col_ServiceChargeGroup.ReadOnly = True
        Me.col_ServiceChargeGroup.Visible = False
        Me.col_ServiceChargeGroup.Width = 120
        '
        'ColRate
        '
        Me.ColRate.DataPropertyName = "Rate"
        Me.ColRate.Frozen = True
        Me.ColRate.HeaderText = "ค่าบริการ"
        Me.ColRate.Name = "ColRate"
        Me.ColRate.ReadOnly = True
        Me.ColRate.Width = 110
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
        'Description
        '
        Me.Description.DataPropertyName = "Description"
        Me.Description.HeaderText = "Remark"
        Me.Description.Name = "Description"
        '
        'ColMinimumrate
        '
        Me.ColMinimumrate.DataPropertyName = "Minimumrate"
        Me.ColMinimumrate.HeaderText = "ค่าบริการขั้นต่ำ"
        Me.ColMinimumrate.Name = "ColMinimumrate"
        Me.ColMinimumrate.ReadOnly = True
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
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "Type_Index"
        Me.DataGridViewTextBoxColumn17.HeaderText = "Type_Index"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Visible = False
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "ServiceCharge_Index"
        Me.DataGridViewTextBoxColumn18.HeaderText = "ServiceCharge_Index"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Visible = False
        '
        'col_ServiceChargeGroup_Index
        '
        Me.col_ServiceChargeGroup_Index.DataPropertyName = "ServiceChargeGroup_Index"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
