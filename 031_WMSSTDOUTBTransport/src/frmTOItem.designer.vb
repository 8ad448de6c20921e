Partial Class frmTOItem
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblExRate As System.Windows.Forms.Label
    Friend WithEvents txtExRate As System.Windows.Forms.TextBox
    Friend WithEvents cboCurrency As System.Windows.Forms.ComboBox
    Friend WithEvents txtShip_Fax As System.Windows.Forms.TextBox
    Friend WithEvents txtShip_Address As System.Windows.Forms.TextBox
    Friend WithEvents txtShip_Phone As System.Windows.Forms.TextBox
    Friend WithEvents lblConsignee As System.Windows.Forms.Label
    Friend WithEvents lblShip_Fax As System.Windows.Forms.Label
    Friend WithEvents btnConsignee As System.Windows.Forms.Button
    Friend WithEvents lblShip_Phone As System.Windows.Forms.Label
    Friend WithEvents txtConsignee_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtConsignee_Id As System.Windows.Forms.TextBox
    Friend WithEvents lblCurrency1 As System.Windows.Forms.Label
    Friend WithEvents txtSubtotal As System.Windows.Forms.TextBox
    Friend WithEvents lblPercent2 As System.Windows.Forms.Label
    Friend WithEvents chkVAT As System.Windows.Forms.CheckBox
    Friend WithEvents dtpSO_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDue_Date As System.Windows.Forms.DateTimePicker
    Friend WithEvents tbcSO As System.Windows.Forms.TabControl
    Friend WithEvents tbpPO As System.Windows.Forms.TabPage
    Friend WithEvents grdSOItem As System.Windows.Forms.DataGridView
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents lblCarrier As System.Windows.Forms.Label
    Friend WithEvents btnCarrier As System.Windows.Forms.Button
    Friend WithEvents txtCarrier_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtCarrier_ID As System.Windows.Forms.TextBox
    Friend WithEvents lblReservedLocation As System.Windows.Forms.Label
    Friend WithEvents btnCustomer_Shipping_Location As System.Windows.Forms.Button
    Friend WithEvents txtShipping_Location_ID As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chkDiscount As System.Windows.Forms.CheckBox
    Friend WithEvents grbPrintReport As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents cboPrint As System.Windows.Forms.ComboBox
    Friend WithEvents txtReserve_NO As System.Windows.Forms.TextBox
    Friend WithEvents tbpWithdraw_Remain As System.Windows.Forms.TabPage
    Friend WithEvents grdSORemain As System.Windows.Forms.DataGridView
    Friend WithEvents Col_SKU_ID_Pending As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Description_Pending As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Product_Type_Pending As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Qty_Pending As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_UOM_Pending As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Qty_Remain As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_Last_Withdraw_Date As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_SalesOrderItem_Pending As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblDistributionCenter As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnSearchCustomer As System.Windows.Forms.Button
    Friend WithEvents txtDeposit_Amt As System.Windows.Forms.TextBox
    Friend WithEvents txtDiscount_Amt As System.Windows.Forms.TextBox
    Friend WithEvents txtDiscount_Percent As System.Windows.Forms.TextBox
    Friend WithEvents txtNet_Amt As System.Windows.Forms.TextBox
    Friend WithEvents txtVAT As System.Windows.Forms.TextBox
    Friend WithEvents txtVAT_Percent As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomer_Name As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomer_Address As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomer_Phone As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomer_Fax As System.Windows.Forms.TextBox
    Friend WithEvents cboConditionPay As System.Windows.Forms.ComboBox
    Friend WithEvents txtUser As System.Windows.Forms.TextBox
    Friend WithEvents txtRemark As System.Windows.Forms.TextBox
    Friend WithEvents txtCreditTerm As System.Windows.Forms.TextBox
    Friend WithEvents txtRef1 As System.Windows.Forms.TextBox
    Friend WithEvents txtRef2 As System.Windows.Forms.TextBox
    Private Sub InitializeComponent()
        Me.lblExRate = New System.Windows.Forms.Label
        Me.txtExRate = New System.Windows.Forms.TextBox
        Me.cboCurrency = New System.Windows.Forms.ComboBox
        Me.txtShip_Fax = New System.Windows.Forms.TextBox
        Me.txtShip_Address = New System.Windows.Forms.TextBox
        Me.txtShip_Phone = New System.Windows.Forms.TextBox
        Me.lblConsignee = New System.Windows.Forms.Label
        Me.lblShip_Fax = New System.Windows.Forms.Label
        Me.btnConsignee = New System.Windows.Forms.Button
        Me.lblShip_Phone = New System.Windows.Forms.Label
        Me.txtConsignee_Name = New System.Windows.Forms.TextBox
        Me.txtConsignee_Id = New System.Windows.Forms.TextBox
        Me.lblCurrency1 = New System.Windows.Forms.Label
        Me.txtSubtotal = New System.Windows.Forms.TextBox
        Me.lblPercent2 = New System.Windows.Forms.Label
        Me.chkVAT = New System.Windows.Forms.CheckBox
        Me.dtpSO_Date = New System.Windows.Forms.DateTimePicker
        Me.dtpDue_Date = New System.Windows.Forms.DateTimePicker
        Me.tbcSO = New System.Windows.Forms.TabControl
        Me.tbpPO = New System.Windows.Forms.TabPage
        Me.grdSOItem = New System.Windows.Forms.DataGridView
        Me.btnDelete = New System.Windows.Forms.Button
        Me.lblCarrier = New System.Windows.Forms.Label
        Me.btnCarrier = New System.Windows.Forms.Button
        Me.txtCarrier_Name = New System.Windows.Forms.TextBox
        Me.txtCarrier_ID = New System.Windows.Forms.TextBox
        Me.lblReservedLocation = New System.Windows.Forms.Label
        Me.btnCustomer_Shipping_Location = New System.Windows.Forms.Button
        Me.txtShipping_Location_ID = New System.Windows.Forms.TextBox
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.chkDiscount = New System.Windows.Forms.CheckBox
        Me.grbPrintReport = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnPrint = New System.Windows.Forms.Button
        Me.cboPrint = New System.Windows.Forms.ComboBox
        Me.txtReserve_NO = New System.Windows.Forms.TextBox
        Me.tbpWithdraw_Remain = New System.Windows.Forms.TabPage
        Me.grdSORemain = New System.Windows.Forms.DataGridView
        Me.Col_SKU_ID_Pending = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Description_Pending = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Product_Type_Pending = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Qty_Pending = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_UOM_Pending = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Qty_Remain = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Last_Withdraw_Date = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_SalesOrderItem_Pending = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lblDistributionCenter = New System.Windows.Forms.Label
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnSearchCustomer = New System.Windows.Forms.Button
        Me.txtDeposit_Amt = New System.Windows.Forms.TextBox
        Me.txtDiscount_Amt = New System.Windows.Forms.TextBox
        Me.txtDiscount_Percent = New System.Windows.Forms.TextBox
        Me.txtNet_Amt = New System.Windows.Forms.TextBox
        Me.txtVAT = New System.Windows.Forms.TextBox
        Me.txtVAT_Percent = New System.Windows.Forms.TextBox
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox
        Me.txtCustomer_Address = New System.Windows.Forms.TextBox
        Me.txtCustomer_Phone = New System.Windows.Forms.TextBox
        Me.txtCustomer_Fax = New System.Windows.Forms.TextBox
        Me.cboConditionPay = New System.Windows.Forms.ComboBox
        Me.txtUser = New System.Windows.Forms.TextBox
        Me.txtRemark = New System.Windows.Forms.TextBox
        Me.txtCreditTerm = New System.Windows.Forms.TextBox
        Me.txtRef1 = New System.Windows.Forms.TextBox
        Me.txtRef2 = New System.Windows.Forms.TextBox
        Me.lblSubRoute = New System.Windows.Forms.Label
        Me.cboDistributionCenter = New System.Windows.Forms.ComboBox
        Me.cboSubRoute = New System.Windows.Forms.ComboBox
        Me.dtpTime_DocPickup = New System.Windows.Forms.DateTimePicker
        Me.lblTime_DocPickup = New System.Windows.Forms.Label
        Me.lblRoute = New System.Windows.Forms.Label
        Me.cboRoute = New System.Windows.Forms.ComboBox
        Me.gbPODAdditionalInfo = New System.Windows.Forms.GroupBox
        Me.txtPODDoc_Copy3 = New System.Windows.Forms.TextBox
        Me.txtPODDoc_Copy2 = New System.Windows.Forms.TextBox
        Me.lxlPODDoc_Description1 = New System.Windows.Forms.Label
        Me.txtPODDoc_Copy1 = New System.Windows.Forms.TextBox
        Me.txtPODRemark1 = New System.Windows.Forms.TextBox
        Me.lblPODDoc_Copy3 = New System.Windows.Forms.Label
        Me.lblPODDoc_Copy2 = New System.Windows.Forms.Label
        Me.lblPODDoc_Copy1 = New System.Windows.Forms.Label
        Me.lblPODRemark1 = New System.Windows.Forms.Label
        Me.lblDepartment = New System.Windows.Forms.Label
        Me.txtDepartment_Id = New System.Windows.Forms.TextBox
        Me.txtDepartment_Name = New System.Windows.Forms.TextBox
        Me.btnSeachDepartment = New System.Windows.Forms.Button
        Me.cboVehicleType = New System.Windows.Forms.ComboBox
        Me.lblVehicleType = New System.Windows.Forms.Label
        Me.lblDistrict = New System.Windows.Forms.Label
        Me.cboDistrict = New System.Windows.Forms.ComboBox
        Me.lblProvince = New System.Windows.Forms.Label
        Me.cboProvince = New System.Windows.Forms.ComboBox
        Me.chkUrgentJob = New System.Windows.Forms.CheckBox
        Me.cboRegion = New System.Windows.Forms.ComboBox
        Me.lblRegion = New System.Windows.Forms.Label
        Me.btnAddPlan = New System.Windows.Forms.Button
        Me.lblReserve_NO = New System.Windows.Forms.Label
        Me.txtTotal = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Col_SKU_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Btn_GetSKU = New System.Windows.Forms.DataGridViewButtonColumn
        Me.Col_Description = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_PLot = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Product_Type = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_UOM = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Unit_Price = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Discount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Amount = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Currency = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cbo_ItemStatus = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.Col_Weight = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Volume = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Remark = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Ref_Doc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_SOItem_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_TOItem_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Reserve_index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_DocumentProcess = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SuspendLayout()
        Me.lblExRate.Name = "lblExRate"
        Me.lblExRate.Location = New System.Drawing.Point(8, 320)
        Me.lblExRate.Text = "ExRate"
        Me.lblExRate.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.lblExRate)
        Me.txtExRate.Name = "txtExRate"
        Me.txtExRate.Location = New System.Drawing.Point(248, 320)
        Me.txtExRate.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.txtExRate)
        Me.cboCurrency.Name = "cboCurrency"
        Me.cboCurrency.Location = New System.Drawing.Point(728, 320)
        Me.cboCurrency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCurrency.Size = New System.Drawing.Size(230, 21)
        Me.Controls.Add(Me.cboCurrency)
        Me.txtShip_Fax.Name = "txtShip_Fax"
        Me.txtShip_Fax.Location = New System.Drawing.Point(728, 112)
        Me.txtShip_Fax.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.txtShip_Fax)
        Me.txtShip_Address.Name = "txtShip_Address"
        Me.txtShip_Address.Location = New System.Drawing.Point(488, 86)
        Me.txtShip_Address.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.txtShip_Address)
        Me.txtShip_Phone.Name = "txtShip_Phone"
        Me.txtShip_Phone.Location = New System.Drawing.Point(248, 112)
        Me.txtShip_Phone.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.txtShip_Phone)
        Me.lblConsignee.Name = "lblConsignee"
        Me.lblConsignee.Location = New System.Drawing.Point(8, 60)
        Me.lblConsignee.Text = "Consignee"
        Me.lblConsignee.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.lblConsignee)
        Me.lblShip_Fax.Name = "lblShip_Fax"
        Me.lblShip_Fax.Location = New System.Drawing.Point(488, 112)
        Me.lblShip_Fax.Text = "Ship_Fax"
        Me.lblShip_Fax.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.lblShip_Fax)
        Me.btnConsignee.Name = "btnConsignee"
        Me.btnConsignee.Location = New System.Drawing.Point(728, 60)
        Me.btnConsignee.Text = "Consignee"
        Me.btnConsignee.Size = New System.Drawing.Size(230, 22)
        Me.Controls.Add(Me.btnConsignee)
        Me.lblShip_Phone.Name = "lblShip_Phone"
        Me.lblShip_Phone.Location = New System.Drawing.Point(8, 112)
        Me.lblShip_Phone.Text = "Ship_Phone"
        Me.lblShip_Phone.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.lblShip_Phone)
        Me.txtConsignee_Name.Name = "txtConsignee_Name"
        Me.txtConsignee_Name.Location = New System.Drawing.Point(488, 60)
        Me.txtConsignee_Name.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.txtConsignee_Name)
        Me.txtConsignee_Id.Name = "txtConsignee_Id"
        Me.txtConsignee_Id.Location = New System.Drawing.Point(248, 60)
        Me.txtConsignee_Id.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.txtConsignee_Id)
        Me.lblCurrency1.Name = "lblCurrency1"
        Me.lblCurrency1.Location = New System.Drawing.Point(488, 320)
        Me.lblCurrency1.Text = "Currency1"
        Me.lblCurrency1.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.lblCurrency1)
        Me.txtSubtotal.Name = "txtSubtotal"
        Me.txtSubtotal.Location = New System.Drawing.Point(728, 346)
        Me.txtSubtotal.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.txtSubtotal)
        Me.lblPercent2.Name = "lblPercent2"
        Me.lblPercent2.Location = New System.Drawing.Point(488, 398)
        Me.lblPercent2.Text = "Percent2"
        Me.lblPercent2.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.lblPercent2)
        Me.chkVAT.Name = "chkVAT"
        Me.chkVAT.Location = New System.Drawing.Point(8, 398)
        Me.chkVAT.Text = "VAT"
        Me.chkVAT.Size = New System.Drawing.Size(230, 22)
        Me.Controls.Add(Me.chkVAT)
        Me.dtpSO_Date.Name = "dtpSO_Date"
        Me.dtpSO_Date.Location = New System.Drawing.Point(8, 536)
        Me.dtpSO_Date.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.dtpSO_Date)
        Me.dtpDue_Date.Name = "dtpDue_Date"
        Me.dtpDue_Date.Location = New System.Drawing.Point(248, 536)
        Me.dtpDue_Date.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.dtpDue_Date)
        Me.lblCarrier.Name = "lblCarrier"
        Me.lblCarrier.Location = New System.Drawing.Point(8, 138)
        Me.lblCarrier.Text = "Carrier"
        Me.lblCarrier.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.lblCarrier)
        Me.btnCarrier.Name = "btnCarrier"
        Me.btnCarrier.Location = New System.Drawing.Point(728, 138)
        Me.btnCarrier.Text = "Carrier"
        Me.btnCarrier.Size = New System.Drawing.Size(230, 22)
        Me.Controls.Add(Me.btnCarrier)
        Me.txtCarrier_Name.Name = "txtCarrier_Name"
        Me.txtCarrier_Name.Location = New System.Drawing.Point(488, 138)
        Me.txtCarrier_Name.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.txtCarrier_Name)
        Me.txtCarrier_ID.Name = "txtCarrier_ID"
        Me.txtCarrier_ID.Location = New System.Drawing.Point(248, 138)
        Me.txtCarrier_ID.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.txtCarrier_ID)
        Me.lblReservedLocation.Name = "lblReservedLocation"
        Me.lblReservedLocation.Location = New System.Drawing.Point(8, 86)
        Me.lblReservedLocation.Text = "ReservedLocation"
        Me.lblReservedLocation.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.lblReservedLocation)
        Me.btnCustomer_Shipping_Location.Name = "btnCustomer_Shipping_Location"
        Me.btnCustomer_Shipping_Location.Location = New System.Drawing.Point(728, 86)
        Me.btnCustomer_Shipping_Location.Text = "Customer_Shipping_Location"
        Me.btnCustomer_Shipping_Location.Size = New System.Drawing.Size(230, 22)
        Me.Controls.Add(Me.btnCustomer_Shipping_Location)
        Me.txtShipping_Location_ID.Name = "txtShipping_Location_ID"
        Me.txtShipping_Location_ID.Location = New System.Drawing.Point(248, 86)
        Me.txtShipping_Location_ID.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.txtShipping_Location_ID)
        Me.chkDiscount.Name = "chkDiscount"
        Me.chkDiscount.Location = New System.Drawing.Point(8, 372)
        Me.chkDiscount.Text = "Discount"
        Me.chkDiscount.Size = New System.Drawing.Size(230, 22)
        Me.Controls.Add(Me.chkDiscount)
        Me.txtReserve_NO.Name = "txtReserve_NO"
        Me.txtReserve_NO.Location = New System.Drawing.Point(248, 294)
        Me.txtReserve_NO.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.txtReserve_NO)
        Me.lblDistributionCenter.Name = "lblDistributionCenter"
        Me.lblDistributionCenter.Location = New System.Drawing.Point(8, 216)
        Me.lblDistributionCenter.Text = "DistributionCenter"
        Me.lblDistributionCenter.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.lblDistributionCenter)
        Me.btnSearchCustomer.Name = "btnSearchCustomer"
        Me.btnSearchCustomer.Location = New System.Drawing.Point(8, 8)
        Me.btnSearchCustomer.Text = "SearchCustomer"
        Me.btnSearchCustomer.Size = New System.Drawing.Size(230, 22)
        Me.Controls.Add(Me.btnSearchCustomer)
        Me.txtDeposit_Amt.Name = "txtDeposit_Amt"
        Me.txtDeposit_Amt.Location = New System.Drawing.Point(728, 372)
        Me.txtDeposit_Amt.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.txtDeposit_Amt)
        Me.txtDiscount_Amt.Name = "txtDiscount_Amt"
        Me.txtDiscount_Amt.Text = "0.00"
        Me.txtDiscount_Amt.Location = New System.Drawing.Point(248, 372)
        Me.txtDiscount_Amt.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.txtDiscount_Amt)
        Me.txtDiscount_Percent.Name = "txtDiscount_Percent"
        Me.txtDiscount_Percent.Location = New System.Drawing.Point(488, 372)
        Me.txtDiscount_Percent.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.txtDiscount_Percent)
        Me.txtNet_Amt.Name = "txtNet_Amt"
        Me.txtNet_Amt.Location = New System.Drawing.Point(8, 424)
        Me.txtNet_Amt.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.txtNet_Amt)
        Me.txtVAT.Name = "txtVAT"
        Me.txtVAT.Location = New System.Drawing.Point(248, 398)
        Me.txtVAT.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.txtVAT)
        Me.txtVAT_Percent.Name = "txtVAT_Percent"
        Me.txtVAT_Percent.Location = New System.Drawing.Point(728, 398)
        Me.txtVAT_Percent.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.txtVAT_Percent)
        Me.txtCustomer_Name.Name = "txtCustomer_Name"
        Me.txtCustomer_Name.Location = New System.Drawing.Point(488, 8)
        Me.txtCustomer_Name.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.txtCustomer_Name)
        Me.txtCustomer_Address.Name = "txtCustomer_Address"
        Me.txtCustomer_Address.Location = New System.Drawing.Point(248, 34)
        Me.txtCustomer_Address.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.txtCustomer_Address)
        Me.txtCustomer_Phone.Name = "txtCustomer_Phone"
        Me.txtCustomer_Phone.Location = New System.Drawing.Point(728, 8)
        Me.txtCustomer_Phone.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.txtCustomer_Phone)
        Me.txtCustomer_Fax.Name = "txtCustomer_Fax"
        Me.txtCustomer_Fax.Location = New System.Drawing.Point(488, 34)
        Me.txtCustomer_Fax.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.txtCustomer_Fax)
        Me.cboConditionPay.Name = "cboConditionPay"
        Me.cboConditionPay.Location = New System.Drawing.Point(488, 346)
        Me.cboConditionPay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboConditionPay.Size = New System.Drawing.Size(230, 21)
        Me.Controls.Add(Me.cboConditionPay)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Location = New System.Drawing.Point(728, 294)
        Me.txtUser.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.txtUser)
        Me.txtRemark.Name = "txtRemark"
        Me.txtRemark.Location = New System.Drawing.Point(248, 424)
        Me.txtRemark.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.txtRemark)
        Me.txtCreditTerm.Name = "txtCreditTerm"
        Me.txtCreditTerm.Location = New System.Drawing.Point(728, 34)
        Me.txtCreditTerm.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.txtCreditTerm)
        Me.txtRef1.Name = "txtRef1"
        Me.txtRef1.Location = New System.Drawing.Point(488, 424)
        Me.txtRef1.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.txtRef1)
        Me.txtRef2.Name = "txtRef2"
        Me.txtRef2.Location = New System.Drawing.Point(728, 424)
        Me.txtRef2.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.txtRef2)
        Me.lblSubRoute.Name = "lblSubRoute"
        Me.lblSubRoute.Location = New System.Drawing.Point(488, 242)
        Me.lblSubRoute.Text = "SubRoute"
        Me.lblSubRoute.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.lblSubRoute)
        Me.cboDistributionCenter.Name = "cboDistributionCenter"
        Me.cboDistributionCenter.Location = New System.Drawing.Point(248, 216)
        Me.cboDistributionCenter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDistributionCenter.Size = New System.Drawing.Size(230, 21)
        Me.Controls.Add(Me.cboDistributionCenter)
        Me.cboSubRoute.Name = "cboSubRoute"
        Me.cboSubRoute.Location = New System.Drawing.Point(728, 242)
        Me.cboSubRoute.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubRoute.Size = New System.Drawing.Size(230, 21)
        Me.Controls.Add(Me.cboSubRoute)
        Me.dtpTime_DocPickup.Name = "dtpTime_DocPickup"
        Me.dtpTime_DocPickup.Location = New System.Drawing.Point(248, 190)
        Me.dtpTime_DocPickup.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.dtpTime_DocPickup)
        Me.lblTime_DocPickup.Name = "lblTime_DocPickup"
        Me.lblTime_DocPickup.Location = New System.Drawing.Point(8, 190)
        Me.lblTime_DocPickup.Text = "Time_DocPickup"
        Me.lblTime_DocPickup.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.lblTime_DocPickup)
        Me.lblRoute.Name = "lblRoute"
        Me.lblRoute.Location = New System.Drawing.Point(8, 242)
        Me.lblRoute.Text = "Route"
        Me.lblRoute.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.lblRoute)
        Me.cboRoute.Name = "cboRoute"
        Me.cboRoute.Location = New System.Drawing.Point(248, 242)
        Me.cboRoute.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRoute.Size = New System.Drawing.Size(230, 21)
        Me.Controls.Add(Me.cboRoute)
        Me.lblDepartment.Name = "lblDepartment"
        Me.lblDepartment.Location = New System.Drawing.Point(8, 164)
        Me.lblDepartment.Text = "Department"
        Me.lblDepartment.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.lblDepartment)
        Me.txtDepartment_Id.Name = "txtDepartment_Id"
        Me.txtDepartment_Id.Location = New System.Drawing.Point(248, 164)
        Me.txtDepartment_Id.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.txtDepartment_Id)
        Me.txtDepartment_Name.Name = "txtDepartment_Name"
        Me.txtDepartment_Name.Location = New System.Drawing.Point(488, 164)
        Me.txtDepartment_Name.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.txtDepartment_Name)
        Me.btnSeachDepartment.Name = "btnSeachDepartment"
        Me.btnSeachDepartment.Location = New System.Drawing.Point(728, 164)
        Me.btnSeachDepartment.Text = "SeachDepartment"
        Me.btnSeachDepartment.Size = New System.Drawing.Size(230, 22)
        Me.Controls.Add(Me.btnSeachDepartment)
        Me.cboVehicleType.Name = "cboVehicleType"
        Me.cboVehicleType.Location = New System.Drawing.Point(728, 190)
        Me.cboVehicleType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVehicleType.Size = New System.Drawing.Size(230, 21)
        Me.Controls.Add(Me.cboVehicleType)
        Me.lblVehicleType.Name = "lblVehicleType"
        Me.lblVehicleType.Location = New System.Drawing.Point(488, 190)
        Me.lblVehicleType.Text = "VehicleType"
        Me.lblVehicleType.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.lblVehicleType)
        Me.lblDistrict.Name = "lblDistrict"
        Me.lblDistrict.Location = New System.Drawing.Point(488, 268)
        Me.lblDistrict.Text = "District"
        Me.lblDistrict.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.lblDistrict)
        Me.cboDistrict.Name = "cboDistrict"
        Me.cboDistrict.Location = New System.Drawing.Point(728, 268)
        Me.cboDistrict.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDistrict.Size = New System.Drawing.Size(230, 21)
        Me.Controls.Add(Me.cboDistrict)
        Me.lblProvince.Name = "lblProvince"
        Me.lblProvince.Location = New System.Drawing.Point(8, 268)
        Me.lblProvince.Text = "Province"
        Me.lblProvince.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.lblProvince)
        Me.cboProvince.Name = "cboProvince"
        Me.cboProvince.Location = New System.Drawing.Point(248, 268)
        Me.cboProvince.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProvince.Size = New System.Drawing.Size(230, 21)
        Me.Controls.Add(Me.cboProvince)
        Me.chkUrgentJob.Name = "chkUrgentJob"
        Me.chkUrgentJob.Location = New System.Drawing.Point(488, 294)
        Me.chkUrgentJob.Text = "UrgentJob"
        Me.chkUrgentJob.Size = New System.Drawing.Size(230, 22)
        Me.Controls.Add(Me.chkUrgentJob)
        Me.cboRegion.Name = "cboRegion"
        Me.cboRegion.Location = New System.Drawing.Point(728, 216)
        Me.cboRegion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRegion.Size = New System.Drawing.Size(230, 21)
        Me.Controls.Add(Me.cboRegion)
        Me.lblRegion.Name = "lblRegion"
        Me.lblRegion.Location = New System.Drawing.Point(488, 216)
        Me.lblRegion.Text = "Region"
        Me.lblRegion.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.lblRegion)
        Me.lblReserve_NO.Name = "lblReserve_NO"
        Me.lblReserve_NO.Location = New System.Drawing.Point(8, 294)
        Me.lblReserve_NO.Text = "Reserve_NO"
        Me.lblReserve_NO.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.lblReserve_NO)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Location = New System.Drawing.Point(248, 346)
        Me.txtTotal.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.txtTotal)
        Me.Label1.Name = "Label1"
        Me.Label1.Location = New System.Drawing.Point(8, 346)
        Me.Label1.Size = New System.Drawing.Size(230, 20)
        Me.Controls.Add(Me.Label1)
        Me.grbPrintReport.Name = "grbPrintReport"
        Me.grbPrintReport.Location = New System.Drawing.Point(8, 456)
        Me.grbPrintReport.Size = New System.Drawing.Size(470, 50)
        Me.Label6.Name = "Label6"
        Me.Label6.Location = New System.Drawing.Point(8, 18)
        Me.Label6.Size = New System.Drawing.Size(140, 22)
        Me.Label6.Text = "Report"
        Me.grbPrintReport.Controls.Add(Me.Label6)
        Me.cboPrint.Name = "cboPrint"
        Me.cboPrint.Location = New System.Drawing.Point(158, 18)
        Me.cboPrint.Size = New System.Drawing.Size(140, 22)
        Me.cboPrint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.grbPrintReport.Controls.Add(Me.cboPrint)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Location = New System.Drawing.Point(308, 18)
        Me.btnPrint.Size = New System.Drawing.Size(140, 22)
        Me.btnPrint.Text = "Print"
        Me.grbPrintReport.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.grbPrintReport)
        Me.gbPODAdditionalInfo.Name = "gbPODAdditionalInfo"
        Me.gbPODAdditionalInfo.Location = New System.Drawing.Point(488, 456)
        Me.gbPODAdditionalInfo.Size = New System.Drawing.Size(470, 122)
        Me.lxlPODDoc_Description1.Name = "lxlPODDoc_Description1"
        Me.lxlPODDoc_Description1.Location = New System.Drawing.Point(8, 18)
        Me.lxlPODDoc_Description1.Size = New System.Drawing.Size(220, 20)
        Me.lxlPODDoc_Description1.Text = "PODDoc_Description1"
        Me.gbPODAdditionalInfo.Controls.Add(Me.lxlPODDoc_Description1)
        Me.lblPODRemark1.Name = "lblPODRemark1"
        Me.lblPODRemark1.Location = New System.Drawing.Point(8, 38)
        Me.lblPODRemark1.Size = New System.Drawing.Size(220, 20)
        Me.lblPODRemark1.Text = "PODRemark1"
        Me.gbPODAdditionalInfo.Controls.Add(Me.lblPODRemark1)
        Me.txtPODRemark1.Name = "txtPODRemark1"
        Me.txtPODRemark1.Location = New System.Drawing.Point(238, 38)
        Me.txtPODRemark1.Size = New System.Drawing.Size(220, 20)
        Me.gbPODAdditionalInfo.Controls.Add(Me.txtPODRemark1)
        Me.lblPODDoc_Copy1.Name = "lblPODDoc_Copy1"
        Me.lblPODDoc_Copy1.Location = New System.Drawing.Point(8, 58)
        Me.lblPODDoc_Copy1.Size = New System.Drawing.Size(220, 20)
        Me.lblPODDoc_Copy1.Text = "PODDoc_Copy1"
        Me.gbPODAdditionalInfo.Controls.Add(Me.lblPODDoc_Copy1)
        Me.txtPODDoc_Copy1.Name = "txtPODDoc_Copy1"
        Me.txtPODDoc_Copy1.Location = New System.Drawing.Point(238, 58)
        Me.txtPODDoc_Copy1.Size = New System.Drawing.Size(220, 20)
        Me.gbPODAdditionalInfo.Controls.Add(Me.txtPODDoc_Copy1)
        Me.lblPODDoc_Copy2.Name = "lblPODDoc_Copy2"
        Me.lblPODDoc_Copy2.Location = New System.Drawing.Point(8, 78)
        Me.lblPODDoc_Copy2.Size = New System.Drawing.Size(220, 20)
        Me.lblPODDoc_Copy2.Text = "PODDoc_Copy2"
        Me.gbPODAdditionalInfo.Controls.Add(Me.lblPODDoc_Copy2)
        Me.txtPODDoc_Copy2.Name = "txtPODDoc_Copy2"
        Me.txtPODDoc_Copy2.Location = New System.Drawing.Point(238, 78)
        Me.txtPODDoc_Copy2.Size = New System.Drawing.Size(220, 20)
        Me.gbPODAdditionalInfo.Controls.Add(Me.txtPODDoc_Copy2)
        Me.lblPODDoc_Copy3.Name = "lblPODDoc_Copy3"
        Me.lblPODDoc_Copy3.Location = New System.Drawing.Point(8, 98)
        Me.lblPODDoc_Copy3.Size = New System.Drawing.Size(220, 20)
        Me.lblPODDoc_Copy3.Text = "PODDoc_Copy3"
        Me.gbPODAdditionalInfo.Controls.Add(Me.lblPODDoc_Copy3)
        Me.txtPODDoc_Copy3.Name = "txtPODDoc_Copy3"
        Me.txtPODDoc_Copy3.Location = New System.Drawing.Point(238, 98)
        Me.txtPODDoc_Copy3.Size = New System.Drawing.Size(220, 20)
        Me.gbPODAdditionalInfo.Controls.Add(Me.txtPODDoc_Copy3)
        Me.Controls.Add(Me.gbPODAdditionalInfo)
        Me.grdSOItem.Name = "grdSOItem"
        Me.grdSOItem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdSOItem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdSOItem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_SKU_ID, Me.Col_Btn_GetSKU, Me.Col_Description, Me.Col_PLot, Me.Col_Product_Type, Me.Col_UOM, Me.Col_Unit_Price, Me.Col_Qty, Me.Col_Discount, Me.Col_Amount, Me.Col_Currency, Me.cbo_ItemStatus, Me.Col_Weight, Me.Col_Volume, Me.Col_Remark, Me.Col_Ref_Doc, Me.Col_SOItem_Index, Me.Col_TOItem_Index, Me.Col_Reserve_index, Me.col_DocumentProcess})
        Me.Col_SKU_ID.Name = "Col_SKU_ID"
        Me.Col_SKU_ID.HeaderText = "SKU_ID"
        Me.Col_Btn_GetSKU.Name = "Col_Btn_GetSKU"
        Me.Col_Btn_GetSKU.HeaderText = "Btn_GetSKU"
        Me.Col_Description.Name = "Col_Description"
        Me.Col_Description.HeaderText = "Description"
        Me.Col_PLot.Name = "Col_PLot"
        Me.Col_PLot.HeaderText = "PLot"
        Me.Col_Product_Type.Name = "Col_Product_Type"
        Me.Col_Product_Type.HeaderText = "Product_Type"
        Me.Col_UOM.Name = "Col_UOM"
        Me.Col_UOM.HeaderText = "UOM"
        Me.Col_Unit_Price.Name = "Col_Unit_Price"
        Me.Col_Unit_Price.HeaderText = "Unit_Price"
        Me.Col_Qty.Name = "Col_Qty"
        Me.Col_Qty.HeaderText = "Qty"
        Me.Col_Discount.Name = "Col_Discount"
        Me.Col_Discount.HeaderText = "Discount"
        Me.Col_Amount.Name = "Col_Amount"
        Me.Col_Amount.HeaderText = "Amount"
        Me.Col_Currency.Name = "Col_Currency"
        Me.Col_Currency.HeaderText = "Currency"
        Me.cbo_ItemStatus.Name = "cbo_ItemStatus"
        Me.cbo_ItemStatus.HeaderText = "ItemStatus"
        Me.Col_Weight.Name = "Col_Weight"
        Me.Col_Weight.HeaderText = "Weight"
        Me.Col_Volume.Name = "Col_Volume"
        Me.Col_Volume.HeaderText = "Volume"
        Me.Col_Remark.Name = "Col_Remark"
        Me.Col_Remark.HeaderText = "Remark"
        Me.Col_Ref_Doc.Name = "Col_Ref_Doc"
        Me.Col_Ref_Doc.HeaderText = "Ref_Doc"
        Me.Col_SOItem_Index.Name = "Col_SOItem_Index"
        Me.Col_SOItem_Index.HeaderText = "SOItem_Index"
        Me.Col_SOItem_Index.Visible = False
        Me.Col_TOItem_Index.Name = "Col_TOItem_Index"
        Me.Col_TOItem_Index.HeaderText = "TOItem_Index"
        Me.Col_TOItem_Index.Visible = False
        Me.Col_Reserve_index.Name = "Col_Reserve_index"
        Me.Col_Reserve_index.HeaderText = "Reserve_index"
        Me.Col_Reserve_index.Visible = False
        Me.col_DocumentProcess.Name = "col_DocumentProcess"
        Me.col_DocumentProcess.HeaderText = "DocumentProcess"
        Me.col_DocumentProcess.Visible = False
        Me.grdSORemain.AllowUserToAddRows = False
        Me.grdSORemain.ReadOnly = True
        Me.grdSORemain.Name = "grdSORemain"
        Me.grdSORemain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdSORemain.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdSORemain.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_SKU_ID_Pending, Me.Col_Description_Pending, Me.Col_Product_Type_Pending, Me.Col_Qty_Pending, Me.Col_UOM_Pending, Me.Col_Qty_Remain, Me.Col_Last_Withdraw_Date, Me.Col_SalesOrderItem_Pending})
        Me.Col_SKU_ID_Pending.Name = "Col_SKU_ID_Pending"
        Me.Col_SKU_ID_Pending.HeaderText = "SKU_ID_Pending"
        Me.Col_Description_Pending.Name = "Col_Description_Pending"
        Me.Col_Description_Pending.HeaderText = "Description_Pending"
        Me.Col_Product_Type_Pending.Name = "Col_Product_Type_Pending"
        Me.Col_Product_Type_Pending.HeaderText = "Product_Type_Pending"
        Me.Col_Qty_Pending.Name = "Col_Qty_Pending"
        Me.Col_Qty_Pending.HeaderText = "Qty_Pending"
        Me.Col_UOM_Pending.Name = "Col_UOM_Pending"
        Me.Col_UOM_Pending.HeaderText = "UOM_Pending"
        Me.Col_Qty_Remain.Name = "Col_Qty_Remain"
        Me.Col_Qty_Remain.HeaderText = "Qty_Remain"
        Me.Col_Last_Withdraw_Date.Name = "Col_Last_Withdraw_Date"
        Me.Col_Last_Withdraw_Date.HeaderText = "Last_Withdraw_Date"
        Me.Col_SalesOrderItem_Pending.Name = "Col_SalesOrderItem_Pending"
        Me.Col_SalesOrderItem_Pending.HeaderText = "SalesOrderItem_Pending"
        Me.Col_SalesOrderItem_Pending.Visible = False
        Me.tbpPO.Name = "tbpPO"
        Me.tbpPO.Text = "Items"
        Me.tbpPO.Controls.Add(Me.grdSOItem)
        Me.tbpWithdraw_Remain.Name = "tbpWithdraw_Remain"
        Me.tbpWithdraw_Remain.Text = "Remaining"
        Me.tbpWithdraw_Remain.Controls.Add(Me.grdSORemain)
        Me.tbcSO.Name = "tbcSO"
        Me.tbcSO.Location = New System.Drawing.Point(8, 582)
        Me.tbcSO.Size = New System.Drawing.Size(950, 240)
        Me.tbcSO.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.tbcSO.Controls.Add(Me.tbpPO)
        Me.tbcSO.Controls.Add(Me.tbpWithdraw_Remain)
        Me.Controls.Add(Me.tbcSO)
        Me.btnAddPlan.Name = "btnAddPlan"
        Me.btnAddPlan.Text = "AddPlan"
        Me.btnAddPlan.Location = New System.Drawing.Point(8, 828)
        Me.btnAddPlan.Size = New System.Drawing.Size(90, 28)
        Me.btnAddPlan.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.Controls.Add(Me.btnAddPlan)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Text = "Save"
        Me.btnSave.Location = New System.Drawing.Point(108, 828)
        Me.btnSave.Size = New System.Drawing.Size(90, 28)
        Me.btnSave.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.Controls.Add(Me.btnSave)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.Location = New System.Drawing.Point(208, 828)
        Me.btnDelete.Size = New System.Drawing.Size(90, 28)
        Me.btnDelete.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.Controls.Add(Me.btnDelete)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Text = "Exit"
        Me.btnExit.Location = New System.Drawing.Point(308, 828)
        Me.btnExit.Size = New System.Drawing.Size(90, 28)
        Me.btnExit.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.Controls.Add(Me.btnExit)
        ' The order number, customer code and document type (declared in frmTOItem.OrderLinesAndValidation.vb).
        Me.lblDocumentType = New System.Windows.Forms.Label With {.Name = "lblDocumentType", .Text = "DocumentType", .Location = New System.Drawing.Point(8, 512), .Size = New System.Drawing.Size(110, 20)}
        Me.cboDocumentType = New System.Windows.Forms.ComboBox With {.Name = "cboDocumentType", .DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList, .Location = New System.Drawing.Point(120, 512), .Size = New System.Drawing.Size(118, 21)}
        Me.txtSO_No = New System.Windows.Forms.TextBox With {.Name = "txtSO_No", .Location = New System.Drawing.Point(248, 512), .Size = New System.Drawing.Size(230, 20)}
        Me.txtCustomer_Id = New System.Windows.Forms.TextBox With {.Name = "txtCustomer_Id", .Location = New System.Drawing.Point(248, 8), .Size = New System.Drawing.Size(230, 20)}
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblDocumentType, Me.cboDocumentType, Me.txtSO_No, Me.txtCustomer_Id})
        Me.ClientSize = New System.Drawing.Size(970, 864)
        Me.Name = "frmTOItem"
        Me.Text = "Transport Order"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
