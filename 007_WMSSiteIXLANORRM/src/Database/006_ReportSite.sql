-- Tables of part 006 (WMS_Report_Site): the report views its report screens read, as plain tables
-- (the stand-in runs CREATE TABLE scripts only), and the receive order tables the group-by-SKU
-- reports join. Columns as the typed DataSets and the screens' SELECT/WHERE/ORDER BY name them.
-- Svar_DailyBalance: the day-end balance of each receive order line of a customer, one row a day, which the
-- day-end procedures (020_Billing.sql: sp_Billing_DayEnd ...) write and the billing and report screens read.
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
	[Sum_ItemQtyIn] float NULL,
	[Sum_ItemQtyOut] float NULL,
	[Sum_ItemQtyBal] float NULL,
	[Sum_PriceIn] float NULL,
	[Sum_PriceOut] float NULL,
	[Sum_PriceBal] float NULL,
	[Tax1_In] float NULL, [Tax2_In] float NULL, [Tax3_In] float NULL, [Tax4_In] float NULL, [Tax5_In] float NULL,
	[Tax1_Out] float NULL, [Tax2_Out] float NULL, [Tax3_Out] float NULL, [Tax4_Out] float NULL, [Tax5_Out] float NULL,
	[Charge_Status] int NULL,
	[Check_Date] datetime NULL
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
CREATE TABLE [dbo].[VIEW_DepositReport](
	[Process_Id] nvarchar(255) NULL,
	[Status] int NULL,
	[Status_id] int NULL,
	[Customer_Index] varchar(50) NULL,
	[Warehouse_Index] varchar(50) NULL,
	[Room] nvarchar(255) NULL,
	[Zone_Index] varchar(50) NULL,
	[LocationType_Index] varchar(50) NULL,
	[Order_date] datetime NULL,
	[Seq] int NULL,
	[Description] nvarchar(255) NULL,
	[Room_Index] varchar(50) NULL,
	[Order_No] nvarchar(255) NULL,
	[OrderItem_Index] varchar(50) NULL,
	[Order_Index] varchar(50) NULL,
	[Tag_No] nvarchar(255) NULL,
	[Location_Alias] nvarchar(255) NULL
)
GO
CREATE TABLE [dbo].[VIEW_JALRINEX_RPT_PO_RECEIPT](
	[PurchaseOrder_No] nvarchar(255) NULL,
	[PurchaseOrder_Date] datetime NULL,
	[Supplier_Name] nvarchar(255) NULL,
	[Str1] nvarchar(255) NULL,
	[Qty_PO] float NULL,
	[UnitPrice] float NULL,
	[Amount] float NULL,
	[Description] nvarchar(255) NULL,
	[Expected_Delivery_Date] datetime NULL,
	[Invoice_No] nvarchar(255) NULL,
	[Qty_Receive] float NULL,
	[Order_Date] datetime NULL,
	[Order_No] nvarchar(255) NULL,
	[Status] int NULL,
	[Supplier_Index] varchar(50) NULL,
	[SKU_ID] nvarchar(255) NULL
)
GO
CREATE TABLE [dbo].[VIEW_Master_Vehicle](
	[Vehicle_Index] varchar(50) NULL,
	[Vehicle_Id] nvarchar(255) NULL,
	[Vehicle_No] nvarchar(255) NULL,
	[Employee_Index] varchar(50) NULL,
	[VehicleType_Index] varchar(50) NULL,
	[Weight_Vehicle] float NULL,
	[pallet_Vehicle] int NULL,
	[Volume_Vehicle] float NULL,
	[Vehicle_Date] datetime NULL,
	[Vehicle_color] nvarchar(255) NULL,
	[Vehicle_Brand] nvarchar(255) NULL,
	[Vehicle_Model] nvarchar(255) NULL,
	[Vehicle_year] int NULL,
	[Ref_No1] nvarchar(255) NULL,
	[Str1] nvarchar(255) NULL,
	[Str2] nvarchar(255) NULL,
	[Str3] nvarchar(255) NULL,
	[Str4] nvarchar(255) NULL,
	[Str5] nvarchar(255) NULL,
	[comment] nvarchar(255) NULL,
	[add_by] nvarchar(255) NULL,
	[add_date] datetime NULL,
	[add_branch] int NULL,
	[update_by] datetime NULL,
	[update_date] datetime NULL,
	[update_branch] int NULL,
	[status_id] int NULL,
	[VehicleType] nvarchar(255) NULL
)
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
CREATE TABLE [dbo].[VIEW_MovementSummary](
	[MovementItemLocation_Index] varchar(50) NULL,
	[Movement_Index] varchar(50) NULL,
	[Movement_No] nvarchar(255) NULL,
	[Movement_Date] datetime NULL,
	[Customer_Index] varchar(50) NULL,
	[Customer_Id] nvarchar(255) NULL,
	[Title] nvarchar(255) NULL,
	[Customer_Name] nvarchar(255) NULL,
	[Sku_Index] varchar(50) NULL,
	[Sku_Id] nvarchar(255) NULL,
	[sku_des] nvarchar(255) NULL,
	[Lot_No] nvarchar(255) NULL,
	[Plot] nvarchar(255) NULL,
	[Tag_No] nvarchar(255) NULL,
	[Total_Qty] float NULL,
	[From_Location_Index] varchar(50) NULL,
	[To_Location_Index] varchar(50) NULL,
	[Status] int NULL,
	[Warehouse_IndexFrom] nvarchar(255) NULL,
	[RoomFrom] nvarchar(255) NULL,
	[Warehouse_IndexTo] nvarchar(255) NULL,
	[RoomTo] nvarchar(255) NULL,
	[ref1] nvarchar(255) NULL,
	[ref2] nvarchar(255) NULL,
	[Product_Name_th] nvarchar(255) NULL,
	[Product_Name_en] nvarchar(255) NULL,
	[LocationOld] nvarchar(255) NULL,
	[LocationNew] nvarchar(255) NULL,
	[Sku_name_th] nvarchar(255) NULL,
	[Sku_name_en] nvarchar(255) NULL
)
GO
CREATE TABLE [dbo].[VIEW_OrderSummary](
	[Process_Id] nvarchar(255) NULL,
	[Status] int NULL,
	[Status_id] int NULL,
	[Customer_Index] varchar(50) NULL,
	[Supplier_Index] varchar(50) NULL,
	[DocumentType_Index] varchar(50) NULL,
	[Order_date] datetime NULL,
	[Seq] int NULL,
	[Description] nvarchar(255) NULL,
	[Order_No] nvarchar(255) NULL,
	[OrderItem_Index] varchar(50) NULL,
	[Order_Index] varchar(50) NULL
)
GO
CREATE TABLE [dbo].[VIEW_OrderWithPO](
	[OrderItem_Index] varchar(50) NULL,
	[Order_Index] varchar(50) NULL,
	[Order_Date] datetime NULL,
	[Customer_Index] varchar(50) NULL,
	[Sku_Index] varchar(50) NULL,
	[Sku_Id] nvarchar(255) NULL,
	[sku_des] nvarchar(255) NULL,
	[Total_Qty] float NULL,
	[Description] nvarchar(255) NULL,
	[Qty] float NULL,
	[Package] nvarchar(255) NULL,
	[Customer_Name] nvarchar(255) NULL,
	[Order_No] nvarchar(255) NULL,
	[Str2] nvarchar(255) NULL,
	[DocumentTypeDES] nvarchar(255) NULL,
	[Process_Id] int NULL,
	[Product_Name_th] nvarchar(255) NULL,
	[Product_Name_en] nvarchar(255) NULL,
	[Weight] float NULL,
	[StaDes] nvarchar(255) NULL,
	[Customer_Id] nvarchar(255) NULL,
	[PLot] nvarchar(255) NULL,
	[Volume] float NULL,
	[refer2] nvarchar(255) NULL,
	[Ref_No1] nvarchar(255) NULL,
	[Ref_No2] nvarchar(255) NULL,
	[DocumentType_Index] varchar(50) NULL,
	[Supplier_Index] varchar(50) NULL,
	[Supplier_Name] nvarchar(255) NULL,
	[Supplier_Id] nvarchar(255) NULL,
	[Plan_Qty] float NULL,
	[Status] int NULL,
	[PO_No] nvarchar(255) NULL,
	[Invoice_No] nvarchar(255) NULL,
	[Comment] nvarchar(255) NULL,
	[ProcessStatus] nvarchar(255) NULL,
	[ProcessStatusID] int NULL,
	[Status_id] int NULL,
	[Seq] int NULL
)
GO
CREATE TABLE [dbo].[VIEW_ProductDeliveryReport](
	[WithdrawItem_Index] varchar(50) NULL,
	[Withdraw_Index] varchar(50) NULL,
	[Withdraw_No] nvarchar(255) NULL,
	[Withdraw_Date] datetime NULL,
	[Customer_Index] varchar(50) NULL,
	[Customer_Name] nvarchar(255) NULL,
	[Sku_Index] varchar(50) NULL,
	[Sku_Id] nvarchar(255) NULL,
	[sku_des] nvarchar(255) NULL,
	[qty_sku] float NULL,
	[sku_package] nvarchar(255) NULL,
	[Qty] float NULL,
	[Description] nvarchar(255) NULL,
	[Status] int NULL,
	[DocType] nvarchar(255) NULL,
	[Product_Name_th] nvarchar(255) NULL,
	[Product_Name_en] nvarchar(255) NULL,
	[StaDes] nvarchar(255) NULL,
	[Weight] float NULL,
	[PLot] nvarchar(255) NULL,
	[Str1] nvarchar(255) NULL,
	[Customer_Id] nvarchar(255) NULL,
	[Ref_No1] nvarchar(255) NULL,
	[Ref_No2] nvarchar(255) NULL,
	[ProcessStatusDES] nvarchar(255) NULL,
	[Process_Id] int NULL,
	[Comment] nvarchar(255) NULL,
	[SO_No] nvarchar(255) NULL,
	[Invoice_No] nvarchar(255) NULL,
	[Company_Name] nvarchar(255) NULL,
	[Address] nvarchar(255) NULL,
	[Tel] nvarchar(255) NULL,
	[Fax] nvarchar(255) NULL,
	[Mobile] nvarchar(255) NULL,
	[Title] nvarchar(255) NULL,
	[Volume] float NULL
)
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
CREATE TABLE [dbo].[VIEW_RPT_AdjustSummary](
	[Adjust_Index] varchar(50) NULL,
	[Adjust_No] nvarchar(255) NULL,
	[Adjust_Date] datetime NULL,
	[Customer_Id] nvarchar(255) NULL,
	[Title] nvarchar(255) NULL,
	[Customer_Name] nvarchar(255) NULL,
	[Status] int NULL,
	[Tag_No] nvarchar(255) NULL,
	[Plot] nvarchar(255) NULL,
	[Location_Alias] nvarchar(255) NULL,
	[Qty_Bal] float NULL,
	[Qty_1st_Count] float NULL,
	[Adjust_Qty] float NULL,
	[AdjustItemLocation_Index] varchar(50) NULL,
	[Description] nvarchar(255) NULL,
	[Process_Id] int NULL,
	[Sku_Id] nvarchar(255) NULL,
	[Str1] nvarchar(255) NULL,
	[CheckName] nvarchar(255) NULL,
	[ApporeNamr] nvarchar(255) NULL,
	[Customer_Index] varchar(50) NULL
)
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
CREATE TABLE [dbo].[VIEW_RPT_DailyBalance_AfterJoin](
	[Customer_Index] varchar(50) NULL,
	[Brand_Index] varchar(50) NULL,
	[Sku_ID] nvarchar(255) NULL,
	[ProductType_Index] varchar(50) NULL
)
GO
CREATE TABLE [dbo].[VIEW_RPT_Group_LastWithdrawDate](
	[LastWithdraw_Date] datetime NULL
)
GO
CREATE TABLE [dbo].[VIEW_RPT_InvoiceSummary](
	[Invoice_No] nvarchar(255) NULL,
	[Invoice_Date] datetime NULL,
	[Remark] nvarchar(255) NULL,
	[Ref_No1] nvarchar(255) NULL,
	[Ref_No2] nvarchar(255) NULL,
	[Amount] float NULL,
	[Customer_Index] varchar(50) NULL,
	[Customer_Name] nvarchar(255) NULL,
	[Due_Date] datetime NULL,
	[DocumentType_Id] nvarchar(255) NULL,
	[Document_Des] nvarchar(255) NULL,
	[Process_Id] int NULL,
	[Process_Name] nvarchar(255) NULL,
	[Credit_Term] nvarchar(255) NULL,
	[PaymentMethod_Index] varchar(50) NULL,
	[Paymen_Des] nvarchar(255) NULL,
	[Status_das] nvarchar(255) NULL,
	[Customer_Id] nvarchar(255) NULL,
	[Payment_Des] nvarchar(255) NULL,
	[Status] int NULL,
	[DocumentType_Index] varchar(50) NULL,
	[Seq] int NULL,
	[Description] nvarchar(255) NULL
)
GO
CREATE TABLE [dbo].[VIEW_RPT_MonthlyInOut](
	[Customer_Index] varchar(50) NULL,
	[SKU_Index] varchar(50) NULL,
	[SelectYear] nvarchar(255) NULL,
	[temp_ID] nvarchar(255) NULL
)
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
CREATE TABLE [dbo].[VIEW_RPT_PaymentSummary](
	[Payment_Date] datetime NULL,
	[Customer_Index] varchar(50) NULL,
	[DocumentType_Index] varchar(50) NULL,
	[Payment_No] nvarchar(255) NULL,
	[Invoice_No] nvarchar(255) NULL,
	[Invoice_Date] datetime NULL
)
GO
CREATE TABLE [dbo].[VIEW_RPT_ProductOverStock](
	[Sku_Index] varchar(50) NULL,
	[Sku_Id] nvarchar(255) NULL,
	[Product_Name_th] nvarchar(255) NULL,
	[package] nvarchar(255) NULL,
	[Max_Qty] float NULL,
	[Min_Qty] float NULL,
	[Sum_Qty_Bal] float NULL,
	[Qty_AboveMax] float NULL,
	[PercentQty_AboveMax] float NULL,
	[ProductType_Index] varchar(50) NULL,
	[Customer_Index] varchar(50) NULL,
	[LocationBalance_Index] varchar(50) NULL
)
GO
CREATE TABLE [dbo].[VIEW_RPT_ProductSafetyStock](
	[Sku_Index] varchar(50) NULL,
	[Sku_Id] nvarchar(255) NULL,
	[Product_Name_th] nvarchar(255) NULL,
	[package] nvarchar(255) NULL,
	[Max_Qty] float NULL,
	[Min_Qty] float NULL,
	[Sum_Qty_Bal] float NULL,
	[Qty_BelowMin] float NULL,
	[PercentQty_BelowMin] float NULL,
	[ProductType_Index] varchar(50) NULL,
	[Customer_Index] varchar(50) NULL,
	[LocationBalance_Index] varchar(50) NULL
)
GO
CREATE TABLE [dbo].[VIEW_RPT_PurchaseOrderSummay](
	[Status] int NULL,
	[PurchaseOrder_Date] datetime NULL,
	[Supplier_Index] varchar(50) NULL,
	[PurchaseOrder_No] nvarchar(255) NULL,
	[SKU_ID] nvarchar(255) NULL,
	[Supplier_Name] nvarchar(255) NULL,
	[Qty] float NULL
)
GO
CREATE TABLE [dbo].[VIEW_RPT_RecGroupByProduct](
	[Order_No] nvarchar(255) NULL,
	[Order_Date] datetime NULL,
	[Customer_Index] varchar(50) NULL,
	[Ref_No1] nvarchar(255) NULL,
	[Ref_No2] nvarchar(255) NULL,
	[Order_Index] varchar(50) NULL,
	[SKU_Index] varchar(50) NULL,
	[Qty] float NULL,
	[Total_Qty] float NULL,
	[Mfg_Date] datetime NULL,
	[Exp_Date] datetime NULL,
	[ItemStatus_Index] varchar(50) NULL,
	[ItemDefinition_Index] varchar(50) NULL,
	[ReceiptPackage] nvarchar(255) NULL,
	[Package_Index] varchar(50) NULL,
	[Str1] nvarchar(255) NULL,
	[Str2] nvarchar(255) NULL,
	[SKU_Id] nvarchar(255) NULL,
	[Lot_No] nvarchar(255) NULL,
	[PLot] nvarchar(255) NULL,
	[Weight] float NULL,
	[Volume] float NULL,
	[Pallet_No] nvarchar(255) NULL,
	[ItemStatus] nvarchar(255) NULL,
	[Customer_Name] nvarchar(255) NULL,
	[Doc] nvarchar(255) NULL,
	[ItemDefinition_Name] nvarchar(255) NULL,
	[ItemDefinition_Name_th] nvarchar(255) NULL,
	[SKUPackage] nvarchar(255) NULL,
	[Status] int NULL
)
GO
CREATE TABLE [dbo].[VIEW_RPT_SKUDetail](
	[Sku_Id] nvarchar(255) NULL,
	[Str1] nvarchar(255) NULL,
	[Unit_Width] float NULL,
	[Unit_Volume] float NULL,
	[Barcode1] nvarchar(255) NULL,
	[ProductType_Index] varchar(50) NULL,
	[Description] nvarchar(255) NULL,
	[DescriptionPack] nvarchar(255) NULL,
	[Customer_Id] nvarchar(255) NULL,
	[Supplier_Id] nvarchar(255) NULL,
	[customer_index] varchar(50) NULL,
	[status_id] int NULL
)
GO
CREATE TABLE [dbo].[VIEW_RPT_SOpendingWithdraw](
	[SalesOrder_Index] varchar(50) NULL,
	[SalesOrder_No] nvarchar(255) NULL,
	[SalesOrder_Date] datetime NULL,
	[Sku_Id] nvarchar(255) NULL,
	[Sku_Index] varchar(50) NULL,
	[Str1] nvarchar(255) NULL,
	[Total_Qty] float NULL,
	[Qty] float NULL,
	[Weight] float NULL,
	[Volume] float NULL,
	[Customer_Shipping_Index] varchar(50) NULL,
	[Company_Name] nvarchar(255) NULL,
	[Status] int NULL,
	[SalesOrderItem_Index] varchar(50) NULL,
	[Remark] nvarchar(255) NULL,
	[Ref1] nvarchar(255) NULL,
	[add_by] nvarchar(255) NULL,
	[Description] nvarchar(255) NULL,
	[DocType] nvarchar(255) NULL,
	[Title] nvarchar(255) NULL,
	[Customer_Index] varchar(50) NULL,
	[CustomerTitle] nvarchar(255) NULL,
	[Customer_Name] nvarchar(255) NULL
)
GO
CREATE TABLE [dbo].[VIEW_RPT_SaleOrderSummay](
	[SalesOrder_Index] varchar(50) NULL,
	[SalesOrder_No] nvarchar(255) NULL,
	[SalesOrder_Date] datetime NULL,
	[Sku_Id] nvarchar(255) NULL,
	[Sku_Index] varchar(50) NULL,
	[Str1] nvarchar(255) NULL,
	[Total_Qty] float NULL,
	[Qty] float NULL,
	[Weight] float NULL,
	[Volume] float NULL,
	[Customer_Shipping_Index] varchar(50) NULL,
	[Company_Name] nvarchar(255) NULL,
	[Status] int NULL,
	[SalesOrderItem_Index] varchar(50) NULL,
	[Remark] nvarchar(255) NULL,
	[Ref1] nvarchar(255) NULL,
	[add_by] nvarchar(255) NULL,
	[Description] nvarchar(255) NULL,
	[DocType] nvarchar(255) NULL,
	[Status_So_Desc] nvarchar(255) NULL,
	[Process_Id] nvarchar(255) NULL,
	[Customer_Id] nvarchar(255) NULL,
	[Customer_Name] nvarchar(255) NULL,
	[Title] nvarchar(255) NULL,
	[Customer_Index] varchar(50) NULL,
	[Customer_ShippingTitle] nvarchar(255) NULL,
	[Status_Manifest_Desc] nvarchar(255) NULL,
	[Status_id] int NULL,
	[DocumentType_Index] varchar(50) NULL,
	[ItemStatus_Index] varchar(50) NULL,
	[ProductType_Index] varchar(50) NULL
)
GO
CREATE TABLE [dbo].[VIEW_RPT_SpaceUsedByCustomer](
	[Customer_Index] varchar(50) NULL,
	[Customer_Name] nvarchar(255) NULL,
	[Space_Count] int NULL,
	[Percent_Use_Customer] float NULL,
	[Percent_All_Customer] float NULL,
	[Percent_Graph] nvarchar(255) NULL
)
GO
CREATE TABLE [dbo].[VIEW_RPT_SpaceUsedByProductType](
	[ProductType_Index] varchar(50) NULL,
	[ProductType_Des] nvarchar(255) NULL,
	[Space_Count] int NULL,
	[Percent_Use_ProductType] decimal(18,4) NULL,
	[Percent_All_ProductType] decimal(18,4) NULL,
	[Percent_Graph] float NULL
)
GO
CREATE TABLE [dbo].[VIEW_RPT_SpaceUtilize_GroupByWH](
	[Warehouse_Index] varchar(50) NULL,
	[WareName] nvarchar(255) NULL,
	[Room] nvarchar(255) NULL,
	[RooMName] nvarchar(255) NULL,
	[Space_Count] int NULL,
	[Space_Used] int NULL,
	[Percent_Used] float NULL
)
GO
CREATE TABLE [dbo].[VIEW_RPT_SpaceUtilize_GroupByZone](
	[Zone_Index] varchar(50) NULL,
	[Zone_Name] nvarchar(255) NULL,
	[Space_Count] int NULL,
	[Space_Used] int NULL,
	[Percent_Used] float NULL
)
GO
CREATE TABLE [dbo].[VIEW_RPT_TransferCodeSummary](
	[TransferCode_Index] varchar(50) NULL,
	[Sku_Index] varchar(50) NULL,
	[Sku_Des] nvarchar(255) NULL,
	[New_Sku_Index] varchar(50) NULL,
	[New_Sku_Id] nvarchar(255) NULL,
	[New_Product_Name_th] nvarchar(255) NULL,
	[Old_ItemStatus_Index] varchar(50) NULL,
	[Description] nvarchar(255) NULL,
	[TransferCodeLocation_Index] varchar(50) NULL,
	[ItemStatus_Index] varchar(50) NULL,
	[New_ItemStatus_Index] varchar(50) NULL,
	[From_Location] nvarchar(255) NULL,
	[From_Location_Index] varchar(50) NULL,
	[To_Location_Index] varchar(50) NULL,
	[To_Location] nvarchar(255) NULL,
	[Brand_Des] nvarchar(255) NULL,
	[Brand_Index] varchar(50) NULL,
	[Model_Index] varchar(50) NULL,
	[Model_Des] nvarchar(255) NULL,
	[AssetLocationBalance_Index] varchar(50) NULL,
	[Asset_No] nvarchar(255) NULL,
	[Serial_No] nvarchar(255) NULL,
	[Order_Index] varchar(50) NULL,
	[OrderItem_Index] varchar(50) NULL,
	[Plot] nvarchar(255) NULL,
	[MfgDate] datetime NULL,
	[ExpDate] datetime NULL,
	[Str1] nvarchar(255) NULL,
	[Str2] nvarchar(255) NULL,
	[Total_Qty] float NULL,
	[Weight] float NULL,
	[Volume] float NULL,
	[Sku_Package] nvarchar(255) NULL,
	[Sku_Id] nvarchar(255) NULL,
	[PallNo] nvarchar(255) NULL,
	[Pallet_Qty] float NULL,
	[Tag_No] nvarchar(255) NULL,
	[Customer_Name] nvarchar(255) NULL,
	[Customer_Index] varchar(50) NULL,
	[Lot_No] nvarchar(255) NULL,
	[From_LocationBalance_Index] varchar(50) NULL,
	[To_LocationBalance_Index] varchar(50) NULL,
	[PalletType_Index] varchar(50) NULL,
	[New_ItemStatus_Des] nvarchar(255) NULL,
	[Status] int NULL,
	[TransferCode_No] nvarchar(255) NULL,
	[TransferCode_Date] datetime NULL,
	[Process_Id] nvarchar(255) NULL,
	[Status_id] int NULL,
	[DocumentType_Index] varchar(50) NULL
)
GO
CREATE TABLE [dbo].[VIEW_RPT_TransferSummary](
	[Process_Id] nvarchar(255) NULL,
	[Status] int NULL,
	[Status_id] int NULL,
	[TransferStatus_Date] datetime NULL,
	[Customer_Index] varchar(50) NULL,
	[ItemStatus_IndexOld] nvarchar(255) NULL,
	[ItemStatus_IndexNew] nvarchar(255) NULL,
	[Warehouse_IndexOld] nvarchar(255) NULL,
	[RoomOld] nvarchar(255) NULL,
	[Warehouse_IndexNew] nvarchar(255) NULL,
	[RoomNew] nvarchar(255) NULL,
	[LocationOld] nvarchar(255) NULL,
	[LocationNew] nvarchar(255) NULL,
	[DocumentType_Index] varchar(50) NULL,
	[Sku_Id] nvarchar(255) NULL,
	[Product_Name_th] nvarchar(255) NULL,
	[Product_Name_en] nvarchar(255) NULL,
	[PLot] nvarchar(255) NULL,
	[ref1] nvarchar(255) NULL,
	[ref2] nvarchar(255) NULL,
	[Description] nvarchar(255) NULL,
	[TransferStatus_No] nvarchar(255) NULL,
	[TransferStatusLocation_Index] varchar(50) NULL
)
GO
CREATE TABLE [dbo].[VIEW_RPT_WithdrawGroupByProduct](
	[Withdraw_No] nvarchar(255) NULL,
	[Withdraw_Date] datetime NULL,
	[Customer_Index] varchar(50) NULL,
	[Ref_No1] nvarchar(255) NULL,
	[Ref_No2] nvarchar(255) NULL,
	[Withdraw_Index] varchar(50) NULL,
	[SKU_Index] varchar(50) NULL,
	[Qty] float NULL,
	[Total_Qty] float NULL,
	[ItemStatus_Index] varchar(50) NULL,
	[Mfg_Date] datetime NULL,
	[Exp_Date] datetime NULL,
	[Lot_No] nvarchar(255) NULL,
	[PLot] nvarchar(255) NULL,
	[ItemDefinition_Index] varchar(50) NULL,
	[ReceiptPackage] nvarchar(255) NULL,
	[Package_Index] varchar(50) NULL,
	[Str1] nvarchar(255) NULL,
	[Str2] nvarchar(255) NULL,
	[SKU_Id] nvarchar(255) NULL,
	[Weight] float NULL,
	[Pallet_No] nvarchar(255) NULL,
	[Volume] float NULL,
	[ItemStatus] nvarchar(255) NULL,
	[CustomerName] nvarchar(255) NULL,
	[Doc] nvarchar(255) NULL,
	[ItemDefinition_Name] nvarchar(255) NULL,
	[ItemDefinition_Name_th] nvarchar(255) NULL,
	[SKUPackage] nvarchar(255) NULL,
	[Customer_Id] nvarchar(255) NULL,
	[Model_Des] nvarchar(255) NULL,
	[Status] int NULL
)
GO
CREATE TABLE [dbo].[VIEW_RPT_YearlyInOut](
	[Customer_Index] varchar(50) NULL,
	[SKU_Index] varchar(50) NULL,
	[SelectYear] nvarchar(255) NULL,
	[temp_ID] nvarchar(255) NULL
)
GO
-- Stock age by pallet (008 frmCheckStock_By_Age, 006's expiry reports): each location balance with its product,
-- status, package, order and location, its days left to expiry (AgeRemain), days since manufacture and since
-- receipt, and half its shelf life (AgeHalfLife).
CREATE VIEW [dbo].[VIEW_StockAgeSummary_ByTag] AS
SELECT LB.Sku_Index, S.Sku_Id, P.Product_Name_th, P.Product_Name_en, LB.PLot, LB.ItemStatus_Index, IST.ItemStatus_Id,
       IST.Description AS ItemStatus_Des, LB.Qty_Recieve_Package, LB.Qty_Bal, L.Location_Alias, L.Warehouse_Index,
       L.Room_Index, LB.Mfg_Date, LB.Exp_Date, P.ProductType_Index, PT.Description AS ProductType_Des, LB.Customer_Index,
       SPK.Description AS Package_sku, PK.Description AS Recive_Package, O.Order_Date, O.Order_No, LB.Tag_No,
       LB.LocationBalance_Index, LB.Volume_Bal, LB.Weight_Bal, LB.Lot_No, LB.Order_Index, C.Customer_Name, LB.Serial_No,
       LB.Pallet_Qty, S.Product_Index, LB.Location_Index, DATEDIFF(day, GETDATE(), LB.Exp_Date) AS AgeRemain,
       DATEDIFF(day, LB.Mfg_Date, GETDATE()) AS AgeCountFromMfg, DATEDIFF(day, O.Order_Date, GETDATE()) AS AgeCountFromReceive,
       CAST(NULL AS nvarchar(255)) AS Pallet_No, P.Product_Name_th AS SKU_Name_th, P.Product_Name_en AS SKU_Name_en,
       DATEDIFF(day, LB.Mfg_Date, LB.Exp_Date) / 2 AS AgeHalfLife, O.Ref_No2, O.Ref_No3, S.Price1,
       LB.Qty_Bal * ISNULL(S.Price1, 0) AS SumPrice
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
CREATE TABLE [dbo].[VIEW_StockAge_AnalysisByMfgDate](
	[Sku_Index] varchar(50) NULL,
	[Sku_Id] nvarchar(255) NULL,
	[Main_Package] nvarchar(255) NULL,
	[SumQty_Bal] float NULL,
	[AvgAge_day] float NULL,
	[SKU_Name_Th] nvarchar(255) NULL,
	[SKU_Name_En] nvarchar(255) NULL,
	[Customer_Index] varchar(50) NULL,
	[Qty_Interval1] float NULL,
	[Qty_Interval2] float NULL,
	[Qty_Interval3] float NULL,
	[Qty_Interval4] float NULL,
	[Percent_Qty_Interval1] float NULL,
	[Percent_Qty_Interval2] float NULL,
	[Percent_Qty_Interva3] float NULL,
	[Percent_Qty_Interval4] float NULL,
	[Interval1] nvarchar(255) NULL,
	[Interval3] nvarchar(255) NULL,
	[Product_Index] varchar(50) NULL,
	[ProductType_Index] varchar(50) NULL
)
GO
CREATE TABLE [dbo].[VIEW_StockAge_AnalysisByMfgDate_WithLot](
	[Interval1] nvarchar(255) NULL,
	[Interval3] nvarchar(255) NULL,
	[SumQty_Bal] float NULL,
	[Customer_index] varchar(50) NULL,
	[Product_Index] varchar(50) NULL,
	[ProductType_Index] varchar(50) NULL,
	[SKU_ID] nvarchar(255) NULL,
	[AvgAge_Day] float NULL
)
GO
CREATE TABLE [dbo].[VIEW_StockAge_AnalysisByOrderDate](
	[Interval1] nvarchar(255) NULL,
	[Interval3] nvarchar(255) NULL,
	[SumQty_Bal] float NULL,
	[Customer_index] varchar(50) NULL,
	[Product_Index] varchar(50) NULL,
	[ProductType_Index] varchar(50) NULL,
	[SKU_ID] nvarchar(255) NULL,
	[AvgAge_Day] float NULL
)
GO
CREATE TABLE [dbo].[VIEW_StockAge_AnalysisByOrderDate_WithLot](
	[Interval1] nvarchar(255) NULL,
	[Interval3] nvarchar(255) NULL,
	[SumQty_Bal] float NULL,
	[Customer_index] varchar(50) NULL,
	[Product_Index] varchar(50) NULL,
	[ProductType_Index] varchar(50) NULL,
	[SKU_ID] nvarchar(255) NULL,
	[AvgAge_Day] float NULL
)
GO
CREATE TABLE [dbo].[VIEW_WithdrawLocation](
	[Process_Id] nvarchar(255) NULL,
	[Status] int NULL,
	[Status_id] int NULL,
	[Customer_Index] varchar(50) NULL,
	[Warehouse_Index] varchar(50) NULL,
	[Room] nvarchar(255) NULL,
	[Zone_Index] varchar(50) NULL,
	[LocationType_Index] varchar(50) NULL,
	[Withdraw_Date] datetime NULL,
	[Seq] int NULL,
	[Description] nvarchar(255) NULL,
	[Room_Index] varchar(50) NULL,
	[Withdraw_No] nvarchar(255) NULL,
	[WithdrawItemLocation_Index] varchar(50) NULL
)
GO
CREATE TABLE [dbo].[VIEW_WithdrawSummary](
	[WithdrawItem_Index] varchar(50) NULL,
	[Withdraw_Index] varchar(50) NULL,
	[Withdraw_No] nvarchar(255) NULL,
	[Withdraw_Date] datetime NULL,
	[Customer_Index] varchar(50) NULL,
	[Customer_Name] nvarchar(255) NULL,
	[Sku_Index] varchar(50) NULL,
	[Sku_Id] nvarchar(255) NULL,
	[sku_des] nvarchar(255) NULL,
	[qty_sku] float NULL,
	[sku_package] nvarchar(255) NULL,
	[Qty] float NULL,
	[Description] nvarchar(255) NULL,
	[Status] int NULL,
	[DocType] nvarchar(255) NULL,
	[Product_Name_th] nvarchar(255) NULL,
	[Product_Name_en] nvarchar(255) NULL,
	[StaDes] nvarchar(255) NULL,
	[Weight] float NULL,
	[PLot] nvarchar(255) NULL,
	[Str1] nvarchar(255) NULL,
	[Customer_Id] nvarchar(255) NULL,
	[Ref_No1] nvarchar(255) NULL,
	[Ref_No2] nvarchar(255) NULL,
	[Volume] float NULL,
	[Model_Des] nvarchar(255) NULL,
	[Company_Name] nvarchar(255) NULL,
	[Process_Id] nvarchar(255) NULL,
	[Status_id] int NULL,
	[DocumentType_Index] varchar(50) NULL,
	[Seq] int NULL
)
GO
CREATE TABLE [dbo].[VIEW_WithdrawWithInvoice](
	[WithdrawItem_Index] varchar(50) NULL,
	[Withdraw_Index] varchar(50) NULL,
	[Withdraw_No] nvarchar(255) NULL,
	[Withdraw_Date] datetime NULL,
	[Customer_Index] varchar(50) NULL,
	[Customer_Name] nvarchar(255) NULL,
	[Sku_Index] varchar(50) NULL,
	[Sku_Id] nvarchar(255) NULL,
	[sku_des] nvarchar(255) NULL,
	[qty_sku] float NULL,
	[sku_package] nvarchar(255) NULL,
	[Qty] float NULL,
	[Description] nvarchar(255) NULL,
	[Status] int NULL,
	[DocType] nvarchar(255) NULL,
	[Product_Name_th] nvarchar(255) NULL,
	[Product_Name_en] nvarchar(255) NULL,
	[StaDes] nvarchar(255) NULL,
	[Weight] float NULL,
	[PLot] nvarchar(255) NULL,
	[Str1] nvarchar(255) NULL,
	[Customer_Id] nvarchar(255) NULL,
	[Ref_No1] nvarchar(255) NULL,
	[Ref_No2] nvarchar(255) NULL,
	[ProcessStatusDES] nvarchar(255) NULL,
	[Process_Id] int NULL,
	[Comment] nvarchar(255) NULL,
	[SO_No] nvarchar(255) NULL,
	[Invoice_No] nvarchar(255) NULL,
	[Qty_Sku_Bal] float NULL,
	[Status_id] int NULL,
	[DocumentType_Index] varchar(50) NULL,
	[Seq] int NULL
)
GO
CREATE TABLE [dbo].[VIEW_mounth_Report](
	[day] nvarchar(255) NULL,
	[SelectDay] int NULL,
	[SelectYear] int NULL,
	[SelectMonth] int NULL,
	[Customer_Id] nvarchar(255) NULL,
	[Customer_Name] nvarchar(255) NULL,
	[Sku_Id] nvarchar(255) NULL,
	[skudes] nvarchar(255) NULL,
	[Qty_In] float NULL,
	[Weight_In] float NULL,
	[Volume_In] float NULL,
	[Qty_Out] float NULL,
	[Weight_Out] float NULL,
	[Volume_Out] float NULL,
	[Qty_Sku_Bal] float NULL,
	[Weight_Sku_Bal] float NULL,
	[Volume_Sku_Bal] float NULL,
	[customer_index] varchar(50) NULL
)
GO
CREATE TABLE [dbo].[VIEW_rptPacking](
	[Packing_Index] varchar(50) NULL
)
GO
CREATE TABLE [dbo].[V_RPT_Movement_Detail](
	[Movement_Index] varchar(50) NULL,
	[Movement_No] nvarchar(255) NULL,
	[Movement_Date] datetime NULL,
	[Sku_Id] nvarchar(255) NULL,
	[Sku_Description] nvarchar(255) NULL,
	[Plot] nvarchar(255) NULL,
	[Serial_No] nvarchar(255) NULL,
	[ItemStatus_Description] nvarchar(255) NULL,
	[Total_Qty] float NULL,
	[Package_Description] nvarchar(255) NULL,
	[From_Location] nvarchar(255) NULL,
	[To_Location] nvarchar(255) NULL,
	[Tag_No] nvarchar(255) NULL,
	[Order_No] nvarchar(255) NULL,
	[Customer_Id] nvarchar(255) NULL,
	[Title] nvarchar(255) NULL,
	[Customer_Name] nvarchar(255) NULL
)
GO
CREATE TABLE [dbo].[View_Tran_Card](
	[Transaction_Index] varchar(50) NULL,
	[Transaction_Id] nvarchar(255) NULL,
	[Customer_Index] varchar(50) NULL,
	[DocumentType_Index] varchar(50) NULL,
	[Description] nvarchar(255) NULL,
	[ItemDefinition_Index] varchar(50) NULL,
	[Sku_Index] varchar(50) NULL,
	[Lot_No] nvarchar(255) NULL,
	[PLot] nvarchar(255) NULL,
	[ItemStatus_Index] varchar(50) NULL,
	[New_ItemStatus_Index] varchar(50) NULL,
	[Process_Id] int NULL,
	[Transation_Date] datetime NULL,
	[Tag_No] nvarchar(255) NULL,
	[From_Location_Index] varchar(50) NULL,
	[To_Location_Index] varchar(50) NULL,
	[Location_Alias_To] nvarchar(255) NULL,
	[Location_Alias_From] nvarchar(255) NULL,
	[Qty_In] float NULL,
	[Weight_In] float NULL,
	[Volume_In] float NULL,
	[Qty_Out] float NULL,
	[Weight_Out] float NULL,
	[Volume_Out] float NULL,
	[Qty_Sku_Bal] float NULL,
	[Weight_Sku_Bal] float NULL,
	[Volume_Sku_Bal] float NULL,
	[Qty_PLot_Bal] float NULL,
	[Weight_PLot_Bal] float NULL,
	[Volume_PLot_Bal] float NULL,
	[Qty_ItemStatus_Bal] float NULL,
	[Weight_ItemStatus_Bal] float NULL,
	[Volume_ItemStatus_Bal] float NULL,
	[Move_Qty] float NULL,
	[Qty_Variance] float NULL,
	[add_by] nvarchar(255) NULL,
	[add_date] datetime NULL,
	[add_branch] int NULL,
	[update_by] datetime NULL,
	[update_date] datetime NULL,
	[update_branch] int NULL,
	[Referent_1] nvarchar(255) NULL,
	[Referent_2] nvarchar(255) NULL,
	[Sku_name_th] nvarchar(255) NULL,
	[Sku_name_en] nvarchar(255) NULL,
	[StatusName] nvarchar(255) NULL,
	[To_Location] nvarchar(255) NULL,
	[From_Location] nvarchar(255) NULL,
	[package_id] nvarchar(255) NULL,
	[package_Name] nvarchar(255) NULL,
	[Sku_Id] nvarchar(255) NULL,
	[ItemDefinition_Name1] nvarchar(255) NULL,
	[Expr2] nvarchar(255) NULL,
	[Expr3] nvarchar(255) NULL,
	[DocuDes] nvarchar(255) NULL,
	[Ref_No1] nvarchar(255) NULL
)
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
