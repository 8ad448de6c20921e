-- Tables of part 006 (WMS_Report_Site): the report views its report screens read, as plain tables
-- (the stand-in runs CREATE TABLE scripts only), and the receive order tables the group-by-SKU
-- reports join. Columns as the typed DataSets and the screens' SELECT/WHERE/ORDER BY name them.
-- Svar_DailyBalance: the day-end balance of each receive order line of a customer, one row a day, which the
-- day-end procedures (020_Billing.sql: sp_Billing_DayEnd ...) write and the billing and report screens read; with the
-- line's item status and its receipt's document type (the Stat In/Out report's filters).
CREATE TABLE [dbo].[Svar_DailyBalance](
	[add_date] datetime NULL,
	[Customer_Index] varchar(50) NULL,
	[Brand_Index] varchar(50) NULL,
	[ProductType_Index] varchar(50) NULL,
	[Sku_Index] varchar(50) NULL,
	[Sku_ID] nvarchar(255) NULL,
	[Qty_Amount] float NULL,
	[Sum_QtyIn] float NULL,
	[Sum_QtyOut] float NULL,
	[Sum_QtyBal] float NULL,
	[Weight_Amount] float NULL,
	[Sum_WeightIn] float NULL,
	[Sum_WeightOut] float NULL,
	[Sum_WeightBal] float NULL,
	[Volume_Amount] float NULL,
	[Sum_VolumeIn] float NULL,
	[Sum_VolumeOut] float NULL,
	[Sum_VolumeBal] float NULL,
	[Order_Index] varchar(13) NULL,
	[OrderItem_Index] varchar(50) NULL,
	[Num_Day] int NULL,
	[Sum_QtyBal_Begin] float NULL,
	[Sum_WeightBal_Begin] float NULL,
	[Sum_VolumeBal_Begin] float NULL,
	[Sum_ItemQtyIn] float NULL,
	[Sum_ItemQtyOut] float NULL,
	[Sum_ItemQtyBal] float NULL,
	[Sum_PriceIn] float NULL,
	[Sum_PriceOut] float NULL,
	[Sum_PriceBal] float NULL,
	[Tax1_In] float NULL, [Tax2_In] float NULL, [Tax3_In] float NULL, [Tax4_In] float NULL, [Tax5_In] float NULL,
	[Tax1_Out] float NULL, [Tax2_Out] float NULL, [Tax3_Out] float NULL, [Tax4_Out] float NULL, [Tax5_Out] float NULL,
	[Charge_Status] int NULL,
	[Check_Date] datetime NULL,
	[ItemStatus_Index] varchar(50) NULL,
	[DocumentType_Index] varchar(13) NULL
)
GO
CREATE TABLE [dbo].[Temp_Date](
	[Customer_Index] varchar(50) NULL,
	[SKU_Index] varchar(50) NULL,
	[SelectYear] nvarchar(255) NULL,
	[temp_ID] nvarchar(255) NULL
)
GO
-- The audit report (frmReportAudit_Log, rptAudit_Log_Th/_Eng): each Sy_Audit_Log entry with its kind's name and
-- the user who made it; Log_Date is when it happened, User_Index and Log_Type_Id are what the report filters on.
CREATE VIEW [dbo].[VIEW_Audit_Log] AS
SELECT A.Audit_Log_Index, A.Branch_ID, A.Event_Date AS Log_Date, A.Event_Date, A.Description, A.Document_Index,
	A.Document_No, A.userName AS userName_add, A.Host_Name, A.Host_IP, A.Ref_No1, A.Ref_No2, A.Str1, A.Str2, A.Str3,
	A.Str4, A.Str5, A.Str6, A.Str7, A.Str8, A.Str9, A.Str10, A.Log_Type_ID, T.Log_Type, U.user_id,
	ISNULL(U.userName, A.userName) AS userName, G.group_des, A.user_index AS User_Index
FROM Sy_Audit_Log A
LEFT JOIN Sy_Log_Type T ON T.Log_Type_Id = A.Log_Type_ID
LEFT JOIN se_User U ON U.user_index = A.user_index
LEFT JOIN se_Group G ON G.group_index = U.group_index
GO
CREATE TABLE [dbo].[VIEW_Borrow_Detail](
	[Borrow_Index] varchar(50) NULL,
	[Borrow_No] nvarchar(255) NULL,
	[Sku_Id] nvarchar(255) NULL,
	[Sku_Index] varchar(50) NULL,
	[Product_Index] varchar(50) NULL,
	[Customer_Index] varchar(50) NULL,
	[Order_Index] varchar(50) NULL,
	[OrderItem_Index] varchar(50) NULL,
	[Package_sku] nvarchar(255) NULL,
	[Serial_No] nvarchar(255) NULL,
	[Asset_No] nvarchar(255) NULL,
	[AssetLocationBalance_Index] varchar(50) NULL,
	[Model_Index] varchar(50) NULL,
	[Brand_Index] varchar(50) NULL,
	[Sku_Des] nvarchar(255) NULL,
	[Str2] nvarchar(255) NULL,
	[ProductType_Index] varchar(50) NULL,
	[Customer_Id] nvarchar(255) NULL,
	[Title] nvarchar(255) NULL,
	[Customer_Name] nvarchar(255) NULL,
	[Product_Name_th] nvarchar(255) NULL,
	[Product_Name_en] nvarchar(255) NULL,
	[Lot_No] nvarchar(255) NULL,
	[Plot] nvarchar(255) NULL,
	[Total_Qty] float NULL,
	[Weight] float NULL,
	[Pallet_Qty] float NULL,
	[PalletType_Index] varchar(50) NULL,
	[Model_Des] nvarchar(255) NULL,
	[Brand_Des] nvarchar(255) NULL,
	[BorrowItem_Index] varchar(50) NULL,
	[Old_ItemStatus_Index] varchar(50) NULL,
	[New_ItemStatus_Index] varchar(50) NULL,
	[Return_Qty] float NULL,
	[From_Location_Index] varchar(50) NULL,
	[To_Location_Index] varchar(50) NULL,
	[Location_Alias] nvarchar(255) NULL,
	[Location_Index] varchar(50) NULL,
	[Location_Id] nvarchar(255) NULL,
	[ItemStatus] nvarchar(255) NULL,
	[Department_Index] varchar(50) NULL,
	[Department_Des] nvarchar(255) NULL,
	[Tel] nvarchar(255) NULL,
	[Borrow_Name] nvarchar(255) NULL,
	[Email] nvarchar(255) NULL,
	[DocumentType_Index] varchar(50) NULL,
	[ExpectedReturn_Date] datetime NULL,
	[Comment] nvarchar(255) NULL,
	[Borrow_Date] datetime NULL,
	[Tag_No] nvarchar(255) NULL,
	[Mfg_Date] datetime NULL,
	[Exp_Date] datetime NULL,
	[Order_Date] datetime NULL,
	[Volume] float NULL,
	[ProductType_Des] nvarchar(255) NULL,
	[OverOue_Date] datetime NULL,
	[Employee_Group_Index] varchar(50) NULL,
	[EmployeeGroup_Name] nvarchar(255) NULL
)
GO
-- The receipts put away, one row per receive line and location it went to (frmDepositReport, rptDepositCustomer):
-- the receive order's status as the receive process (1) names it, the location's warehouse, room, zone and type.
CREATE VIEW [dbo].[VIEW_DepositReport] AS
SELECT 1 AS Process_Id, O.Status, PS.Status_id, O.Customer_Index, C.Customer_Id, C.Customer_Name, L.Warehouse_Index,
	L.Room, L.Zone_Index, L.LocationType_Index, O.Order_Date, PS.Seq, PS.Description, L.Room AS Room_Index, O.Order_No,
	OI.OrderItem_Index, O.Order_Index, OIL.Tag_No, L.Location_Alias, S.Sku_Id, S.Str1 AS Sku_Name_th, S.Str2 AS Sku_Name_en,
	OIL.PLot, OIL.Qty, OIL.Total_Qty, OIL.Weight, OIL.Volume
FROM tb_Order O
INNER JOIN tb_OrderItem OI ON OI.Order_Index = O.Order_Index
INNER JOIN tb_OrderItemLocation OIL ON OIL.OrderItem_Index = OI.OrderItem_Index
LEFT JOIN ms_Location L ON L.Location_Index = OIL.Location_Index
LEFT JOIN ms_Customer C ON C.Customer_Index = O.Customer_Index
LEFT JOIN ms_SKU S ON S.Sku_Index = OI.Sku_Index
LEFT JOIN ms_ProcessStatus PS ON PS.Process_Id = 1 AND PS.Status = O.Status
GO
-- Purchase orders against their receipts (frmReport_PO_Receipt, rptPO_Receipt_JALRINEX): each order line with the
-- quantity ordered, its price and amount, and each receive line made against the order (tb_Order.PO_No) for its SKU.
CREATE VIEW [dbo].[VIEW_JALRINEX_RPT_PO_RECEIPT] AS
SELECT PO.PurchaseOrder_No, PO.PurchaseOrder_Date, SUP.Supplier_Name, S.Str1, POI.Qty AS Qty_PO, POI.UnitPrice, POI.Amount,
	PK.Description, PO.Expected_Delivery_Date, O.Invoice_No, OI.Qty AS Qty_Receive, O.Order_Date, O.Order_No, PO.Status,
	PO.Supplier_Index, S.Sku_Id AS SKU_ID
FROM tb_PurchaseOrder PO
INNER JOIN tb_PurchaseOrderItem POI ON POI.PurchaseOrder_Index = PO.PurchaseOrder_Index
LEFT JOIN ms_Supplier SUP ON SUP.Supplier_Index = PO.Supplier_Index
LEFT JOIN ms_SKU S ON S.Sku_Index = POI.Sku_Index
LEFT JOIN ms_Package PK ON PK.Package_Index = POI.Package_Index
LEFT JOIN tb_Order O ON O.PO_No = PO.PurchaseOrder_No AND O.Status <> -1
LEFT JOIN tb_OrderItem OI ON OI.Order_Index = O.Order_Index AND OI.Sku_Index = POI.Sku_Index
GO
-- The vehicle register (frmReportMaster's fifth report, "select * from VIEW_MS_Vehicle where status_id <> -1", read into
-- dsVehicle's VIEW_Master_Vehicle): each vehicle with its type's name. A vehicle belongs to no customer, so the
-- report's customer filter keeps none.
CREATE VIEW [dbo].[VIEW_MS_Vehicle] AS
SELECT V.Vehicle_Index, V.Vehicle_ID AS Vehicle_Id, V.Vehicle_No, V.Employee_Index, V.VehicleType_Index, V.Weight_Vehicle, V.pallet_Vehicle,
	V.Volume_Vehicle, V.Vehicle_Date, V.Vehicle_color, V.Vehicle_Brand, V.Vehicle_Model, V.Vehicle_Year AS Vehicle_year,
	CAST(NULL AS nvarchar(255)) AS Ref_No1, V.str1 AS Str1, V.str2 AS Str2, V.str3 AS Str3, V.str4 AS Str4, V.str5 AS Str5, V.comment,
	V.Add_by AS add_by, V.add_date, V.Add_branch AS add_branch, V.Update_by AS update_by, V.update_date, V.update_branch, V.status_id,
	VT.Description AS VehicleType, CAST(NULL AS varchar(13)) AS Customer_Index
FROM ms_Vehicle V
LEFT JOIN ms_VehicleType VT ON VT.VehicleType_Index = V.VehicleType_Index
GO
CREATE TABLE [dbo].[VIEW_MonthlyInOut](
	[Customer_Index] varchar(50) NULL,
	[Sku_Index] varchar(50) NULL,
	[SelectYear] int NULL,
	[SelectDay] int NULL,
	[SelectMonth] int NULL,
	[Mon] nvarchar(255) NULL,
	[sum_Qty_In] float NULL,
	[sum_Weight_In] float NULL,
	[sum_Volume_In] float NULL,
	[sum_Qty_Out] float NULL,
	[sum_Weight_Out] float NULL,
	[sum_Volume_Out] float NULL,
	[sum_Qty_Sku_Bal] float NULL,
	[sum_Weight_Sku_Bal] float NULL,
	[sum_Volume_Sku_Bal] float NULL,
	[temp_ID] nvarchar(255) NULL,
	[Temp_Description] nvarchar(255) NULL
)
GO
-- The stock moved between locations, one row per moved item (frmMovementSummary, rptMovementSummary): where it came
-- from and went to (warehouse, room, location), the SKU and its product's names.
CREATE VIEW [dbo].[VIEW_MovementSummary] AS
SELECT MIL.MovementItemLocation_Index, M.Movement_Index, M.Movement_No, M.Movement_Date, M.Customer_Index, C.Customer_Id, C.Title,
	C.Customer_Name, MIL.Sku_Index, S.Sku_Id, S.Str1 AS sku_des, MIL.Lot_No, MIL.Plot, MIL.Tag_No, MIL.Total_Qty,
	MIL.From_Location_Index, MIL.To_Location_Index, M.Status, LF.Warehouse_Index AS Warehouse_IndexFrom, LF.Room AS RoomFrom,
	LT.Warehouse_Index AS Warehouse_IndexTo, LT.Room AS RoomTo, M.Ref_No1 AS ref1, M.Str1 AS ref2, P.Product_Name_th,
	P.Product_Name_en, LF.Location_Alias AS LocationOld, LT.Location_Alias AS LocationNew, S.Str1 AS Sku_name_th, S.Str2 AS Sku_name_en
FROM tb_Movement M
INNER JOIN tb_MovementItemLocation MIL ON MIL.Movement_Index = M.Movement_Index
LEFT JOIN ms_Customer C ON C.Customer_Index = M.Customer_Index
LEFT JOIN ms_SKU S ON S.Sku_Index = MIL.Sku_Index
LEFT JOIN ms_Product P ON P.Product_Index = S.Product_Index
LEFT JOIN ms_Location LF ON LF.Location_Index = MIL.From_Location_Index
LEFT JOIN ms_Location LT ON LT.Location_Index = MIL.To_Location_Index
GO
-- The receipt summary (frmOrderSummary, dsOrderSummary): each receipt line with its receipt, customer, supplier,
-- product, document type and status text (ms_ProcessStatus of process 1).
CREATE VIEW [dbo].[VIEW_OrderSummary] AS
SELECT O.*, 1 AS Process_Id, O.Status AS Status_id, OI.OrderItem_Index, OI.Sku_Index, OI.Plot, OI.ItemStatus_Index, OI.Qty,
       OI.Total_Qty, OI.Weight, OI.Volume, C.Customer_Id, C.Customer_Name, SP.Supplier_Id, SP.Supplier_Name, S.Sku_Id,
       P.Product_Name_th, P.Product_Name_en, DT.Description AS DocumentType_Des, PS.Seq, PS.Description
FROM tb_Order O
     INNER JOIN tb_OrderItem OI ON OI.Order_Index = O.Order_Index
     LEFT JOIN ms_Customer C ON C.Customer_Index = O.Customer_Index
     LEFT JOIN ms_Supplier SP ON SP.Supplier_Index = O.Supplier_Index
     LEFT JOIN ms_SKU S ON S.Sku_Index = OI.Sku_Index
     LEFT JOIN ms_Product P ON P.Product_Index = S.Product_Index
     LEFT JOIN ms_DocumentType DT ON DT.DocumentType_Index = O.DocumentType_Index
     LEFT JOIN ms_ProcessStatus PS ON PS.Process_Id = 1 AND PS.Status = O.Status
GO
-- Receive orders line by line with their purchase order (frmOrderWithPo, ds_OrderWithPo): the SKU, product, package,
-- document type, supplier and the order's status as the receive process (1) names it.
CREATE VIEW [dbo].[VIEW_OrderWithPO] AS
SELECT OI.OrderItem_Index, O.Order_Index, O.Order_Date, O.Customer_Index, OI.Sku_Index, S.Sku_Id, S.Str1 AS sku_des, OI.Total_Qty,
	PK.Description, OI.Qty, PK.Description AS Package, C.Customer_Name, O.Order_No, S.Str2, DT.Description AS DocumentTypeDES,
	1 AS Process_Id, P.Product_Name_th, P.Product_Name_en, OI.Weight, IST.Description AS StaDes, C.Customer_Id, OI.Plot AS PLot,
	OI.Volume, O.Ref_No2 AS refer2, O.Ref_No1, O.Ref_No2, O.DocumentType_Index, O.Supplier_Index, SUP.Supplier_Name, SUP.Supplier_Id,
	OI.Plan_Qty, O.Status, O.PO_No, O.Invoice_No, O.Comment, PS.Description AS ProcessStatus, PS.Status AS ProcessStatusID,
	PS.Status_id, OI.Seq
FROM tb_Order O
INNER JOIN tb_OrderItem OI ON OI.Order_Index = O.Order_Index
LEFT JOIN ms_SKU S ON S.Sku_Index = OI.Sku_Index
LEFT JOIN ms_Product P ON P.Product_Index = S.Product_Index
LEFT JOIN ms_Package PK ON PK.Package_Index = OI.Package_Index
LEFT JOIN ms_Customer C ON C.Customer_Index = O.Customer_Index
LEFT JOIN ms_Supplier SUP ON SUP.Supplier_Index = O.Supplier_Index
LEFT JOIN ms_DocumentType DT ON DT.DocumentType_Index = O.DocumentType_Index
LEFT JOIN ms_ItemStatus IST ON IST.ItemStatus_Index = OI.ItemStatus_Index
LEFT JOIN ms_ProcessStatus PS ON PS.Process_Id = 1 AND PS.Status = O.Status
GO
-- Goods delivered, one row per withdrawal line (frmProductDeliveryReport, dsProductDeliveryReport): the SKU, its
-- package and product, the document type and status, and the consignee the goods went to.
CREATE VIEW [dbo].[VIEW_ProductDeliveryReport] AS
SELECT WI.WithdrawItem_Index, W.Withdraw_Index, W.Withdraw_No, W.Withdraw_Date, W.Customer_Index, C.Customer_Name, WI.Sku_Index,
	S.Sku_Id, S.Str1 AS sku_des, WI.Total_Qty AS qty_sku, SP.Description AS sku_package, WI.Qty, PK.Description, W.Status,
	DT.Description AS DocType, P.Product_Name_th, P.Product_Name_en, IST.Description AS StaDes, WI.Weight, WI.PLot, S.Str1,
	C.Customer_Id, W.Ref_No1, W.Ref_No2, PS.Description AS ProcessStatusDES, 2 AS Process_Id, W.Comment, W.SO_No, W.Invoice_No,
	CS.Company_Name, CS.Address, CS.Tel, CS.Fax, CS.Mobile, CS.Title, WI.Volume, P.ProductType_Index
FROM tb_Withdraw W
INNER JOIN tb_WithdrawItem WI ON WI.Withdraw_Index = W.Withdraw_Index
LEFT JOIN ms_Customer C ON C.Customer_Index = W.Customer_Index
LEFT JOIN ms_SKU S ON S.Sku_Index = WI.Sku_Index
LEFT JOIN ms_Product P ON P.Product_Index = S.Product_Index
LEFT JOIN ms_Package SP ON SP.Package_Index = S.Package_Index
LEFT JOIN ms_Package PK ON PK.Package_Index = WI.Package_Index
LEFT JOIN ms_DocumentType DT ON DT.DocumentType_Index = W.DocumentType_Index
LEFT JOIN ms_ItemStatus IST ON IST.ItemStatus_Index = WI.ItemStatus_Index
LEFT JOIN ms_Customer_Shipping CS ON CS.Customer_Shipping_Index = W.Customer_Shipping_Index
LEFT JOIN ms_ProcessStatus PS ON PS.Process_Id = 2 AND PS.Status = W.Status
GO
CREATE TABLE [dbo].[VIEW_RPT_ABC_Value](
	[Sku_Index] varchar(50) NULL,
	[Sku_Id] nvarchar(255) NULL,
	[Seq] int NULL,
	[Sum_Qty] float NULL,
	[Sum_Value0] float NULL,
	[Sum_Value1] float NULL,
	[Sum_Value2] float NULL,
	[Sum_Value3] float NULL,
	[SKU_Name_th] nvarchar(255) NULL,
	[SKU_Name_en] nvarchar(255) NULL,
	[Aggr_Value] float NULL,
	[Aggr_Value_Percent] float NULL,
	[CountSKU_Percent] float NULL,
	[Session_Id] nvarchar(255) NULL,
	[Code] nvarchar(255) NULL,
	[Customer_Index] varchar(50) NULL,
	[Customer_Id] nvarchar(255) NULL,
	[Title] nvarchar(255) NULL,
	[Customer_Name] nvarchar(255) NULL,
	[sum_aggr_value] float NULL,
	[sum_sum_qty] float NULL,
	[count_sku] nvarchar(255) NULL,
	[Package_Sku] nvarchar(255) NULL
)
GO
-- Stock counts and their adjustments, one row per counted location item (frmAdjustSummary, frmAdjustConfirmSummary):
-- the balance, the first count and the adjustment, with the checker and approver of the count.
CREATE VIEW [dbo].[VIEW_RPT_AdjustSummary] AS
SELECT A.Adjust_Index, A.Adjust_No, A.Adjust_Date, C.Customer_Id, C.Title, C.Customer_Name, A.Status, AIL.Tag_No, AIL.Plot,
	L.Location_Alias, AIL.Qty_Bal, AIL.Qty_1st_Count, AIL.Adjust_Qty, AIL.AdjustItemLocation_Index, DT.Description, DT.Process_Id,
	S.Sku_Id, S.Str1, A.Str1 AS CheckName, A.Str2 AS ApporeNamr, A.Customer_Index
FROM tb_Adjust A
INNER JOIN tb_AdjustItemLocation AIL ON AIL.Adjust_Index = A.Adjust_Index
LEFT JOIN ms_Customer C ON C.Customer_Index = A.Customer_Index
LEFT JOIN ms_Location L ON L.Location_Index = AIL.Location_Index
LEFT JOIN ms_SKU S ON S.Sku_Index = AIL.Sku_Index
LEFT JOIN ms_DocumentType DT ON DT.DocumentType_Index = A.DocumentType_Index
GO
-- The bill-of-materials report (frmBOM_Summary): each component line of a kit's BOM with the kit (Sku_Id_Bom,
-- skuDes_Bom, its package Pack_Sku, customer and product type) and the component (Sku_Id, Str1, Qty, package).
CREATE VIEW [dbo].[VIEW_RPT_BOM_Summary] AS
SELECT KS.Sku_Id AS Sku_Id_Bom, KS.Str1 AS skuDes_Bom, BI.Qty, IPK.Description, S.Sku_Id, S.Str1, B.PackingBom_Index,
       KPK.Description AS Pack_Sku, KS.Customer_Index, KP.ProductType_Index
FROM tb_PackingBom B
INNER JOIN tb_PackingBomItem BI ON BI.PackingBom_Index = B.PackingBom_Index
LEFT JOIN ms_SKU KS ON KS.Sku_Index = B.Sku_Index
LEFT JOIN ms_Product KP ON KP.Product_Index = KS.Product_Index
LEFT JOIN ms_Package KPK ON KPK.Package_Index = ISNULL(B.Package_Index, KS.Package_Index)
LEFT JOIN ms_SKU S ON S.Sku_Index = BI.Sku_Index
LEFT JOIN ms_Package IPK ON IPK.Package_Index = ISNULL(BI.Package_Index, S.Package_Index)
WHERE ISNULL(B.Status_id, 0) <> -1 AND ISNULL(BI.Status_Id, 0) <> -1
GO
-- The day-end balances with their names (frmInOutDailyBalance, frmWELROTRA_Monthly): each svar_DailyBalance row with
-- its customer, brand, product type (Description), SKU name and package.
CREATE VIEW [dbo].[VIEW_RPT_DailyBalance_AfterJoin] AS
SELECT DB.*, C.Customer_Id, C.Customer_Name, B.brand_Id AS Brand_Id, B.Description AS Brand_Des, PT.ProductType_Id AS ProductType_ID,
	PT.Description, S.Str1 AS SKU_Name_th, PK.Description AS Package_sku
FROM svar_DailyBalance DB
LEFT JOIN ms_Customer C ON C.Customer_Index = DB.Customer_Index
LEFT JOIN ms_brand B ON B.brand_Index = DB.Brand_Index
LEFT JOIN ms_ProductType PT ON PT.ProductType_Index = DB.ProductType_Index
LEFT JOIN ms_SKU S ON S.Sku_Index = DB.Sku_Index
LEFT JOIN ms_Package PK ON PK.Package_Index = S.Package_Index
GO
-- The last day each SKU went out (frmDeadStockSummary): the latest withdrawal not cancelled.
CREATE VIEW [dbo].[VIEW_RPT_Group_LastWithdrawDate] AS
SELECT WI.Sku_Index, MAX(W.Withdraw_Date) AS LastWithdraw_Date
FROM tb_Withdraw W
     INNER JOIN tb_WithdrawItem WI ON WI.Withdraw_Index = W.Withdraw_Index
WHERE W.Status <> -1 AND ISNULL(WI.Status, 0) <> -1
GROUP BY WI.Sku_Index
GO
-- The invoice summary (006's and 019's frmInvoieSummary): one row per invoice line (Seq, Description, Amount,
-- ServiceCharge_Index) with its invoice's number, dates, customer, document type, payment condition and status.
CREATE VIEW [dbo].[VIEW_RPT_InvoiceSummary] AS
SELECT I.Invoice_Index, I.Invoice_No, I.Invoice_Date, I.Remark, I.Ref_No1, I.Ref_No2, II.Amount, I.Net_Amt, I.Customer_Index,
       C.Customer_Name, C.Customer_Id, I.Due_Date, I.DocumentType_Index, DT.DocumentType_Id, DT.Description AS Document_Des,
       DT.Process_Id, P.Process_Name, I.Credit_Term, I.PaymentMethod_Index, PT.Description AS Paymen_Des,
       PT.Description AS Payment_Des, I.Status, PS.Description AS Status_das, II.Item_Seq AS Seq, II.Description,
       II.ServiceCharge_Index
FROM tb_Invoice I
     INNER JOIN tb_InvoiceItem II ON II.Invoice_Index = I.Invoice_Index
     LEFT JOIN ms_Customer C ON C.Customer_Index = I.Customer_Index
     LEFT JOIN ms_DocumentType DT ON DT.DocumentType_Index = I.DocumentType_Index
     LEFT JOIN ms_Process P ON P.Process_Id = DT.Process_Id
     LEFT JOIN tb_Invoice_PaymentType PT ON PT.PaymentType_Index = I.PaymentMethod_Index
     LEFT JOIN ms_ProcessStatus PS ON PS.Process_Id = 21 AND PS.Status = I.Status
GO
-- The daily stock movement the monthly in/out report joins to its days (frmMonthlyInOut): per customer, SKU and day,
-- in and out and the SKU's balance at the day's end; Mon is the month's short English name the screen filters by.
CREATE VIEW [dbo].[VIEW_RPT_MonthlyInOut] AS
SELECT G.Customer_Index, G.SKU_Index, G.SelectYear, G.SelectMonth, G.SelectDay, G.SelectDay AS temp_ID,
	CASE G.SelectMonth WHEN 1 THEN 'Jan' WHEN 2 THEN 'Feb' WHEN 3 THEN 'Mar' WHEN 4 THEN 'Apr' WHEN 5 THEN 'May' WHEN 6 THEN 'Jun'
		WHEN 7 THEN 'Jul' WHEN 8 THEN 'Aug' WHEN 9 THEN 'Sep' WHEN 10 THEN 'Oct' WHEN 11 THEN 'Nov' ELSE 'Dec' END AS Mon,
	G.sum_Qty_In, G.sum_Weight_In, G.sum_Volume_In, G.sum_Qty_Out, G.sum_Weight_Out, G.sum_Volume_Out,
	(SELECT TOP 1 B.Qty_Sku_Bal FROM tb_Transaction B WHERE B.Sku_Index = G.SKU_Index AND B.Customer_Index = G.Customer_Index
		AND B.Transation_Date <= G.Last_Date ORDER BY B.Transation_Date DESC) AS sum_Qty_Sku_Bal,
	(SELECT TOP 1 B.Weight_Sku_Bal FROM tb_Transaction B WHERE B.Sku_Index = G.SKU_Index AND B.Customer_Index = G.Customer_Index
		AND B.Transation_Date <= G.Last_Date ORDER BY B.Transation_Date DESC) AS sum_Weight_Sku_Bal,
	(SELECT TOP 1 B.Volume_Sku_Bal FROM tb_Transaction B WHERE B.Sku_Index = G.SKU_Index AND B.Customer_Index = G.Customer_Index
		AND B.Transation_Date <= G.Last_Date ORDER BY B.Transation_Date DESC) AS sum_Volume_Sku_Bal
FROM (SELECT T.Customer_Index, T.Sku_Index AS SKU_Index, YEAR(T.Transation_Date) AS SelectYear, MONTH(T.Transation_Date) AS SelectMonth,
		DAY(T.Transation_Date) AS SelectDay, MAX(T.Transation_Date) AS Last_Date, SUM(ISNULL(T.Qty_In, 0)) AS sum_Qty_In,
		SUM(ISNULL(T.Weight_In, 0)) AS sum_Weight_In, SUM(ISNULL(T.Volume_In, 0)) AS sum_Volume_In, SUM(ISNULL(T.Qty_Out, 0)) AS sum_Qty_Out,
		SUM(ISNULL(T.Weight_Out, 0)) AS sum_Weight_Out, SUM(ISNULL(T.Volume_Out, 0)) AS sum_Volume_Out
	FROM tb_Transaction T
	GROUP BY T.Customer_Index, T.Sku_Index, YEAR(T.Transation_Date), MONTH(T.Transation_Date), DAY(T.Transation_Date)) G
GO
-- The packing report (frmPacking_Summary): each component line of a packing job with the job's header (kit,
-- quantities, work costs, document type, customer, status) and the line's product, package and item status.
CREATE VIEW [dbo].[VIEW_RPT_Packing_Summary] AS
SELECT P.Packing_Index, PI.PackingItem_Index, P.Packing_No, P.Packing_Date AS Packing_date, P.Process_Id, P.Status AS status,
       P.comment, P.Qty_Product, P.Weight, P.Weight_Sum, P.VolumeX, P.VolumeY, P.VolumeZ, P.Volume, P.Cost,
       CAST(NULL AS datetime) AS Round, CAST(NULL AS datetime) AS Start_Load_Time, CAST(NULL AS datetime) AS End_Load_Time,
       CAST(NULL AS datetime) AS Leave_Time, CAST(NULL AS datetime) AS Destination_In, CAST(NULL AS datetime) AS Destination_Out,
       CAST(NULL AS datetime) AS Return_Time, P.Cost_Time_Total, P.House_Peremployee_Total, P.Employee_Total, P.House_Total,
       P.Cost_Worktotal, P.Cost_Perwork, P.Type_Work, P.Qty_Work, S.Sku_Id, PK.Description, P.Package_Index, P.Sku_Index,
       P.DocumentType_Index, DT.Description AS DocumentType, P.Customer_Index, C.Customer_Name, PI.Qty AS QtyItem,
       PI.comment AS CommentItem, IS2.Sku_Id AS SKU_IdItem, IP.Product_Name_th AS ProductItem, PR.Product_Name_th AS Product,
       IPK.Description AS PackageItem, IST.Description AS ItemStatusItem, PI.PLot, C.Customer_Id, P.Ref_No1, P.Ref_No2,
       (SELECT ISNULL(SUM(WI.Total_Qty), 0) FROM tb_WithdrawItem WI
        WHERE WI.DocumentPlanItem_Index = PI.PackingItem_Index AND ISNULL(WI.Status, 0) <> -1) AS Qty_WithDraw,
       PS.Description AS DesStatus, PS.Seq, PR.ProductType_Index
FROM tb_Packing P
LEFT JOIN tb_PackingItem PI ON PI.Packing_Index = P.Packing_Index AND ISNULL(PI.Status_Id, 0) <> -1
LEFT JOIN ms_SKU S ON S.Sku_Index = P.Sku_Index
LEFT JOIN ms_Product PR ON PR.Product_Index = S.Product_Index
LEFT JOIN ms_Package PK ON PK.Package_Index = P.Package_Index
LEFT JOIN ms_DocumentType DT ON DT.DocumentType_Index = P.DocumentType_Index
LEFT JOIN ms_Customer C ON C.Customer_Index = P.Customer_Index
LEFT JOIN ms_SKU IS2 ON IS2.Sku_Index = PI.Sku_Index
LEFT JOIN ms_Product IP ON IP.Product_Index = IS2.Product_Index
LEFT JOIN ms_Package IPK ON IPK.Package_Index = PI.Package_Index
LEFT JOIN ms_ItemStatus IST ON IST.ItemStatus_Index = PI.ItemStatus_Index
LEFT JOIN ms_ProcessStatus PS ON PS.Process_Id = 7 AND PS.Status = P.Status
WHERE ISNULL(P.status_id, 0) <> -1
GO
-- The payment summary (006's frmPaymentSummary, dsPayment): each payment with its invoice, customer, payment type
-- and the invoice's document type.
CREATE VIEW [dbo].[VIEW_RPT_PaymentSummary] AS
SELECT P.Payment_No, P.Payment_Date, P.Payment_Index, P.Invoice_Index, I.Invoice_No, P.Invoice_Date, P.Payment_Amount,
       P.Invoice_Amount, P.Customer_Index, P.address, P.tel, P.fax, P.Comment, P.add_by, P.add_date, P.add_branch,
       P.update_by, P.status_id AS Status_id, T.Description, C.Customer_Name, C.Customer_Id, P.PaymentType_Index,
       I.DocumentType_Index, DT.Description AS DocumentType_Des
FROM tb_Invoice_Payment P
     LEFT JOIN tb_Invoice I ON I.Invoice_Index = P.Invoice_Index
     LEFT JOIN ms_Customer C ON C.Customer_Index = P.Customer_Index
     LEFT JOIN tb_Invoice_PaymentType T ON T.PaymentType_Index = P.PaymentType_Index
     LEFT JOIN ms_DocumentType DT ON DT.DocumentType_Index = I.DocumentType_Index
GO
-- The invoices still owing (006's frmPending_Payment, dsPayment): each billed or partly paid invoice with what is paid
-- (Payment_Amount) and what is left (Invoice_Amount).
CREATE VIEW [dbo].[VIEW_RPT_Pending_Payment] AS
SELECT I.Invoice_Index, I.Invoice_No, I.Invoice_Date, I.Customer_Index, C.Customer_Name, C.Customer_Id, I.DocumentType_Index,
       DT.Description AS DocumentType_Des, I.Net_Amt, I.Status AS Status_id, PS.Description,
       (SELECT MAX(P.Payment_No) FROM tb_Invoice_Payment P WHERE P.Invoice_Index = I.Invoice_Index) AS Payment_No,
       (SELECT MAX(P.Payment_Date) FROM tb_Invoice_Payment P WHERE P.Invoice_Index = I.Invoice_Index) AS Payment_Date,
       ISNULL((SELECT SUM(P.Payment_Amount) FROM tb_Invoice_Payment P WHERE P.Invoice_Index = I.Invoice_Index), 0) AS Payment_Amount,
       I.Net_Amt - ISNULL((SELECT SUM(P.Payment_Amount) FROM tb_Invoice_Payment P WHERE P.Invoice_Index = I.Invoice_Index), 0) AS Invoice_Amount
FROM tb_Invoice I
     LEFT JOIN ms_Customer C ON C.Customer_Index = I.Customer_Index
     LEFT JOIN ms_DocumentType DT ON DT.DocumentType_Index = I.DocumentType_Index
     LEFT JOIN ms_ProcessStatus PS ON PS.Process_Id = 21 AND PS.Status = I.Status
WHERE I.Status IN (2, 4)
GO
-- SKUs holding more than their maximum (frmOrderStock, rptMaxOrder): the balance over the SKU's Max_Qty and its share.
CREATE VIEW [dbo].[VIEW_RPT_ProductOverStock] AS
SELECT S.Sku_Index, S.Sku_Id, P.Product_Name_th, PK.Description AS package, S.Max_Qty, S.Min_Qty, SUM(ISNULL(LB.Qty_Bal, 0)) AS Sum_Qty_Bal,
	SUM(ISNULL(LB.Qty_Bal, 0)) - ISNULL(S.Max_Qty, 0) AS Qty_AboveMax,
	CASE WHEN ISNULL(S.Max_Qty, 0) = 0 THEN 0 ELSE (SUM(ISNULL(LB.Qty_Bal, 0)) - S.Max_Qty) * 100.0 / S.Max_Qty END AS PercentQty_AboveMax,
	P.ProductType_Index, S.Customer_Index, MAX(LB.LocationBalance_Index) AS LocationBalance_Index
FROM ms_SKU S
INNER JOIN tb_LocationBalance LB ON LB.Sku_Index = S.Sku_Index
LEFT JOIN ms_Product P ON P.Product_Index = S.Product_Index
LEFT JOIN ms_Package PK ON PK.Package_Index = S.Package_Index
WHERE ISNULL(S.status_id, 0) <> -1 AND ISNULL(S.Max_Qty, 0) > 0
GROUP BY S.Sku_Index, S.Sku_Id, P.Product_Name_th, PK.Description, S.Max_Qty, S.Min_Qty, P.ProductType_Index, S.Customer_Index
HAVING SUM(ISNULL(LB.Qty_Bal, 0)) > S.Max_Qty
GO
-- SKUs holding less than their minimum (frmSafetyStock, rptMinOrder): the shortfall under the SKU's Min_Qty and its share.
CREATE VIEW [dbo].[VIEW_RPT_ProductSafetyStock] AS
SELECT S.Sku_Index, S.Sku_Id, P.Product_Name_th, PK.Description AS package, S.Max_Qty, S.Min_Qty, SUM(ISNULL(LB.Qty_Bal, 0)) AS Sum_Qty_Bal,
	S.Min_Qty - SUM(ISNULL(LB.Qty_Bal, 0)) AS Qty_BelowMin,
	(S.Min_Qty - SUM(ISNULL(LB.Qty_Bal, 0))) * 100.0 / S.Min_Qty AS PercentQty_BelowMin,
	P.ProductType_Index, S.Customer_Index, MAX(LB.LocationBalance_Index) AS LocationBalance_Index
FROM ms_SKU S
LEFT JOIN tb_LocationBalance LB ON LB.Sku_Index = S.Sku_Index
LEFT JOIN ms_Product P ON P.Product_Index = S.Product_Index
LEFT JOIN ms_Package PK ON PK.Package_Index = S.Package_Index
WHERE ISNULL(S.status_id, 0) <> -1 AND ISNULL(S.Min_Qty, 0) > 0
GROUP BY S.Sku_Index, S.Sku_Id, P.Product_Name_th, PK.Description, S.Max_Qty, S.Min_Qty, P.ProductType_Index, S.Customer_Index
HAVING SUM(ISNULL(LB.Qty_Bal, 0)) < S.Min_Qty
GO
-- Purchase order lines with their order, SKU, package and supplier (frmPurchaseOrderSummay, frmPoPendingReceive:
-- Status 2 is a confirmed order; Received_Qty is what has come in of the line, Qty_Remain what has not).
CREATE VIEW [dbo].[VIEW_RPT_PurchaseOrderSummay] AS
SELECT PO.PurchaseOrder_Index, PO.PurchaseOrder_No, PO.PurchaseOrder_Date, PO.Expected_Delivery_Date, PO.Supplier_Index, PO.Status,
	PO.Remark, PO.add_date, PO.add_by, PO.update_date, PO.PurchaseOrder_No AS DocNo, CAST(NULL AS nvarchar(100)) AS Docfer,
	POI.Sku_Index, S.Sku_Id AS SKU_ID, S.Str1, PK.Description AS Package, PK.Description, POI.Ratio, POI.Total_Qty, POI.Qty,
	ISNULL(POI.Received_Qty, 0) AS Received_Qty, POI.Qty - ISNULL(POI.Received_Qty, 0) AS Qty_Remain,
	SP.Supplier_Name, SP.Supplier_Id, SP.title AS Title, RL.Receive_Location_Name AS Shipping_Location_Name
FROM tb_PurchaseOrder PO
INNER JOIN tb_PurchaseOrderItem POI ON POI.PurchaseOrder_Index = PO.PurchaseOrder_Index
LEFT JOIN ms_SKU S ON S.Sku_Index = POI.Sku_Index
LEFT JOIN ms_Package PK ON PK.Package_Index = POI.Package_Index
LEFT JOIN ms_Supplier SP ON SP.Supplier_Index = PO.Supplier_Index
LEFT JOIN ms_Customer_Receive_Location RL ON RL.Customer_Receive_Location_Index = PO.Customer_Receive_Location_Index
WHERE ISNULL(POI.Status, 0) <> -1
GO
-- Goods received line by line (frmRecGroupByProduct, dsRecGroupByProduct): the SKU, its package, item status and
-- item definition, the lot and dates, with the order's document type.
CREATE VIEW [dbo].[VIEW_RPT_RecGroupByProduct] AS
SELECT O.Order_No, O.Order_Date, O.Customer_Index, O.Ref_No1, O.Ref_No2, O.Order_Index, OI.Sku_Index AS SKU_Index, OI.Qty, OI.Total_Qty,
	OI.Mfg_Date, OI.Exp_date AS Exp_Date, OI.ItemStatus_Index, OI.ItemDefinition_Index, PK.Description AS ReceiptPackage, OI.Package_Index,
	S.Str1, S.Str2, S.Sku_Id AS SKU_Id, OI.Lot_No, OI.Plot AS PLot, OI.Weight, OI.Volume, OI.Str1 AS Pallet_No, IST.Description AS ItemStatus,
	C.Customer_Name, DT.Description AS Doc, ID.ItemDefinition_Name, ID.ItemDefinition_Name_Th AS ItemDefinition_Name_th,
	SP.Description AS SKUPackage, O.Status
FROM tb_Order O
INNER JOIN tb_OrderItem OI ON OI.Order_Index = O.Order_Index
LEFT JOIN ms_SKU S ON S.Sku_Index = OI.Sku_Index
LEFT JOIN ms_Package PK ON PK.Package_Index = OI.Package_Index
LEFT JOIN ms_Package SP ON SP.Package_Index = S.Package_Index
LEFT JOIN ms_ItemStatus IST ON IST.ItemStatus_Index = OI.ItemStatus_Index
LEFT JOIN ms_ItemDefinition ID ON ID.ItemDefinition_Index = OI.ItemDefinition_Index
LEFT JOIN ms_Customer C ON C.Customer_Index = O.Customer_Index
LEFT JOIN ms_DocumentType DT ON DT.DocumentType_Index = O.DocumentType_Index
GO
-- The SKU register (frmReportMaster, dsMasterSku): each SKU with its product type, package, customer and supplier.
CREATE VIEW [dbo].[VIEW_RPT_SKUDetail] AS
SELECT S.Sku_Index, S.Sku_Id, S.Str1, S.Str2, S.Unit_Width, S.Unit_Length, S.Unit_Height, S.Unit_Weight, S.Unit_Volume,
       S.Barcode1, S.Barcode2, P.ProductType_Index, PT.Description, PK.Description AS DescriptionPack, C.Customer_Id,
       C.Customer_Name, SP.Supplier_Id, S.Customer_Index AS customer_index, S.status_id
FROM ms_SKU S
     LEFT JOIN ms_Product P ON P.Product_Index = S.Product_Index
     LEFT JOIN ms_ProductType PT ON PT.ProductType_Index = P.ProductType_Index
     LEFT JOIN ms_Package PK ON PK.Package_Index = S.Package_Index
     LEFT JOIN ms_Customer C ON C.Customer_Index = S.Customer_Index
     LEFT JOIN ms_Supplier SP ON SP.Supplier_Index = S.Supplier_Index
GO
-- One row per line of a live sales order (process 10) not yet all withdrawn: Qty is what is still to withdraw
-- (frmSOpendingWithdraw).
CREATE VIEW [dbo].[VIEW_RPT_SOpendingWithdraw] AS
SELECT SO.SalesOrder_Index, SO.SalesOrder_No, SO.SalesOrder_Date, S.Sku_Id, SI.Sku_Index, S.Str1, SI.Total_Qty,
       SI.Total_Qty - ISNULL(SI.Total_Qty_Withdraw, 0) AS Qty, SI.Weight, SI.Volume, SO.Customer_Shipping_Index, CS.Company_Name,
       SO.Status, SI.SalesOrderItem_Index, SO.Remark, SO.Str1 AS Ref1, SO.add_by, PK.Description, DT.Description AS DocType,
       CS.Title, SO.Customer_Index, C.Title AS CustomerTitle, C.Customer_Name
FROM tb_SalesOrder SO
     INNER JOIN tb_SalesOrderItem SI ON SI.SalesOrder_Index = SO.SalesOrder_Index
     LEFT JOIN ms_SKU S ON S.Sku_Index = SI.Sku_Index
     LEFT JOIN ms_Package PK ON PK.Package_Index = SI.Package_Index
     LEFT JOIN ms_Customer C ON C.Customer_Index = SO.Customer_Index
     LEFT JOIN ms_Customer_Shipping CS ON CS.Customer_Shipping_Index = SO.Customer_Shipping_Index
     LEFT JOIN ms_DocumentType DT ON DT.DocumentType_Index = SO.DocumentType_Index
WHERE SO.Process_Id = 10 AND SO.Status IN (1, 2, 3) AND ISNULL(SI.status, 0) <> -1
      AND ISNULL(SI.Total_Qty_Withdraw, 0) < SI.Total_Qty
GO
-- One row per sales-order line with its order, parties, SKU and status texts (frmSaleOrderSummay).
CREATE VIEW [dbo].[VIEW_RPT_SaleOrderSummay] AS
SELECT SO.SalesOrder_Index, SO.SalesOrder_No, SO.SalesOrder_Date, S.Sku_Id, SI.Sku_Index, S.Str1, SI.Total_Qty, SI.Qty, SI.Weight, SI.Volume,
       SO.Customer_Shipping_Index, CS.Company_Name, SO.Status, SI.SalesOrderItem_Index, SO.Remark, SO.Str1 AS Ref1, SO.add_by,
       PK.Description, DT.Description AS DocType, PS.Description AS Status_So_Desc, SO.Process_Id, C.Customer_Id, C.Customer_Name,
       C.Title, SO.Customer_Index, CS.Title AS Customer_ShippingTitle, PM.Description AS Status_Manifest_Desc, SO.Status_Id,
       SO.DocumentType_Index, SI.ItemStatus_Index, P.ProductType_Index
FROM tb_SalesOrder SO
     INNER JOIN tb_SalesOrderItem SI ON SI.SalesOrder_Index = SO.SalesOrder_Index
     LEFT JOIN ms_SKU S ON S.Sku_Index = SI.Sku_Index
     LEFT JOIN ms_Product P ON P.Product_Index = S.Product_Index
     LEFT JOIN ms_Package PK ON PK.Package_Index = SI.Package_Index
     LEFT JOIN ms_Customer C ON C.Customer_Index = SO.Customer_Index
     LEFT JOIN ms_Customer_Shipping CS ON CS.Customer_Shipping_Index = SO.Customer_Shipping_Index
     LEFT JOIN ms_DocumentType DT ON DT.DocumentType_Index = SO.DocumentType_Index
     LEFT JOIN ms_ProcessStatus PS ON PS.Process_Id = SO.Process_Id AND PS.Status = SO.Status
     LEFT JOIN ms_ProcessStatus PM ON PM.Process_Id = 24 AND PM.Status = SO.Status_Manifest
GO
-- The locations each customer's stock takes (Report_Basic_Data.ReportSpaceUsedByCustomer): locations holding its
-- stock, that count against all locations and against the locations all customers use.
CREATE VIEW [dbo].[VIEW_RPT_SpaceUsedByCustomer] AS
SELECT U.Customer_Index, C.Customer_Name, U.Space_Count,
	U.Space_Count * 100.0 / (SELECT COUNT(*) FROM ms_Location WHERE ISNULL(status_id, 0) <> -1) AS Percent_Use_Customer,
	U.Space_Count * 100.0 / (SELECT COUNT(DISTINCT Location_Index) FROM tb_LocationBalance WHERE Qty_Bal > 0) AS Percent_All_Customer,
	U.Space_Count * 100.0 / (SELECT COUNT(DISTINCT Location_Index) FROM tb_LocationBalance WHERE Qty_Bal > 0) AS Percent_Graph
FROM (SELECT ISNULL(LB.Customer_Index, S.Customer_Index) AS Customer_Index, COUNT(DISTINCT LB.Location_Index) AS Space_Count
	FROM tb_LocationBalance LB LEFT JOIN ms_SKU S ON S.Sku_Index = LB.Sku_Index
	WHERE LB.Qty_Bal > 0
	GROUP BY ISNULL(LB.Customer_Index, S.Customer_Index)) U
LEFT JOIN ms_Customer C ON C.Customer_Index = U.Customer_Index
GO
-- Locations holding stock per product type and room, as shares of the used (Space_Used) and of all locations
-- (the dashboard's product-type pie and its "Other" slice count the same way).
CREATE VIEW [dbo].[VIEW_RPT_SpaceUsedByProductType] AS
SELECT Warehouse_Index, Room_Index, ProductType_Index, MAX(ProductType_Des) AS ProductType_Des,
       COUNT(DISTINCT Location_Index) AS Space_Count,
       CAST(COUNT(DISTINCT Location_Index) AS Decimal(18, 2)) / NULLIF((SELECT CAST(COUNT(*) AS Decimal(18, 2)) FROM ms_Location WHERE Space_Used = 1), 0) * 100 AS Percent_Use_ProductType,
       CAST(COUNT(DISTINCT Location_Index) AS Decimal(18, 2)) / NULLIF((SELECT CAST(COUNT(*) AS Decimal(18, 2)) FROM ms_Location), 0) * 100 AS Percent_All_ProductType,
       0.0 AS Percent_Graph
FROM VIEW_LocationBalance
WHERE Qty_Bal > 0
GROUP BY Warehouse_Index, Room_Index, ProductType_Index
GO
-- Space used by warehouse and room (frmLocationWareHouse, frmBar_SpaceUsedByWH): locations, those holding stock, share used.
CREATE VIEW [dbo].[VIEW_RPT_SpaceUtilize_GroupByWH] AS
SELECT L.Warehouse_Index, W.Description AS WareName, L.Room, R.Description AS RooMName, COUNT(*) AS Space_Count,
	SUM(CASE WHEN EXISTS (SELECT 1 FROM tb_LocationBalance LB WHERE LB.Location_Index = L.Location_Index AND LB.Qty_Bal > 0) THEN 1 ELSE 0 END) AS Space_Used,
	SUM(CASE WHEN EXISTS (SELECT 1 FROM tb_LocationBalance LB WHERE LB.Location_Index = L.Location_Index AND LB.Qty_Bal > 0) THEN 1 ELSE 0 END) * 100.0 / COUNT(*) AS Percent_Used
FROM ms_Location L
LEFT JOIN ms_Warehouse W ON W.Warehouse_Index = L.Warehouse_Index
LEFT JOIN ms_Room R ON R.Room_Index = L.Room
WHERE ISNULL(L.status_id, 0) <> -1
GROUP BY L.Warehouse_Index, W.Description, L.Room, R.Description
GO
-- Space used by zone (frmLocationByZone, rptLocation_Zone): locations, those holding stock, share used.
CREATE VIEW [dbo].[VIEW_RPT_SpaceUtilize_GroupByZone] AS
SELECT L.Zone_Index, Z.Description AS Zone_Name, COUNT(*) AS Space_Count,
	SUM(CASE WHEN EXISTS (SELECT 1 FROM tb_LocationBalance LB WHERE LB.Location_Index = L.Location_Index AND LB.Qty_Bal > 0) THEN 1 ELSE 0 END) AS Space_Used,
	SUM(CASE WHEN EXISTS (SELECT 1 FROM tb_LocationBalance LB WHERE LB.Location_Index = L.Location_Index AND LB.Qty_Bal > 0) THEN 1 ELSE 0 END) * 100.0 / COUNT(*) AS Percent_Used
FROM ms_Location L
LEFT JOIN ms_Zone Z ON Z.Zone_Index = L.Zone_Index
WHERE ISNULL(L.status_id, 0) <> -1
GROUP BY L.Zone_Index, Z.Description
GO
-- The changes of SKU code (transfer code), one row per changed item (frmTransferCodeSummary, dsTransferCodeSummary):
-- the old and new SKU and item status, the locations, brand, model and asset, the document's type and status.
CREATE VIEW [dbo].[VIEW_RPT_TransferCodeSummary] AS
SELECT TC.TransferCode_Index, TCL.Old_Sku_Index AS Sku_Index, S.Str1 AS Sku_Des, TCL.New_Sku_Index, NS.Sku_Id AS New_Sku_Id,
	NP.Product_Name_th AS New_Product_Name_th, TCL.Old_ItemStatus_Index, IST.Description, TCL.TransferCodeLocation_Index,
	TCL.Old_ItemStatus_Index AS ItemStatus_Index, TCL.New_ItemStatus_Index, LF.Location_Alias AS From_Location, TCL.From_Location_Index,
	TCL.To_Location_Index, LT.Location_Alias AS To_Location, B.Description AS Brand_Des, S.Brand_Index, S.Model_Index,
	MO.Description AS Model_Des, TCL.AssetLocationBalance_Index, TCL.Asset_No, TCL.Serial_No, TCL.Order_Index, TCL.OrderItem_Index,
	TCL.Plot, TCL.MfgDate, TCL.ExpDate, TCL.Str1, TCL.Str2, TCL.Total_Qty, TCL.Weight, TCL.Volume, PK.Description AS Sku_Package,
	S.Sku_Id, TCL.PallNo, TCL.Pallet_Qty, TCL.Tag_No, C.Customer_Name, TC.Customer_Index, TCL.Lot_No, TCL.From_LocationBalance_Index,
	TCL.To_LocationBalance_Index, TCL.PalletType_Index, NIS.Description AS New_ItemStatus_Des, TC.Status, TC.TransferCode_No,
	TC.TransferCode_Date, DT.Process_Id, PS.Status_id, TC.DocumentType_Index
FROM tb_TransferCode TC
INNER JOIN tb_TransferCodeLocation TCL ON TCL.TransferCode_Index = TC.TransferCode_Index
LEFT JOIN ms_SKU S ON S.Sku_Index = TCL.Old_Sku_Index
LEFT JOIN ms_SKU NS ON NS.Sku_Index = TCL.New_Sku_Index
LEFT JOIN ms_Product NP ON NP.Product_Index = NS.Product_Index
LEFT JOIN ms_ItemStatus IST ON IST.ItemStatus_Index = TCL.Old_ItemStatus_Index
LEFT JOIN ms_ItemStatus NIS ON NIS.ItemStatus_Index = TCL.New_ItemStatus_Index
LEFT JOIN ms_Location LF ON LF.Location_Index = TCL.From_Location_Index
LEFT JOIN ms_Location LT ON LT.Location_Index = TCL.To_Location_Index
LEFT JOIN ms_brand B ON B.brand_Index = S.Brand_Index
LEFT JOIN ms_model MO ON MO.model_Index = S.Model_Index
LEFT JOIN ms_Package PK ON PK.Package_Index = TCL.Package_Index
LEFT JOIN ms_Customer C ON C.Customer_Index = TC.Customer_Index
LEFT JOIN ms_DocumentType DT ON DT.DocumentType_Index = TC.DocumentType_Index
LEFT JOIN ms_ProcessStatus PS ON PS.Process_Id = DT.Process_Id AND PS.Status = TC.Status
GO
-- The changes of item status, one row per changed item (frmTransferSummary): the transfer process (5), its status,
-- the old and new item status and the locations it left and went to, with the SKU's customer.
CREATE VIEW [dbo].[VIEW_RPT_TransferSummary] AS
SELECT 5 AS Process_Id, TS.Status, PS.Status_id, TS.TransferStatus_Date, S.Customer_Index, TSL.Old_ItemStatus_Index AS ItemStatus_IndexOld,
	TSL.New_ItemStatus_Index AS ItemStatus_IndexNew, LF.Warehouse_Index AS Warehouse_IndexOld, LF.Room AS RoomOld,
	LT.Warehouse_Index AS Warehouse_IndexNew, LT.Room AS RoomNew, LF.Location_Alias AS LocationOld, LT.Location_Alias AS LocationNew,
	NULL AS DocumentType_Index, S.Sku_Id, P.Product_Name_th, P.Product_Name_en, TSL.Plot AS PLot, TSL.Str1 AS ref1, TSL.Str2 AS ref2,
	PS.Description, TS.TransferStatus_No, TSL.TransferStatusLocation_Index, TSL.Tag_No, TSL.Total_Qty, ISO.Description AS ItemStatus_Old,
	ISN.Description AS ItemStatus_New
FROM tb_TransferStatus TS
INNER JOIN tb_TransferStatusLocation TSL ON TSL.TransferStatus_Index = TS.TransferStatus_Index
LEFT JOIN ms_SKU S ON S.Sku_Index = TSL.Sku_Index
LEFT JOIN ms_Product P ON P.Product_Index = S.Product_Index
LEFT JOIN ms_Location LF ON LF.Location_Index = TSL.From_Location_Index
LEFT JOIN ms_Location LT ON LT.Location_Index = TSL.To_Location_Index
LEFT JOIN ms_ItemStatus ISO ON ISO.ItemStatus_Index = TSL.Old_ItemStatus_Index
LEFT JOIN ms_ItemStatus ISN ON ISN.ItemStatus_Index = TSL.New_ItemStatus_Index
LEFT JOIN ms_ProcessStatus PS ON PS.Process_Id = 5 AND PS.Status = TS.Status
GO
-- One row per withdrawal line with its product, package and item status (frmWithdrawGroupByProduct).
CREATE VIEW [dbo].[VIEW_RPT_WithdrawGroupByProduct] AS
SELECT W.Withdraw_No, W.Withdraw_Date, W.Customer_Index, W.Ref_No1, W.Ref_No2, W.Withdraw_Index, WI.Sku_Index AS SKU_Index, WI.Qty,
       WI.Total_Qty, WI.ItemStatus_Index, WI.Mfg_Date, WI.Exp_Date, WI.Lot_No, WI.PLot, WI.ItemDefinition_Index,
       PK.Description AS ReceiptPackage, WI.Package_Index, S.Str1, S.Str2, S.Sku_Id AS SKU_Id, WI.Weight, WI.Str1 AS Pallet_No,
       WI.Volume, IST.Description AS ItemStatus, C.Customer_Name AS CustomerName, DT.Description AS Doc, ID.ItemDefinition_Name,
       ID.ItemDefinition_Name_Th AS ItemDefinition_Name_th, SP.Description AS SKUPackage, C.Customer_Id,
       CAST(NULL AS nvarchar(255)) AS Model_Des, W.Status
FROM tb_Withdraw W
     INNER JOIN tb_WithdrawItem WI ON WI.Withdraw_Index = W.Withdraw_Index
     LEFT JOIN ms_SKU S ON S.Sku_Index = WI.Sku_Index
     LEFT JOIN ms_Package PK ON PK.Package_Index = WI.Package_Index
     LEFT JOIN ms_Package SP ON SP.Package_Index = S.Package_Index
     LEFT JOIN ms_ItemStatus IST ON IST.ItemStatus_Index = WI.ItemStatus_Index
     LEFT JOIN ms_ItemDefinition ID ON ID.ItemDefinition_Index = WI.ItemDefinition_Index
     LEFT JOIN ms_Customer C ON C.Customer_Index = W.Customer_Index
     LEFT JOIN ms_DocumentType DT ON DT.DocumentType_Index = W.DocumentType_Index
WHERE ISNULL(WI.Status, 0) <> -1
GO
-- The monthly stock movement the yearly in/out report joins to its months (frmYearly_In_Out, RPT_In_Out): per
-- customer, SKU and month, in and out and the SKU's balance at the month's end.
CREATE VIEW [dbo].[VIEW_RPT_YearlyInOut] AS
SELECT G.Customer_Index, G.SKU_Index, G.SelectYear, G.SelectMonth, G.SelectMonth AS temp_ID, G.Sum_Qty_In, G.Sum_Weight_In,
	G.Sum_Volume_In, G.Sum_Qty_Out, G.Sum_Weight_Out, G.Sum_Volume_Out,
	(SELECT TOP 1 B.Qty_Sku_Bal FROM tb_Transaction B WHERE B.Sku_Index = G.SKU_Index AND B.Customer_Index = G.Customer_Index
		AND B.Transation_Date <= G.Last_Date ORDER BY B.Transation_Date DESC) AS Sum_Qty_Sku_Bal,
	(SELECT TOP 1 B.Weight_Sku_Bal FROM tb_Transaction B WHERE B.Sku_Index = G.SKU_Index AND B.Customer_Index = G.Customer_Index
		AND B.Transation_Date <= G.Last_Date ORDER BY B.Transation_Date DESC) AS Sum_Weight_Sku_Bal,
	(SELECT TOP 1 B.Volume_Sku_Bal FROM tb_Transaction B WHERE B.Sku_Index = G.SKU_Index AND B.Customer_Index = G.Customer_Index
		AND B.Transation_Date <= G.Last_Date ORDER BY B.Transation_Date DESC) AS Sum_Volume_Sku_Bal
FROM (SELECT T.Customer_Index, T.Sku_Index AS SKU_Index, YEAR(T.Transation_Date) AS SelectYear, MONTH(T.Transation_Date) AS SelectMonth,
		MAX(T.Transation_Date) AS Last_Date, SUM(ISNULL(T.Qty_In, 0)) AS Sum_Qty_In, SUM(ISNULL(T.Weight_In, 0)) AS Sum_Weight_In,
		SUM(ISNULL(T.Volume_In, 0)) AS Sum_Volume_In, SUM(ISNULL(T.Qty_Out, 0)) AS Sum_Qty_Out, SUM(ISNULL(T.Weight_Out, 0)) AS Sum_Weight_Out,
		SUM(ISNULL(T.Volume_Out, 0)) AS Sum_Volume_Out
	FROM tb_Transaction T
	GROUP BY T.Customer_Index, T.Sku_Index, YEAR(T.Transation_Date), MONTH(T.Transation_Date)) G
GO
-- Stock age by pallet (008 frmCheckStock_By_Age, 006's expiry reports): each location balance with its product,
-- status, package, order and location, its days left to expiry (AgeRemain), days since manufacture and since
-- receipt, and half its shelf life (AgeHalfLife); Numcount counts the tag (frmExpiredProductSummary).
CREATE VIEW [dbo].[VIEW_StockAgeSummary_ByTag] AS
SELECT LB.Sku_Index, S.Sku_Id, P.Product_Name_th, P.Product_Name_en, LB.PLot, LB.ItemStatus_Index, IST.ItemStatus_Id,
       IST.Description AS ItemStatus_Des, LB.Qty_Recieve_Package, LB.Qty_Bal, L.Location_Alias, L.Warehouse_Index,
       L.Room AS Room_Index, LB.Mfg_Date, LB.Exp_Date, P.ProductType_Index, PT.Description AS ProductType_Des, LB.Customer_Index,
       SPK.Description AS Package_sku, PK.Description AS Recive_Package, O.Order_Date, O.Order_No, LB.Tag_No,
       LB.LocationBalance_Index, LB.Volume_Bal, LB.Weight_Bal, LB.Lot_No, LB.Order_Index, C.Customer_Name, LB.Serial_No,
       LB.Pallet_Qty, S.Product_Index, LB.Location_Index, CAST(DATEDIFF(day, GETDATE(), LB.Exp_Date) AS int) AS AgeRemain,
       DATEDIFF(day, LB.Mfg_Date, GETDATE()) AS AgeCountFromMfg, DATEDIFF(day, O.Order_Date, GETDATE()) AS AgeCountFromReceive,
       CAST(NULL AS nvarchar(255)) AS Pallet_No, P.Product_Name_th AS SKU_Name_th, P.Product_Name_en AS SKU_Name_en,
       DATEDIFF(day, LB.Mfg_Date, LB.Exp_Date) / 2 AS AgeHalfLife, O.Ref_No2, O.Ref_No3, S.Price1,
       LB.Qty_Bal * ISNULL(S.Price1, 0) AS SumPrice, 1 AS Numcount
FROM tb_LocationBalance LB
LEFT JOIN ms_Location L ON L.Location_Index = LB.Location_Index
LEFT JOIN ms_SKU S ON S.Sku_Index = LB.Sku_Index
LEFT JOIN ms_Product P ON P.Product_Index = S.Product_Index
LEFT JOIN ms_ProductType PT ON PT.ProductType_Index = P.ProductType_Index
LEFT JOIN ms_ItemStatus IST ON IST.ItemStatus_Index = LB.ItemStatus_Index
LEFT JOIN ms_Package SPK ON SPK.Package_Index = S.Package_Index
LEFT JOIN ms_Package PK ON PK.Package_Index = LB.Package_Index
LEFT JOIN tb_Order O ON O.Order_Index = LB.Order_Index
LEFT JOIN ms_Customer C ON C.Customer_Index = LB.Customer_Index
GO
CREATE VIEW [dbo].[VIEW_StockAge_AnalysisByMfgDate] AS
SELECT A.Sku_Index, S.Sku_Id, PK.Description AS Main_Package, SUM(A.Qty) AS SumQty_Bal,
	CASE WHEN SUM(A.Qty) = 0 THEN 0 ELSE SUM(A.Qty * A.Age) / SUM(A.Qty) END AS AvgAge_day, S.Str1 AS SKU_Name_Th, S.Str2 AS SKU_Name_En,
	A.Customer_Index, SUM(CASE WHEN A.Age <= (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval1') THEN A.Qty ELSE 0 END) AS Qty_Interval1,
	SUM(CASE WHEN A.Age > (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval1') AND A.Age <= (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval2') THEN A.Qty ELSE 0 END) AS Qty_Interval2,
	SUM(CASE WHEN A.Age > (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval2') AND A.Age <= (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval3') THEN A.Qty ELSE 0 END) AS Qty_Interval3,
	SUM(CASE WHEN A.Age > (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval3') THEN A.Qty ELSE 0 END) AS Qty_Interval4,
	CASE WHEN SUM(A.Qty) = 0 THEN 0 ELSE SUM(CASE WHEN A.Age <= (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval1') THEN A.Qty ELSE 0 END) * 100.0 / SUM(A.Qty) END AS Percent_Qty_Interval1,
	CASE WHEN SUM(A.Qty) = 0 THEN 0 ELSE SUM(CASE WHEN A.Age > (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval1') AND A.Age <= (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval2') THEN A.Qty ELSE 0 END) * 100.0 / SUM(A.Qty) END AS Percent_Qty_Interval2,
	CASE WHEN SUM(A.Qty) = 0 THEN 0 ELSE SUM(CASE WHEN A.Age > (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval2') AND A.Age <= (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval3') THEN A.Qty ELSE 0 END) * 100.0 / SUM(A.Qty) END AS Percent_Qty_Interva3,
	CASE WHEN SUM(A.Qty) = 0 THEN 0 ELSE SUM(CASE WHEN A.Age > (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval3') THEN A.Qty ELSE 0 END) * 100.0 / SUM(A.Qty) END AS Percent_Qty_Interval4,
	(SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval1') AS Interval1, (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval2') AS Interval2, (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval3') AS Interval3, S.Product_Index, P.ProductType_Index
FROM (SELECT LB.Sku_Index, ISNULL(LB.Customer_Index, SK.Customer_Index) AS Customer_Index, LB.Qty_Bal AS Qty, DATEDIFF(day, LB.Mfg_Date, GETDATE()) AS Age
	FROM tb_LocationBalance LB
	LEFT JOIN ms_SKU SK ON SK.Sku_Index = LB.Sku_Index
	LEFT JOIN tb_Order O ON O.Order_Index = LB.Order_Index
	WHERE LB.Qty_Bal > 0) A
LEFT JOIN ms_SKU S ON S.Sku_Index = A.Sku_Index
LEFT JOIN ms_Product P ON P.Product_Index = S.Product_Index
LEFT JOIN ms_Package PK ON PK.Package_Index = S.Package_Index
GROUP BY A.Sku_Index, S.Sku_Id, PK.Description, S.Str1, S.Str2, A.Customer_Index, S.Product_Index, P.ProductType_Index
GO
CREATE VIEW [dbo].[VIEW_StockAge_AnalysisByMfgDate_WithLot] AS
SELECT A.Sku_Index, S.Sku_Id, PK.Description AS Main_Package, SUM(A.Qty) AS SumQty_Bal,
	CASE WHEN SUM(A.Qty) = 0 THEN 0 ELSE SUM(A.Qty * A.Age) / SUM(A.Qty) END AS AvgAge_day, S.Str1 AS SKU_Name_Th, S.Str2 AS SKU_Name_En,
	A.Customer_Index, SUM(CASE WHEN A.Age <= (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval1') THEN A.Qty ELSE 0 END) AS Qty_Interval1,
	SUM(CASE WHEN A.Age > (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval1') AND A.Age <= (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval2') THEN A.Qty ELSE 0 END) AS Qty_Interval2,
	SUM(CASE WHEN A.Age > (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval2') AND A.Age <= (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval3') THEN A.Qty ELSE 0 END) AS Qty_Interval3,
	SUM(CASE WHEN A.Age > (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval3') THEN A.Qty ELSE 0 END) AS Qty_Interval4,
	CASE WHEN SUM(A.Qty) = 0 THEN 0 ELSE SUM(CASE WHEN A.Age <= (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval1') THEN A.Qty ELSE 0 END) * 100.0 / SUM(A.Qty) END AS Percent_Qty_Interval1,
	CASE WHEN SUM(A.Qty) = 0 THEN 0 ELSE SUM(CASE WHEN A.Age > (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval1') AND A.Age <= (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval2') THEN A.Qty ELSE 0 END) * 100.0 / SUM(A.Qty) END AS Percent_Qty_Interval2,
	CASE WHEN SUM(A.Qty) = 0 THEN 0 ELSE SUM(CASE WHEN A.Age > (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval2') AND A.Age <= (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval3') THEN A.Qty ELSE 0 END) * 100.0 / SUM(A.Qty) END AS Percent_Qty_Interva3,
	CASE WHEN SUM(A.Qty) = 0 THEN 0 ELSE SUM(CASE WHEN A.Age > (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval3') THEN A.Qty ELSE 0 END) * 100.0 / SUM(A.Qty) END AS Percent_Qty_Interval4,
	(SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval1') AS Interval1, (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval2') AS Interval2, (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval3') AS Interval3, S.Product_Index, P.ProductType_Index, A.PLot
FROM (SELECT LB.Sku_Index, ISNULL(LB.Customer_Index, SK.Customer_Index) AS Customer_Index, LB.Qty_Bal AS Qty, DATEDIFF(day, LB.Mfg_Date, GETDATE()) AS Age, LB.PLot
	FROM tb_LocationBalance LB
	LEFT JOIN ms_SKU SK ON SK.Sku_Index = LB.Sku_Index
	LEFT JOIN tb_Order O ON O.Order_Index = LB.Order_Index
	WHERE LB.Qty_Bal > 0) A
LEFT JOIN ms_SKU S ON S.Sku_Index = A.Sku_Index
LEFT JOIN ms_Product P ON P.Product_Index = S.Product_Index
LEFT JOIN ms_Package PK ON PK.Package_Index = S.Package_Index
GROUP BY A.Sku_Index, S.Sku_Id, PK.Description, S.Str1, S.Str2, A.Customer_Index, S.Product_Index, P.ProductType_Index, A.PLot
GO
-- Stock by age (frmStockAgeAnalysis, frmStockAgingAnalysis): per SKU and customer (and lot in the _WithLot views) the
-- stock held, its average age in days and how it falls into the age brackets set in config_CustomSetting
-- (StockAge_Interval1..3), the age counted from the receive order's date or from the manufacturing date.
CREATE VIEW [dbo].[VIEW_StockAge_AnalysisByOrderDate] AS
SELECT A.Sku_Index, S.Sku_Id, PK.Description AS Main_Package, SUM(A.Qty) AS SumQty_Bal,
	CASE WHEN SUM(A.Qty) = 0 THEN 0 ELSE SUM(A.Qty * A.Age) / SUM(A.Qty) END AS AvgAge_day, S.Str1 AS SKU_Name_Th, S.Str2 AS SKU_Name_En,
	A.Customer_Index, SUM(CASE WHEN A.Age <= (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval1') THEN A.Qty ELSE 0 END) AS Qty_Interval1,
	SUM(CASE WHEN A.Age > (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval1') AND A.Age <= (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval2') THEN A.Qty ELSE 0 END) AS Qty_Interval2,
	SUM(CASE WHEN A.Age > (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval2') AND A.Age <= (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval3') THEN A.Qty ELSE 0 END) AS Qty_Interval3,
	SUM(CASE WHEN A.Age > (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval3') THEN A.Qty ELSE 0 END) AS Qty_Interval4,
	CASE WHEN SUM(A.Qty) = 0 THEN 0 ELSE SUM(CASE WHEN A.Age <= (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval1') THEN A.Qty ELSE 0 END) * 100.0 / SUM(A.Qty) END AS Percent_Qty_Interval1,
	CASE WHEN SUM(A.Qty) = 0 THEN 0 ELSE SUM(CASE WHEN A.Age > (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval1') AND A.Age <= (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval2') THEN A.Qty ELSE 0 END) * 100.0 / SUM(A.Qty) END AS Percent_Qty_Interval2,
	CASE WHEN SUM(A.Qty) = 0 THEN 0 ELSE SUM(CASE WHEN A.Age > (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval2') AND A.Age <= (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval3') THEN A.Qty ELSE 0 END) * 100.0 / SUM(A.Qty) END AS Percent_Qty_Interva3,
	CASE WHEN SUM(A.Qty) = 0 THEN 0 ELSE SUM(CASE WHEN A.Age > (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval3') THEN A.Qty ELSE 0 END) * 100.0 / SUM(A.Qty) END AS Percent_Qty_Interval4,
	(SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval1') AS Interval1, (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval2') AS Interval2, (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval3') AS Interval3, S.Product_Index, P.ProductType_Index
FROM (SELECT LB.Sku_Index, ISNULL(LB.Customer_Index, SK.Customer_Index) AS Customer_Index, LB.Qty_Bal AS Qty, DATEDIFF(day, O.Order_Date, GETDATE()) AS Age
	FROM tb_LocationBalance LB
	LEFT JOIN ms_SKU SK ON SK.Sku_Index = LB.Sku_Index
	LEFT JOIN tb_Order O ON O.Order_Index = LB.Order_Index
	WHERE LB.Qty_Bal > 0) A
LEFT JOIN ms_SKU S ON S.Sku_Index = A.Sku_Index
LEFT JOIN ms_Product P ON P.Product_Index = S.Product_Index
LEFT JOIN ms_Package PK ON PK.Package_Index = S.Package_Index
GROUP BY A.Sku_Index, S.Sku_Id, PK.Description, S.Str1, S.Str2, A.Customer_Index, S.Product_Index, P.ProductType_Index
GO
CREATE VIEW [dbo].[VIEW_StockAge_AnalysisByOrderDate_WithLot] AS
SELECT A.Sku_Index, S.Sku_Id, PK.Description AS Main_Package, SUM(A.Qty) AS SumQty_Bal,
	CASE WHEN SUM(A.Qty) = 0 THEN 0 ELSE SUM(A.Qty * A.Age) / SUM(A.Qty) END AS AvgAge_day, S.Str1 AS SKU_Name_Th, S.Str2 AS SKU_Name_En,
	A.Customer_Index, SUM(CASE WHEN A.Age <= (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval1') THEN A.Qty ELSE 0 END) AS Qty_Interval1,
	SUM(CASE WHEN A.Age > (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval1') AND A.Age <= (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval2') THEN A.Qty ELSE 0 END) AS Qty_Interval2,
	SUM(CASE WHEN A.Age > (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval2') AND A.Age <= (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval3') THEN A.Qty ELSE 0 END) AS Qty_Interval3,
	SUM(CASE WHEN A.Age > (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval3') THEN A.Qty ELSE 0 END) AS Qty_Interval4,
	CASE WHEN SUM(A.Qty) = 0 THEN 0 ELSE SUM(CASE WHEN A.Age <= (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval1') THEN A.Qty ELSE 0 END) * 100.0 / SUM(A.Qty) END AS Percent_Qty_Interval1,
	CASE WHEN SUM(A.Qty) = 0 THEN 0 ELSE SUM(CASE WHEN A.Age > (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval1') AND A.Age <= (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval2') THEN A.Qty ELSE 0 END) * 100.0 / SUM(A.Qty) END AS Percent_Qty_Interval2,
	CASE WHEN SUM(A.Qty) = 0 THEN 0 ELSE SUM(CASE WHEN A.Age > (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval2') AND A.Age <= (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval3') THEN A.Qty ELSE 0 END) * 100.0 / SUM(A.Qty) END AS Percent_Qty_Interva3,
	CASE WHEN SUM(A.Qty) = 0 THEN 0 ELSE SUM(CASE WHEN A.Age > (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval3') THEN A.Qty ELSE 0 END) * 100.0 / SUM(A.Qty) END AS Percent_Qty_Interval4,
	(SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval1') AS Interval1, (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval2') AS Interval2, (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval3') AS Interval3, S.Product_Index, P.ProductType_Index, A.PLot
FROM (SELECT LB.Sku_Index, ISNULL(LB.Customer_Index, SK.Customer_Index) AS Customer_Index, LB.Qty_Bal AS Qty, DATEDIFF(day, O.Order_Date, GETDATE()) AS Age, LB.PLot
	FROM tb_LocationBalance LB
	LEFT JOIN ms_SKU SK ON SK.Sku_Index = LB.Sku_Index
	LEFT JOIN tb_Order O ON O.Order_Index = LB.Order_Index
	WHERE LB.Qty_Bal > 0) A
LEFT JOIN ms_SKU S ON S.Sku_Index = A.Sku_Index
LEFT JOIN ms_Product P ON P.Product_Index = S.Product_Index
LEFT JOIN ms_Package PK ON PK.Package_Index = S.Package_Index
GROUP BY A.Sku_Index, S.Sku_Id, PK.Description, S.Str1, S.Str2, A.Customer_Index, S.Product_Index, P.ProductType_Index, A.PLot
GO
-- The goods taken out, one row per withdrawal line and location it was picked from (frmWithdrawLocation,
-- rptWithdrawLocation, dsWithdrawLocation): the withdrawal's status as the withdraw process (2) names it.
CREATE VIEW [dbo].[VIEW_WithdrawLocation] AS
SELECT 2 AS Process_Id, W.Status, PS.Status_id, W.Customer_Index, L.Warehouse_Index, L.Room, L.Zone_Index,
	L.LocationType_Index, W.Withdraw_Date, PS.Seq, PS.Description, L.Room AS Room_Index, W.Withdraw_No, WIL.WithdrawItemLocation_Index,
	WIL.WithdrawItem_Index, W.Withdraw_Index, C.Customer_Id, C.Title, C.Customer_Name, WIL.Sku_Index, S.Sku_Id, S.Str1 AS sku_des,
	WIL.ItemStatus_Index, IST.ItemStatus_Id, IST.Description AS StaDes, WIL.Lot_No, WIL.Plot, WIL.Tag_No, WIL.Location_Index,
	L.Location_Id, L.Location_Alias, SP.Description AS SkuPack, WIL.Qty AS Qty_WithLocation, WIL.Total_Qty AS Qty_Sub,
	WIL.Weight, WIL.Volume, WP.Description AS OrderPack
FROM tb_Withdraw W
INNER JOIN tb_WithdrawItemLocation WIL ON WIL.Withdraw_Index = W.Withdraw_Index
LEFT JOIN ms_Location L ON L.Location_Index = WIL.Location_Index
LEFT JOIN ms_Customer C ON C.Customer_Index = W.Customer_Index
LEFT JOIN ms_SKU S ON S.Sku_Index = WIL.Sku_Index
LEFT JOIN ms_ItemStatus IST ON IST.ItemStatus_Index = WIL.ItemStatus_Index
LEFT JOIN ms_Package SP ON SP.Package_Index = S.Package_Index
LEFT JOIN ms_Package WP ON WP.Package_Index = WIL.Package_Index
LEFT JOIN ms_ProcessStatus PS ON PS.Process_Id = 2 AND PS.Status = W.Status
GO
-- One row per withdrawal line with its withdrawal, customer, SKU and status (frmWithdrawSummary).
CREATE VIEW [dbo].[VIEW_WithdrawSummary] AS
SELECT WI.WithdrawItem_Index, W.Withdraw_Index, W.Withdraw_No, W.Withdraw_Date, W.Customer_Index, C.Customer_Name, WI.Sku_Index,
       S.Sku_Id, S.Str1 AS sku_des, WI.Total_Qty AS qty_sku, SP.Description AS sku_package, WI.Qty, PK.Description, W.Status,
       DT.Description AS DocType, P.Product_Name_th, P.Product_Name_en, PS.Description AS StaDes, WI.Weight, WI.PLot, W.Str1,
       C.Customer_Id, W.Ref_No1, W.Ref_No2, WI.Volume, CAST(NULL AS nvarchar(255)) AS Model_Des, CS.Company_Name, 2 AS Process_Id,
       WI.Status AS Status_id, W.DocumentType_Index, WI.Seq
FROM tb_Withdraw W
     INNER JOIN tb_WithdrawItem WI ON WI.Withdraw_Index = W.Withdraw_Index
     LEFT JOIN ms_SKU S ON S.Sku_Index = WI.Sku_Index
     LEFT JOIN ms_Product P ON P.Product_Index = S.Product_Index
     LEFT JOIN ms_Package SP ON SP.Package_Index = S.Package_Index
     LEFT JOIN ms_Package PK ON PK.Package_Index = WI.Package_Index
     LEFT JOIN ms_Customer C ON C.Customer_Index = W.Customer_Index
     LEFT JOIN ms_Customer_Shipping CS ON CS.Customer_Shipping_Index = W.Customer_Shipping_Index
     LEFT JOIN ms_DocumentType DT ON DT.DocumentType_Index = W.DocumentType_Index
     LEFT JOIN ms_ProcessStatus PS ON PS.Process_Id = 2 AND PS.Status = W.Status
WHERE ISNULL(WI.Status, 0) <> -1
GO
-- One row per withdrawal line with its withdrawal's sales order and invoice numbers (frmWithdrawWithInvoice).
CREATE VIEW [dbo].[VIEW_WithdrawWithInvoice] AS
SELECT WI.WithdrawItem_Index, W.Withdraw_Index, W.Withdraw_No, W.Withdraw_Date, W.Customer_Index, C.Customer_Name, WI.Sku_Index,
       S.Sku_Id, S.Str1 AS sku_des, WI.Total_Qty AS qty_sku, SP.Description AS sku_package, WI.Qty, PK.Description, W.Status,
       DT.Description AS DocType, P.Product_Name_th, P.Product_Name_en, PS.Description AS StaDes, WI.Weight, WI.PLot, W.Str1,
       C.Customer_Id, W.Ref_No1, W.Ref_No2, PS.Description AS ProcessStatusDES, 2 AS Process_Id, W.Comment, W.SO_No, W.Invoice_No,
       WI.Total_Qty AS Qty_Sku_Bal, WI.Status AS Status_id, W.DocumentType_Index, WI.Seq
FROM tb_Withdraw W
     INNER JOIN tb_WithdrawItem WI ON WI.Withdraw_Index = W.Withdraw_Index
     LEFT JOIN ms_SKU S ON S.Sku_Index = WI.Sku_Index
     LEFT JOIN ms_Product P ON P.Product_Index = S.Product_Index
     LEFT JOIN ms_Package SP ON SP.Package_Index = S.Package_Index
     LEFT JOIN ms_Package PK ON PK.Package_Index = WI.Package_Index
     LEFT JOIN ms_Customer C ON C.Customer_Index = W.Customer_Index
     LEFT JOIN ms_DocumentType DT ON DT.DocumentType_Index = W.DocumentType_Index
     LEFT JOIN ms_ProcessStatus PS ON PS.Process_Id = 2 AND PS.Status = W.Status
WHERE ISNULL(WI.Status, 0) <> -1
GO
-- A month's stock movement by day (frm_Mounth_Sku, frm_Mounth_Customer): per customer, SKU and day, what came in and
-- went out and the SKU's balance after the day's last transaction.
CREATE VIEW [dbo].[VIEW_mounth_Report] AS
SELECT G.SelectDay AS day, G.SelectDay, G.SelectYear, G.SelectMonth, C.Customer_Id, C.Customer_Name, S.Sku_Id, S.Str1 AS skudes,
	G.Qty_In, G.Weight_In, G.Volume_In, G.Qty_Out, G.Weight_Out, G.Volume_Out,
	(SELECT TOP 1 B.Qty_Sku_Bal FROM tb_Transaction B WHERE B.Sku_Index = G.Sku_Index AND B.Customer_Index = G.Customer_Index
		AND B.Transation_Date <= G.Last_Date ORDER BY B.Transation_Date DESC) AS Qty_Sku_Bal,
	(SELECT TOP 1 B.Weight_Sku_Bal FROM tb_Transaction B WHERE B.Sku_Index = G.Sku_Index AND B.Customer_Index = G.Customer_Index
		AND B.Transation_Date <= G.Last_Date ORDER BY B.Transation_Date DESC) AS Weight_Sku_Bal,
	(SELECT TOP 1 B.Volume_Sku_Bal FROM tb_Transaction B WHERE B.Sku_Index = G.Sku_Index AND B.Customer_Index = G.Customer_Index
		AND B.Transation_Date <= G.Last_Date ORDER BY B.Transation_Date DESC) AS Volume_Sku_Bal,
	G.Customer_Index AS customer_index
FROM (SELECT T.Customer_Index, T.Sku_Index, YEAR(T.Transation_Date) AS SelectYear, MONTH(T.Transation_Date) AS SelectMonth,
		DAY(T.Transation_Date) AS SelectDay, MAX(T.Transation_Date) AS Last_Date, SUM(ISNULL(T.Qty_In, 0)) AS Qty_In,
		SUM(ISNULL(T.Weight_In, 0)) AS Weight_In, SUM(ISNULL(T.Volume_In, 0)) AS Volume_In, SUM(ISNULL(T.Qty_Out, 0)) AS Qty_Out,
		SUM(ISNULL(T.Weight_Out, 0)) AS Weight_Out, SUM(ISNULL(T.Volume_Out, 0)) AS Volume_Out
	FROM tb_Transaction T
	GROUP BY T.Customer_Index, T.Sku_Index, YEAR(T.Transation_Date), MONTH(T.Transation_Date), DAY(T.Transation_Date)) G
LEFT JOIN ms_Customer C ON C.Customer_Index = G.Customer_Index
LEFT JOIN ms_SKU S ON S.Sku_Index = G.Sku_Index
GO
-- The packing job sheet (Report_Packing, 021 Report_Customize.Report_Packing, dsPacking): the packing job with its
-- product, customer and address, one row per packed item and work round (tb_PackingItem, tb_Packing_WorkTime).
CREATE VIEW [dbo].[VIEW_rptPacking] AS
SELECT PA.Packing_Index, PI.PackingItem_Index, PA.Packing_No, PA.Packing_Date AS Packing_date, PA.Process_Id, PA.Status AS status,
	PA.comment, PA.Qty_Product, PA.Weight, PA.Weight_Sum, PA.VolumeX, PA.VolumeY, PA.VolumeZ, PA.Volume, PA.Cost, PW.Work_Round AS Round,
	PW.Start_Load_Time, PW.End_Load_Time, PW.Leave_Time, PW.Destination_In, PW.Destination_Out, PW.Return_Time, PA.Cost_Time_Total,
	PA.House_Peremployee_Total, PA.Employee_Total, PA.House_Total, PA.Cost_Worktotal, PA.Cost_Perwork, PA.Type_Work, PA.Qty_Work,
	S.Sku_Id, S.Str1 AS Description, PA.Package_Index, PA.Sku_Index, PA.DocumentType_Index, DT.Description AS DocumentType,
	PA.Customer_Index, C.Customer_Name, PW.Str1 AS Employee_Index, E.Employee_name, PW.Work_Round, PW.Packing_WorkTime_No, PW.Work_house,
	PW.Employee_num, PW.House_perEmployee, PW.ServiceRate, PI.Qty AS QtyItem, PI.comment AS CommentItem, SI.Sku_Id AS SKU_IdItem,
	S.Str1 AS Product, SI.Str1 AS ProductItem, PKI.Description AS PackageItem, ISI.Description AS ItemStatusItem, PI.PLot, C.Address,
	D.District, PR.Province, CO.Country_Name, CO.Country_Name_Th, C.postcode AS Postcode, C.tel AS Tel, C.fax AS Fax, C.mobile AS Mobile,
	C.email AS Email, C.contact_Person AS Contact_Person, C.contact_Person2 AS Contact_Person2, C.contact_Person3 AS Contact_Person3,
	C.Customer_Id, PA.Ref_No1, PA.Ref_No2
FROM tb_Packing PA
LEFT JOIN tb_PackingItem PI ON PI.Packing_Index = PA.Packing_Index AND ISNULL(PI.Status_Id, 0) <> -1
LEFT JOIN tb_Packing_WorkTime PW ON PW.Packing_Index = PA.Packing_Index AND ISNULL(PW.status_id, 0) <> -1
LEFT JOIN ms_SKU S ON S.Sku_Index = PA.Sku_Index
LEFT JOIN ms_SKU SI ON SI.Sku_Index = PI.Sku_Index
LEFT JOIN ms_Package PKI ON PKI.Package_Index = PI.Package_Index
LEFT JOIN ms_ItemStatus ISI ON ISI.ItemStatus_Index = PI.ItemStatus_Index
LEFT JOIN ms_DocumentType DT ON DT.DocumentType_Index = PA.DocumentType_Index
LEFT JOIN ms_Customer C ON C.Customer_Index = PA.Customer_Index
LEFT JOIN ms_District D ON D.District_Index = C.district_Index
LEFT JOIN ms_Province PR ON PR.Province_index = C.province_Index
LEFT JOIN ms_Country CO ON CO.Country_Index = C.str3
LEFT JOIN ms_Employee E ON E.Employee_Index = PW.Str1
GO
-- A movement document's lines for its print-out (frmMovement_TAG's MOV_PrintOut, dsMovement): the SKU, status,
-- quantity, package and the locations it moved from and to, with the receipt and customer (lines not cancelled).
CREATE VIEW [dbo].[V_RPT_Movement_Detail] AS
SELECT M.Movement_Index, M.Movement_No, M.Movement_Date, S.Sku_Id, S.Str1 AS Sku_Description, MIL.Plot, MIL.Serial_No,
	IST.Description AS ItemStatus_Description, MIL.Total_Qty, PK.Description AS Package_Description, LF.Location_Alias AS From_Location,
	LT.Location_Alias AS To_Location, MIL.Tag_No, O.Order_No, C.Customer_Id, C.Title, C.Customer_Name
FROM tb_Movement M
INNER JOIN tb_MovementItemLocation MIL ON MIL.Movement_Index = M.Movement_Index
LEFT JOIN ms_SKU S ON S.Sku_Index = MIL.Sku_Index
LEFT JOIN ms_Package PK ON PK.Package_Index = S.Package_Index
LEFT JOIN ms_ItemStatus IST ON IST.ItemStatus_Index = MIL.ItemStatus_Index
LEFT JOIN ms_Location LF ON LF.Location_Index = MIL.From_Location_Index
LEFT JOIN ms_Location LT ON LT.Location_Index = MIL.To_Location_Index
LEFT JOIN tb_Order O ON O.Order_Index = MIL.Order_Index
LEFT JOIN ms_Customer C ON C.Customer_Index = M.Customer_Index
WHERE ISNULL(MIL.Status, 0) <> -1
GO
-- The stock card (frmTransaction, dsTranCard): each stock movement of tb_Transaction with its product's names,
-- status, locations, package, item definition and document type.
CREATE VIEW [dbo].[View_Tran_Card] AS
SELECT T.*, P.Product_Name_th AS Sku_name_th, P.Product_Name_en AS Sku_name_en, ST.Description AS StatusName,
       LT.Location_Alias AS To_Location, LF.Location_Alias AS From_Location, PK.Package_Id AS package_id,
       PK.Description AS package_Name, S.Sku_Id, ID.ItemDefinition_Name AS ItemDefinition_Name1, DT.Description AS DocuDes,
       T.Referent_1 AS Ref_No1
FROM tb_Transaction T
     LEFT JOIN ms_SKU S ON S.Sku_Index = T.Sku_Index
     LEFT JOIN ms_Product P ON P.Product_Index = S.Product_Index
     LEFT JOIN ms_ItemStatus ST ON ST.ItemStatus_Index = T.ItemStatus_Index
     LEFT JOIN ms_Location LT ON LT.Location_Index = T.To_Location_Index
     LEFT JOIN ms_Location LF ON LF.Location_Index = T.From_Location_Index
     LEFT JOIN ms_Package PK ON PK.Package_Index = S.Package_Index
     LEFT JOIN ms_ItemDefinition ID ON ID.ItemDefinition_Index = T.ItemDefinition_Index
     LEFT JOIN ms_DocumentType DT ON DT.DocumentType_Index = T.DocumentType_Index
GO
CREATE TABLE [dbo].[ms_ProcessStatus](
	[Process_Id] int NULL,
	[Status] int NULL,
	[Description] nvarchar(255) NULL,
	[Seq] int NULL,
	[Status_id] int NULL
)
GO
CREATE TABLE [dbo].[tb_Order](
	[Order_Index] varchar(50) NULL,
	[Order_No] varchar(50) NULL,
	[Order_Date] datetime NULL,
	[Customer_Index] varchar(50) NULL,
	[Supplier_Index] varchar(50) NULL,
	[DocumentType_Index] varchar(50) NULL,
	[Status] int NULL
)
GO
CREATE TABLE [dbo].[tb_OrderItem](
	[OrderItem_Index] varchar(50) NULL,
	[Order_Index] varchar(50) NULL,
	[Sku_Index] varchar(50) NULL,
	[Plot] varchar(50) NULL,
	[ItemStatus_Index] varchar(50) NULL,
	[Qty] float NULL,
	[Total_Qty] float NULL,
	[Weight] float NULL,
	[Volume] float NULL
)
GO
CREATE TABLE [dbo].[temp_ABC_Value_Report](
	[Sku_Index] varchar(50) NULL,
	[Sku_Id] nvarchar(255) NULL,
	[Seq] int NULL,
	[Sum_Qty] float NULL,
	[Sum_Value0] float NULL,
	[Sum_Value1] float NULL,
	[Sum_Value2] float NULL,
	[Sum_Value3] float NULL,
	[SKU_Name_th] nvarchar(255) NULL,
	[SKU_Name_en] nvarchar(255) NULL,
	[Aggr_Value] float NULL,
	[Aggr_Value_Percent] float NULL,
	[CountSKU_Percent] float NULL,
	[Session_Id] nvarchar(255) NULL,
	[Code] nvarchar(255) NULL,
	[Customer_Index] varchar(50) NULL,
	[Customer_Id] nvarchar(255) NULL,
	[Title] nvarchar(255) NULL,
	[Customer_Name] nvarchar(255) NULL,
	[sum_aggr_value] float NULL,
	[sum_sum_qty] float NULL,
	[count_sku] nvarchar(255) NULL,
	[Package_Sku] nvarchar(255) NULL
)
GO
CREATE TABLE [dbo].[temp_value](
	[Customer_Index] varchar(50) NULL,
	[SKU_Index] varchar(50) NULL,
	[SelectYear] nvarchar(255) NULL,
	[temp_ID] nvarchar(255) NULL
)
GO
CREATE TABLE [dbo].[VIEW_tranfer_Detail](
	[TransferStatus_Index] varchar(50) NULL,
	[TransferStatus_No] nvarchar(255) NULL,
	[TransferStatus_Date] datetime NULL,
	[Sku_Id] nvarchar(255) NULL,
	[Plot] nvarchar(255) NULL,
	[Serial_No] nvarchar(255) NULL,
	[Package_Description] nvarchar(255) NULL,
	[Total_Qty] float NULL,
	[Sku_Description] nvarchar(255) NULL,
	[Tag_No] nvarchar(255) NULL,
	[Order_Date] datetime NULL,
	[From_Location_Index] varchar(50) NULL,
	[To_Location_Index] varchar(50) NULL,
	[Location_Alias_From] nvarchar(255) NULL,
	[Location_Alias_To] nvarchar(255) NULL,
	[Status] int NULL,
	[Description] nvarchar(255) NULL,
	[Des_New] nvarchar(255) NULL,
	[Order_No] nvarchar(255) NULL,
	[PallNo] nvarchar(255) NULL,
	[MfgDate] datetime NULL,
	[ExpDate] datetime NULL,
	[Weight] float NULL,
	[Volume] float NULL,
	[Des_Old] nvarchar(255) NULL,
	[Comment] nvarchar(255) NULL
)
GO

-- sp_Gen_ABC_ValueReport: Report_Basic_Data.EXEC_sp_Gen_ABC_ValueReport runs it before the ABC report
-- (frmABCAnalysis) reads temp_ABC_Value_Report in Seq order. It ranks the customer's SKUs by the
-- quantity withdrawn from @BDate to @EDate (dd/MM/yyyy, both days included): Seq 1 is the largest,
-- Aggr_Value the running total; Code A while the SKUs before it hold under 80 % of the total, B under
-- 95 %, C the rest.
CREATE PROCEDURE [dbo].[sp_Gen_ABC_ValueReport]
	@BDate varchar(10),
	@EDate varchar(10),
	@Customer_Index varchar(50) = ''
AS
DELETE FROM temp_ABC_Value_Report;
INSERT INTO temp_ABC_Value_Report (Sku_Index, Sku_Id, SKU_Name_th, SKU_Name_en, Customer_Index, Customer_Name, Sum_Qty, Seq)
SELECT WI.Sku_Index, SKU.Sku_Id, SKU.Str1, SKU.Str2, W.Customer_Index, CUS.Customer_Name, SUM(WI.Total_Qty), 0
FROM tb_Withdraw W INNER JOIN tb_WithdrawItem WI ON W.Withdraw_Index = WI.Withdraw_Index
LEFT JOIN ms_SKU SKU ON WI.Sku_Index = SKU.Sku_Index
LEFT JOIN ms_Customer CUS ON W.Customer_Index = CUS.Customer_Index
WHERE W.Status <> -1
AND W.Withdraw_Date >= CONVERT(datetime, @BDate, 103)
AND W.Withdraw_Date < DATEADD(day, 1, CONVERT(datetime, @EDate, 103))
AND (@Customer_Index = '' OR W.Customer_Index = @Customer_Index)
GROUP BY WI.Sku_Index, SKU.Sku_Id, SKU.Str1, SKU.Str2, W.Customer_Index, CUS.Customer_Name;
UPDATE temp_ABC_Value_Report SET Seq = (SELECT COUNT(*) FROM temp_ABC_Value_Report T
	WHERE T.Sum_Qty > temp_ABC_Value_Report.Sum_Qty
	OR (T.Sum_Qty = temp_ABC_Value_Report.Sum_Qty AND T.Sku_Index <= temp_ABC_Value_Report.Sku_Index));
UPDATE temp_ABC_Value_Report SET Aggr_Value = (SELECT SUM(T.Sum_Qty) FROM temp_ABC_Value_Report T WHERE T.Seq <= temp_ABC_Value_Report.Seq);
UPDATE temp_ABC_Value_Report SET Aggr_Value_Percent = Aggr_Value * 100.0 / (SELECT SUM(T.Sum_Qty) FROM temp_ABC_Value_Report T),
	CountSKU_Percent = Seq * 100.0 / (SELECT COUNT(*) FROM temp_ABC_Value_Report T);
UPDATE temp_ABC_Value_Report SET Code = CASE WHEN (Aggr_Value - Sum_Qty) * 100.0 / (SELECT SUM(T.Sum_Qty) FROM temp_ABC_Value_Report T) < 80 THEN 'A'
	WHEN (Aggr_Value - Sum_Qty) * 100.0 / (SELECT SUM(T.Sum_Qty) FROM temp_ABC_Value_Report T) < 95 THEN 'B' ELSE 'C' END;
SELECT @BDate
GO
