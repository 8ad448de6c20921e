-- Part 035 (report designer screens): the views its searches read, the settings and report rows its report screens need.

-- Withdrawn items with their withdrawal, SKU, package, status and location
-- (035 frmTracking "withdraw" search, 002 tb_WithdrawItem.SearchWithDrawAssetItemLocation), and the receipt order item
-- and date each one came from (019 daily storage charge, cross-docking OUT: svar_TransactionLocationBillingDaily.getWithDraw_Crossdock).
CREATE VIEW [dbo].[VIEW_WithDrawAssetItemLocation] AS
SELECT WIL.WithdrawItemLocation_Index, WIL.Withdraw_Index, WIL.WithdrawItem_Index, WIL.Order_Index,
	W.Withdraw_No, W.Withdraw_Date, W.SO_No, W.Customer_Index, W.DocumentType_Index,
	W.Ref_No1, W.Ref_No2, W.Ref_No3, WI.Str4 AS str4,
	WIL.Sku_Index, SKU.Sku_Id, SKU.Str1 AS SKU_Description, P.ProductType_Index,
	WIL.Qty, WIL.Total_Qty, WIL.Weight AS WeightOut, WIL.Volume AS VolumeOut,
	WIL.Price AS Price_Out, WIL.Item_Qty AS QtyItemOut,
	WIL.Package_Index, PK.Description AS Sku_PackageDescription, SPK.Description AS Description,
	WIL.ItemStatus_Index, IST.Description AS ItemStatus_Description,
	WIL.Lot_No, WIL.Plot AS PLot, WIL.Tag_No, WIL.Serial_No, WIL.Location_Index, L.Location_Alias,
	ISNULL(WI.Mfg_Date, LB.Mfg_Date) AS Mfg_Date, ISNULL(WI.Exp_Date, LB.Exp_Date) AS Exp_Date, WIL.add_by AS Add_By, WIL.Status,
	WI.OrderItem_Index, O.Order_Date
FROM tb_WithdrawItemLocation WIL
INNER JOIN tb_Withdraw W ON WIL.Withdraw_Index = W.Withdraw_Index
LEFT JOIN tb_WithdrawItem WI ON WIL.WithdrawItem_Index = WI.WithdrawItem_Index
LEFT JOIN ms_SKU SKU ON WIL.Sku_Index = SKU.Sku_Index
LEFT JOIN ms_Product P ON SKU.Product_Index = P.Product_Index
LEFT JOIN ms_Package PK ON WIL.Package_Index = PK.Package_Index
LEFT JOIN ms_Package SPK ON SKU.Package_Index = SPK.Package_Index
LEFT JOIN ms_ItemStatus IST ON WIL.ItemStatus_Index = IST.ItemStatus_Index
LEFT JOIN ms_Location L ON WIL.Location_Index = L.Location_Index
LEFT JOIN tb_LocationBalance LB ON WIL.LocationBalance_Index = LB.LocationBalance_Index
LEFT JOIN tb_Order O ON WIL.Order_Index = O.Order_Index
WHERE W.Status <> -1
GO

-- Serial numbers shipped out, with their sales order, consignee, SKU and delivery trip (035 frmSerachSN).
CREATE VIEW [dbo].[VIEW_SearchSN] AS
SELECT WIL.Serial_No, W.SO_No AS SalesOrder_No, W.Withdraw_No, W.Withdraw_Date,
	W.Customer_Index, W.Customer_Shipping_Index, CS.Company_Name,
	WIL.Sku_Index AS SKU_Index, SKU.Sku_Id, SKU.Str1, P.ProductType_Index, WIL.Total_Qty,
	SO.Time_DocTripConfirmed, W.Vehicle_No AS Truck_No, W.Checker_Name AS Employee_name
FROM tb_WithdrawItemLocation WIL
INNER JOIN tb_Withdraw W ON WIL.Withdraw_Index = W.Withdraw_Index
LEFT JOIN tb_SalesOrder SO ON W.SO_No = SO.SalesOrder_No
LEFT JOIN ms_Customer_Shipping CS ON W.Customer_Shipping_Index = CS.Customer_Shipping_Index
LEFT JOIN ms_SKU SKU ON WIL.Sku_Index = SKU.Sku_Index
LEFT JOIN ms_Product P ON SKU.Product_Index = P.Product_Index
WHERE W.Status <> -1 AND WIL.Serial_No IS NOT NULL AND WIL.Serial_No <> ''
GO

-- The receipts that count as new stock in the no-receiving report (035 frmNoReceivingItemSummary, its Process_ID 1):
-- the receive document type.
CREATE TABLE [dbo].[config_Rpt_NoMovement](
	[Process_ID] [int] NULL,
	[DocumentType_Index] [varchar](13) NULL
)
GO
INSERT INTO config_Rpt_NoMovement (Process_ID, DocumentType_Index) VALUES (1, '0019000000001')
GO
-- The delivery reports frmReportViewerMain_TM loads by name (Process_Id 0 and not visible: no print menu lists them).
INSERT INTO config_Report (Report_Name, Report_Group, Seq, DataSet_Name, DataTable_Name, View_Name, Report_Path, Description, Process_Id, IsVisible) VALUES
('TMSO_DELIVERYTRACKING', 'WMS_STD_REPORT_Design', 1, 'dsTMSO', 'VIEW_RPT_TMSO_Tracking', 'VIEW_RPT_TMSO_Tracking', 'rptTMSO_DeliveryTracking.rpt', N'TMSO_DELIVERYTRACKING', 0, 0),
('TMSO_MANIFESTTRACKING', 'WMS_STD_REPORT_Design', 2, 'dsTMSO', 'VIEW_RPT_TMSO_Tracking', 'VIEW_RPT_TMSO_Tracking', 'rptTMSO_ManifestTracking.rpt', N'TMSO_MANIFESTTRACKING', 0, 0),
('TMSO_SUMMARY', 'WMS_STD_REPORT_Design', 3, 'dsTMSO', 'VIEW_RPT_TMSO_Summary', 'VIEW_RPT_SHARP_TMSO_Summary', 'rptTMSO_Summary.rpt', N'TMSO_SUMMARY', 0, 0)
GO
