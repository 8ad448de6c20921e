Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.miJob = New System.Windows.Forms.ToolStripMenuItem
        Me.miImportItem = New System.Windows.Forms.ToolStripMenuItem
        Me.miDrawItem = New System.Windows.Forms.ToolStripMenuItem
        Me.miWarehouse = New System.Windows.Forms.ToolStripMenuItem
        Me.miShowWMS = New System.Windows.Forms.ToolStripMenuItem
        Me.miSell = New System.Windows.Forms.ToolStripMenuItem
        Me.miRegister = New System.Windows.Forms.ToolStripMenuItem
        Me.miAllProducts = New System.Windows.Forms.ToolStripMenuItem
        Me.miProducts = New System.Windows.Forms.ToolStripMenuItem
        Me.miExclusiveProducts = New System.Windows.Forms.ToolStripMenuItem
        Me.miCustomer = New System.Windows.Forms.ToolStripMenuItem
        Me.miReciver = New System.Windows.Forms.ToolStripMenuItem
        Me.miMainData = New System.Windows.Forms.ToolStripMenuItem
        Me.miTypeProduce = New System.Windows.Forms.ToolStripMenuItem
        Me.miPackage = New System.Windows.Forms.ToolStripMenuItem
        Me.miTypePackage = New System.Windows.Forms.ToolStripMenuItem
        Me.miSize = New System.Windows.Forms.ToolStripMenuItem
        Me.miWeight = New System.Windows.Forms.ToolStripMenuItem
        Me.miTypeName = New System.Windows.Forms.ToolStripMenuItem
        Me.miCity = New System.Windows.Forms.ToolStripMenuItem
        Me.miReport = New System.Windows.Forms.ToolStripMenuItem
        Me.miSetting = New System.Windows.Forms.ToolStripMenuItem
        Me.MI_Language = New System.Windows.Forms.ToolStripMenuItem
        Me.MI_lgThai = New System.Windows.Forms.ToolStripMenuItem
        Me.MI_lgEng = New System.Windows.Forms.ToolStripMenuItem
        Me.ออกจากโปรแกรมToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.miExitProgram = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.mnuJob = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuJob_Order = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuJob_OrderReturn = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuJob_OrderStock = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuJob_ASN = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuJob_Withdraw = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuJob_WithdrawStock = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuJob_Delivery = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuJob_DeliveryOrder = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuJob_GROrder = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuJob_TruckLoad = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuJob_TransportManifest_Doc = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuJob_DeliveryConfirm = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuJob_ItemTransfer = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuJob_ItemStatusTransfer = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuJob_ItemCodeTransfer = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuJob_QCProcess = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuJob_QCOrder = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuJob_QCCertificate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuJob_Service = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuJob_Service_RePackage = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuJob_Import = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuJob_Import_Order = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuJob_Import_Withdraw = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuJob_Import_XML = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuJob_Recal = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDayEnd_Recalculate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDayEnd_NewRecal = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuJob_SyncData = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuWMS = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuWMS_VRWareHouse = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuWMS_CheckStock = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuWMS_Reserve = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuWMS_Borrow = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuWMS_BorrowDoc = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuWMS_BorrowReturnDoc = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuWMS_ManagePallet = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuWMS_ManagePallet_PalletTranfer = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuWMS_ManagePallet_PalletTransaction = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuWMS_BarcodePC = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuWMS_SpaceUtilization = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInventory = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInventory_StockCard = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInventory_StockOnHand = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInventory_Basic_StockOnHand = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInventory_StockByLocation = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInventory_StockByReceivedOrder = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInventory_StockAge = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInventory_StockAgeCheck = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInventory_GraphStockAgeAnalysis = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuInventory_ExpiredWarning = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInventory_StockBlockingControl = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInventory_Tracking = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAccount = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAccount_Invoice = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAccount_PaymentHistory = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAccount_ServiceRate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAccount_ServiceRecord = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOrdering = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOrdering_SalesOrder = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOrdering_PurchaseOrder = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOrdering_Costing = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRegister = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRegister_Products = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRegister_SKU = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRegister_Asset = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRegister_Customer = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCustomer_Shipping = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCustomer_Shipping_Location = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRegister_Supplier = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRegister_StaffProfile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRegister_VehicleProfile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRegister_Sync_Data = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBasicData = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBasicData_DocType = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBasicData_CustomerType = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBasicData_SupplierType = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBasicData_Department = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBasicData_Title = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBasicData_Product = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBasicData_Product_ProductType = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBasicData_Product_Pallet = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBasicData_Product_ItemStatus = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBasicData_Product_ItemDefinition = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuBasicData_Product_Package = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBasicData_Product_Size = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBasicData_Product_Brand = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBasicData_Product_Model = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBasicData_Product_Color = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBasicData_Location = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBasicData_Location_WareHouse = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBasicData_Location_Room = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBasicData_Location_Zone = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBasicData_Location_LocationType = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBasicData_Location_Location = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuBasicData_Location_Country = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBasicData_Location_Province = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBasicData_Location_District = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuBasicData_Location_Port = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBasicData_Location_Terminal = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBasicData_Location_Pallet = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBasicData_Account = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBasicData_Account_BillingType = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBasicData_Account_Currency = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBasicData_Transport = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBasicData_Transport_Carrier = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBasicData_Transport_Container = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBasicData_Transport_VehicleType = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBasicData_Destributioncenter = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBasicData_Route = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBasicData_Plant = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBasicData_ProductLine = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_PO = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_PO_SummaryPO = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_PO_SummaryRemain = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_SO = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_SO_SummarySO = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_SO_PendingSO = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuReports_Order = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Order_SummaryOrderByCustomer = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Order_SummaryOrderByProduct = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Order_SummaryOrderBySupplier = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Order_SummaryPutAway = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Order_SummaryOrderGroupBySKU = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Withdraw = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Withdraw_SummaryPicking = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Withdraw_SummaryWithdrawByCustomer = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Withdraw_SummaryWithdrawByProduct = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Withdraw_SummaryWithdrawGroupBySKU = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Withdraw_SummaryWithdrawByInvoice = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Withdraw_SummaryDelivery = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Location = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Location_SummaryMovement = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Location_SummaryTransfer = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Location_SummaryTransfer_Status = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Location_SummaryTransfer_Sku = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Location_SummaryStockTake = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Location_SummaryAdjust = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuReports_Location_SummaryWarehouse = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Location_SummaryByZone = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Stock = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Stock_StockOnHand = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Stock_SummaryDailyBalance = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Stock_SafetyStock = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Stock_Overstock = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Stock_BorrowPending = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuReports_Stock_Transaction = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Stock_StockCard = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuReports_Stock_ValueStockOnHand = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Stock_ValueExpiredItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Stock_Value3 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Stock_Value4 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Stock_Value5 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Stock_ABCAnalysis = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_InventoryQtyItemStatus = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Serial = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Serial1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Serial2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Serial3 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Serial4 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Serial5 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuReports_StockAge = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_StockAge_AgingAnalysis = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_StockAge_NoTransaction = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_StockAge_ExpiredItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Stat = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Stat_InOut = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuReports_Stat_LocationInUseByCustomer = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Stat_LocationInUseByProduct = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Stat_LocationInUseByWareHouse = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Stat_LocationInUseByZone = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Master = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Audit = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuReports_3PL = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_3PL_SummaryStorageFee = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_3PL_SummaryHandlingFee = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_3PL_SummaryStuff = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_3PL_PriceSummary = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_3PL_SummaryPackingFee = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_3PL_SummaryServiceFee = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuReports_3PL_SummaryInvoice = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_3PL_SummaryPayment = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_3PL_SummaryAR = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAccount_ServiceReport = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAccount_ServiceReport1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAccount_ServiceReport2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAccount_ServiceReportSummary = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Activity = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Activity_Packing = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Activity_Bom = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_FZ_Airport = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_FZ_Airport1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_FZ_Airport2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_FZ_Airport3 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_FZ_Airport4 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_FZ_Airport5 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_FZ_Generic = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_FZ_Generic1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_FZ_Generic2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_FZ_Generic3 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_FZ_Generic4 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_FZ_Generic5 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Bonded = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Recive_Bond = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Bonded2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuReports_Bonded3 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Bonded4 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Bonded5 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Bonded6 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuReports_Bonded7 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Bonded8 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuReports_Special_PerSite = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Special_PerSite1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Special_PerSite2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Special_PerSite3 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Special_PerSite4 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Special_PerSite5 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Special_PerSite6 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Special_PerSite7 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Special_PerSite8 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Special_PerSite9 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_Special_PerSite10 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReports_ManagementReport = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSetting = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSetting_Language = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSetting_Language_Thai = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSetting_Language_Eng = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSetting_UserManagement = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSetting_User = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSetting_UserGroup = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSetting_Permission = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSetting_GeneralSetup = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSetting_GeneralSetup1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSetting_GeneralSetup2 = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_ShortcutMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmi_Username = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripContainer_main = New System.Windows.Forms.ToolStripContainer
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.PanelExit = New System.Windows.Forms.Panel
        Me.btnLogOff = New System.Windows.Forms.Button
        Me.lblLogOff = New System.Windows.Forms.Label
        Me.PanelTransfer = New System.Windows.Forms.Panel
        Me.btnTransferOrder = New System.Windows.Forms.Button
        Me.lblTransferOrder = New System.Windows.Forms.Label
        Me.PanelDashBoard = New System.Windows.Forms.Panel
        Me.lblStockCount = New System.Windows.Forms.Label
        Me.btnStockCount = New System.Windows.Forms.Button
        Me.PanelReceive = New System.Windows.Forms.Panel
        Me.btnReceivingOrder = New System.Windows.Forms.Button
        Me.lblReceivingOrder = New System.Windows.Forms.Label
        Me.PanelExpose = New System.Windows.Forms.Panel
        Me.lblPickingOrder = New System.Windows.Forms.Label
        Me.btnPickingOrder = New System.Windows.Forms.Button
        Me.PanelStock = New System.Windows.Forms.Panel
        Me.lblInventory = New System.Windows.Forms.Label
        Me.btnInventory = New System.Windows.Forms.Button
        Me.PanelStore = New System.Windows.Forms.Panel
        Me.lblLocationLayout = New System.Windows.Forms.Label
        Me.btnLocationLayout = New System.Windows.Forms.Button
        Me.lbUser_Rbar = New System.Windows.Forms.Label
        Me.lblCurrentUser = New System.Windows.Forms.Label
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStripContainer_main.ContentPanel.SuspendLayout()
        Me.ToolStripContainer_main.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.PanelExit.SuspendLayout()
        Me.PanelTransfer.SuspendLayout()
        Me.PanelDashBoard.SuspendLayout()
        Me.PanelReceive.SuspendLayout()
        Me.PanelExpose.SuspendLayout()
        Me.PanelStock.SuspendLayout()
        Me.PanelStore.SuspendLayout()
        Me.SuspendLayout()
        '
        'miJob
        '
        Me.miJob.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miImportItem, Me.miDrawItem})
        Me.miJob.Name = "miJob"
        Me.miJob.Size = New System.Drawing.Size(76, 20)
        Me.miJob.Text = "งานประจำวัน"
        '
        'miImportItem
        '
        Me.miImportItem.Name = "miImportItem"
        Me.miImportItem.Size = New System.Drawing.Size(138, 22)
        Me.miImportItem.Text = "รับสินค้าเข้า"
        '
        'miDrawItem
        '
        Me.miDrawItem.Name = "miDrawItem"
        Me.miDrawItem.Size = New System.Drawing.Size(138, 22)
        Me.miDrawItem.Text = "เบิกสินค้าออก"
        '
        'miWarehouse
        '
        Me.miWarehouse.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miShowWMS})
        Me.miWarehouse.Name = "miWarehouse"
        Me.miWarehouse.Size = New System.Drawing.Size(64, 20)
        Me.miWarehouse.Text = "คลังสินค้า"
        '
        'miShowWMS
        '
        Me.miShowWMS.Name = "miShowWMS"
        Me.miShowWMS.Size = New System.Drawing.Size(125, 22)
        Me.miShowWMS.Text = "ดูคลังสินค้า"
        '
        'miSell
        '
        Me.miSell.Name = "miSell"
        Me.miSell.Size = New System.Drawing.Size(81, 20)
        Me.miSell.Text = "การขาย\บัญชี"
        '
        'miRegister
        '
        Me.miRegister.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miAllProducts, Me.miCustomer, Me.miReciver})
        Me.miRegister.Name = "miRegister"
        Me.miRegister.Size = New System.Drawing.Size(56, 20)
        Me.miRegister.Text = "ทะเบียน"
        '
        'miAllProducts
        '
        Me.miAllProducts.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miProducts, Me.miExclusiveProducts})
        Me.miAllProducts.Name = "miAllProducts"
        Me.miAllProducts.Size = New System.Drawing.Size(120, 22)
        Me.miAllProducts.Text = "สินค้า"
        '
        'miProducts
        '
        Me.miProducts.AutoSize = False
        Me.miProducts.Name = "miProducts"
        Me.miProducts.Size = New System.Drawing.Size(164, 22)
        Me.miProducts.Text = "สินค้า"
        '
        'miExclusiveProducts
        '
        Me.miExclusiveProducts.Name = "miExclusiveProducts"
        Me.miExclusiveProducts.Size = New System.Drawing.Size(166, 22)
        Me.miExclusiveProducts.Text = "ลักษณะเฉพาะสินค้า"
        '
        'miCustomer
        '
        Me.miCustomer.Name = "miCustomer"
        Me.miCustomer.Size = New System.Drawing.Size(120, 22)
        Me.miCustomer.Text = "ลูกค้า"
        '
        'miReciver
        '
        Me.miReciver.Name = "miReciver"
        Me.miReciver.Size = New System.Drawing.Size(120, 22)
        Me.miReciver.Text = "ผู้รับสินค้า"
        '
        'miMainData
        '
        Me.miMainData.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miTypeProduce, Me.miPackage, Me.miTypePackage, Me.miSize, Me.miWeight, Me.miTypeName, Me.miCity})
        Me.miMainData.Name = "miMainData"
        Me.miMainData.Size = New System.Drawing.Size(79, 20)
        Me.miMainData.Text = "ข้อมูลพื้นฐาน"
        '
        'miTypeProduce
        '
        Me.miTypeProduce.Name = "miTypeProduce"
        Me.miTypeProduce.Size = New System.Drawing.Size(158, 22)
        Me.miTypeProduce.Text = "ประเภทสินค้า"
        '
        'miPackage
        '
        Me.miPackage.Name = "miPackage"
        Me.miPackage.Size = New System.Drawing.Size(158, 22)
        Me.miPackage.Text = "บรรจุภัณฑ์"
        '
        'miTypePackage
        '
        Me.miTypePackage.Name = "miTypePackage"
        Me.miTypePackage.Size = New System.Drawing.Size(158, 22)
        Me.miTypePackage.Text = "ลักษณะบรรจุภัณฑ์"
        '
        'miSize
        '
        Me.miSize.Name = "miSize"
        Me.miSize.Size = New System.Drawing.Size(158, 22)
        Me.miSize.Text = "ขนาด"
        '
        'miWeight
        '
        Me.miWeight.Name = "miWeight"
        Me.miWeight.Size = New System.Drawing.Size(158, 22)
        Me.miWeight.Text = "น้ำหนัก"
        '
        'miTypeName
        '
        Me.miTypeName.Name = "miTypeName"
        Me.miTypeName.Size = New System.Drawing.Size(158, 22)
        Me.miTypeName.Text = "คำนำหน้าชื่อ"
        '
        'miCity
        '
        Me.miCity.Name = "miCity"
        Me.miCity.Size = New System.Drawing.Size(158, 22)
        Me.miCity.Text = "อำเภอ"
        '
        'miReport
        '
        Me.miReport.Name = "miReport"
        Me.miReport.Size = New System.Drawing.Size(52, 20)
        Me.miReport.Text = "รายงาน"
        '
        'miSetting
        '
        Me.miSetting.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MI_Language})
        Me.miSetting.Name = "miSetting"
        Me.miSetting.Size = New System.Drawing.Size(57, 20)
        Me.miSetting.Text = "ค่าติดตั้ง"
        '
        'MI_Language
        '
        Me.MI_Language.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MI_lgThai, Me.MI_lgEng})
        Me.MI_Language.Name = "MI_Language"
        Me.MI_Language.Size = New System.Drawing.Size(126, 22)
        Me.MI_Language.Text = "Language"
        '
        'MI_lgThai
        '
        Me.MI_lgThai.Name = "MI_lgThai"
        Me.MI_lgThai.Size = New System.Drawing.Size(112, 22)
        Me.MI_lgThai.Text = "Thai"
        '
        'MI_lgEng
        '
        Me.MI_lgEng.Name = "MI_lgEng"
        Me.MI_lgEng.Size = New System.Drawing.Size(112, 22)
        Me.MI_lgEng.Text = "English"
        '
        'ออกจากโปรแกรมToolStripMenuItem
        '
        Me.ออกจากโปรแกรมToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miExitProgram})
        Me.ออกจากโปรแกรมToolStripMenuItem.Name = "ออกจากโปรแกรมToolStripMenuItem"
        Me.ออกจากโปรแกรมToolStripMenuItem.Size = New System.Drawing.Size(101, 20)
        Me.ออกจากโปรแกรมToolStripMenuItem.Text = "ออกจากโปรแกรม"
        '
        'miExitProgram
        '
        Me.miExitProgram.Name = "miExitProgram"
        Me.miExitProgram.Size = New System.Drawing.Size(135, 22)
        Me.miExitProgram.Text = "จบการทำงาน"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuJob, Me.mnuWMS, Me.mnuInventory, Me.mnuAccount, Me.mnuOrdering, Me.mnuRegister, Me.mnuBasicData, Me.mnuReports, Me.mnuSetting, Me.tsmi_ShortcutMenu, Me.tsmi_Username})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1018, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuJob
        '
        Me.mnuJob.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuJob_Order, Me.mnuJob_OrderReturn, Me.mnuJob_OrderStock, Me.mnuJob_ASN, Me.mnuJob_Withdraw, Me.mnuJob_WithdrawStock, Me.mnuJob_Delivery, Me.mnuJob_ItemTransfer, Me.mnuJob_QCProcess, Me.mnuJob_Service, Me.ToolStripSeparator14, Me.mnuJob_Import, Me.mnuJob_Recal, Me.mnuJob_SyncData})
        Me.mnuJob.Name = "mnuJob"
        Me.mnuJob.Size = New System.Drawing.Size(80, 20)
        Me.mnuJob.Text = "งานประจำวัน"
        '
        'mnuJob_Order
        '
        Me.mnuJob_Order.Name = "mnuJob_Order"
        Me.mnuJob_Order.Size = New System.Drawing.Size(201, 22)
        Me.mnuJob_Order.Text = "รับสินค้าเข้า"
        '
        'mnuJob_OrderReturn
        '
        Me.mnuJob_OrderReturn.Name = "mnuJob_OrderReturn"
        Me.mnuJob_OrderReturn.Size = New System.Drawing.Size(201, 22)
        Me.mnuJob_OrderReturn.Text = "รับคืนสินค้า"
        '
        'mnuJob_OrderStock
        '
        Me.mnuJob_OrderStock.Name = "mnuJob_OrderStock"
        Me.mnuJob_OrderStock.Size = New System.Drawing.Size(201, 22)
        Me.mnuJob_OrderStock.Text = "รับปรับ Stock ส่วนต่าง"
        '
        'mnuJob_ASN
        '
        Me.mnuJob_ASN.Name = "mnuJob_ASN"
        Me.mnuJob_ASN.Size = New System.Drawing.Size(201, 22)
        Me.mnuJob_ASN.Text = "แจ้งรับสินค้าล่วงหน้า"
        '
        'mnuJob_Withdraw
        '
        Me.mnuJob_Withdraw.Name = "mnuJob_Withdraw"
        Me.mnuJob_Withdraw.Size = New System.Drawing.Size(201, 22)
        Me.mnuJob_Withdraw.Text = "เบิกสินค้าออก"
        '
        'mnuJob_WithdrawStock
        '
        Me.mnuJob_WithdrawStock.Name = "mnuJob_WithdrawStock"
        Me.mnuJob_WithdrawStock.Size = New System.Drawing.Size(201, 22)
        Me.mnuJob_WithdrawStock.Text = "เบิกปรับ Stock ส่วนต่าง"
        '
        'mnuJob_Delivery
        '
        Me.mnuJob_Delivery.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuJob_DeliveryOrder, Me.mnuJob_GROrder, Me.mnuJob_TruckLoad, Me.mnuJob_TransportManifest_Doc, Me.mnuJob_DeliveryConfirm})
        Me.mnuJob_Delivery.Name = "mnuJob_Delivery"
        Me.mnuJob_Delivery.Size = New System.Drawing.Size(201, 22)
        Me.mnuJob_Delivery.Text = "ส่งสินค้า"
        '
        'mnuJob_DeliveryOrder
        '
        Me.mnuJob_DeliveryOrder.Name = "mnuJob_DeliveryOrder"
        Me.mnuJob_DeliveryOrder.Size = New System.Drawing.Size(160, 22)
        Me.mnuJob_DeliveryOrder.Text = "ใบส่งสินค้า"
        '
        'mnuJob_GROrder
        '
        Me.mnuJob_GROrder.Name = "mnuJob_GROrder"
        Me.mnuJob_GROrder.Size = New System.Drawing.Size(160, 22)
        Me.mnuJob_GROrder.Text = "ใบรับคืนสินค้า"
        '
        'mnuJob_TruckLoad
        '
        Me.mnuJob_TruckLoad.Name = "mnuJob_TruckLoad"
        Me.mnuJob_TruckLoad.Size = New System.Drawing.Size(160, 22)
        Me.mnuJob_TruckLoad.Text = "จัดสินค้าขึ้นรถ"
        '
        'mnuJob_TransportManifest_Doc
        '
        Me.mnuJob_TransportManifest_Doc.Name = "mnuJob_TransportManifest_Doc"
        Me.mnuJob_TransportManifest_Doc.Size = New System.Drawing.Size(160, 22)
        Me.mnuJob_TransportManifest_Doc.Text = "ใบคุมรถ"
        '
        'mnuJob_DeliveryConfirm
        '
        Me.mnuJob_DeliveryConfirm.Name = "mnuJob_DeliveryConfirm"
        Me.mnuJob_DeliveryConfirm.Size = New System.Drawing.Size(160, 22)
        Me.mnuJob_DeliveryConfirm.Text = "บันทึกการรับสินค้า"
        '
        'mnuJob_ItemTransfer
        '
        Me.mnuJob_ItemTransfer.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuJob_ItemStatusTransfer, Me.mnuJob_ItemCodeTransfer})
        Me.mnuJob_ItemTransfer.Name = "mnuJob_ItemTransfer"
        Me.mnuJob_ItemTransfer.Size = New System.Drawing.Size(201, 22)
        Me.mnuJob_ItemTransfer.Text = "ย้าย/โอนสินค้า "
        '
        'mnuJob_ItemStatusTransfer
        '
        Me.mnuJob_ItemStatusTransfer.Name = "mnuJob_ItemStatusTransfer"
        Me.mnuJob_ItemStatusTransfer.Size = New System.Drawing.Size(202, 22)
        Me.mnuJob_ItemStatusTransfer.Text = "ย้ายตำแหน่งและโอนสถานะ"
        '
        'mnuJob_ItemCodeTransfer
        '
        Me.mnuJob_ItemCodeTransfer.Name = "mnuJob_ItemCodeTransfer"
        Me.mnuJob_ItemCodeTransfer.Size = New System.Drawing.Size(202, 22)
        Me.mnuJob_ItemCodeTransfer.Text = "โอนรหัสสินค้า"
        '
        'mnuJob_QCProcess
        '
        Me.mnuJob_QCProcess.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuJob_QCOrder, Me.mnuJob_QCCertificate})
        Me.mnuJob_QCProcess.Name = "mnuJob_QCProcess"
        Me.mnuJob_QCProcess.Size = New System.Drawing.Size(201, 22)
        Me.mnuJob_QCProcess.Text = "ตรวจสอบคุณภาพ"
        '
        'mnuJob_QCOrder
        '
        Me.mnuJob_QCOrder.Name = "mnuJob_QCOrder"
        Me.mnuJob_QCOrder.Size = New System.Drawing.Size(183, 22)
        Me.mnuJob_QCOrder.Text = "ใบส่งตรวจสินค้า"
        '
        'mnuJob_QCCertificate
        '
        Me.mnuJob_QCCertificate.Name = "mnuJob_QCCertificate"
        Me.mnuJob_QCCertificate.Size = New System.Drawing.Size(183, 22)
        Me.mnuJob_QCCertificate.Text = "จัดการเอกสารใบรับรอง"
        '
        'mnuJob_Service
        '
        Me.mnuJob_Service.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuJob_Service_RePackage})
        Me.mnuJob_Service.Name = "mnuJob_Service"
        Me.mnuJob_Service.Size = New System.Drawing.Size(201, 22)
        Me.mnuJob_Service.Text = "บริการเสริม"
        '
        'mnuJob_Service_RePackage
        '
        Me.mnuJob_Service_RePackage.Name = "mnuJob_Service_RePackage"
        Me.mnuJob_Service_RePackage.Size = New System.Drawing.Size(151, 22)
        Me.mnuJob_Service_RePackage.Text = "ใบประกอบสินค้า"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(198, 6)
        '
        'mnuJob_Import
        '
        Me.mnuJob_Import.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuJob_Import_Order, Me.mnuJob_Import_Withdraw, Me.mnuJob_Import_XML})
        Me.mnuJob_Import.Name = "mnuJob_Import"
        Me.mnuJob_Import.Size = New System.Drawing.Size(201, 22)
        Me.mnuJob_Import.Text = "นำเข้าข้อมูล"
        '
        'mnuJob_Import_Order
        '
        Me.mnuJob_Import_Order.Name = "mnuJob_Import_Order"
        Me.mnuJob_Import_Order.Size = New System.Drawing.Size(138, 22)
        Me.mnuJob_Import_Order.Text = "รับสินค้าเข้า"
        '
        'mnuJob_Import_Withdraw
        '
        Me.mnuJob_Import_Withdraw.Name = "mnuJob_Import_Withdraw"
        Me.mnuJob_Import_Withdraw.Size = New System.Drawing.Size(138, 22)
        Me.mnuJob_Import_Withdraw.Text = "เบิกสินค้าออก"
        '
        'mnuJob_Import_XML
        '
        Me.mnuJob_Import_XML.Name = "mnuJob_Import_XML"
        Me.mnuJob_Import_XML.Size = New System.Drawing.Size(138, 22)
        Me.mnuJob_Import_XML.Text = "ImportXML"
        '
        'mnuJob_Recal
        '
        Me.mnuJob_Recal.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDayEnd_Recalculate, Me.mnuDayEnd_NewRecal})
        Me.mnuJob_Recal.Name = "mnuJob_Recal"
        Me.mnuJob_Recal.Size = New System.Drawing.Size(201, 22)
        Me.mnuJob_Recal.Text = "ปิดยอดและคำนวณย้อนหลัง"
        '
        'mnuDayEnd_Recalculate
        '
        Me.mnuDayEnd_Recalculate.Name = "mnuDayEnd_Recalculate"
        Me.mnuDayEnd_Recalculate.Size = New System.Drawing.Size(233, 22)
        Me.mnuDayEnd_Recalculate.Text = "ปิดยอดรายวันและคำนวณย้อนหลัง"
        '
        'mnuDayEnd_NewRecal
        '
        Me.mnuDayEnd_NewRecal.Name = "mnuDayEnd_NewRecal"
        Me.mnuDayEnd_NewRecal.Size = New System.Drawing.Size(233, 22)
        Me.mnuDayEnd_NewRecal.Text = "ตั้งค่าตั้งต้นคำนวณย้อนหลังใหม่"
        '
        'mnuJob_SyncData
        '
        Me.mnuJob_SyncData.Name = "mnuJob_SyncData"
        Me.mnuJob_SyncData.Size = New System.Drawing.Size(201, 22)
        Me.mnuJob_SyncData.Text = "รับ / ส่งข้อมูล"
        '
        'mnuWMS
        '
        Me.mnuWMS.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuWMS_VRWareHouse, Me.mnuWMS_CheckStock, Me.mnuWMS_Reserve, Me.mnuWMS_Borrow, Me.mnuWMS_ManagePallet, Me.mnuWMS_BarcodePC, Me.mnuWMS_SpaceUtilization})
        Me.mnuWMS.Name = "mnuWMS"
        Me.mnuWMS.Size = New System.Drawing.Size(81, 20)
        Me.mnuWMS.Text = "งานคลังสินค้า"
        '
        'mnuWMS_VRWareHouse
        '
        Me.mnuWMS_VRWareHouse.Name = "mnuWMS_VRWareHouse"
        Me.mnuWMS_VRWareHouse.Size = New System.Drawing.Size(205, 22)
        Me.mnuWMS_VRWareHouse.Text = "ดูแผนผังคลังเสมือน"
        '
        'mnuWMS_CheckStock
        '
        Me.mnuWMS_CheckStock.Name = "mnuWMS_CheckStock"
        Me.mnuWMS_CheckStock.Size = New System.Drawing.Size(205, 22)
        Me.mnuWMS_CheckStock.Text = "ตรวจนับสินค้า "
        '
        'mnuWMS_Reserve
        '
        Me.mnuWMS_Reserve.Name = "mnuWMS_Reserve"
        Me.mnuWMS_Reserve.Size = New System.Drawing.Size(205, 22)
        Me.mnuWMS_Reserve.Text = "จองสินค้า"
        '
        'mnuWMS_Borrow
        '
        Me.mnuWMS_Borrow.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuWMS_BorrowDoc, Me.mnuWMS_BorrowReturnDoc})
        Me.mnuWMS_Borrow.Name = "mnuWMS_Borrow"
        Me.mnuWMS_Borrow.Size = New System.Drawing.Size(205, 22)
        Me.mnuWMS_Borrow.Text = "ยืม-คืนสินค้า"
        '
        'mnuWMS_BorrowDoc
        '
        Me.mnuWMS_BorrowDoc.Name = "mnuWMS_BorrowDoc"
        Me.mnuWMS_BorrowDoc.Size = New System.Drawing.Size(127, 22)
        Me.mnuWMS_BorrowDoc.Text = "ใบยืมสินค้า"
        '
        'mnuWMS_BorrowReturnDoc
        '
        Me.mnuWMS_BorrowReturnDoc.Name = "mnuWMS_BorrowReturnDoc"
        Me.mnuWMS_BorrowReturnDoc.Size = New System.Drawing.Size(127, 22)
        Me.mnuWMS_BorrowReturnDoc.Text = "คืนสินค้า"
        '
        'mnuWMS_ManagePallet
        '
        Me.mnuWMS_ManagePallet.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuWMS_ManagePallet_PalletTranfer, Me.mnuWMS_ManagePallet_PalletTransaction})
        Me.mnuWMS_ManagePallet.Name = "mnuWMS_ManagePallet"
        Me.mnuWMS_ManagePallet.Size = New System.Drawing.Size(205, 22)
        Me.mnuWMS_ManagePallet.Text = "จัดการพาเลท"
        Me.mnuWMS_ManagePallet.Visible = False
        '
        'mnuWMS_ManagePallet_PalletTranfer
        '
        Me.mnuWMS_ManagePallet_PalletTranfer.Name = "mnuWMS_ManagePallet_PalletTranfer"
        Me.mnuWMS_ManagePallet_PalletTranfer.Size = New System.Drawing.Size(199, 22)
        Me.mnuWMS_ManagePallet_PalletTranfer.Text = "โอนพาเลท"
        '
        'mnuWMS_ManagePallet_PalletTransaction
        '
        Me.mnuWMS_ManagePallet_PalletTransaction.Name = "mnuWMS_ManagePallet_PalletTransaction"
        Me.mnuWMS_ManagePallet_PalletTransaction.Size = New System.Drawing.Size(199, 22)
        Me.mnuWMS_ManagePallet_PalletTransaction.Text = "ดูการเคลื่อนไหวของพาเลท"
        '
        'mnuWMS_BarcodePC
        '
        Me.mnuWMS_BarcodePC.Name = "mnuWMS_BarcodePC"
        Me.mnuWMS_BarcodePC.Size = New System.Drawing.Size(205, 22)
        Me.mnuWMS_BarcodePC.Text = "พิมพ์บาร์โค๊ดสินค้า"
        '
        'mnuWMS_SpaceUtilization
        '
        Me.mnuWMS_SpaceUtilization.Name = "mnuWMS_SpaceUtilization"
        Me.mnuWMS_SpaceUtilization.Size = New System.Drawing.Size(205, 22)
        Me.mnuWMS_SpaceUtilization.Text = "การวิเคราะห์การใช้งานพื้นที่"
        '
        'mnuInventory
        '
        Me.mnuInventory.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuInventory_StockCard, Me.mnuInventory_StockOnHand, Me.mnuInventory_StockAge, Me.mnuInventory_StockBlockingControl, Me.mnuInventory_Tracking})
        Me.mnuInventory.Name = "mnuInventory"
        Me.mnuInventory.Size = New System.Drawing.Size(75, 20)
        Me.mnuInventory.Text = "สินค้าคงคลัง"
        '
        'mnuInventory_StockCard
        '
        Me.mnuInventory_StockCard.Name = "mnuInventory_StockCard"
        Me.mnuInventory_StockCard.Size = New System.Drawing.Size(191, 22)
        Me.mnuInventory_StockCard.Text = "ดูประวัติความเคลื่อนไหว "
        '
        'mnuInventory_StockOnHand
        '
        Me.mnuInventory_StockOnHand.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuInventory_Basic_StockOnHand, Me.mnuInventory_StockByLocation, Me.mnuInventory_StockByReceivedOrder})
        Me.mnuInventory_StockOnHand.Name = "mnuInventory_StockOnHand"
        Me.mnuInventory_StockOnHand.Size = New System.Drawing.Size(191, 22)
        Me.mnuInventory_StockOnHand.Text = "สรุปยอดสินค้าคงคลัง"
        '
        'mnuInventory_Basic_StockOnHand
        '
        Me.mnuInventory_Basic_StockOnHand.Name = "mnuInventory_Basic_StockOnHand"
        Me.mnuInventory_Basic_StockOnHand.Size = New System.Drawing.Size(279, 22)
        Me.mnuInventory_Basic_StockOnHand.Text = "รายการสินค้าคงคลังแบบสรุป"
        '
        'mnuInventory_StockByLocation
        '
        Me.mnuInventory_StockByLocation.Name = "mnuInventory_StockByLocation"
        Me.mnuInventory_StockByLocation.Size = New System.Drawing.Size(279, 22)
        Me.mnuInventory_StockByLocation.Text = "รายการสินค้าคงคลังแยกตามตำแหน่งจัดเก็บ"
        '
        'mnuInventory_StockByReceivedOrder
        '
        Me.mnuInventory_StockByReceivedOrder.Name = "mnuInventory_StockByReceivedOrder"
        Me.mnuInventory_StockByReceivedOrder.Size = New System.Drawing.Size(279, 22)
        Me.mnuInventory_StockByReceivedOrder.Text = "ตรวจสอบยอดตามใบรับสินค้า"
        '
        'mnuInventory_StockAge
        '
        Me.mnuInventory_StockAge.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuInventory_StockAgeCheck, Me.mnuInventory_GraphStockAgeAnalysis, Me.ToolStripSeparator15, Me.mnuInventory_ExpiredWarning})
        Me.mnuInventory_StockAge.Name = "mnuInventory_StockAge"
        Me.mnuInventory_StockAge.Size = New System.Drawing.Size(191, 22)
        Me.mnuInventory_StockAge.Text = "จัดการอายุสินค้า"
        '
        'mnuInventory_StockAgeCheck
        '
        Me.mnuInventory_StockAgeCheck.Name = "mnuInventory_StockAgeCheck"
        Me.mnuInventory_StockAgeCheck.Size = New System.Drawing.Size(215, 22)
        Me.mnuInventory_StockAgeCheck.Text = "ตรวจสอบอายุสินค้า"
        '
        'mnuInventory_GraphStockAgeAnalysis
        '
        Me.mnuInventory_GraphStockAgeAnalysis.Name = "mnuInventory_GraphStockAgeAnalysis"
        Me.mnuInventory_GraphStockAgeAnalysis.Size = New System.Drawing.Size(215, 22)
        Me.mnuInventory_GraphStockAgeAnalysis.Text = "กราฟวิเคราะห์อายุสินค้าคงคลัง"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(212, 6)
        '
        'mnuInventory_ExpiredWarning
        '
        Me.mnuInventory_ExpiredWarning.Name = "mnuInventory_ExpiredWarning"
        Me.mnuInventory_ExpiredWarning.Size = New System.Drawing.Size(215, 22)
        Me.mnuInventory_ExpiredWarning.Text = "เตือนสินค้าหมดอายุ"
        '
        'mnuInventory_StockBlockingControl
        '
        Me.mnuInventory_StockBlockingControl.Name = "mnuInventory_StockBlockingControl"
        Me.mnuInventory_StockBlockingControl.Size = New System.Drawing.Size(191, 22)
        Me.mnuInventory_StockBlockingControl.Text = "จัดการสินค้าห้ามเบิก"
        '
        'mnuInventory_Tracking
        '
        Me.mnuInventory_Tracking.Name = "mnuInventory_Tracking"
        Me.mnuInventory_Tracking.Size = New System.Drawing.Size(191, 22)
        Me.mnuInventory_Tracking.Text = "ติดตามสินค้าย้อนหลัง"
        '
        'mnuAccount
        '
        Me.mnuAccount.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAccount_Invoice, Me.mnuAccount_PaymentHistory, Me.mnuAccount_ServiceRate, Me.mnuAccount_ServiceRecord})
        Me.mnuAccount.Name = "mnuAccount"
        Me.mnuAccount.Size = New System.Drawing.Size(87, 20)
        Me.mnuAccount.Text = "บัญชี /การเงิน "
        '
        'mnuAccount_Invoice
        '
        Me.mnuAccount_Invoice.Name = "mnuAccount_Invoice"
        Me.mnuAccount_Invoice.Size = New System.Drawing.Size(167, 22)
        Me.mnuAccount_Invoice.Text = "ใบแจ้งหนี้ /วางบิล "
        '
        'mnuAccount_PaymentHistory
        '
        Me.mnuAccount_PaymentHistory.Name = "mnuAccount_PaymentHistory"
        Me.mnuAccount_PaymentHistory.Size = New System.Drawing.Size(167, 22)
        Me.mnuAccount_PaymentHistory.Text = "ประวัติการชำระเงิน "
        '
        'mnuAccount_ServiceRate
        '
        Me.mnuAccount_ServiceRate.Name = "mnuAccount_ServiceRate"
        Me.mnuAccount_ServiceRate.Size = New System.Drawing.Size(167, 22)
        Me.mnuAccount_ServiceRate.Text = "อัตราค่าบริการ "
        '
        'mnuAccount_ServiceRecord
        '
        Me.mnuAccount_ServiceRecord.Name = "mnuAccount_ServiceRecord"
        Me.mnuAccount_ServiceRecord.Size = New System.Drawing.Size(167, 22)
        Me.mnuAccount_ServiceRecord.Text = "บันทึกค่าบริการ "
        Me.mnuAccount_ServiceRecord.Visible = False
        '
        'mnuOrdering
        '
        Me.mnuOrdering.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOrdering_SalesOrder, Me.mnuOrdering_PurchaseOrder, Me.mnuOrdering_Costing})
        Me.mnuOrdering.Name = "mnuOrdering"
        Me.mnuOrdering.Size = New System.Drawing.Size(81, 20)
        Me.mnuOrdering.Text = "งานซื้อ / ขาย "
        '
        'mnuOrdering_SalesOrder
        '
        Me.mnuOrdering_SalesOrder.Name = "mnuOrdering_SalesOrder"
        Me.mnuOrdering_SalesOrder.Size = New System.Drawing.Size(130, 22)
        Me.mnuOrdering_SalesOrder.Text = "ใบสั่งขาย "
        '
        'mnuOrdering_PurchaseOrder
        '
        Me.mnuOrdering_PurchaseOrder.Name = "mnuOrdering_PurchaseOrder"
        Me.mnuOrdering_PurchaseOrder.Size = New System.Drawing.Size(130, 22)
        Me.mnuOrdering_PurchaseOrder.Text = "ใบสั่งซื้อ "
        '
        'mnuOrdering_Costing
        '
        Me.mnuOrdering_Costing.Name = "mnuOrdering_Costing"
        Me.mnuOrdering_Costing.Size = New System.Drawing.Size(130, 22)
        Me.mnuOrdering_Costing.Text = "ต้นทุนสินค้า"
        '
        'mnuRegister
        '
        Me.mnuRegister.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRegister_Products, Me.mnuRegister_SKU, Me.mnuRegister_Asset, Me.mnuRegister_Customer, Me.mnuCustomer_Shipping, Me.mnuCustomer_Shipping_Location, Me.mnuRegister_Supplier, Me.mnuRegister_StaffProfile, Me.mnuRegister_VehicleProfile, Me.mnuRegister_Sync_Data})
        Me.mnuRegister.Name = "mnuRegister"
        Me.mnuRegister.Size = New System.Drawing.Size(58, 20)
        Me.mnuRegister.Text = "ทะเบียน"
        '
        'mnuRegister_Products
        '
        Me.mnuRegister_Products.Name = "mnuRegister_Products"
        Me.mnuRegister_Products.Size = New System.Drawing.Size(228, 22)
        Me.mnuRegister_Products.Text = "ทะเบียนกลุ่มสินค้า"
        '
        'mnuRegister_SKU
        '
        Me.mnuRegister_SKU.Name = "mnuRegister_SKU"
        Me.mnuRegister_SKU.Size = New System.Drawing.Size(228, 22)
        Me.mnuRegister_SKU.Text = "ทะเบียนรายละเอียดสินค้า (SKU) "
        '
        'mnuRegister_Asset
        '
        Me.mnuRegister_Asset.Name = "mnuRegister_Asset"
        Me.mnuRegister_Asset.Size = New System.Drawing.Size(228, 22)
        Me.mnuRegister_Asset.Text = "ทะเบียนสินค้ารายชิ้น (Serial)"
        '
        'mnuRegister_Customer
        '
        Me.mnuRegister_Customer.Name = "mnuRegister_Customer"
        Me.mnuRegister_Customer.Size = New System.Drawing.Size(228, 22)
        Me.mnuRegister_Customer.Text = "ทะเบียนลูกค้า/เจ้าของสินค้า"
        '
        'mnuCustomer_Shipping
        '
        Me.mnuCustomer_Shipping.Name = "mnuCustomer_Shipping"
        Me.mnuCustomer_Shipping.Size = New System.Drawing.Size(228, 22)
        Me.mnuCustomer_Shipping.Text = "ทะเบียนผู้รับสินค้า"
        '
        'mnuCustomer_Shipping_Location
        '
        Me.mnuCustomer_Shipping_Location.Name = "mnuCustomer_Shipping_Location"
        Me.mnuCustomer_Shipping_Location.Size = New System.Drawing.Size(228, 22)
        Me.mnuCustomer_Shipping_Location.Text = "ทะเบียนผู้รับสินค้า/ปลายทาง"
        '
        'mnuRegister_Supplier
        '
        Me.mnuRegister_Supplier.Name = "mnuRegister_Supplier"
        Me.mnuRegister_Supplier.Size = New System.Drawing.Size(228, 22)
        Me.mnuRegister_Supplier.Text = "ทะเบียนผู้ขาย"
        '
        'mnuRegister_StaffProfile
        '
        Me.mnuRegister_StaffProfile.Name = "mnuRegister_StaffProfile"
        Me.mnuRegister_StaffProfile.Size = New System.Drawing.Size(228, 22)
        Me.mnuRegister_StaffProfile.Text = "ทะเบียนพนักงาน"
        '
        'mnuRegister_VehicleProfile
        '
        Me.mnuRegister_VehicleProfile.Name = "mnuRegister_VehicleProfile"
        Me.mnuRegister_VehicleProfile.Size = New System.Drawing.Size(228, 22)
        Me.mnuRegister_VehicleProfile.Text = "ทะเบียนรถ"
        '
        'mnuRegister_Sync_Data
        '
        Me.mnuRegister_Sync_Data.Name = "mnuRegister_Sync_Data"
        Me.mnuRegister_Sync_Data.Size = New System.Drawing.Size(228, 22)
        Me.mnuRegister_Sync_Data.Text = "ทะเบียนรับ-ส่งข้อมูล"
        '
        'mnuBasicData
        '
        Me.mnuBasicData.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBasicData_DocType, Me.mnuBasicData_CustomerType, Me.mnuBasicData_SupplierType, Me.mnuBasicData_Department, Me.mnuBasicData_Title, Me.mnuBasicData_Product, Me.mnuBasicData_Location, Me.mnuBasicData_Account, Me.mnuBasicData_Transport, Me.mnuBasicData_Plant, Me.mnuBasicData_ProductLine})
        Me.mnuBasicData.Name = "mnuBasicData"
        Me.mnuBasicData.Size = New System.Drawing.Size(80, 20)
        Me.mnuBasicData.Text = "ข้อมูลพื้นฐาน"
        '
        'mnuBasicData_DocType
        '
        Me.mnuBasicData_DocType.Name = "mnuBasicData_DocType"
        Me.mnuBasicData_DocType.Size = New System.Drawing.Size(213, 22)
        Me.mnuBasicData_DocType.Text = "ข้อมูลประเภทเอกสาร"
        '
        'mnuBasicData_CustomerType
        '
        Me.mnuBasicData_CustomerType.Name = "mnuBasicData_CustomerType"
        Me.mnuBasicData_CustomerType.Size = New System.Drawing.Size(213, 22)
        Me.mnuBasicData_CustomerType.Text = "ข้อมูลประเภทลูกค้า"
        '
        'mnuBasicData_SupplierType
        '
        Me.mnuBasicData_SupplierType.Name = "mnuBasicData_SupplierType"
        Me.mnuBasicData_SupplierType.Size = New System.Drawing.Size(213, 22)
        Me.mnuBasicData_SupplierType.Text = "ข้อมูลประเภทผู้ขาย"
        '
        'mnuBasicData_Department
        '
        Me.mnuBasicData_Department.Name = "mnuBasicData_Department"
        Me.mnuBasicData_Department.Size = New System.Drawing.Size(213, 22)
        Me.mnuBasicData_Department.Text = "ข้อมูลแผนก"
        '
        'mnuBasicData_Title
        '
        Me.mnuBasicData_Title.Name = "mnuBasicData_Title"
        Me.mnuBasicData_Title.Size = New System.Drawing.Size(213, 22)
        Me.mnuBasicData_Title.Text = "ข้อมูลคำนำหน้าชื่อ"
        '
        'mnuBasicData_Product
        '
        Me.mnuBasicData_Product.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBasicData_Product_ProductType, Me.mnuBasicData_Product_Pallet, Me.mnuBasicData_Product_ItemStatus, Me.mnuBasicData_Product_ItemDefinition, Me.ToolStripSeparator11, Me.mnuBasicData_Product_Package, Me.mnuBasicData_Product_Size, Me.mnuBasicData_Product_Brand, Me.mnuBasicData_Product_Model, Me.mnuBasicData_Product_Color})
        Me.mnuBasicData_Product.Name = "mnuBasicData_Product"
        Me.mnuBasicData_Product.Size = New System.Drawing.Size(213, 22)
        Me.mnuBasicData_Product.Text = "ข้อมูลเกียวกับสินค้า"
        '
        'mnuBasicData_Product_ProductType
        '
        Me.mnuBasicData_Product_ProductType.Name = "mnuBasicData_Product_ProductType"
        Me.mnuBasicData_Product_ProductType.Size = New System.Drawing.Size(195, 22)
        Me.mnuBasicData_Product_ProductType.Text = "ข้อมูลประเภทสินค้า"
        '
        'mnuBasicData_Product_Pallet
        '
        Me.mnuBasicData_Product_Pallet.Name = "mnuBasicData_Product_Pallet"
        Me.mnuBasicData_Product_Pallet.Size = New System.Drawing.Size(195, 22)
        Me.mnuBasicData_Product_Pallet.Text = "ข้อมูลประเภทพาเลท"
        '
        'mnuBasicData_Product_ItemStatus
        '
        Me.mnuBasicData_Product_ItemStatus.Name = "mnuBasicData_Product_ItemStatus"
        Me.mnuBasicData_Product_ItemStatus.Size = New System.Drawing.Size(195, 22)
        Me.mnuBasicData_Product_ItemStatus.Text = "ข้อมูลสถานะสินค้า"
        '
        'mnuBasicData_Product_ItemDefinition
        '
        Me.mnuBasicData_Product_ItemDefinition.Name = "mnuBasicData_Product_ItemDefinition"
        Me.mnuBasicData_Product_ItemDefinition.Size = New System.Drawing.Size(195, 22)
        Me.mnuBasicData_Product_ItemDefinition.Text = "ข้อมูลคำอธิบายต่อรายการ"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(192, 6)
        '
        'mnuBasicData_Product_Package
        '
        Me.mnuBasicData_Product_Package.Name = "mnuBasicData_Product_Package"
        Me.mnuBasicData_Product_Package.Size = New System.Drawing.Size(195, 22)
        Me.mnuBasicData_Product_Package.Text = "ข้อมูลบรรจุภัณฑ์/หน่วยนับ"
        '
        'mnuBasicData_Product_Size
        '
        Me.mnuBasicData_Product_Size.Name = "mnuBasicData_Product_Size"
        Me.mnuBasicData_Product_Size.Size = New System.Drawing.Size(195, 22)
        Me.mnuBasicData_Product_Size.Text = "ข้อมูลขนาด"
        '
        'mnuBasicData_Product_Brand
        '
        Me.mnuBasicData_Product_Brand.Name = "mnuBasicData_Product_Brand"
        Me.mnuBasicData_Product_Brand.Size = New System.Drawing.Size(195, 22)
        Me.mnuBasicData_Product_Brand.Text = "ข้อมูลยี่ห้อ"
        '
        'mnuBasicData_Product_Model
        '
        Me.mnuBasicData_Product_Model.Name = "mnuBasicData_Product_Model"
        Me.mnuBasicData_Product_Model.Size = New System.Drawing.Size(195, 22)
        Me.mnuBasicData_Product_Model.Text = "ข้อมูลรุ่น/โมเดล"
        '
        'mnuBasicData_Product_Color
        '
        Me.mnuBasicData_Product_Color.Name = "mnuBasicData_Product_Color"
        Me.mnuBasicData_Product_Color.Size = New System.Drawing.Size(195, 22)
        Me.mnuBasicData_Product_Color.Text = "ข้อมูลสี"
        '
        'mnuBasicData_Location
        '
        Me.mnuBasicData_Location.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBasicData_Location_WareHouse, Me.mnuBasicData_Location_Room, Me.mnuBasicData_Location_Zone, Me.mnuBasicData_Location_LocationType, Me.mnuBasicData_Location_Location, Me.ToolStripSeparator12, Me.mnuBasicData_Location_Country, Me.mnuBasicData_Location_Province, Me.mnuBasicData_Location_District, Me.ToolStripSeparator13, Me.mnuBasicData_Location_Port, Me.mnuBasicData_Location_Terminal, Me.mnuBasicData_Location_Pallet})
        Me.mnuBasicData_Location.Name = "mnuBasicData_Location"
        Me.mnuBasicData_Location.Size = New System.Drawing.Size(213, 22)
        Me.mnuBasicData_Location.Text = "ข้อมูลเกียวกับสถานที่"
        '
        'mnuBasicData_Location_WareHouse
        '
        Me.mnuBasicData_Location_WareHouse.Name = "mnuBasicData_Location_WareHouse"
        Me.mnuBasicData_Location_WareHouse.Size = New System.Drawing.Size(209, 22)
        Me.mnuBasicData_Location_WareHouse.Text = "ข้อมูลคลัง"
        '
        'mnuBasicData_Location_Room
        '
        Me.mnuBasicData_Location_Room.Name = "mnuBasicData_Location_Room"
        Me.mnuBasicData_Location_Room.Size = New System.Drawing.Size(209, 22)
        Me.mnuBasicData_Location_Room.Text = "ข้อมูลห้อง"
        '
        'mnuBasicData_Location_Zone
        '
        Me.mnuBasicData_Location_Zone.Name = "mnuBasicData_Location_Zone"
        Me.mnuBasicData_Location_Zone.Size = New System.Drawing.Size(209, 22)
        Me.mnuBasicData_Location_Zone.Text = "ข้อมูลโซน"
        '
        'mnuBasicData_Location_LocationType
        '
        Me.mnuBasicData_Location_LocationType.Name = "mnuBasicData_Location_LocationType"
        Me.mnuBasicData_Location_LocationType.Size = New System.Drawing.Size(209, 22)
        Me.mnuBasicData_Location_LocationType.Text = "ข้อมูลประเภทตำแหน่งจัดเก็บ"
        '
        'mnuBasicData_Location_Location
        '
        Me.mnuBasicData_Location_Location.Name = "mnuBasicData_Location_Location"
        Me.mnuBasicData_Location_Location.Size = New System.Drawing.Size(209, 22)
        Me.mnuBasicData_Location_Location.Text = "ข้อมูลตำแหน่งจัดเก็บ"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(206, 6)
        '
        'mnuBasicData_Location_Country
        '
        Me.mnuBasicData_Location_Country.Name = "mnuBasicData_Location_Country"
        Me.mnuBasicData_Location_Country.Size = New System.Drawing.Size(209, 22)
        Me.mnuBasicData_Location_Country.Text = "ข้อมูลประเทศ"
        '
        'mnuBasicData_Location_Province
        '
        Me.mnuBasicData_Location_Province.Name = "mnuBasicData_Location_Province"
        Me.mnuBasicData_Location_Province.Size = New System.Drawing.Size(209, 22)
        Me.mnuBasicData_Location_Province.Text = "ข้อมูลจังหวัด"
        '
        'mnuBasicData_Location_District
        '
        Me.mnuBasicData_Location_District.Name = "mnuBasicData_Location_District"
        Me.mnuBasicData_Location_District.Size = New System.Drawing.Size(209, 22)
        Me.mnuBasicData_Location_District.Text = "ข้อมูลอำเภอ"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(206, 6)
        '
        'mnuBasicData_Location_Port
        '
        Me.mnuBasicData_Location_Port.Name = "mnuBasicData_Location_Port"
        Me.mnuBasicData_Location_Port.Size = New System.Drawing.Size(209, 22)
        Me.mnuBasicData_Location_Port.Text = "ข้อมูลพอร์ท"
        '
        'mnuBasicData_Location_Terminal
        '
        Me.mnuBasicData_Location_Terminal.Name = "mnuBasicData_Location_Terminal"
        Me.mnuBasicData_Location_Terminal.Size = New System.Drawing.Size(209, 22)
        Me.mnuBasicData_Location_Terminal.Text = "ข้อมูลเทอร์มินอล"
        '
        'mnuBasicData_Location_Pallet
        '
        Me.mnuBasicData_Location_Pallet.Name = "mnuBasicData_Location_Pallet"
        Me.mnuBasicData_Location_Pallet.Size = New System.Drawing.Size(209, 22)
        Me.mnuBasicData_Location_Pallet.Text = "ข้อมูลสถานที่เก็บพาเลท"
        '
        'mnuBasicData_Account
        '
        Me.mnuBasicData_Account.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBasicData_Account_BillingType, Me.mnuBasicData_Account_Currency})
        Me.mnuBasicData_Account.Name = "mnuBasicData_Account"
        Me.mnuBasicData_Account.Size = New System.Drawing.Size(213, 22)
        Me.mnuBasicData_Account.Text = "ข้อมูลเกี่ยวกับการเงิน"
        '
        'mnuBasicData_Account_BillingType
        '
        Me.mnuBasicData_Account_BillingType.Name = "mnuBasicData_Account_BillingType"
        Me.mnuBasicData_Account_BillingType.Size = New System.Drawing.Size(187, 22)
        Me.mnuBasicData_Account_BillingType.Text = "ข้อมูลประเภทการคิดเงิน"
        '
        'mnuBasicData_Account_Currency
        '
        Me.mnuBasicData_Account_Currency.Name = "mnuBasicData_Account_Currency"
        Me.mnuBasicData_Account_Currency.Size = New System.Drawing.Size(187, 22)
        Me.mnuBasicData_Account_Currency.Text = "ข้อมูลสกุลเงิน"
        '
        'mnuBasicData_Transport
        '
        Me.mnuBasicData_Transport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBasicData_Transport_Carrier, Me.mnuBasicData_Transport_Container, Me.mnuBasicData_Transport_VehicleType, Me.mnuBasicData_Destributioncenter, Me.mnuBasicData_Route})
        Me.mnuBasicData_Transport.Name = "mnuBasicData_Transport"
        Me.mnuBasicData_Transport.Size = New System.Drawing.Size(213, 22)
        Me.mnuBasicData_Transport.Text = "ข้อมูลเกียวกับรถและการจัดส่ง"
        '
        'mnuBasicData_Transport_Carrier
        '
        Me.mnuBasicData_Transport_Carrier.Name = "mnuBasicData_Transport_Carrier"
        Me.mnuBasicData_Transport_Carrier.Size = New System.Drawing.Size(202, 22)
        Me.mnuBasicData_Transport_Carrier.Text = "ข้อมูลผู้จัดส่ง / ตัวแทนขนส่ง"
        '
        'mnuBasicData_Transport_Container
        '
        Me.mnuBasicData_Transport_Container.Name = "mnuBasicData_Transport_Container"
        Me.mnuBasicData_Transport_Container.Size = New System.Drawing.Size(202, 22)
        Me.mnuBasicData_Transport_Container.Text = "ข้อมูลประเภทตู้ Container"
        '
        'mnuBasicData_Transport_VehicleType
        '
        Me.mnuBasicData_Transport_VehicleType.Name = "mnuBasicData_Transport_VehicleType"
        Me.mnuBasicData_Transport_VehicleType.Size = New System.Drawing.Size(202, 22)
        Me.mnuBasicData_Transport_VehicleType.Text = "ข้อมูลประเภทรถ"
        '
        'mnuBasicData_Destributioncenter
        '
        Me.mnuBasicData_Destributioncenter.Name = "mnuBasicData_Destributioncenter"
        Me.mnuBasicData_Destributioncenter.Size = New System.Drawing.Size(202, 22)
        Me.mnuBasicData_Destributioncenter.Text = "ข้อมูลศูนย์กระจาย"
        '
        'mnuBasicData_Route
        '
        Me.mnuBasicData_Route.Name = "mnuBasicData_Route"
        Me.mnuBasicData_Route.Size = New System.Drawing.Size(202, 22)
        Me.mnuBasicData_Route.Text = "ข้อมูลเส้นทางหลัก"
        '
        'mnuBasicData_Plant
        '
        Me.mnuBasicData_Plant.Name = "mnuBasicData_Plant"
        Me.mnuBasicData_Plant.Size = New System.Drawing.Size(213, 22)
        Me.mnuBasicData_Plant.Text = "ข้อมูล Plant"
        '
        'mnuBasicData_ProductLine
        '
        Me.mnuBasicData_ProductLine.Name = "mnuBasicData_ProductLine"
        Me.mnuBasicData_ProductLine.Size = New System.Drawing.Size(213, 22)
        Me.mnuBasicData_ProductLine.Text = "ข้อมูล ProductionLine"
        '
        'mnuReports
        '
        Me.mnuReports.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuReports_PO, Me.mnuReports_SO, Me.ToolStripSeparator1, Me.mnuReports_Order, Me.mnuReports_Withdraw, Me.mnuReports_Location, Me.mnuReports_Stock, Me.mnuReports_Serial, Me.ToolStripSeparator7, Me.mnuReports_StockAge, Me.mnuReports_Stat, Me.mnuReports_Master, Me.mnuReports_Audit, Me.ToolStripSeparator8, Me.mnuReports_3PL, Me.mnuAccount_ServiceReport, Me.mnuReports_Activity, Me.mnuReports_FZ_Airport, Me.mnuReports_FZ_Generic, Me.mnuReports_Bonded, Me.ToolStripSeparator9, Me.mnuReports_Special_PerSite, Me.mnuReports_ManagementReport})
        Me.mnuReports.Name = "mnuReports"
        Me.mnuReports.Size = New System.Drawing.Size(55, 20)
        Me.mnuReports.Text = "รายงาน"
        '
        'mnuReports_PO
        '
        Me.mnuReports_PO.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuReports_PO_SummaryPO, Me.mnuReports_PO_SummaryRemain})
        Me.mnuReports_PO.Name = "mnuReports_PO"
        Me.mnuReports_PO.Size = New System.Drawing.Size(238, 22)
        Me.mnuReports_PO.Text = "รายงานการสั่งซื้อสินค้า"
        '
        'mnuReports_PO_SummaryPO
        '
        Me.mnuReports_PO_SummaryPO.Name = "mnuReports_PO_SummaryPO"
        Me.mnuReports_PO_SummaryPO.Size = New System.Drawing.Size(185, 22)
        Me.mnuReports_PO_SummaryPO.Text = "รายงานสรุปการสั่งซื้อ"
        '
        'mnuReports_PO_SummaryRemain
        '
        Me.mnuReports_PO_SummaryRemain.Name = "mnuReports_PO_SummaryRemain"
        Me.mnuReports_PO_SummaryRemain.Size = New System.Drawing.Size(185, 22)
        Me.mnuReports_PO_SummaryRemain.Text = "รายงานสรุปสินค้าค้างรับ"
        '
        'mnuReports_SO
        '
        Me.mnuReports_SO.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuReports_SO_SummarySO, Me.mnuReports_SO_PendingSO})
        Me.mnuReports_SO.Name = "mnuReports_SO"
        Me.mnuReports_SO.Size = New System.Drawing.Size(238, 22)
        Me.mnuReports_SO.Text = "รายงานการสั่งขายสินค้า"
        '
        'mnuReports_SO_SummarySO
        '
        Me.mnuReports_SO_SummarySO.Name = "mnuReports_SO_SummarySO"
        Me.mnuReports_SO_SummarySO.Size = New System.Drawing.Size(189, 22)
        Me.mnuReports_SO_SummarySO.Text = "รายงานสรุปการสั่งขาย"
        '
        'mnuReports_SO_PendingSO
        '
        Me.mnuReports_SO_PendingSO.Name = "mnuReports_SO_PendingSO"
        Me.mnuReports_SO_PendingSO.Size = New System.Drawing.Size(189, 22)
        Me.mnuReports_SO_PendingSO.Text = "รายสรุปใบสั่งขายค้างจ่าย"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(235, 6)
        '
        'mnuReports_Order
        '
        Me.mnuReports_Order.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuReports_Order_SummaryOrderByCustomer, Me.mnuReports_Order_SummaryOrderByProduct, Me.mnuReports_Order_SummaryOrderBySupplier, Me.mnuReports_Order_SummaryPutAway, Me.mnuReports_Order_SummaryOrderGroupBySKU})
        Me.mnuReports_Order.Name = "mnuReports_Order"
        Me.mnuReports_Order.Size = New System.Drawing.Size(238, 22)
        Me.mnuReports_Order.Text = "รายงานสินค้าขาเข้า"
        '
        'mnuReports_Order_SummaryOrderByCustomer
        '
        Me.mnuReports_Order_SummaryOrderByCustomer.Name = "mnuReports_Order_SummaryOrderByCustomer"
        Me.mnuReports_Order_SummaryOrderByCustomer.Size = New System.Drawing.Size(275, 22)
        Me.mnuReports_Order_SummaryOrderByCustomer.Text = "รายงานสรุปการรับสินค้า (จัดกลุ่มตามลูกค้า)"
        '
        'mnuReports_Order_SummaryOrderByProduct
        '
        Me.mnuReports_Order_SummaryOrderByProduct.Name = "mnuReports_Order_SummaryOrderByProduct"
        Me.mnuReports_Order_SummaryOrderByProduct.Size = New System.Drawing.Size(275, 22)
        Me.mnuReports_Order_SummaryOrderByProduct.Text = "รายงานสรุปการรับสินค้า (จัดกลุ่มตามสินค้า)"
        '
        'mnuReports_Order_SummaryOrderBySupplier
        '
        Me.mnuReports_Order_SummaryOrderBySupplier.Name = "mnuReports_Order_SummaryOrderBySupplier"
        Me.mnuReports_Order_SummaryOrderBySupplier.Size = New System.Drawing.Size(275, 22)
        Me.mnuReports_Order_SummaryOrderBySupplier.Text = "รายงานสรุปการรับสินค้า (จัดกลุ่มตามผู้ขาย)"
        '
        'mnuReports_Order_SummaryPutAway
        '
        Me.mnuReports_Order_SummaryPutAway.Name = "mnuReports_Order_SummaryPutAway"
        Me.mnuReports_Order_SummaryPutAway.Size = New System.Drawing.Size(275, 22)
        Me.mnuReports_Order_SummaryPutAway.Text = "รายงานสรุปการจัดเก็บสินค้า "
        '
        'mnuReports_Order_SummaryOrderGroupBySKU
        '
        Me.mnuReports_Order_SummaryOrderGroupBySKU.Name = "mnuReports_Order_SummaryOrderGroupBySKU"
        Me.mnuReports_Order_SummaryOrderGroupBySKU.Size = New System.Drawing.Size(275, 22)
        Me.mnuReports_Order_SummaryOrderGroupBySKU.Text = "รายงานสรุปการรับสินค้า แยกตาม SKU"
        '
        'mnuReports_Withdraw
        '
        Me.mnuReports_Withdraw.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuReports_Withdraw_SummaryPicking, Me.mnuReports_Withdraw_SummaryWithdrawByCustomer, Me.mnuReports_Withdraw_SummaryWithdrawByProduct, Me.mnuReports_Withdraw_SummaryWithdrawGroupBySKU, Me.mnuReports_Withdraw_SummaryWithdrawByInvoice, Me.mnuReports_Withdraw_SummaryDelivery})
        Me.mnuReports_Withdraw.Name = "mnuReports_Withdraw"
        Me.mnuReports_Withdraw.Size = New System.Drawing.Size(238, 22)
        Me.mnuReports_Withdraw.Text = "รายงานสินค้าขาออก"
        '
        'mnuReports_Withdraw_SummaryPicking
        '
        Me.mnuReports_Withdraw_SummaryPicking.Name = "mnuReports_Withdraw_SummaryPicking"
        Me.mnuReports_Withdraw_SummaryPicking.Size = New System.Drawing.Size(312, 22)
        Me.mnuReports_Withdraw_SummaryPicking.Text = "รายงานสรุปการหยิบสินค้า "
        '
        'mnuReports_Withdraw_SummaryWithdrawByCustomer
        '
        Me.mnuReports_Withdraw_SummaryWithdrawByCustomer.Name = "mnuReports_Withdraw_SummaryWithdrawByCustomer"
        Me.mnuReports_Withdraw_SummaryWithdrawByCustomer.Size = New System.Drawing.Size(312, 22)
        Me.mnuReports_Withdraw_SummaryWithdrawByCustomer.Text = "รายงานสรุปการเบิกสินค้า (จัดกลุ่มตามลูกค้า)"
        '
        'mnuReports_Withdraw_SummaryWithdrawByProduct
        '
        Me.mnuReports_Withdraw_SummaryWithdrawByProduct.Name = "mnuReports_Withdraw_SummaryWithdrawByProduct"
        Me.mnuReports_Withdraw_SummaryWithdrawByProduct.Size = New System.Drawing.Size(312, 22)
        Me.mnuReports_Withdraw_SummaryWithdrawByProduct.Text = "รายงานสรุปการเบิกสินค้า (จัดกลุ่มตามสินค้า)"
        '
        'mnuReports_Withdraw_SummaryWithdrawGroupBySKU
        '
        Me.mnuReports_Withdraw_SummaryWithdrawGroupBySKU.Name = "mnuReports_Withdraw_SummaryWithdrawGroupBySKU"
        Me.mnuReports_Withdraw_SummaryWithdrawGroupBySKU.Size = New System.Drawing.Size(312, 22)
        Me.mnuReports_Withdraw_SummaryWithdrawGroupBySKU.Text = "รายงานสรุปการเบิกสินค้า แยกตาม SKU"
        '
        'mnuReports_Withdraw_SummaryWithdrawByInvoice
        '
        Me.mnuReports_Withdraw_SummaryWithdrawByInvoice.Name = "mnuReports_Withdraw_SummaryWithdrawByInvoice"
        Me.mnuReports_Withdraw_SummaryWithdrawByInvoice.Size = New System.Drawing.Size(312, 22)
        Me.mnuReports_Withdraw_SummaryWithdrawByInvoice.Text = "รายงานสรุปการเบิกสินค้า - แสดงใบสั่งขาย/Invoice"
        '
        'mnuReports_Withdraw_SummaryDelivery
        '
        Me.mnuReports_Withdraw_SummaryDelivery.Name = "mnuReports_Withdraw_SummaryDelivery"
        Me.mnuReports_Withdraw_SummaryDelivery.Size = New System.Drawing.Size(312, 22)
        Me.mnuReports_Withdraw_SummaryDelivery.Text = "รายงานสรุปใบส่งสินค้า"
        '
        'mnuReports_Location
        '
        Me.mnuReports_Location.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuReports_Location_SummaryMovement, Me.mnuReports_Location_SummaryTransfer, Me.mnuReports_Location_SummaryStockTake, Me.mnuReports_Location_SummaryAdjust, Me.ToolStripSeparator2, Me.mnuReports_Location_SummaryWarehouse, Me.mnuReports_Location_SummaryByZone})
        Me.mnuReports_Location.Name = "mnuReports_Location"
        Me.mnuReports_Location.Size = New System.Drawing.Size(238, 22)
        Me.mnuReports_Location.Text = "รายงานคลังสินค้าและการใช้พื้นที่"
        '
        'mnuReports_Location_SummaryMovement
        '
        Me.mnuReports_Location_SummaryMovement.Name = "mnuReports_Location_SummaryMovement"
        Me.mnuReports_Location_SummaryMovement.Size = New System.Drawing.Size(232, 22)
        Me.mnuReports_Location_SummaryMovement.Text = "รายงานสรุปการย้ายตำแหน่ง"
        '
        'mnuReports_Location_SummaryTransfer
        '
        Me.mnuReports_Location_SummaryTransfer.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuReports_Location_SummaryTransfer_Status, Me.mnuReports_Location_SummaryTransfer_Sku})
        Me.mnuReports_Location_SummaryTransfer.Name = "mnuReports_Location_SummaryTransfer"
        Me.mnuReports_Location_SummaryTransfer.Size = New System.Drawing.Size(232, 22)
        Me.mnuReports_Location_SummaryTransfer.Text = "รายงานสรุปการโอนสินค้า"
        '
        'mnuReports_Location_SummaryTransfer_Status
        '
        Me.mnuReports_Location_SummaryTransfer_Status.Name = "mnuReports_Location_SummaryTransfer_Status"
        Me.mnuReports_Location_SummaryTransfer_Status.Size = New System.Drawing.Size(223, 22)
        Me.mnuReports_Location_SummaryTransfer_Status.Text = "รายงานสรุปการโอนสถานะสินค้า"
        '
        'mnuReports_Location_SummaryTransfer_Sku
        '
        Me.mnuReports_Location_SummaryTransfer_Sku.Name = "mnuReports_Location_SummaryTransfer_Sku"
        Me.mnuReports_Location_SummaryTransfer_Sku.Size = New System.Drawing.Size(223, 22)
        Me.mnuReports_Location_SummaryTransfer_Sku.Text = "รายงานสรุปการโอนรหัสสินค้า"
        '
        'mnuReports_Location_SummaryStockTake
        '
        Me.mnuReports_Location_SummaryStockTake.Name = "mnuReports_Location_SummaryStockTake"
        Me.mnuReports_Location_SummaryStockTake.Size = New System.Drawing.Size(232, 22)
        Me.mnuReports_Location_SummaryStockTake.Text = "รายงานสรุปการตรวจนับ"
        '
        'mnuReports_Location_SummaryAdjust
        '
        Me.mnuReports_Location_SummaryAdjust.Name = "mnuReports_Location_SummaryAdjust"
        Me.mnuReports_Location_SummaryAdjust.Size = New System.Drawing.Size(232, 22)
        Me.mnuReports_Location_SummaryAdjust.Text = "รายงานสรุปการปรับปรุงยอดสินค้า"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(229, 6)
        '
        'mnuReports_Location_SummaryWarehouse
        '
        Me.mnuReports_Location_SummaryWarehouse.Name = "mnuReports_Location_SummaryWarehouse"
        Me.mnuReports_Location_SummaryWarehouse.Size = New System.Drawing.Size(232, 22)
        Me.mnuReports_Location_SummaryWarehouse.Text = "รายงานสรุปการใช้พื้นที่ตามคลัง"
        '
        'mnuReports_Location_SummaryByZone
        '
        Me.mnuReports_Location_SummaryByZone.Name = "mnuReports_Location_SummaryByZone"
        Me.mnuReports_Location_SummaryByZone.Size = New System.Drawing.Size(232, 22)
        Me.mnuReports_Location_SummaryByZone.Text = "รายงานสรุปการใช้พื้นที่ตาม Zone"
        '
        'mnuReports_Stock
        '
        Me.mnuReports_Stock.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuReports_Stock_StockOnHand, Me.mnuReports_Stock_SummaryDailyBalance, Me.mnuReports_Stock_SafetyStock, Me.mnuReports_Stock_Overstock, Me.mnuReports_Stock_BorrowPending, Me.ToolStripSeparator3, Me.mnuReports_Stock_Transaction, Me.mnuReports_Stock_StockCard, Me.ToolStripSeparator4, Me.mnuReports_Stock_ValueStockOnHand, Me.mnuReports_Stock_ValueExpiredItem, Me.mnuReports_Stock_Value3, Me.mnuReports_Stock_Value4, Me.mnuReports_Stock_Value5, Me.mnuReports_Stock_ABCAnalysis, Me.mnuReports_InventoryQtyItemStatus})
        Me.mnuReports_Stock.Name = "mnuReports_Stock"
        Me.mnuReports_Stock.Size = New System.Drawing.Size(238, 22)
        Me.mnuReports_Stock.Text = "รายงานบริหารสินค้าคงคลัง"
        '
        'mnuReports_Stock_StockOnHand
        '
        Me.mnuReports_Stock_StockOnHand.Name = "mnuReports_Stock_StockOnHand"
        Me.mnuReports_Stock_StockOnHand.Size = New System.Drawing.Size(312, 22)
        Me.mnuReports_Stock_StockOnHand.Text = "รายงานสรุปสินค้าคงคลังแยกตาม Lot และสถานะ"
        '
        'mnuReports_Stock_SummaryDailyBalance
        '
        Me.mnuReports_Stock_SummaryDailyBalance.Name = "mnuReports_Stock_SummaryDailyBalance"
        Me.mnuReports_Stock_SummaryDailyBalance.ShowShortcutKeys = False
        Me.mnuReports_Stock_SummaryDailyBalance.Size = New System.Drawing.Size(312, 22)
        Me.mnuReports_Stock_SummaryDailyBalance.Text = "รายงานสรุปสินค้าคงเหลือรายวัน"
        '
        'mnuReports_Stock_SafetyStock
        '
        Me.mnuReports_Stock_SafetyStock.Name = "mnuReports_Stock_SafetyStock"
        Me.mnuReports_Stock_SafetyStock.Size = New System.Drawing.Size(312, 22)
        Me.mnuReports_Stock_SafetyStock.Text = "รายงานสินค้าต่ำกว่าค่ากำหนดต่ำสุด (Safety Stock)"
        '
        'mnuReports_Stock_Overstock
        '
        Me.mnuReports_Stock_Overstock.Name = "mnuReports_Stock_Overstock"
        Me.mnuReports_Stock_Overstock.Size = New System.Drawing.Size(312, 22)
        Me.mnuReports_Stock_Overstock.Text = "รายงานสินค้าสูงกว่าค่ากำหนดสูงสุด (Overstock)"
        '
        'mnuReports_Stock_BorrowPending
        '
        Me.mnuReports_Stock_BorrowPending.Name = "mnuReports_Stock_BorrowPending"
        Me.mnuReports_Stock_BorrowPending.Size = New System.Drawing.Size(312, 22)
        Me.mnuReports_Stock_BorrowPending.Text = "รายงานสินค้าคงค้างจากการยืม"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(309, 6)
        '
        'mnuReports_Stock_Transaction
        '
        Me.mnuReports_Stock_Transaction.Name = "mnuReports_Stock_Transaction"
        Me.mnuReports_Stock_Transaction.Size = New System.Drawing.Size(312, 22)
        Me.mnuReports_Stock_Transaction.Text = "รายงานการเคลื่อนไหวของสินค้า"
        '
        'mnuReports_Stock_StockCard
        '
        Me.mnuReports_Stock_StockCard.Name = "mnuReports_Stock_StockCard"
        Me.mnuReports_Stock_StockCard.Size = New System.Drawing.Size(312, 22)
        Me.mnuReports_Stock_StockCard.Text = "รายงาน Stock Card สินค้า"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(309, 6)
        '
        'mnuReports_Stock_ValueStockOnHand
        '
        Me.mnuReports_Stock_ValueStockOnHand.Name = "mnuReports_Stock_ValueStockOnHand"
        Me.mnuReports_Stock_ValueStockOnHand.Size = New System.Drawing.Size(312, 22)
        Me.mnuReports_Stock_ValueStockOnHand.Text = "รายงานสรุปมูลค่าสินค้าคงคลัง"
        '
        'mnuReports_Stock_ValueExpiredItem
        '
        Me.mnuReports_Stock_ValueExpiredItem.Name = "mnuReports_Stock_ValueExpiredItem"
        Me.mnuReports_Stock_ValueExpiredItem.Size = New System.Drawing.Size(312, 22)
        Me.mnuReports_Stock_ValueExpiredItem.Text = "รายงานสรุปมูลค่าสินค้าใกล้หมดอายุ"
        '
        'mnuReports_Stock_Value3
        '
        Me.mnuReports_Stock_Value3.Name = "mnuReports_Stock_Value3"
        Me.mnuReports_Stock_Value3.Size = New System.Drawing.Size(312, 22)
        Me.mnuReports_Stock_Value3.Text = "รายงานสรุปมูลค่า 3"
        '
        'mnuReports_Stock_Value4
        '
        Me.mnuReports_Stock_Value4.Name = "mnuReports_Stock_Value4"
        Me.mnuReports_Stock_Value4.Size = New System.Drawing.Size(312, 22)
        Me.mnuReports_Stock_Value4.Text = "รายงานสรุปมูลค่า 4"
        '
        'mnuReports_Stock_Value5
        '
        Me.mnuReports_Stock_Value5.Name = "mnuReports_Stock_Value5"
        Me.mnuReports_Stock_Value5.Size = New System.Drawing.Size(312, 22)
        Me.mnuReports_Stock_Value5.Text = "รายงานสรุปมูลค่า 5"
        '
        'mnuReports_Stock_ABCAnalysis
        '
        Me.mnuReports_Stock_ABCAnalysis.Name = "mnuReports_Stock_ABCAnalysis"
        Me.mnuReports_Stock_ABCAnalysis.Size = New System.Drawing.Size(312, 22)
        Me.mnuReports_Stock_ABCAnalysis.Text = "รายงานวิเคราะห์กลุ่มสินค้า ABC "
        '
        'mnuReports_InventoryQtyItemStatus
        '
        Me.mnuReports_InventoryQtyItemStatus.Name = "mnuReports_InventoryQtyItemStatus"
        Me.mnuReports_InventoryQtyItemStatus.Size = New System.Drawing.Size(312, 22)
        Me.mnuReports_InventoryQtyItemStatus.Text = "รายงาน InventoryQty_ItemStatus"
        '
        'mnuReports_Serial
        '
        Me.mnuReports_Serial.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuReports_Serial1, Me.mnuReports_Serial2, Me.mnuReports_Serial3, Me.mnuReports_Serial4, Me.mnuReports_Serial5})
        Me.mnuReports_Serial.Name = "mnuReports_Serial"
        Me.mnuReports_Serial.Size = New System.Drawing.Size(238, 22)
        Me.mnuReports_Serial.Text = "รายงานสินค้าคงคลังรายชิ้น (Serial)"
        '
        'mnuReports_Serial1
        '
        Me.mnuReports_Serial1.Name = "mnuReports_Serial1"
        Me.mnuReports_Serial1.Size = New System.Drawing.Size(209, 22)
        Me.mnuReports_Serial1.Text = "รายงานสินค้าคงคลังรายชิ้น 1"
        '
        'mnuReports_Serial2
        '
        Me.mnuReports_Serial2.Name = "mnuReports_Serial2"
        Me.mnuReports_Serial2.Size = New System.Drawing.Size(209, 22)
        Me.mnuReports_Serial2.Text = "รายงานสินค้าคงคลังรายชิ้น 2"
        '
        'mnuReports_Serial3
        '
        Me.mnuReports_Serial3.Name = "mnuReports_Serial3"
        Me.mnuReports_Serial3.Size = New System.Drawing.Size(209, 22)
        Me.mnuReports_Serial3.Text = "รายงานสินค้าคงคลังรายชิ้น 3"
        '
        'mnuReports_Serial4
        '
        Me.mnuReports_Serial4.Name = "mnuReports_Serial4"
        Me.mnuReports_Serial4.Size = New System.Drawing.Size(209, 22)
        Me.mnuReports_Serial4.Text = "รายงานสินค้าคงคลังรายชิ้น 4"
        '
        'mnuReports_Serial5
        '
        Me.mnuReports_Serial5.Name = "mnuReports_Serial5"
        Me.mnuReports_Serial5.Size = New System.Drawing.Size(209, 22)
        Me.mnuReports_Serial5.Text = "รายงานสินค้าคงคลังรายชิ้น 5"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(235, 6)
        '
        'mnuReports_StockAge
        '
        Me.mnuReports_StockAge.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuReports_StockAge_AgingAnalysis, Me.mnuReports_StockAge_NoTransaction, Me.mnuReports_StockAge_ExpiredItem})
        Me.mnuReports_StockAge.Name = "mnuReports_StockAge"
        Me.mnuReports_StockAge.Size = New System.Drawing.Size(238, 22)
        Me.mnuReports_StockAge.Text = "รายงานวิเคราะห์อายุสินค้า"
        '
        'mnuReports_StockAge_AgingAnalysis
        '
        Me.mnuReports_StockAge_AgingAnalysis.Name = "mnuReports_StockAge_AgingAnalysis"
        Me.mnuReports_StockAge_AgingAnalysis.Size = New System.Drawing.Size(232, 22)
        Me.mnuReports_StockAge_AgingAnalysis.Text = "รายงานวิเคราะห์อายุสินค้าคงคลัง"
        '
        'mnuReports_StockAge_NoTransaction
        '
        Me.mnuReports_StockAge_NoTransaction.Name = "mnuReports_StockAge_NoTransaction"
        Me.mnuReports_StockAge_NoTransaction.Size = New System.Drawing.Size(232, 22)
        Me.mnuReports_StockAge_NoTransaction.Text = "รายงานสินค้าที่ไม่มีการเคลื่อนไหว"
        '
        'mnuReports_StockAge_ExpiredItem
        '
        Me.mnuReports_StockAge_ExpiredItem.Name = "mnuReports_StockAge_ExpiredItem"
        Me.mnuReports_StockAge_ExpiredItem.Size = New System.Drawing.Size(232, 22)
        Me.mnuReports_StockAge_ExpiredItem.Text = "รายงานสินค้าใกล้หมดอายุ"
        '
        'mnuReports_Stat
        '
        Me.mnuReports_Stat.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuReports_Stat_InOut, Me.ToolStripSeparator20, Me.mnuReports_Stat_LocationInUseByCustomer, Me.mnuReports_Stat_LocationInUseByProduct, Me.mnuReports_Stat_LocationInUseByWareHouse, Me.mnuReports_Stat_LocationInUseByZone})
        Me.mnuReports_Stat.Name = "mnuReports_Stat"
        Me.mnuReports_Stat.Size = New System.Drawing.Size(238, 22)
        Me.mnuReports_Stat.Text = "รายงานเชิงสถิติ / กราฟ"
        '
        'mnuReports_Stat_InOut
        '
        Me.mnuReports_Stat_InOut.Name = "mnuReports_Stat_InOut"
        Me.mnuReports_Stat_InOut.Size = New System.Drawing.Size(326, 22)
        Me.mnuReports_Stat_InOut.Text = "กราฟแท่งสรุปสินค้าเข้า-ออก"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(323, 6)
        '
        'mnuReports_Stat_LocationInUseByCustomer
        '
        Me.mnuReports_Stat_LocationInUseByCustomer.Name = "mnuReports_Stat_LocationInUseByCustomer"
        Me.mnuReports_Stat_LocationInUseByCustomer.Size = New System.Drawing.Size(326, 22)
        Me.mnuReports_Stat_LocationInUseByCustomer.Text = "กราฟวงกลมแสดงสัดส่วนการใช้พื้นที่ตามลูกค้า"
        '
        'mnuReports_Stat_LocationInUseByProduct
        '
        Me.mnuReports_Stat_LocationInUseByProduct.Name = "mnuReports_Stat_LocationInUseByProduct"
        Me.mnuReports_Stat_LocationInUseByProduct.Size = New System.Drawing.Size(326, 22)
        Me.mnuReports_Stat_LocationInUseByProduct.Text = "กราฟวงกลมแสดงสัดส่วนการใช้พื้นที่ตามประเภทสินค้า"
        '
        'mnuReports_Stat_LocationInUseByWareHouse
        '
        Me.mnuReports_Stat_LocationInUseByWareHouse.Name = "mnuReports_Stat_LocationInUseByWareHouse"
        Me.mnuReports_Stat_LocationInUseByWareHouse.Size = New System.Drawing.Size(326, 22)
        Me.mnuReports_Stat_LocationInUseByWareHouse.Text = "กราฟแท่งแสดงสัดส่วนการใช้พื้นที่แยกตามคลัง"
        '
        'mnuReports_Stat_LocationInUseByZone
        '
        Me.mnuReports_Stat_LocationInUseByZone.Name = "mnuReports_Stat_LocationInUseByZone"
        Me.mnuReports_Stat_LocationInUseByZone.Size = New System.Drawing.Size(326, 22)
        Me.mnuReports_Stat_LocationInUseByZone.Text = "กราฟแท่งแสดงสัดส่วนการใช้พื้นที่แยก Zone"
        '
        'mnuReports_Master
        '
        Me.mnuReports_Master.Name = "mnuReports_Master"
        Me.mnuReports_Master.Size = New System.Drawing.Size(238, 22)
        Me.mnuReports_Master.Text = "รายงานทะเบียน / ข้อมูลพื้นฐาน"
        '
        'mnuReports_Audit
        '
        Me.mnuReports_Audit.Name = "mnuReports_Audit"
        Me.mnuReports_Audit.Size = New System.Drawing.Size(238, 22)
        Me.mnuReports_Audit.Text = "รายการเข้าใช้งานระบบ"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(235, 6)
        '
        'mnuReports_3PL
        '
        Me.mnuReports_3PL.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuReports_3PL_SummaryStorageFee, Me.mnuReports_3PL_SummaryHandlingFee, Me.mnuReports_3PL_SummaryStuff, Me.mnuReports_3PL_PriceSummary, Me.mnuReports_3PL_SummaryPackingFee, Me.mnuReports_3PL_SummaryServiceFee, Me.ToolStripSeparator6, Me.mnuReports_3PL_SummaryInvoice, Me.mnuReports_3PL_SummaryPayment, Me.mnuReports_3PL_SummaryAR})
        Me.mnuReports_3PL.Name = "mnuReports_3PL"
        Me.mnuReports_3PL.Size = New System.Drawing.Size(238, 22)
        Me.mnuReports_3PL.Text = "รายงานบัญชี 3PL"
        '
        'mnuReports_3PL_SummaryStorageFee
        '
        Me.mnuReports_3PL_SummaryStorageFee.Name = "mnuReports_3PL_SummaryStorageFee"
        Me.mnuReports_3PL_SummaryStorageFee.Size = New System.Drawing.Size(222, 22)
        Me.mnuReports_3PL_SummaryStorageFee.Text = "รายงานสรุปค่าฝากสินค้า"
        '
        'mnuReports_3PL_SummaryHandlingFee
        '
        Me.mnuReports_3PL_SummaryHandlingFee.Name = "mnuReports_3PL_SummaryHandlingFee"
        Me.mnuReports_3PL_SummaryHandlingFee.Size = New System.Drawing.Size(222, 22)
        Me.mnuReports_3PL_SummaryHandlingFee.Text = "รายงานสรุปค่า Handling Fee"
        '
        'mnuReports_3PL_SummaryStuff
        '
        Me.mnuReports_3PL_SummaryStuff.Name = "mnuReports_3PL_SummaryStuff"
        Me.mnuReports_3PL_SummaryStuff.Size = New System.Drawing.Size(222, 22)
        Me.mnuReports_3PL_SummaryStuff.Text = "รายงานสรุปค่า Stuff / Unstuff "
        '
        'mnuReports_3PL_PriceSummary
        '
        Me.mnuReports_3PL_PriceSummary.Name = "mnuReports_3PL_PriceSummary"
        Me.mnuReports_3PL_PriceSummary.Size = New System.Drawing.Size(222, 22)
        Me.mnuReports_3PL_PriceSummary.Text = "รายงานมูลค่าสินค้าคงเหลือ"
        '
        'mnuReports_3PL_SummaryPackingFee
        '
        Me.mnuReports_3PL_SummaryPackingFee.Name = "mnuReports_3PL_SummaryPackingFee"
        Me.mnuReports_3PL_SummaryPackingFee.Size = New System.Drawing.Size(222, 22)
        Me.mnuReports_3PL_SummaryPackingFee.Text = "รายงานสรุปค่าแพ็คสินค้า"
        '
        'mnuReports_3PL_SummaryServiceFee
        '
        Me.mnuReports_3PL_SummaryServiceFee.Name = "mnuReports_3PL_SummaryServiceFee"
        Me.mnuReports_3PL_SummaryServiceFee.Size = New System.Drawing.Size(222, 22)
        Me.mnuReports_3PL_SummaryServiceFee.Text = "รายงานสรุปค่าบริการเสริม"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(219, 6)
        '
        'mnuReports_3PL_SummaryInvoice
        '
        Me.mnuReports_3PL_SummaryInvoice.Name = "mnuReports_3PL_SummaryInvoice"
        Me.mnuReports_3PL_SummaryInvoice.Size = New System.Drawing.Size(222, 22)
        Me.mnuReports_3PL_SummaryInvoice.Text = "รายงานสรุปใบแจ้งหนี้"
        '
        'mnuReports_3PL_SummaryPayment
        '
        Me.mnuReports_3PL_SummaryPayment.Name = "mnuReports_3PL_SummaryPayment"
        Me.mnuReports_3PL_SummaryPayment.Size = New System.Drawing.Size(222, 22)
        Me.mnuReports_3PL_SummaryPayment.Text = "รายงานสรุปการชำระหนี้"
        '
        'mnuReports_3PL_SummaryAR
        '
        Me.mnuReports_3PL_SummaryAR.Name = "mnuReports_3PL_SummaryAR"
        Me.mnuReports_3PL_SummaryAR.Size = New System.Drawing.Size(222, 22)
        Me.mnuReports_3PL_SummaryAR.Text = "รายงานลูกหนี้ค้างชำระ"
        '
        'mnuAccount_ServiceReport
        '
        Me.mnuAccount_ServiceReport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAccount_ServiceReport1, Me.mnuAccount_ServiceReport2, Me.mnuAccount_ServiceReportSummary})
        Me.mnuAccount_ServiceReport.Name = "mnuAccount_ServiceReport"
        Me.mnuAccount_ServiceReport.Size = New System.Drawing.Size(238, 22)
        Me.mnuAccount_ServiceReport.Text = "รายงานสรุปค่าบริการ(ทั่วไป) "
        '
        'mnuAccount_ServiceReport1
        '
        Me.mnuAccount_ServiceReport1.Name = "mnuAccount_ServiceReport1"
        Me.mnuAccount_ServiceReport1.Size = New System.Drawing.Size(173, 22)
        Me.mnuAccount_ServiceReport1.Text = "รายงานค่าฝากสินค้า"
        '
        'mnuAccount_ServiceReport2
        '
        Me.mnuAccount_ServiceReport2.Name = "mnuAccount_ServiceReport2"
        Me.mnuAccount_ServiceReport2.Size = New System.Drawing.Size(173, 22)
        Me.mnuAccount_ServiceReport2.Text = "รายงานค่าโหลดสินค้่า"
        '
        'mnuAccount_ServiceReportSummary
        '
        Me.mnuAccount_ServiceReportSummary.Name = "mnuAccount_ServiceReportSummary"
        Me.mnuAccount_ServiceReportSummary.Size = New System.Drawing.Size(173, 22)
        Me.mnuAccount_ServiceReportSummary.Text = "รายงานสรุปค่าบริการ"
        '
        'mnuReports_Activity
        '
        Me.mnuReports_Activity.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuReports_Activity_Packing, Me.mnuReports_Activity_Bom})
        Me.mnuReports_Activity.Name = "mnuReports_Activity"
        Me.mnuReports_Activity.Size = New System.Drawing.Size(238, 22)
        Me.mnuReports_Activity.Text = "รายงานกิจกรรมเสริม"
        '
        'mnuReports_Activity_Packing
        '
        Me.mnuReports_Activity_Packing.Name = "mnuReports_Activity_Packing"
        Me.mnuReports_Activity_Packing.Size = New System.Drawing.Size(192, 22)
        Me.mnuReports_Activity_Packing.Text = "รายงานการประกอบสินค้า"
        '
        'mnuReports_Activity_Bom
        '
        Me.mnuReports_Activity_Bom.Name = "mnuReports_Activity_Bom"
        Me.mnuReports_Activity_Bom.Size = New System.Drawing.Size(192, 22)
        Me.mnuReports_Activity_Bom.Text = "รายงานสูตรการประกอบ"
        '
        'mnuReports_FZ_Airport
        '
        Me.mnuReports_FZ_Airport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuReports_FZ_Airport1, Me.mnuReports_FZ_Airport2, Me.mnuReports_FZ_Airport3, Me.mnuReports_FZ_Airport4, Me.mnuReports_FZ_Airport5})
        Me.mnuReports_FZ_Airport.Name = "mnuReports_FZ_Airport"
        Me.mnuReports_FZ_Airport.Size = New System.Drawing.Size(238, 22)
        Me.mnuReports_FZ_Airport.Text = "รายงานคลังเขตปลอดอากรสนามบิน"
        '
        'mnuReports_FZ_Airport1
        '
        Me.mnuReports_FZ_Airport1.Name = "mnuReports_FZ_Airport1"
        Me.mnuReports_FZ_Airport1.Size = New System.Drawing.Size(248, 22)
        Me.mnuReports_FZ_Airport1.Text = "รายงานกานเคลื่อนย้ายสินค้าเข้า"
        '
        'mnuReports_FZ_Airport2
        '
        Me.mnuReports_FZ_Airport2.Name = "mnuReports_FZ_Airport2"
        Me.mnuReports_FZ_Airport2.Size = New System.Drawing.Size(248, 22)
        Me.mnuReports_FZ_Airport2.Text = "รายงานการเคลื่อนย้ายสินค้าออก"
        '
        'mnuReports_FZ_Airport3
        '
        Me.mnuReports_FZ_Airport3.Name = "mnuReports_FZ_Airport3"
        Me.mnuReports_FZ_Airport3.Size = New System.Drawing.Size(248, 22)
        Me.mnuReports_FZ_Airport3.Text = "รายงานการเคลื่อนย้ายสินค้าคงเหลือ"
        '
        'mnuReports_FZ_Airport4
        '
        Me.mnuReports_FZ_Airport4.Name = "mnuReports_FZ_Airport4"
        Me.mnuReports_FZ_Airport4.Size = New System.Drawing.Size(248, 22)
        Me.mnuReports_FZ_Airport4.Text = "รายงานคลังเขตปลอดอากรสนามบิน 4"
        '
        'mnuReports_FZ_Airport5
        '
        Me.mnuReports_FZ_Airport5.Name = "mnuReports_FZ_Airport5"
        Me.mnuReports_FZ_Airport5.Size = New System.Drawing.Size(248, 22)
        Me.mnuReports_FZ_Airport5.Text = "รายงานคลังเขตปลอดอากรสนามบิน 5"
        '
        'mnuReports_FZ_Generic
        '
        Me.mnuReports_FZ_Generic.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuReports_FZ_Generic1, Me.mnuReports_FZ_Generic2, Me.mnuReports_FZ_Generic3, Me.mnuReports_FZ_Generic4, Me.mnuReports_FZ_Generic5})
        Me.mnuReports_FZ_Generic.Name = "mnuReports_FZ_Generic"
        Me.mnuReports_FZ_Generic.Size = New System.Drawing.Size(238, 22)
        Me.mnuReports_FZ_Generic.Text = "รายงานคลังเขตปลอดอากรทั่วไป"
        '
        'mnuReports_FZ_Generic1
        '
        Me.mnuReports_FZ_Generic1.Name = "mnuReports_FZ_Generic1"
        Me.mnuReports_FZ_Generic1.Size = New System.Drawing.Size(233, 22)
        Me.mnuReports_FZ_Generic1.Text = "รายงานรายการสินค้าคงเหลือ"
        '
        'mnuReports_FZ_Generic2
        '
        Me.mnuReports_FZ_Generic2.Name = "mnuReports_FZ_Generic2"
        Me.mnuReports_FZ_Generic2.Size = New System.Drawing.Size(233, 22)
        Me.mnuReports_FZ_Generic2.Text = "รายงานการเคลื่อนย้ายสินค้า เข้า"
        '
        'mnuReports_FZ_Generic3
        '
        Me.mnuReports_FZ_Generic3.Name = "mnuReports_FZ_Generic3"
        Me.mnuReports_FZ_Generic3.Size = New System.Drawing.Size(233, 22)
        Me.mnuReports_FZ_Generic3.Text = "รายงานการเคลื่อนย้ายสินค้า ออก"
        '
        'mnuReports_FZ_Generic4
        '
        Me.mnuReports_FZ_Generic4.Name = "mnuReports_FZ_Generic4"
        Me.mnuReports_FZ_Generic4.Size = New System.Drawing.Size(233, 22)
        Me.mnuReports_FZ_Generic4.Text = "รายงานคลังเขตปลอดอากรทั่วไป 4"
        '
        'mnuReports_FZ_Generic5
        '
        Me.mnuReports_FZ_Generic5.Name = "mnuReports_FZ_Generic5"
        Me.mnuReports_FZ_Generic5.Size = New System.Drawing.Size(233, 22)
        Me.mnuReports_FZ_Generic5.Text = "รายงานคลังเขตปลอดอากรทั่วไป 5"
        '
        'mnuReports_Bonded
        '
        Me.mnuReports_Bonded.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuReports_Recive_Bond, Me.mnuReports_Bonded2, Me.ToolStripSeparator5, Me.mnuReports_Bonded3, Me.mnuReports_Bonded4, Me.mnuReports_Bonded5, Me.mnuReports_Bonded6, Me.ToolStripSeparator10, Me.mnuReports_Bonded7, Me.mnuReports_Bonded8})
        Me.mnuReports_Bonded.Name = "mnuReports_Bonded"
        Me.mnuReports_Bonded.Size = New System.Drawing.Size(238, 22)
        Me.mnuReports_Bonded.Text = "รายงานคลังสินค้าทัณฑ์บน"
        '
        'mnuReports_Recive_Bond
        '
        Me.mnuReports_Recive_Bond.Name = "mnuReports_Recive_Bond"
        Me.mnuReports_Recive_Bond.Size = New System.Drawing.Size(270, 22)
        Me.mnuReports_Recive_Bond.Text = "รายงานบัญชีของนำเข้าคลังสินค้าทัณฑ์บนฯ"
        '
        'mnuReports_Bonded2
        '
        Me.mnuReports_Bonded2.Name = "mnuReports_Bonded2"
        Me.mnuReports_Bonded2.Size = New System.Drawing.Size(270, 22)
        Me.mnuReports_Bonded2.Text = "รายงานบัญชีของโอนย้ายนำเข้า"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(267, 6)
        '
        'mnuReports_Bonded3
        '
        Me.mnuReports_Bonded3.Name = "mnuReports_Bonded3"
        Me.mnuReports_Bonded3.Size = New System.Drawing.Size(270, 22)
        Me.mnuReports_Bonded3.Text = "รายงานบัญชีของขอชำระภาษี"
        Me.mnuReports_Bonded3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mnuReports_Bonded4
        '
        Me.mnuReports_Bonded4.Name = "mnuReports_Bonded4"
        Me.mnuReports_Bonded4.Size = New System.Drawing.Size(270, 22)
        Me.mnuReports_Bonded4.Text = "รายงานบัญชีของยกเว้นอากร"
        '
        'mnuReports_Bonded5
        '
        Me.mnuReports_Bonded5.Name = "mnuReports_Bonded5"
        Me.mnuReports_Bonded5.Size = New System.Drawing.Size(270, 22)
        Me.mnuReports_Bonded5.Text = "รายงานบัญชีของส่งออกนอกราชอาณาจักร"
        '
        'mnuReports_Bonded6
        '
        Me.mnuReports_Bonded6.Name = "mnuReports_Bonded6"
        Me.mnuReports_Bonded6.Size = New System.Drawing.Size(270, 22)
        Me.mnuReports_Bonded6.Text = "รายงานบัญชีของโอนย้ายนำออก"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(267, 6)
        '
        'mnuReports_Bonded7
        '
        Me.mnuReports_Bonded7.Name = "mnuReports_Bonded7"
        Me.mnuReports_Bonded7.Size = New System.Drawing.Size(270, 22)
        Me.mnuReports_Bonded7.Text = "รายงานบัญชีมูลค่าและอากรคงเหลือ"
        '
        'mnuReports_Bonded8
        '
        Me.mnuReports_Bonded8.Name = "mnuReports_Bonded8"
        Me.mnuReports_Bonded8.Size = New System.Drawing.Size(270, 22)
        Me.mnuReports_Bonded8.Text = "รายงานบัญชีแยกประเภท"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(235, 6)
        '
        'mnuReports_Special_PerSite
        '
        Me.mnuReports_Special_PerSite.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuReports_Special_PerSite1, Me.mnuReports_Special_PerSite2, Me.mnuReports_Special_PerSite3, Me.mnuReports_Special_PerSite4, Me.mnuReports_Special_PerSite5, Me.mnuReports_Special_PerSite6, Me.mnuReports_Special_PerSite7, Me.mnuReports_Special_PerSite8, Me.mnuReports_Special_PerSite9, Me.mnuReports_Special_PerSite10})
        Me.mnuReports_Special_PerSite.Name = "mnuReports_Special_PerSite"
        Me.mnuReports_Special_PerSite.Size = New System.Drawing.Size(238, 22)
        Me.mnuReports_Special_PerSite.Text = "รายงานพิเศษลูกค้า"
        '
        'mnuReports_Special_PerSite1
        '
        Me.mnuReports_Special_PerSite1.Name = "mnuReports_Special_PerSite1"
        Me.mnuReports_Special_PerSite1.Size = New System.Drawing.Size(339, 22)
        Me.mnuReports_Special_PerSite1.Text = "กราฟวงกลมเปรียบเทียบสินค้าคงคลังตามช่วงอายุ"
        '
        'mnuReports_Special_PerSite2
        '
        Me.mnuReports_Special_PerSite2.Name = "mnuReports_Special_PerSite2"
        Me.mnuReports_Special_PerSite2.Size = New System.Drawing.Size(339, 22)
        Me.mnuReports_Special_PerSite2.Text = "กราฟแท่งสรุปยอดสินค้าคงคลังตามช่วงอายุ"
        '
        'mnuReports_Special_PerSite3
        '
        Me.mnuReports_Special_PerSite3.Name = "mnuReports_Special_PerSite3"
        Me.mnuReports_Special_PerSite3.Size = New System.Drawing.Size(339, 22)
        Me.mnuReports_Special_PerSite3.Text = "เปรียบเทียบสินค้าคงคลังตามกลุ่มสินค้า (ชิ้น)"
        '
        'mnuReports_Special_PerSite4
        '
        Me.mnuReports_Special_PerSite4.Name = "mnuReports_Special_PerSite4"
        Me.mnuReports_Special_PerSite4.Size = New System.Drawing.Size(339, 22)
        Me.mnuReports_Special_PerSite4.Text = "กราฟเปรียบเทียบสินค้าคงคลังตามเกรดสินค้า (ชิ้น)"
        '
        'mnuReports_Special_PerSite5
        '
        Me.mnuReports_Special_PerSite5.Name = "mnuReports_Special_PerSite5"
        Me.mnuReports_Special_PerSite5.Size = New System.Drawing.Size(339, 22)
        Me.mnuReports_Special_PerSite5.Text = "กราฟการใช้งานพื้นที่ตามกลุ่มสินค้า"
        '
        'mnuReports_Special_PerSite6
        '
        Me.mnuReports_Special_PerSite6.Name = "mnuReports_Special_PerSite6"
        Me.mnuReports_Special_PerSite6.Size = New System.Drawing.Size(339, 22)
        Me.mnuReports_Special_PerSite6.Text = "กราฟการใช้งานพื้นที่ตามเกรดสินค้า"
        '
        'mnuReports_Special_PerSite7
        '
        Me.mnuReports_Special_PerSite7.Name = "mnuReports_Special_PerSite7"
        Me.mnuReports_Special_PerSite7.Size = New System.Drawing.Size(339, 22)
        Me.mnuReports_Special_PerSite7.Text = "กราฟแสดงอายุเฉลี่ยสินค้าคงคลังตามประเภท"
        '
        'mnuReports_Special_PerSite8
        '
        Me.mnuReports_Special_PerSite8.Name = "mnuReports_Special_PerSite8"
        Me.mnuReports_Special_PerSite8.Size = New System.Drawing.Size(339, 22)
        Me.mnuReports_Special_PerSite8.Text = "รายงานกราฟการใช้พื้นตามแถวชั้นจัดเก็บ "
        '
        'mnuReports_Special_PerSite9
        '
        Me.mnuReports_Special_PerSite9.Name = "mnuReports_Special_PerSite9"
        Me.mnuReports_Special_PerSite9.Size = New System.Drawing.Size(339, 22)
        Me.mnuReports_Special_PerSite9.Text = "กราฟเปรียบเทียบการแนะนำตำแหน่งจัดเก็บตามผู้ใช้งาน"
        '
        'mnuReports_Special_PerSite10
        '
        Me.mnuReports_Special_PerSite10.Name = "mnuReports_Special_PerSite10"
        Me.mnuReports_Special_PerSite10.Size = New System.Drawing.Size(339, 22)
        Me.mnuReports_Special_PerSite10.Text = "กราฟเปรียบเทียบการกระจายงานในการหยิบสินค้า"
        '
        'mnuReports_ManagementReport
        '
        Me.mnuReports_ManagementReport.Name = "mnuReports_ManagementReport"
        Me.mnuReports_ManagementReport.Size = New System.Drawing.Size(238, 22)
        Me.mnuReports_ManagementReport.Text = "Management Report "
        '
        'mnuSetting
        '
        Me.mnuSetting.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSetting_Language, Me.mnuSetting_UserManagement, Me.mnuSetting_GeneralSetup})
        Me.mnuSetting.Name = "mnuSetting"
        Me.mnuSetting.Size = New System.Drawing.Size(75, 20)
        Me.mnuSetting.Text = "จัดการระบบ"
        '
        'mnuSetting_Language
        '
        Me.mnuSetting_Language.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSetting_Language_Thai, Me.mnuSetting_Language_Eng})
        Me.mnuSetting_Language.Name = "mnuSetting_Language"
        Me.mnuSetting_Language.Size = New System.Drawing.Size(152, 22)
        Me.mnuSetting_Language.Text = "เลือกภาษา"
        '
        'mnuSetting_Language_Thai
        '
        Me.mnuSetting_Language_Thai.Name = "mnuSetting_Language_Thai"
        Me.mnuSetting_Language_Thai.Size = New System.Drawing.Size(107, 22)
        Me.mnuSetting_Language_Thai.Text = "ไทย"
        '
        'mnuSetting_Language_Eng
        '
        Me.mnuSetting_Language_Eng.Name = "mnuSetting_Language_Eng"
        Me.mnuSetting_Language_Eng.Size = New System.Drawing.Size(107, 22)
        Me.mnuSetting_Language_Eng.Text = "อังกฤษ"
        '
        'mnuSetting_UserManagement
        '
        Me.mnuSetting_UserManagement.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSetting_User, Me.mnuSetting_UserGroup, Me.mnuSetting_Permission})
        Me.mnuSetting_UserManagement.Name = "mnuSetting_UserManagement"
        Me.mnuSetting_UserManagement.Size = New System.Drawing.Size(152, 22)
        Me.mnuSetting_UserManagement.Text = "จัดการผู้ใช้"
        '
        'mnuSetting_User
        '
        Me.mnuSetting_User.Name = "mnuSetting_User"
        Me.mnuSetting_User.Size = New System.Drawing.Size(176, 22)
        Me.mnuSetting_User.Text = "ทะเบียนผู้ใช้"
        '
        'mnuSetting_UserGroup
        '
        Me.mnuSetting_UserGroup.Name = "mnuSetting_UserGroup"
        Me.mnuSetting_UserGroup.Size = New System.Drawing.Size(176, 22)
        Me.mnuSetting_UserGroup.Text = "กลุ่มผู้ใช้"
        '
        'mnuSetting_Permission
        '
        Me.mnuSetting_Permission.Name = "mnuSetting_Permission"
        Me.mnuSetting_Permission.Size = New System.Drawing.Size(176, 22)
        Me.mnuSetting_Permission.Text = "กำหนดสิทธิ์การใช้งาน"
        '
        'mnuSetting_GeneralSetup
        '
        Me.mnuSetting_GeneralSetup.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSetting_GeneralSetup1, Me.mnuSetting_GeneralSetup2})
        Me.mnuSetting_GeneralSetup.Name = "mnuSetting_GeneralSetup"
        Me.mnuSetting_GeneralSetup.Size = New System.Drawing.Size(152, 22)
        Me.mnuSetting_GeneralSetup.Text = "ตั้งค่าระบบ"
        '
        'mnuSetting_GeneralSetup1
        '
        Me.mnuSetting_GeneralSetup1.Name = "mnuSetting_GeneralSetup1"
        Me.mnuSetting_GeneralSetup1.Size = New System.Drawing.Size(216, 22)
        Me.mnuSetting_GeneralSetup1.Text = "ค่าเริ่มต้นระบบมาตรฐาน"
        '
        'mnuSetting_GeneralSetup2
        '
        Me.mnuSetting_GeneralSetup2.Name = "mnuSetting_GeneralSetup2"
        Me.mnuSetting_GeneralSetup2.Size = New System.Drawing.Size(216, 22)
        Me.mnuSetting_GeneralSetup2.Text = "กำหนดคะแนนตำแหน่งจัดเก็บ"
        '
        'tsmi_ShortcutMenu
        '
        Me.tsmi_ShortcutMenu.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsmi_ShortcutMenu.Image = CType(resources.GetObject("tsmi_ShortcutMenu.Image"), System.Drawing.Image)
        Me.tsmi_ShortcutMenu.Name = "tsmi_ShortcutMenu"
        Me.tsmi_ShortcutMenu.Size = New System.Drawing.Size(28, 20)
        '
        'tsmi_Username
        '
        Me.tsmi_Username.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsmi_Username.Image = CType(resources.GetObject("tsmi_Username.Image"), System.Drawing.Image)
        Me.tsmi_Username.Name = "tsmi_Username"
        Me.tsmi_Username.ShowShortcutKeys = False
        Me.tsmi_Username.Size = New System.Drawing.Size(115, 20)
        Me.tsmi_Username.Text = "tsmi_username"
        Me.tsmi_Username.Visible = False
        '
        'ToolStripContainer_main
        '
        '
        'ToolStripContainer_main.ContentPanel
        '
        Me.ToolStripContainer_main.ContentPanel.Controls.Add(Me.Panel7)
        Me.ToolStripContainer_main.ContentPanel.Controls.Add(Me.lbUser_Rbar)
        Me.ToolStripContainer_main.ContentPanel.Controls.Add(Me.lblCurrentUser)
        Me.ToolStripContainer_main.ContentPanel.Size = New System.Drawing.Size(127, 687)
        Me.ToolStripContainer_main.Dock = System.Windows.Forms.DockStyle.Right
        Me.ToolStripContainer_main.Location = New System.Drawing.Point(891, 24)
        Me.ToolStripContainer_main.Name = "ToolStripContainer_main"
        Me.ToolStripContainer_main.Size = New System.Drawing.Size(127, 712)
        Me.ToolStripContainer_main.TabIndex = 12
        Me.ToolStripContainer_main.Text = "ToolStripContainer1"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.PanelExit)
        Me.Panel7.Controls.Add(Me.PanelTransfer)
        Me.Panel7.Controls.Add(Me.PanelDashBoard)
        Me.Panel7.Controls.Add(Me.PanelReceive)
        Me.Panel7.Controls.Add(Me.PanelExpose)
        Me.Panel7.Controls.Add(Me.PanelStock)
        Me.Panel7.Controls.Add(Me.PanelStore)
        Me.Panel7.Location = New System.Drawing.Point(12, 20)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(106, 580)
        Me.Panel7.TabIndex = 14
        '
        'PanelExit
        '
        Me.PanelExit.Controls.Add(Me.btnLogOff)
        Me.PanelExit.Controls.Add(Me.lblLogOff)
        Me.PanelExit.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelExit.Location = New System.Drawing.Point(0, 492)
        Me.PanelExit.Name = "PanelExit"
        Me.PanelExit.Size = New System.Drawing.Size(106, 82)
        Me.PanelExit.TabIndex = 28
        '
        'btnLogOff
        '
        Me.btnLogOff.Image = My.Resources.Resources.ออกจากระบบ
        Me.btnLogOff.Location = New System.Drawing.Point(1, 1)
        Me.btnLogOff.Name = "btnLogOff"
        Me.btnLogOff.Size = New System.Drawing.Size(104, 56)
        Me.btnLogOff.TabIndex = 26
        Me.btnLogOff.UseVisualStyleBackColor = True
        '
        'lblLogOff
        '
        Me.lblLogOff.BackColor = System.Drawing.Color.Black
        Me.lblLogOff.ForeColor = System.Drawing.Color.White
        Me.lblLogOff.Location = New System.Drawing.Point(1, 58)
        Me.lblLogOff.Name = "lblLogOff"
        Me.lblLogOff.Size = New System.Drawing.Size(104, 23)
        Me.lblLogOff.TabIndex = 27
        Me.lblLogOff.Text = "ออกจากระบบ"
        Me.lblLogOff.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelTransfer
        '
        Me.PanelTransfer.Controls.Add(Me.btnTransferOrder)
        Me.PanelTransfer.Controls.Add(Me.lblTransferOrder)
        Me.PanelTransfer.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTransfer.Location = New System.Drawing.Point(0, 410)
        Me.PanelTransfer.Name = "PanelTransfer"
        Me.PanelTransfer.Size = New System.Drawing.Size(106, 82)
        Me.PanelTransfer.TabIndex = 17
        '
        'btnTransferOrder
        '
        Me.btnTransferOrder.Image = CType(resources.GetObject("btnTransferOrder.Image"), System.Drawing.Image)
        Me.btnTransferOrder.Location = New System.Drawing.Point(1, 0)
        Me.btnTransferOrder.Name = "btnTransferOrder"
        Me.btnTransferOrder.Size = New System.Drawing.Size(104, 56)
        Me.btnTransferOrder.TabIndex = 4
        Me.btnTransferOrder.UseVisualStyleBackColor = True
        '
        'lblTransferOrder
        '
        Me.lblTransferOrder.BackColor = System.Drawing.Color.Black
        Me.lblTransferOrder.ForeColor = System.Drawing.Color.White
        Me.lblTransferOrder.Location = New System.Drawing.Point(1, 57)
        Me.lblTransferOrder.Name = "lblTransferOrder"
        Me.lblTransferOrder.Size = New System.Drawing.Size(104, 23)
        Me.lblTransferOrder.TabIndex = 21
        Me.lblTransferOrder.Text = "โอนสินค้า"
        Me.lblTransferOrder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelDashBoard
        '
        Me.PanelDashBoard.Controls.Add(Me.lblStockCount)
        Me.PanelDashBoard.Controls.Add(Me.btnStockCount)
        Me.PanelDashBoard.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelDashBoard.Location = New System.Drawing.Point(0, 328)
        Me.PanelDashBoard.Name = "PanelDashBoard"
        Me.PanelDashBoard.Size = New System.Drawing.Size(106, 82)
        Me.PanelDashBoard.TabIndex = 15
        '
        'lblStockCount
        '
        Me.lblStockCount.BackColor = System.Drawing.Color.Black
        Me.lblStockCount.ForeColor = System.Drawing.Color.White
        Me.lblStockCount.Location = New System.Drawing.Point(1, 58)
        Me.lblStockCount.Name = "lblStockCount"
        Me.lblStockCount.Size = New System.Drawing.Size(104, 23)
        Me.lblStockCount.TabIndex = 25
        Me.lblStockCount.Text = "Dash Board"
        Me.lblStockCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnStockCount
        '
        Me.btnStockCount.Image = My.Resources.Resources.รายงาน_แสดงรายงาน
        Me.btnStockCount.Location = New System.Drawing.Point(1, 1)
        Me.btnStockCount.Name = "btnStockCount"
        Me.btnStockCount.Size = New System.Drawing.Size(104, 56)
        Me.btnStockCount.TabIndex = 6
        Me.btnStockCount.UseVisualStyleBackColor = True
        '
        'PanelReceive
        '
        Me.PanelReceive.Controls.Add(Me.btnReceivingOrder)
        Me.PanelReceive.Controls.Add(Me.lblReceivingOrder)
        Me.PanelReceive.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelReceive.Location = New System.Drawing.Point(0, 246)
        Me.PanelReceive.Name = "PanelReceive"
        Me.PanelReceive.Size = New System.Drawing.Size(106, 82)
        Me.PanelReceive.TabIndex = 14
        '
        'btnReceivingOrder
        '
        Me.btnReceivingOrder.Image = CType(resources.GetObject("btnReceivingOrder.Image"), System.Drawing.Image)
        Me.btnReceivingOrder.Location = New System.Drawing.Point(1, 1)
        Me.btnReceivingOrder.Name = "btnReceivingOrder"
        Me.btnReceivingOrder.Size = New System.Drawing.Size(104, 56)
        Me.btnReceivingOrder.TabIndex = 1
        Me.btnReceivingOrder.UseVisualStyleBackColor = True
        '
        'lblReceivingOrder
        '
        Me.lblReceivingOrder.BackColor = System.Drawing.Color.Black
        Me.lblReceivingOrder.ForeColor = System.Drawing.Color.White
        Me.lblReceivingOrder.Location = New System.Drawing.Point(1, 58)
        Me.lblReceivingOrder.Name = "lblReceivingOrder"
        Me.lblReceivingOrder.Size = New System.Drawing.Size(104, 23)
        Me.lblReceivingOrder.TabIndex = 11
        Me.lblReceivingOrder.Text = "รับสินค้าเข้า"
        Me.lblReceivingOrder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelExpose
        '
        Me.PanelExpose.Controls.Add(Me.lblPickingOrder)
        Me.PanelExpose.Controls.Add(Me.btnPickingOrder)
        Me.PanelExpose.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelExpose.Location = New System.Drawing.Point(0, 164)
        Me.PanelExpose.Name = "PanelExpose"
        Me.PanelExpose.Size = New System.Drawing.Size(106, 82)
        Me.PanelExpose.TabIndex = 15
        '
        'lblPickingOrder
        '
        Me.lblPickingOrder.BackColor = System.Drawing.Color.Black
        Me.lblPickingOrder.ForeColor = System.Drawing.Color.White
        Me.lblPickingOrder.Location = New System.Drawing.Point(1, 58)
        Me.lblPickingOrder.Name = "lblPickingOrder"
        Me.lblPickingOrder.Size = New System.Drawing.Size(104, 23)
        Me.lblPickingOrder.TabIndex = 17
        Me.lblPickingOrder.Text = "เบิกสินค้าออก"
        Me.lblPickingOrder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnPickingOrder
        '
        Me.btnPickingOrder.Image = CType(resources.GetObject("btnPickingOrder.Image"), System.Drawing.Image)
        Me.btnPickingOrder.Location = New System.Drawing.Point(1, 1)
        Me.btnPickingOrder.Name = "btnPickingOrder"
        Me.btnPickingOrder.Size = New System.Drawing.Size(104, 56)
        Me.btnPickingOrder.TabIndex = 2
        Me.btnPickingOrder.UseVisualStyleBackColor = True
        '
        'PanelStock
        '
        Me.PanelStock.Controls.Add(Me.lblInventory)
        Me.PanelStock.Controls.Add(Me.btnInventory)
        Me.PanelStock.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelStock.Location = New System.Drawing.Point(0, 82)
        Me.PanelStock.Name = "PanelStock"
        Me.PanelStock.Size = New System.Drawing.Size(106, 82)
        Me.PanelStock.TabIndex = 15
        '
        'lblInventory
        '
        Me.lblInventory.BackColor = System.Drawing.Color.Black
        Me.lblInventory.ForeColor = System.Drawing.Color.White
        Me.lblInventory.Location = New System.Drawing.Point(1, 58)
        Me.lblInventory.Name = "lblInventory"
        Me.lblInventory.Size = New System.Drawing.Size(104, 23)
        Me.lblInventory.TabIndex = 23
        Me.lblInventory.Text = "สินค้าคงคลัง"
        Me.lblInventory.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnInventory
        '
        Me.btnInventory.Image = CType(resources.GetObject("btnInventory.Image"), System.Drawing.Image)
        Me.btnInventory.Location = New System.Drawing.Point(1, 1)
        Me.btnInventory.Name = "btnInventory"
        Me.btnInventory.Size = New System.Drawing.Size(104, 56)
        Me.btnInventory.TabIndex = 5
        Me.btnInventory.UseVisualStyleBackColor = True
        '
        'PanelStore
        '
        Me.PanelStore.Controls.Add(Me.lblLocationLayout)
        Me.PanelStore.Controls.Add(Me.btnLocationLayout)
        Me.PanelStore.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelStore.Location = New System.Drawing.Point(0, 0)
        Me.PanelStore.Name = "PanelStore"
        Me.PanelStore.Size = New System.Drawing.Size(106, 82)
        Me.PanelStore.TabIndex = 16
        '
        'lblLocationLayout
        '
        Me.lblLocationLayout.BackColor = System.Drawing.Color.Black
        Me.lblLocationLayout.ForeColor = System.Drawing.Color.White
        Me.lblLocationLayout.Location = New System.Drawing.Point(1, 57)
        Me.lblLocationLayout.Name = "lblLocationLayout"
        Me.lblLocationLayout.Size = New System.Drawing.Size(104, 23)
        Me.lblLocationLayout.TabIndex = 19
        Me.lblLocationLayout.Text = "ดูคลัง"
        Me.lblLocationLayout.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnLocationLayout
        '
        Me.btnLocationLayout.Image = CType(resources.GetObject("btnLocationLayout.Image"), System.Drawing.Image)
        Me.btnLocationLayout.Location = New System.Drawing.Point(1, 0)
        Me.btnLocationLayout.Name = "btnLocationLayout"
        Me.btnLocationLayout.Size = New System.Drawing.Size(104, 56)
        Me.btnLocationLayout.TabIndex = 3
        Me.btnLocationLayout.UseVisualStyleBackColor = True
        '
        'lbUser_Rbar
        '
        Me.lbUser_Rbar.BackColor = System.Drawing.Color.Black
        Me.lbUser_Rbar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lbUser_Rbar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbUser_Rbar.Location = New System.Drawing.Point(12, 652)
        Me.lbUser_Rbar.Name = "lbUser_Rbar"
        Me.lbUser_Rbar.Size = New System.Drawing.Size(104, 23)
        Me.lbUser_Rbar.TabIndex = 13
        Me.lbUser_Rbar.Text = "xx"
        Me.lbUser_Rbar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCurrentUser
        '
        Me.lblCurrentUser.BackColor = System.Drawing.Color.DimGray
        Me.lblCurrentUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.lblCurrentUser.ForeColor = System.Drawing.Color.White
        Me.lblCurrentUser.Location = New System.Drawing.Point(12, 627)
        Me.lblCurrentUser.Name = "lblCurrentUser"
        Me.lblCurrentUser.Size = New System.Drawing.Size(104, 23)
        Me.lblCurrentUser.TabIndex = 12
        Me.lblCurrentUser.Text = "ผู้ใช้งาน"
        Me.lblCurrentUser.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1018, 736)
        Me.Controls.Add(Me.ToolStripContainer_main)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.Text = "โปรแกรมบริหารคลังสินค้า - Dalrovel WMS"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStripContainer_main.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer_main.ResumeLayout(False)
        Me.ToolStripContainer_main.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.PanelExit.ResumeLayout(False)
        Me.PanelTransfer.ResumeLayout(False)
        Me.PanelDashBoard.ResumeLayout(False)
        Me.PanelReceive.ResumeLayout(False)
        Me.PanelExpose.ResumeLayout(False)
        Me.PanelStock.ResumeLayout(False)
        Me.PanelStore.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
