Partial Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Vùng Báo Cáo"
    ' Vùng Tồn Kho
    Friend WithEvents mnuReports_StockAge_ExpiredItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReports_Stat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReports_Stat_InOut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReports_Stat_LocationInUseByProduct As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReports_Stat_LocationInUseByWareHouse As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReports_Stat_LocationInUseByZone As System.Windows.Forms.ToolStripMenuItem
    ' Vùng Theo dõi hoạt động
    Friend WithEvents mnuReports_Activity As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReports_Activity_Packing As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReports_Activity_Bom As System.Windows.Forms.ToolStripMenuItem
    ' Vùng Báo Cáo Billing (3PL)
    Friend WithEvents mnuReports_3PL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReports_3PL_SummaryStorageFee As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReports_3PL_SummaryHandlingFee As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReports_3PL_SummaryStuff As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReports_3PL_SummaryPackingFee As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReports_3PL_SummaryServiceFee As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuReports_3PL_SummaryInvoice As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReports_3PL_SummaryPayment As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReports_3PL_SummaryAR As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReports_FZ_Airport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReports_FZ_Generic As System.Windows.Forms.ToolStripMenuItem
    ' Vùng Đơn mua hàng
    Friend WithEvents mnuReports_PO_SummaryPO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReports_PO_SummaryRemain As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
#End Region
#Region "Vùng Dữ Liệu Cơ Bản"
    ' Vùng Mặt Hàng
    Friend WithEvents mnuBasicData_Product As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBasicData_Product_ProductType As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBasicData_SupplierType As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBasicData_Product_Package As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBasicData_Product_Size As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBasicData_Product_Brand As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBasicData_Product_Model As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBasicData_Product_Color As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBasicData_Product_ItemDefinition As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBasicData_Product_ItemStatus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBasicData_Product_Pallet As System.Windows.Forms.ToolStripMenuItem
    ' Vùng Vị Trí
    Friend WithEvents mnuBasicData_Location As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBasicData_Location_WareHouse As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBasicData_Location_Room As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBasicData_Location_Zone As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBasicData_Location_LocationType As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBasicData_Location_Location As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBasicData_Location_Province As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBasicData_Location_District As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBasicData_Location_Port As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBasicData_Location_Terminal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBasicData_Location_Pallet As System.Windows.Forms.ToolStripMenuItem
    ' Vùng Khách Hàng
    Friend WithEvents mnuBasicData_Account As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBasicData_Account_BillingType As System.Windows.Forms.ToolStripMenuItem
#End Region
End Class
