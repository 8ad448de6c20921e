Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents mnuBasicData_Account_Currency As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBasicData_Transport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBasicData_Transport_Carrier As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBasicData_Transport_Container As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBasicData_Transport_VehicleType As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBasicData_Location_Country As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnLogOff As System.Windows.Forms.Button
    Friend WithEvents lblLogOff As System.Windows.Forms.Label
    Friend WithEvents mnuReports_Master As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReports_Stat_LocationInUseByCustomer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuWMS_BarcodePC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuJob_Import As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuJob_Import_Order As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuJob_Import_Withdraw As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuWMS_SpaceUtilization As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReports_Order_SummaryOrderBySupplier As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReports_Withdraw_SummaryWithdrawByInvoice As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuJob_Recal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDayEnd_Recalculate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDayEnd_NewRecal As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents mnuWMS_Borrow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRegister_Asset As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReports_Serial As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInventory_Basic_StockOnHand As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInventory_StockAge As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInventory_StockByLocation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInventory_StockByReceivedOrder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInventory_StockAgeCheck As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInventory_GraphStockAgeAnalysis As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInventory_ExpiredWarning As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuJob_QCProcess As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuJob_QCOrder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuJob_QCCertificate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuJob_ItemStatusTransfer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuJob_ItemCodeTransfer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuJob_TruckLoad As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuJob_DeliveryOrder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuJob_DeliveryConfirm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInventory_StockBlockingControl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReports_Stock_BorrowPending As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuReports_SO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReports_SO_SummarySO As System.Windows.Forms.ToolStripMenuItem
End Class
