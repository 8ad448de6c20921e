Partial Class frmDeposit_WMS
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.lblOrder_No = New System.Windows.Forms.Label
        Me.lblDocumentType_Index = New System.Windows.Forms.Label
        Me.txtOrder_No = New System.Windows.Forms.TextBox
        Me.txtRef_No1 = New System.Windows.Forms.TextBox
        Me.txtComment = New System.Windows.Forms.TextBox
        Me.cboDocumentType = New System.Windows.Forms.ComboBox
        Me.txtTime = New System.Windows.Forms.TextBox
        Me.lblOrder_Date = New System.Windows.Forms.Label
        Me.lblTime = New System.Windows.Forms.Label
        Me.lblRef_No1 = New System.Windows.Forms.Label
        Me.lblRef_No2 = New System.Windows.Forms.Label
        Me.txtRef_No2 = New System.Windows.Forms.TextBox
        Me.lblRef_No3 = New System.Windows.Forms.Label
        Me.lblRef_No4 = New System.Windows.Forms.Label
        Me.txtRef_No3 = New System.Windows.Forms.TextBox
        Me.txtRef_No4 = New System.Windows.Forms.TextBox
        Me.lblLot_No = New System.Windows.Forms.Label
        Me.lblStr3 = New System.Windows.Forms.Label
        Me.lblStr2 = New System.Windows.Forms.Label
        Me.lblStr4 = New System.Windows.Forms.Label
        Me.txtLot_No = New System.Windows.Forms.TextBox
        Me.txtStr1 = New System.Windows.Forms.TextBox
        Me.txtStr3 = New System.Windows.Forms.TextBox
        Me.lblRef_No5 = New System.Windows.Forms.Label
        Me.txtRef_No5 = New System.Windows.Forms.TextBox
        Me.dtOrder = New System.Windows.Forms.DateTimePicker
        Me.lblStr5 = New System.Windows.Forms.Label
        Me.txtStr5 = New System.Windows.Forms.TextBox
        Me.txtStr4 = New System.Windows.Forms.TextBox
        Me.lblStr1 = New System.Windows.Forms.Label
        Me.lblCustomer = New System.Windows.Forms.Label
        Me.txtCustomer_Id = New System.Windows.Forms.TextBox
        Me.txtCustomer_Name = New System.Windows.Forms.TextBox
        Me.btnSeachCustomer = New System.Windows.Forms.Button
        Me.btnSeachSupplier = New System.Windows.Forms.Button
        Me.txtSupplier_Name = New System.Windows.Forms.TextBox
        Me.txtSupplier_Id = New System.Windows.Forms.TextBox
        Me.lblSupplier_Index = New System.Windows.Forms.Label
        Me.btnSeachDepartment = New System.Windows.Forms.Button
        Me.txtDepartment_Name = New System.Windows.Forms.TextBox
        Me.txtDepartment_Id = New System.Windows.Forms.TextBox
        Me.lblDepartment = New System.Windows.Forms.Label
        Me.lblComment = New System.Windows.Forms.Label
        Me.lblContactName = New System.Windows.Forms.Label
        Me.cboContact_Name = New System.Windows.Forms.ComboBox
        Me.CalendarColumn1 = New WMS_STD_Master.CalendarColumn
        Me.gbOrderItemList = New System.Windows.Forms.GroupBox
        Me.tbcOrder = New System.Windows.Forms.TabControl
        Me.tbpOrderItem = New System.Windows.Forms.TabPage
        Me.grdOrderItem = New System.Windows.Forms.DataGridView
        Me.col_Seq = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_SKU_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btn_SKU_Popup = New System.Windows.Forms.DataGridViewButtonColumn
        Me.col_Group_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_SkuItem = New System.Windows.Forms.DataGridViewButtonColumn
        Me.col_OrderItem_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.COL_Tag = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_SKU_Description = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_ProductName_th = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_HS_Code = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_ItemDescription = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Supplier_SKU_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Customer_SKU_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Brand = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Model = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_SKU_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btn_Serial_No = New System.Windows.Forms.DataGridViewButtonColumn
        Me.col_Plot = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColumnPO_Item = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_PO_Number = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btn_PO_Popup = New System.Windows.Forms.DataGridViewButtonColumn
        Me.Col_Consignee = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btn_Consignee_Popup = New System.Windows.Forms.DataGridViewButtonColumn
        Me.col_Plan_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Plan_Package = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Invoice = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Declaration_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Serial_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnSplit = New System.Windows.Forms.DataGridViewButtonColumn
        Me.btnSplit_Qty = New System.Windows.Forms.DataGridViewButtonColumn
        Me.col_Item_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cbo_Package_ItemQty = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.col_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Qty_PerPackage = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cbo_Receive_Package = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.col_SKU_Package = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_location = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cbo_ItemStatus = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.col_Width_PerPackage = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Long_PerPackage = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Height_PerPackage = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_DimensionType_Id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_DimensionRatio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Volume_PerPackage = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Volume = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Weight_PerPackage = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Weight = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Net_Weight = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_ItemPrice_PerPackage = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_ItemPrice = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cbo_PalletType = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.col_Pallet_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Pallet_Qty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Tax1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Tax2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Tax3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Tax4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Tax5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_str6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_ItemDefinition = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btn_ItemDefinition = New System.Windows.Forms.DataGridViewButtonColumn
        Me.cbo_HandlingType = New System.Windows.Forms.DataGridViewComboBoxColumn
        Me.chk_Mfg_Date = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Col_Mfg_Date = New WMS_STD_Master.CalendarColumn
        Me.chkExp_date = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.col_Exp_Date = New WMS_STD_Master.CalendarColumn
        Me.col_Reference = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Reference2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Coment = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Order_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Plan_Process = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_DocumentPlan_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_DocumentPlan_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_DocumentPlanItem_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Ratio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PanelOrderItemButton = New System.Windows.Forms.Panel
        Me.btnBarCode = New System.Windows.Forms.Button
        Me.lblSum_Rate = New System.Windows.Forms.Label
        Me.btnDelete = New System.Windows.Forms.Button
        Me.txtRate = New System.Windows.Forms.TextBox
        Me.btnCopy = New System.Windows.Forms.Button
        Me.lblSumPck = New System.Windows.Forms.Label
        Me.txtSumVolume = New System.Windows.Forms.TextBox
        Me.lbSumQty = New System.Windows.Forms.Label
        Me.txtSumNet_Wt = New System.Windows.Forms.TextBox
        Me.lblSumNet = New System.Windows.Forms.Label
        Me.txtSumGrs_Wt = New System.Windows.Forms.TextBox
        Me.lbSumGrs_Wt = New System.Windows.Forms.Label
        Me.txtSumQty = New System.Windows.Forms.TextBox
        Me.lblSumVolume = New System.Windows.Forms.Label
        Me.txtPackage = New System.Windows.Forms.TextBox
        Me.lblSumAll = New System.Windows.Forms.Label
        Me.btn_Print = New System.Windows.Forms.Button
        Me.tbpPallet = New System.Windows.Forms.TabPage
        Me.grdPallet = New System.Windows.Forms.DataGridView
        Me.col_Palletindex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_PalletType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Palletqty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_UsePallet = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_B4EditValue = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_PalletType_History_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tbpAsset = New System.Windows.Forms.TabPage
        Me.grdSerial = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_SKUIndex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_SKUID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_SKU_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Serial_No2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Asset_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.col_Description = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tbpImage = New System.Windows.Forms.TabPage
        Me.gbImagePreview = New System.Windows.Forms.GroupBox
        Me.btn_swap = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.imgPreview = New System.Windows.Forms.PictureBox
        Me.btnRotatePic = New System.Windows.Forms.Button
        Me.gbImageList = New System.Windows.Forms.GroupBox
        Me.grdOrderImage = New System.Windows.Forms.DataGridView
        Me.Col_Order_Image_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Image_Path = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Image_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_Comment = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnAddPic = New System.Windows.Forms.Button
        Me.btnRemovePic = New System.Windows.Forms.Button
        Me.tbpDelivery = New System.Windows.Forms.TabPage
        Me.btnEdit_TruckIn = New System.Windows.Forms.Button
        Me.grdOrderTruckIn = New System.Windows.Forms.DataGridView
        Me.ColOrderTruckIn_Index = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColContainer_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColContainer_Size = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColVehicle_No = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColVehicle_Type = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColDriver_Name = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColTransport_From = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColTransport_To = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColTime_InGate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColTime_OutGate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColTime_Start = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColTime_Finish = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnDelete_TruckIn = New System.Windows.Forms.Button
        Me.btnAdd_TruckIn = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.txtStr2 = New System.Windows.Forms.ComboBox
        Me.txtPlanReceive = New System.Windows.Forms.TextBox
        Me.lblPO_No_Head = New System.Windows.Forms.Label
        Me.txtInvoice_No = New System.Windows.Forms.TextBox
        Me.lblInvoice_No = New System.Windows.Forms.Label
        Me.txtASN_No = New System.Windows.Forms.TextBox
        Me.lblASN_No = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.btnPopUp_PO = New System.Windows.Forms.Button
        Me.grbPrintReport = New System.Windows.Forms.GroupBox
        Me.lblPrintChoice = New System.Windows.Forms.Label
        Me.btnPrintReport = New System.Windows.Forms.Button
        Me.cboPrint = New System.Windows.Forms.ComboBox
        Me.tabHeader = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.txtQtyPck = New System.Windows.Forms.TextBox
        Me.lblQtyPck = New System.Windows.Forms.Label
        Me.txtConsignee_ID = New System.Windows.Forms.TextBox
        Me.btnConsignee = New System.Windows.Forms.Button
        Me.txtConsignee_Name = New System.Windows.Forms.TextBox
        Me.lbConsignee = New System.Windows.Forms.Label
        Me.PnlNoConsignee = New System.Windows.Forms.Panel
        Me.lblApprovede_By = New System.Windows.Forms.Label
        Me.txtApprovede_By = New System.Windows.Forms.TextBox
        Me.txtChecker_Name = New System.Windows.Forms.TextBox
        Me.btnPo_Item = New System.Windows.Forms.Button
        Me.lblChecker_Name = New System.Windows.Forms.Label
        Me.cboPlanReceive = New System.Windows.Forms.ComboBox
        Me.chkReceiveType = New System.Windows.Forms.CheckBox
        Me.lblType = New System.Windows.Forms.Label
        Me.cboType = New System.Windows.Forms.ComboBox
        Me.TabOrderReturn = New System.Windows.Forms.TabPage
        Me.Label25 = New System.Windows.Forms.Label
        Me.btnSaleOrder = New System.Windows.Forms.Button
        Me.cboNOReceive = New System.Windows.Forms.ComboBox
        Me.txtOrderReturn = New System.Windows.Forms.TextBox
        Me.btnCusOrderReturn = New System.Windows.Forms.Button
        Me.txtSaleOrderID = New System.Windows.Forms.TextBox
        Me.txtCusNameOrderReturn = New System.Windows.Forms.TextBox
        Me.lblDocument_NO = New System.Windows.Forms.Label
        Me.txtCusIDOrderReturn = New System.Windows.Forms.TextBox
        Me.txtSaleName = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.txtContine = New System.Windows.Forms.ComboBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.btmConOrderReturn = New System.Windows.Forms.Button
        Me.txtSeal = New System.Windows.Forms.TextBox
        Me.txtConNameOrderReturn = New System.Windows.Forms.TextBox
        Me.txtDeIdOrderReturn = New System.Windows.Forms.TextBox
        Me.txtConIDOrderReturn = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtDeNameOrderReturn = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.dtOrderReturn = New System.Windows.Forms.DateTimePicker
        Me.txtApprovede = New System.Windows.Forms.TextBox
        Me.btnDeOrderReturn = New System.Windows.Forms.Button
        Me.txtChecker = New System.Windows.Forms.TextBox
        Me.cboDocOrderReturn = New System.Windows.Forms.ComboBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtRemarkReturn = New System.Windows.Forms.TextBox
        Me.cboHandling = New System.Windows.Forms.ComboBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.txtWarehouse = New System.Windows.Forms.TextBox
        Me.txtOrderReturnTime = New System.Windows.Forms.TextBox
        Me.txtWithReturn = New System.Windows.Forms.TextBox
        Me.cboContact_NameReturn = New System.Windows.Forms.ComboBox
        Me.txtCheckOrder = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.txtSaleManager = New System.Windows.Forms.TextBox
        Me.txtNotruck = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtTypeCon = New System.Windows.Forms.ComboBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtLot = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.txtASN = New System.Windows.Forms.TextBox
        Me.txtInvoice = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.btnReceive = New System.Windows.Forms.Button
        Me.tabImportExport = New System.Windows.Forms.TabPage
        Me.gbImportInfo = New System.Windows.Forms.GroupBox
        Me.txtTransport_by = New System.Windows.Forms.ComboBox
        Me.lblVehicleType = New System.Windows.Forms.Label
        Me.btnSearch_Destination_Port = New System.Windows.Forms.Button
        Me.lblDestination_Port = New System.Windows.Forms.Label
        Me.dtpArrival_Date = New System.Windows.Forms.DateTimePicker
        Me.txtOrigin_Country = New System.Windows.Forms.TextBox
        Me.txtDestination_Port = New System.Windows.Forms.TextBox
        Me.btnSearch_Origin_Country = New System.Windows.Forms.Button
        Me.lblOrigin_Country = New System.Windows.Forms.Label
        Me.lbArrival_Date = New System.Windows.Forms.Label
        Me.lbDeparture_Date = New System.Windows.Forms.Label
        Me.dtpDeparture_Date = New System.Windows.Forms.DateTimePicker
        Me.txtVessel_Name = New System.Windows.Forms.TextBox
        Me.txtFlight_No = New System.Windows.Forms.TextBox
        Me.btnSearch_Destination_Country = New System.Windows.Forms.Button
        Me.lblFlight_No = New System.Windows.Forms.Label
        Me.btnSearch_Terminal = New System.Windows.Forms.Button
        Me.txtOrigin_Port = New System.Windows.Forms.TextBox
        Me.lblVessel_Name = New System.Windows.Forms.Label
        Me.lblterminal = New System.Windows.Forms.Label
        Me.lblOrigin_Port = New System.Windows.Forms.Label
        Me.txtTerminal = New System.Windows.Forms.TextBox
        Me.btnSearch_Origin_Port = New System.Windows.Forms.Button
        Me.txtDestination_Country = New System.Windows.Forms.TextBox
        Me.lblDestination_Country = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.ComboBox6 = New System.Windows.Forms.ComboBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.TextBox20 = New System.Windows.Forms.TextBox
        Me.Button4 = New System.Windows.Forms.Button
        Me.btnClear = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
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
        Me.DataGridViewTextBoxColumn57 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn58 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn59 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn60 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn61 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn62 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn63 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn64 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn65 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn66 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn67 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn68 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn69 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn70 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn71 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn72 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn73 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn74 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn75 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn76 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn77 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn78 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn79 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn80 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn81 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn82 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn83 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn84 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn85 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gbOrderItemList.SuspendLayout()
        Me.tbcOrder.SuspendLayout()
        Me.tbpOrderItem.SuspendLayout()
        CType(Me.grdOrderItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelOrderItemButton.SuspendLayout()
        Me.tbpPallet.SuspendLayout()
        CType(Me.grdPallet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpAsset.SuspendLayout()
        CType(Me.grdSerial, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpImage.SuspendLayout()
        Me.gbImagePreview.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.imgPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbImageList.SuspendLayout()
        CType(Me.grdOrderImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbpDelivery.SuspendLayout()
        CType(Me.grdOrderTruckIn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbPrintReport.SuspendLayout()
        Me.tabHeader.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.PnlNoConsignee.SuspendLayout()
        Me.TabOrderReturn.SuspendLayout()
        Me.tabImportExport.SuspendLayout()
        Me.gbImportInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblOrder_No
        '
        Me.lblOrder_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblOrder_No.Location = New System.Drawing.Point(10, 13)
        Me.lblOrder_No.Name = "lblOrder_No"
        Me.lblOrder_No.Size = New System.Drawing.Size(109, 13)
        Me.lblOrder_No.TabIndex = 0
        Me.lblOrder_No.Text = "เลขที่ใบรับสินค้า "
        Me.lblOrder_No.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDocumentType_Index
        '
        Me.lblDocumentType_Index.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblDocumentType_Index.Location = New System.Drawing.Point(10, 62)
        Me.lblDocumentType_Index.Name = "lblDocumentType_Index"
        Me.lblDocumentType_Index.Size = New System.Drawing.Size(109, 13)
        Me.lblDocumentType_Index.TabIndex = 8
        Me.lblDocumentType_Index.Text = "ประเภทการรับ "
        Me.lblDocumentType_Index.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtOrder_No
        '
        Me.txtOrder_No.BackColor = System.Drawing.Color.LightSteelBlue
        Me.txtOrder_No.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.txtOrder_No.ForeColor = System.Drawing.Color.Black
        Me.txtOrder_No.Location = New System.Drawing.Point(119, 10)
        Me.txtOrder_No.Name = "txtOrder_No"
        Me.txtOrder_No.Size = New System.Drawing.Size(133, 20)
        Me.txtOrder_No.TabIndex = 1
        '
        'txtRef_No1
        '
        Me.txtRef_No1.Location = New System.Drawing.Point(577, 6)
        Me.txtRef_No1.MaxLength = 50
        Me.txtRef_No1.Name = "txtRef_No1"
        Me.txtRef_No1.Size = New System.Drawing.Size(133, 20)
        Me.txtRef_No1.TabIndex = 22
        '
        'txtComment
        '
        Me.txtComment.Location = New System.Drawing.Point(784, 157)
        Me.txtComment.MaxLength = 255
        Me.txtComment.Multiline = True
        Me.txtComment.Name = "txtComment"
        Me.txtComment.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtComment.Size = New System.Drawing.Size(133, 41)
        Me.txtComment.TabIndex = 48
        '
        'cboDocumentType
        '
        Me.cboDocumentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDocumentType.FormattingEnabled = True
        Me.cboDocumentType.Location = New System.Drawing.Point(119, 59)
        Me.cboDocumentType.Name = "cboDocumentType"
        Me.cboDocumentType.Size = New System.Drawing.Size(133, 21)
        Me.cboDocumentType.TabIndex = 9
        '
        'txtTime
        '
        Me.txtTime.Location = New System.Drawing.Point(353, 35)
        Me.txtTime.MaxLength = 50
        Me.txtTime.Name = "txtTime"
        Me.txtTime.Size = New System.Drawing.Size(122, 20)
        Me.txtTime.TabIndex = 7
        '
        'lblOrder_Date
        '
        Me.lblOrder_Date.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblOrder_Date.Location = New System.Drawing.Point(10, 38)
        Me.lblOrder_Date.Name = "lblOrder_Date"
        Me.lblOrder_Date.Size = New System.Drawing.Size(109, 13)
        Me.lblOrder_Date.TabIndex = 4
        Me.lblOrder_Date.Text = "วันที่รับสินค้า"
        Me.lblOrder_Date.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTime
        '
        Me.lblTime.Location = New System.Drawing.Point(268, 39)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(79, 13)
        Me.lblTime.TabIndex = 6
        Me.lblTime.Text = "เวลา"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRef_No1
        '
        Me.lblRef_No1.Location = New System.Drawing.Point(488, 8)
        Me.lblRef_No1.Name = "lblRef_No1"
        Me.lblRef_No1.Size = New System.Drawing.Size(79, 21)
        Me.lblRef_No1.TabIndex = 21
        Me.lblRef_No1.Text = "เอกสารอ้างอิง1"
        Me.lblRef_No1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRef_No2
        '
        Me.lblRef_No2.Location = New System.Drawing.Point(488, 32)
        Me.lblRef_No2.Name = "lblRef_No2"
        Me.lblRef_No2.Size = New System.Drawing.Size(79, 21)
        Me.lblRef_No2.TabIndex = 23
        Me.lblRef_No2.Text = "เอกสารอ้างอิง2"
        Me.lblRef_No2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRef_No2
        '
        Me.txtRef_No2.Location = New System.Drawing.Point(577, 31)
        Me.txtRef_No2.MaxLength = 50
        Me.txtRef_No2.Name = "txtRef_No2"
        Me.txtRef_No2.Size = New System.Drawing.Size(133, 20)
        Me.txtRef_No2.TabIndex = 24
        '
        'lblRef_No3
        '
        Me.lblRef_No3.Location = New System.Drawing.Point(488, 55)
        Me.lblRef_No3.Name = "lblRef_No3"
        Me.lblRef_No3.Size = New System.Drawing.Size(79, 21)
        Me.lblRef_No3.TabIndex = 25
        Me.lblRef_No3.Text = "เอกสารอ้างอิง3"
        Me.lblRef_No3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRef_No4
        '
        Me.lblRef_No4.Location = New System.Drawing.Point(488, 83)
        Me.lblRef_No4.Name = "lblRef_No4"
        Me.lblRef_No4.Size = New System.Drawing.Size(79, 15)
        Me.lblRef_No4.TabIndex = 27
        Me.lblRef_No4.Text = "เอกสารอ้างอิง4"
        Me.lblRef_No4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRef_No3
        '
        Me.txtRef_No3.Location = New System.Drawing.Point(577, 55)
        Me.txtRef_No3.MaxLength = 50
        Me.txtRef_No3.Name = "txtRef_No3"
        Me.txtRef_No3.Size = New System.Drawing.Size(133, 20)
        Me.txtRef_No3.TabIndex = 26
        '
        'txtRef_No4
        '
        Me.txtRef_No4.Location = New System.Drawing.Point(577, 80)
        Me.txtRef_No4.MaxLength = 50
        Me.txtRef_No4.Name = "txtRef_No4"
        Me.txtRef_No4.Size = New System.Drawing.Size(133, 20)
        Me.txtRef_No4.TabIndex = 28
        '
        'lblLot_No
        '
        Me.lblLot_No.Location = New System.Drawing.Point(268, 13)
        Me.lblLot_No.Name = "lblLot_No"
        Me.lblLot_No.Size = New System.Drawing.Size(79, 13)
        Me.lblLot_No.TabIndex = 2
        Me.lblLot_No.Text = "เลขที่ Lot คลัง"
        Me.lblLot_No.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStr3
        '
        Me.lblStr3.Location = New System.Drawing.Point(699, 54)
        Me.lblStr3.Name = "lblStr3"
        Me.lblStr3.Size = New System.Drawing.Size(79, 21)
        Me.lblStr3.TabIndex = 39
        Me.lblStr3.Text = "หมายเลขตู้"
        Me.lblStr3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStr2
        '
        Me.lblStr2.Location = New System.Drawing.Point(699, 35)
        Me.lblStr2.Name = "lblStr2"
        Me.lblStr2.Size = New System.Drawing.Size(79, 13)
        Me.lblStr2.TabIndex = 37
        Me.lblStr2.Text = "ประเภทตู้"
        Me.lblStr2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStr4
        '
        Me.lblStr4.Location = New System.Drawing.Point(699, 80)
        Me.lblStr4.Name = "lblStr4"
        Me.lblStr4.Size = New System.Drawing.Size(79, 21)
        Me.lblStr4.TabIndex = 41
        Me.lblStr4.Text = "เลขที่ Seal"
        Me.lblStr4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLot_No
        '
        Me.txtLot_No.Location = New System.Drawing.Point(353, 10)
        Me.txtLot_No.MaxLength = 50
        Me.txtLot_No.Name = "txtLot_No"
        Me.txtLot_No.Size = New System.Drawing.Size(122, 20)
        Me.txtLot_No.TabIndex = 3
        '
        'txtStr1
        '
        Me.txtStr1.Location = New System.Drawing.Point(784, 6)
        Me.txtStr1.MaxLength = 100
        Me.txtStr1.Name = "txtStr1"
        Me.txtStr1.Size = New System.Drawing.Size(133, 20)
        Me.txtStr1.TabIndex = 36
        '
        'txtStr3
        '
        Me.txtStr3.Location = New System.Drawing.Point(784, 55)
        Me.txtStr3.MaxLength = 100
        Me.txtStr3.Name = "txtStr3"
        Me.txtStr3.Size = New System.Drawing.Size(133, 20)
        Me.txtStr3.TabIndex = 40
        '
        'lblRef_No5
        '
        Me.lblRef_No5.Location = New System.Drawing.Point(432, -52)
        Me.lblRef_No5.Name = "lblRef_No5"
        Me.lblRef_No5.Size = New System.Drawing.Size(92, 13)
        Me.lblRef_No5.TabIndex = 0
        Me.lblRef_No5.Text = "อ้างอิง5"
        Me.lblRef_No5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblRef_No5.Visible = False
        '
        'txtRef_No5
        '
        Me.txtRef_No5.Location = New System.Drawing.Point(583, 120)
        Me.txtRef_No5.Name = "txtRef_No5"
        Me.txtRef_No5.Size = New System.Drawing.Size(133, 20)
        Me.txtRef_No5.TabIndex = 19
        Me.txtRef_No5.Visible = False
        '
        'dtOrder
        '
        Me.dtOrder.CustomFormat = "dd/MM/yyy"
        Me.dtOrder.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtOrder.Location = New System.Drawing.Point(119, 35)
        Me.dtOrder.Name = "dtOrder"
        Me.dtOrder.Size = New System.Drawing.Size(133, 20)
        Me.dtOrder.TabIndex = 5
        '
        'lblStr5
        '
        Me.lblStr5.Location = New System.Drawing.Point(488, 135)
        Me.lblStr5.Name = "lblStr5"
        Me.lblStr5.Size = New System.Drawing.Size(79, 15)
        Me.lblStr5.TabIndex = 31
        Me.lblStr5.Text = "Note "
        Me.lblStr5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtStr5
        '
        Me.txtStr5.Location = New System.Drawing.Point(577, 132)
        Me.txtStr5.MaxLength = 100
        Me.txtStr5.Name = "txtStr5"
        Me.txtStr5.Size = New System.Drawing.Size(133, 20)
        Me.txtStr5.TabIndex = 32
        '
        'txtStr4
        '
        Me.txtStr4.Location = New System.Drawing.Point(784, 80)
        Me.txtStr4.MaxLength = 100
        Me.txtStr4.Name = "txtStr4"
        Me.txtStr4.Size = New System.Drawing.Size(133, 20)
        Me.txtStr4.TabIndex = 42
        '
        'lblStr1
        '
        Me.lblStr1.Location = New System.Drawing.Point(699, 10)
        Me.lblStr1.Name = "lblStr1"
        Me.lblStr1.Size = New System.Drawing.Size(79, 13)
        Me.lblStr1.TabIndex = 35
        Me.lblStr1.Text = "ทะเบียนรถ"
        Me.lblStr1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCustomer
        '
        Me.lblCustomer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCustomer.Location = New System.Drawing.Point(10, 85)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(109, 13)
        Me.lblCustomer.TabIndex = 12
        Me.lblCustomer.Text = "ลูกค้า"
        Me.lblCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCustomer_Id
        '
        Me.txtCustomer_Id.Location = New System.Drawing.Point(119, 82)
        Me.txtCustomer_Id.MaxLength = 100
        Me.txtCustomer_Id.Name = "txtCustomer_Id"
        Me.txtCustomer_Id.Size = New System.Drawing.Size(111, 20)
        Me.txtCustomer_Id.TabIndex = 13
        '
        'txtCustomer_Name
        '
        Me.txtCustomer_Name.Location = New System.Drawing.Point(255, 82)
        Me.txtCustomer_Name.Name = "txtCustomer_Name"
        Me.txtCustomer_Name.Size = New System.Drawing.Size(220, 20)
        Me.txtCustomer_Name.TabIndex = 15
        '
        'btnSeachCustomer
        '
        Me.btnSeachCustomer.Location = New System.Drawing.Point(230, 82)
        Me.btnSeachCustomer.Name = "btnSeachCustomer"
        Me.btnSeachCustomer.Size = New System.Drawing.Size(24, 22)
        Me.btnSeachCustomer.TabIndex = 14
        Me.btnSeachCustomer.Text = "..."
        Me.btnSeachCustomer.UseVisualStyleBackColor = True
        '
        'btnSeachSupplier
        '
        Me.btnSeachSupplier.Location = New System.Drawing.Point(229, 1)
        Me.btnSeachSupplier.Name = "btnSeachSupplier"
        Me.btnSeachSupplier.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachSupplier.TabIndex = 2
        Me.btnSeachSupplier.Text = "..."
        Me.btnSeachSupplier.UseVisualStyleBackColor = True
        '
        'txtSupplier_Name
        '
        Me.txtSupplier_Name.Location = New System.Drawing.Point(254, 2)
        Me.txtSupplier_Name.Name = "txtSupplier_Name"
        Me.txtSupplier_Name.Size = New System.Drawing.Size(220, 20)
        Me.txtSupplier_Name.TabIndex = 3
        '
        'txtSupplier_Id
        '
        Me.txtSupplier_Id.Location = New System.Drawing.Point(118, 2)
        Me.txtSupplier_Id.MaxLength = 100
        Me.txtSupplier_Id.Name = "txtSupplier_Id"
        Me.txtSupplier_Id.Size = New System.Drawing.Size(111, 20)
        Me.txtSupplier_Id.TabIndex = 1
        '
        'lblSupplier_Index
        '
        Me.lblSupplier_Index.Location = New System.Drawing.Point(9, 6)
        Me.lblSupplier_Index.Name = "lblSupplier_Index"
        Me.lblSupplier_Index.Size = New System.Drawing.Size(109, 13)
        Me.lblSupplier_Index.TabIndex = 0
        Me.lblSupplier_Index.Text = "ผู้ขาย "
        Me.lblSupplier_Index.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSeachDepartment
        '
        Me.btnSeachDepartment.Location = New System.Drawing.Point(229, 23)
        Me.btnSeachDepartment.Name = "btnSeachDepartment"
        Me.btnSeachDepartment.Size = New System.Drawing.Size(24, 23)
        Me.btnSeachDepartment.TabIndex = 6
        Me.btnSeachDepartment.Text = "..."
        Me.btnSeachDepartment.UseVisualStyleBackColor = True
        '
        'txtDepartment_Name
        '
        Me.txtDepartment_Name.Location = New System.Drawing.Point(254, 25)
        Me.txtDepartment_Name.Name = "txtDepartment_Name"
        Me.txtDepartment_Name.Size = New System.Drawing.Size(220, 20)
        Me.txtDepartment_Name.TabIndex = 7
        '
        'txtDepartment_Id
        '
        Me.txtDepartment_Id.Location = New System.Drawing.Point(118, 25)
        Me.txtDepartment_Id.MaxLength = 100
        Me.txtDepartment_Id.Name = "txtDepartment_Id"
        Me.txtDepartment_Id.Size = New System.Drawing.Size(111, 20)
        Me.txtDepartment_Id.TabIndex = 5
        '
        'lblDepartment
        '
        Me.lblDepartment.Location = New System.Drawing.Point(7, 28)
        Me.lblDepartment.Name = "lblDepartment"
        Me.lblDepartment.Size = New System.Drawing.Size(109, 13)
        Me.lblDepartment.TabIndex = 4
        Me.lblDepartment.Text = "แผนก "
        Me.lblDepartment.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblComment
        '
        Me.lblComment.Location = New System.Drawing.Point(714, 157)
        Me.lblComment.Name = "lblComment"
        Me.lblComment.Size = New System.Drawing.Size(69, 21)
        Me.lblComment.TabIndex = 47
        Me.lblComment.Text = "หมายเหตุ"
        Me.lblComment.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblContactName
        '
        Me.lblContactName.Location = New System.Drawing.Point(268, 62)
        Me.lblContactName.Name = "lblContactName"
        Me.lblContactName.Size = New System.Drawing.Size(79, 13)
        Me.lblContactName.TabIndex = 10
        Me.lblContactName.Text = "ผู้ติดต่อ"
        Me.lblContactName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboContact_Name
        '
        Me.cboContact_Name.FormattingEnabled = True
        Me.cboContact_Name.Location = New System.Drawing.Point(353, 59)
        Me.cboContact_Name.Name = "cboContact_Name"
        Me.cboContact_Name.Size = New System.Drawing.Size(122, 21)
        Me.cboContact_Name.TabIndex = 11
        '
        'CalendarColumn1
        '
        Me.CalendarColumn1.HeaderText = "Exp_date"
        Me.CalendarColumn1.Name = "CalendarColumn1"
        Me.CalendarColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CalendarColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'gbOrderItemList
        '
        Me.gbOrderItemList.Controls.Add(Me.tbcOrder)
        Me.gbOrderItemList.Controls.Add(Me.lblRef_No5)
        Me.gbOrderItemList.Controls.Add(Me.txtRef_No5)
        Me.gbOrderItemList.Controls.Add(Me.Button3)
        Me.gbOrderItemList.Location = New System.Drawing.Point(7, 252)
        Me.gbOrderItemList.Name = "gbOrderItemList"
        Me.gbOrderItemList.Size = New System.Drawing.Size(990, 391)
        Me.gbOrderItemList.TabIndex = 1
        Me.gbOrderItemList.TabStop = False
        Me.gbOrderItemList.Text = "รายการรับสินค้า"
        '
        'tbcOrder
        '
        Me.tbcOrder.Controls.Add(Me.tbpOrderItem)
        Me.tbcOrder.Controls.Add(Me.tbpPallet)
        Me.tbcOrder.Controls.Add(Me.tbpAsset)
        Me.tbcOrder.Controls.Add(Me.tbpImage)
        Me.tbcOrder.Controls.Add(Me.tbpDelivery)
        Me.tbcOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbcOrder.Location = New System.Drawing.Point(3, 16)
        Me.tbcOrder.Name = "tbcOrder"
        Me.tbcOrder.SelectedIndex = 0
        Me.tbcOrder.Size = New System.Drawing.Size(984, 372)
        Me.tbcOrder.TabIndex = 1
        '
        'tbpOrderItem
        '
        Me.tbpOrderItem.Controls.Add(Me.grdOrderItem)
        Me.tbpOrderItem.Controls.Add(Me.PanelOrderItemButton)
        Me.tbpOrderItem.Controls.Add(Me.btn_Print)
        Me.tbpOrderItem.Location = New System.Drawing.Point(4, 22)
        Me.tbpOrderItem.Name = "tbpOrderItem"
        Me.tbpOrderItem.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpOrderItem.Size = New System.Drawing.Size(976, 346)
        Me.tbpOrderItem.TabIndex = 0
        Me.tbpOrderItem.Text = "รายการสินค้า"
        Me.tbpOrderItem.UseVisualStyleBackColor = True
        '
        'grdOrderItem
        '
        Me.grdOrderItem.AllowUserToDeleteRows = False
        Me.grdOrderItem.BackgroundColor = System.Drawing.Color.White
        Me.grdOrderItem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdOrderItem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_Seq, Me.col_SKU_Id, Me.btn_SKU_Popup, Me.col_Group_No, Me.col_SkuItem, Me.col_OrderItem_Index, Me.COL_Tag, Me.col_SKU_Description, Me.col_ProductName_th, Me.col_HS_Code, Me.col_ItemDescription, Me.col_Supplier_SKU_ID, Me.col_Customer_SKU_ID, Me.col_Brand, Me.col_Model, Me.col_SKU_Index, Me.btn_Serial_No, Me.col_Plot, Me.ColumnPO_Item, Me.col_PO_Number, Me.btn_PO_Popup, Me.Col_Consignee, Me.btn_Consignee_Popup, Me.col_Plan_Qty, Me.col_Plan_Package, Me.col_Invoice, Me.col_Declaration_No, Me.col_Serial_No, Me.btnSplit, Me.btnSplit_Qty, Me.col_Item_Qty, Me.cbo_Package_ItemQty, Me.col_Qty, Me.col_Qty_PerPackage, Me.cbo_Receive_Package, Me.col_SKU_Package, Me.Col_location, Me.cbo_ItemStatus, Me.col_Width_PerPackage, Me.col_Long_PerPackage, Me.col_Height_PerPackage, Me.Col_DimensionType_Id, Me.Col_DimensionRatio, Me.col_Volume_PerPackage, Me.col_Volume, Me.col_Weight_PerPackage, Me.col_Weight, Me.col_Net_Weight, Me.col_ItemPrice_PerPackage, Me.col_ItemPrice, Me.cbo_PalletType, Me.col_Pallet_No, Me.col_Pallet_Qty, Me.Col_Tax1, Me.Col_Tax2, Me.Col_Tax3, Me.Col_Tax4, Me.Col_Tax5, Me.col_str6, Me.col_ItemDefinition, Me.btn_ItemDefinition, Me.cbo_HandlingType, Me.chk_Mfg_Date, Me.Col_Mfg_Date, Me.chkExp_date, Me.col_Exp_Date, Me.col_Reference, Me.col_Reference2, Me.col_Coment, Me.col_Order_Index, Me.col_Plan_Process, Me.col_DocumentPlan_No, Me.col_DocumentPlan_Index, Me.col_DocumentPlanItem_Index, Me.col_Ratio})
        Me.grdOrderItem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdOrderItem.Location = New System.Drawing.Point(3, 3)
        Me.grdOrderItem.Name = "grdOrderItem"
        Me.grdOrderItem.Size = New System.Drawing.Size(970, 296)
        Me.grdOrderItem.TabIndex = 1
        '
        'col_Seq
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle1.NullValue = "New"
        Me.col_Seq.DefaultCellStyle = DataGridViewCellStyle1
        Me.col_Seq.Frozen = True
        Me.col_Seq.HeaderText = "ลำดับ"
        Me.col_Seq.Name = "col_Seq"
        Me.col_Seq.Width = 35
        '
        'col_SKU_Id
        '
        Me.col_SKU_Id.HeaderText = "รหัส SKU"
        Me.col_SKU_Id.Name = "col_SKU_Id"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()

    End Sub

End Class
