-- Tables and views the program's screens read that no other script creates. A view stands over the existing
-- tables where its meaning is plain from its name and the columns its readers use; the others are plain tables
-- with the columns their readers name (empty until the program or an import fills them).
-- A balance's customer is its own (an owner transfer sets it) or else its receipt's: a receipt's put-away and a
-- movement's split leave tb_LocationBalance.Customer_Index empty. Str1 is the SKU's (its name), which the dashboard's
-- other search field "อื่นๆ 1" (config_Reference 103) filters on.
CREATE VIEW [dbo].[VIEW_LocationBalance] AS
SELECT LB.Qty_Recieve_Package, LB.Qty_Bal, LB.Weight_Bal, LB.Volume_Bal, LB.ReserveQty, LB.ReserveWeight, LB.ReserveVolume,
       LB.ReserveQty_Item, LB.ReserveOrderItem_Price, LB.LocationBalance_Index, LB.Location_Index, LB.Tag_No, LB.Sku_Index,
       LB.Order_Index, LB.OrderItem_Index, LB.Lot_No, LB.PLot, LB.ItemStatus_Index, LB.Serial_No, LB.PalletType_Index,
       LB.Pallet_Qty, LB.Ratio, LB.Qty_Item_Begin, LB.OrderItem_Price_Begin, LB.Qty_Item_Bal, LB.OrderItem_Price_Bal,
       LB.Location_Index_Begin, LB.Qty_Bal_Begin, LB.Weight_Bal_Begin, LB.Volume_Bal_Begin, LB.Mfg_Date, LB.Exp_Date,
       LB.IsMfg_Date, LB.IsExp_Date, LB.Package_Index, LB.add_by, LB.add_branch, LB.MixPallet, LB.Item_Package_Index,
       LB.ERP_Location, ISNULL(LB.Customer_Index, O.Customer_Index) AS Customer_Index,
       S.Sku_Id,
       S.Str1,
       P.Product_Name_Th,
       P.Product_Name_en,
       PK.Description AS Package_sku,
       PK.Description AS Item_Package,
       IST.Description AS ItemStatus_Des,
       L.Location_Alias,
       CAST(NULL AS float) AS PO_Qty,
       CAST(NULL AS float) AS SO_Qty,
       C.Customer_Name AS Customer_Name,
       PK.Description AS Package,
       CAST(NULL AS nvarchar(255)) AS Comment,
       P.ProductType_Index,
       PT.Description AS ProductType_Des,
       L.Warehouse_Index,
       L.Room AS Room_Index,
       L.status_id AS status_Location,
       L.Action_Id,
       O.Order_Date,
       PLT.Pallet_Name,
       CAST(NULL AS varchar(100)) AS IsPick_PackRework,
       P.Product_Name_th AS Sku_Name_Th,
       CAST(NULL AS float) AS Flo1,
       PK.Description AS Sku_Package,
       SP.Supplier_Name,
       LB.Exp_Date AS ExpDate,
       O.Order_No,
       CAST(NULL AS nvarchar(255)) AS Pallet_No,
       P.Product_Name_en AS Sku_Name_Eng,
       C.Customer_Name AS Company_name,
       CAST(NULL AS nvarchar(255)) AS Receive_Location_Name,
       LB.Mfg_Date AS MfgDate,
       S.Barcode1,
       CAST(NULL AS nvarchar(255)) AS PO_No,
       CAST(NULL AS nvarchar(255)) AS Ref_No1,
       CAST(NULL AS varchar(50)) AS Ref_No2,
       CAST(NULL AS varchar(50)) AS Ref_No3,
       CAST(NULL AS varchar(50)) AS Ref_No4,
       CAST(NULL AS varchar(50)) AS Ref_No5,
       S.str5,
       R.Description AS Room_Des,
       C.Customer_Id,
       W.Description AS Warehouse_Des,
       L.Location_Id AS Location_Id,
       L.Layout_Index
FROM tb_LocationBalance LB
LEFT JOIN ms_Location L ON LB.Location_Index = L.Location_Index
LEFT JOIN ms_SKU S ON LB.Sku_Index = S.Sku_Index
LEFT JOIN ms_Product P ON S.Product_Index = P.Product_Index
LEFT JOIN ms_Package PK ON LB.Package_Index = PK.Package_Index
LEFT JOIN ms_ItemStatus IST ON LB.ItemStatus_Index = IST.ItemStatus_Index
LEFT JOIN ms_ProductType PT ON P.ProductType_Index = PT.ProductType_Index
LEFT JOIN tb_Order O ON LB.Order_Index = O.Order_Index
LEFT JOIN ms_Customer C ON ISNULL(LB.Customer_Index, O.Customer_Index) = C.Customer_Index
LEFT JOIN ms_PalletType PLT ON LB.PalletType_Index = PLT.PalletType_Index
LEFT JOIN ms_Supplier SP ON O.Supplier_Index = SP.Supplier_Index
LEFT JOIN ms_Room R ON L.Room = R.Room_Index
LEFT JOIN ms_Warehouse W ON L.Warehouse_Index = W.Warehouse_Index
GO
CREATE TABLE [dbo].[tb_AssetTransaction](
	[AssetTransaction_Index] [varchar](13) NULL,
	[AssetLocationBalance_Index] [varchar](13) NULL,
	[AssetTransaction_Id] [varchar](100) NULL,
	[Sku_Index] [varchar](50) NULL,
	[Lot_No] [varchar](50) NULL,
	[PLot] [varchar](50) NULL,
	[ItemStatus_Index] [varchar](50) NULL,
	[Process_Id] [int] NULL,
	[Transation_Date] [datetime] NULL,
	[Tag_No] [varchar](50) NULL,
	[From_Location_Index] [varchar](13) NULL,
	[To_Location_Index] [varchar](13) NULL,
	[Qty_Sku_Bal] [float] NULL,
	[Qty_PLot_Bal] [float] NULL,
	[Qty_ItemStatus_Bal] [float] NULL,
	[Weight_Sku_Bal] [float] NULL,
	[Weight_PLot_Bal] [float] NULL,
	[Weight_ItemStatus_Bal] [float] NULL,
	[Volume_Sku_Bal] [float] NULL,
	[Volume_PLot_Bal] [float] NULL,
	[Volume_ItemStatus_Bal] [float] NULL,
	[add_by] [varchar](50) NULL,
	[add_branch] [int] NULL,
	[Customer_Index] [varchar](50) NULL,
	[ItemDefinition_Index] [varchar](50) NULL,
	[DocumentType_Index] [varchar](13) NULL,
	[Referent_1] [nvarchar](255) NULL,
	[Referent_2] [nvarchar](255) NULL,
	[Qty_out] [float] NULL,
	[Order_Index] [varchar](13) NULL,
	[Order_Date] [datetime] NULL,
	[OrderItem_Index] [varchar](50) NULL,
	[ProductType_Index] [varchar](50) NULL,
	[New_ItemStatus_Index] [varchar](50) NULL,
	[Location_Alias_To] [nvarchar](255) NULL,
	[Location_Alias_From] [nvarchar](255) NULL,
	[Serial_No] [varchar](50) NULL,
	[Asset_No] [varchar](50) NULL,
	[Qty_Item_Out] [float] NULL,
	[OrderItem_Price_Out] [float] NULL,
	[Item_Package_Index] [varchar](13) NULL,
	[Qty_In] [float] NULL,
	[Qty_Item_In] [float] NULL,
	[OrderItem_Price_In] [float] NULL,
	[AssetTransactionindex_L] [varchar](100) NULL,
	[LB] [varchar](100) NULL,
	[Product_Index] [varchar](50) NULL,
	[Description] [nvarchar](255) NULL,
	[Weight_In] [float] NULL,
	[Volume_In] [float] NULL,
	[Weight_Out] [float] NULL,
	[Volume_Out] [float] NULL,
	[Move_Qty] [float] NULL,
	[Qty_Variance] [float] NULL,
	[add_date] [datetime] NULL,
	[update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[Qty_Item_Bal] [float] NULL,
	[OrderItem_Price_Bal] [float] NULL,
	[IsMfg_Date] [bit] NULL,
	[IsExp_Date] [bit] NULL,
	[Mfg_Date] [datetime] NULL,
	[Ratio] [float] NULL,
	[Location_Index] [varchar](13) NULL,
	[Exp_Date] [datetime] NULL,
	[Weight] [float] NULL,
	[LocationBalance_Index] [varchar](13) NULL,
	[Package_Index] [varchar](13) NULL,
	[Volume] [float] NULL,
	[AssetTranBal] [varchar](100) NULL
)
GO
CREATE TABLE [dbo].[tb_TransferStatusLocation](
	[TransferStatus_Index] [varchar](50) NULL,
	[AssetLocationBalance_Index] [varchar](13) NULL,
	[Status] [int] NULL,
	[Str4] [nvarchar](100) NULL,
	[To_LocationBalance_Index] [varchar](50) NULL,
	[TransferStatusLocation_Index] [varchar](50) NULL,
	[Tag_No] [varchar](50) NULL,
	[Sku_Index] [varchar](50) NULL,
	[Package_Index] [varchar](13) NULL,
	[Order_Index] [varchar](13) NULL,
	[Lot_No] [varchar](50) NULL,
	[Plot] [varchar](50) NULL,
	[Old_ItemStatus_Index] [varchar](13) NULL,
	[New_ItemStatus_Index] [varchar](50) NULL,
	[Serial_No] [varchar](50) NULL,
	[Total_Qty] [float] NULL,
	[Weight] [float] NULL,
	[Volume] [float] NULL,
	[Item_Qty] [float] NULL,
	[Price] [float] NULL,
	[From_Location_Index] [varchar](13) NULL,
	[To_Location_Index] [varchar](13) NULL,
	[Str1] [nvarchar](100) NULL,
	[Str2] [nvarchar](100) NULL,
	[Str3] [nvarchar](100) NULL,
	[Str5] [nvarchar](100) NULL,
	[Flo1] [float] NULL,
	[Flo2] [float] NULL,
	[Flo3] [float] NULL,
	[Flo4] [float] NULL,
	[Flo5] [float] NULL,
	[PalletType_Index] [varchar](13) NULL,
	[Pallet_Qty] [int] NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL,
	[add_branch] [int] NULL,
	[OrderItem_Index] [varchar](50) NULL,
	[From_LocationBalance_Index] [varchar](13) NULL,
	[MfgDate] [datetime] NULL,
	[ExpDate] [datetime] NULL,
	[PallNo] [varchar](100) NULL,
	[Asset_No] [varchar](50) NULL,
	[Item_Package_Index] [varchar](13) NULL,
	[Qty] [float] NULL,
	[update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[cancel_by] [varchar](50) NULL,
	[cancel_date] [datetime] NULL,
	[cancel_branch] [int] NULL,
	[Document_No] [nvarchar](255) NULL,
	[NewTag_Index] [varchar](13) NULL,
	[Weight_Bal] [float] NULL,
	[Qty_Bal] [float] NULL,
	[Pallet_Bal] [float] NULL,
	[Volume_Bal] [float] NULL,
	[DocumentPlanItem_Index] [varchar](13) NULL
)
GO
-- The stock card's not-put-away tab (008 frmStockCard_V2.getOrderNotPutaway): receive lines of orders not cancelled
-- with what is still to put away (the line's total less what tb_OrderItemLocation holds of it).
CREATE VIEW [dbo].[VIEW_Tran_Order] AS
SELECT O.Customer_Index, S.Sku_Id, P.ProductType_Index, OI.Plot AS PLot, OI.ItemStatus_Index, O.Order_Date,
       CAST(NULL AS varchar(100)) AS IsPick_PackRework, O.Order_No, OI.OrderItem_Index, PT.ProductType_Id AS ProductType_ID,
       OI.Total_Qty - ISNULL((SELECT SUM(OIL.Total_Qty) FROM tb_OrderItemLocation OIL WHERE OIL.OrderItem_Index = OI.OrderItem_Index
                              AND ISNULL(OIL.Status, 0) <> -1), 0) AS Total_Qty,
       IST.Description AS DesSta, O.Ref_No1, OI.Mfg_Date, PK.Description, S.Str1 AS str1, OI.Exp_date AS Exp_Date, OI.Str5
FROM tb_OrderItem OI
JOIN tb_Order O ON O.Order_Index = OI.Order_Index
LEFT JOIN ms_SKU S ON S.Sku_Index = OI.Sku_Index
LEFT JOIN ms_Product P ON P.Product_Index = S.Product_Index
LEFT JOIN ms_ProductType PT ON PT.ProductType_Index = P.ProductType_Index
LEFT JOIN ms_ItemStatus IST ON IST.ItemStatus_Index = OI.ItemStatus_Index
LEFT JOIN ms_Package PK ON PK.Package_Index = OI.Package_Index
WHERE ISNULL(O.Status, 0) <> -1 AND ISNULL(OI.Status, 0) <> -1
  AND OI.Total_Qty > ISNULL((SELECT SUM(OIL.Total_Qty) FROM tb_OrderItemLocation OIL WHERE OIL.OrderItem_Index = OI.OrderItem_Index
                             AND ISNULL(OIL.Status, 0) <> -1), 0)
GO
CREATE TABLE [dbo].[ms_Branch](
	[ReadyToUpdate] [datetime] NULL
)
GO
CREATE TABLE [dbo].[ms_Machinery](
	[status_id] [int] NULL,
	[ProductionLine_Index] [varchar](50) NULL,
	[Machinery_Index] [varchar](50) NULL,
	[Machinery_Id] [varchar](100) NULL,
	[Description] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[VIEW_AdjustView](
	[Adjust_Index] [varchar](13) NULL,
	[Process_Id] [int] NULL,
	[Adjust_Date] [datetime] NULL,
	[Adjust_No] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[VIEW_Cal_StockCard](
	[Customer_Index] [varchar](50) NULL,
	[Sku_Id] [nvarchar](255) NULL,
	[Plot_id] [varchar](100) NULL,
	[ItemStatus_Index] [varchar](50) NULL
)
GO
CREATE TABLE [dbo].[VIEW_PurchaseOrder](
	[File_Status] [varchar](100) NULL,
	[PurchaseOrder_Number] [varchar](100) NULL,
	[Item_Number] [varchar](100) NULL,
	[Remain_Qty] [float] NULL
)
GO
CREATE VIEW [dbo].[VIEW_RPT_SODetail] AS
SELECT SOI.*,
       S.Sku_Id AS Sku_Id,
       S.Str1 AS Sku_Description,
       PK.Description AS Package_Des,
       S.Str1 AS Sku_Des, PT.Description AS Producttype
FROM tb_SalesOrderItem SOI
LEFT JOIN ms_SKU S ON SOI.Sku_Index = S.Sku_Index
LEFT JOIN ms_Package PK ON SOI.Package_Index = PK.Package_Index
LEFT JOIN ms_Product P ON S.Product_Index = P.Product_Index
LEFT JOIN ms_ProductType PT ON P.ProductType_Index = PT.ProductType_Index
GO
CREATE VIEW [dbo].[VIEW_TO_Header] AS
SELECT SO.*,
       C.Customer_Id AS Customer_Id,
       C.Customer_Name AS Customer_Name,
       C.Address, C.Tel, C.Fax, CR.Carrier_Id, CR.Description AS DesCar, CS.Str1 AS Company_ID, CS.Company_Name,
       CSL.Shipping_Location_Name, CS.TransportRegion_Index, D.Department_Id, D.Description AS Department_Desc
FROM tb_SalesOrder SO
LEFT JOIN ms_Customer C ON SO.Customer_Index = C.Customer_Index
LEFT JOIN ms_Carrier CR ON SO.Carrier_Index = CR.Carrier_Index
LEFT JOIN ms_Customer_Shipping CS ON SO.Customer_Shipping_Index = CS.Customer_Shipping_Index
LEFT JOIN ms_Customer_Shipping_Location CSL ON SO.Customer_Shipping_Location_Index = CSL.Customer_Shipping_Location_Index
LEFT JOIN ms_Department D ON SO.Department_Index = D.Department_Index
GO
CREATE TABLE [dbo].[VIEW_TransportCharge_ByFuelRate_CBM_Top](
	[SalesOrder_Date] [datetime] NULL,
	[Time_DeliveryToDestination] [datetime] NULL,
	[TransportJobType_Desc] [varchar](100) NULL,
	[SalesOrder_No] [nvarchar](255) NULL,
	[TransportManifest_No] [varchar](50) NULL,
	[Company_Name] [nvarchar](255) NULL,
	[Province_Desc] [varchar](100) NULL,
	[VehicleType_Desc] [nvarchar](500) NULL,
	[RatePerUnit] [float] NULL,
	[Total_Volume] [float] NULL,
	[Total_Charge] [float] NULL,
	[Time_DocReturnedToSource] [datetime] NULL,
	[Price_Start] [float] NULL,
	[Price_End] [float] NULL,
	[RateFuelPrice] [float] NULL
)
GO
CREATE TABLE [dbo].[VIEW_TransportCharge_ByFuelRate_Trip_Top](
	[SalesOrder_Date] [datetime] NULL,
	[Time_DeliveryToDestination] [datetime] NULL,
	[TransportJobType_Desc] [varchar](100) NULL,
	[SalesOrder_No] [nvarchar](255) NULL,
	[Count_SO] [varchar](100) NULL,
	[TransportManifest_No] [varchar](50) NULL,
	[Company_Name] [nvarchar](255) NULL,
	[Province_Desc] [varchar](100) NULL,
	[VehicleType_Desc] [nvarchar](500) NULL,
	[RatePerUnit] [float] NULL,
	[Total_Volume] [float] NULL,
	[Total_Charge] [float] NULL,
	[Time_DocReturnedToSource] [datetime] NULL,
	[Price_Start] [float] NULL,
	[Price_End] [float] NULL,
	[TRANSPORT_FUELPRICE] [float] NULL,
	[RateFuelPrice] [float] NULL
)
GO
CREATE TABLE [dbo].[ms_DocumentType_PrintPallet](
	[DocumentTypePrintPallet_Index] [varchar](50) NULL,
	[Description] [nvarchar](255) NULL,
	[Process_Id] [int] NULL,
	[status_id] [int] NULL,
	[Format_Date] [varchar](50) NULL,
	[Format_Running] [varchar](100) NULL,
	[Format_Document] [varchar](100) NULL,
	[Sys_Key_Name] [varchar](100) NULL,
	[Reset_Running_By] [varchar](100) NULL,
	[GENDOC] [varchar](100) NULL,
	[Order_No] [nvarchar](255) NULL,
	[Order_Date] [datetime] NULL,
	[Withdraw_No] [nvarchar](255) NULL,
	[Withdraw_Date] [datetime] NULL,
	[Adjust_No] [nvarchar](255) NULL,
	[Adjust_Date] [datetime] NULL,
	[TransferStatus_No] [nvarchar](255) NULL,
	[TransferStatus_Date] [datetime] NULL,
	[Packing_No] [varchar](50) NULL,
	[Packing_Date] [datetime] NULL,
	[SalesOrder_No] [nvarchar](255) NULL,
	[SalesOrder_Date] [datetime] NULL,
	[AdvanceShipNotice_No] [varchar](50) NULL,
	[AdvanceShipNotice_Date] [datetime] NULL,
	[Invoice_No] [nvarchar](255) NULL,
	[Invoice_Date] [datetime] NULL,
	[Memo_Id] [varchar](100) NULL,
	[Memo_Date] [datetime] NULL,
	[ProductionOrder_No] [nvarchar](255) NULL,
	[ProductionOrder_date] [datetime] NULL,
	[Max_No] [varchar](100) NULL,
	[Sys_Value] [varchar](50) NULL,
	[CHKDOC] [varchar](100) NULL,
	[ProductionOrderTAG_No] [nvarchar](255) NULL,
	[ProductionOrderTAG_Index] [varchar](50) NULL,
	[DUPDOC] [varchar](100) NULL
)
GO
-- The numbering of the invoice and memo document types (020_Billing.sql), which part 010's Sy_AutoyyyyMM_PrintPallet
-- reads by the document type's index: running numbers kept in Sy_AutoNumber under Sys_Key_Name.
INSERT INTO ms_DocumentType_PrintPallet (DocumentTypePrintPallet_Index, Description, Process_Id, status_id, Format_Date, Format_Running, Format_Document, Sys_Key_Name, Reset_Running_By) VALUES ('0210000000001', N'ใบแจ้งหนี้', 21, 0, 'yyMM', '0000', 'INV[Format_Date][Format_Running]', 'Invoice_No', 'M')
INSERT INTO ms_DocumentType_PrintPallet (DocumentTypePrintPallet_Index, Description, Process_Id, status_id, Format_Date, Format_Running, Format_Document, Sys_Key_Name, Reset_Running_By) VALUES ('2010000000001', N'บันทึกค่าบริการ', 201, 0, 'yyMM', '0000', 'MM[Format_Date][Format_Running]', 'Memo_Id', 'M')
GO
CREATE TABLE [dbo].[ms_Shift](
	[status_id] [int] NULL
)
GO
CREATE TABLE [dbo].[svar_DailyBalanceBy_Location](
	[Location_Index] [varchar](13) NULL,
	[add_date] [datetime] NULL,
	[Customer_Index] [varchar](50) NULL,
	[Sum_QtyIn] [float] NULL,
	[Qty_Amount] [float] NULL,
	[Pallet_BF] [float] NULL,
	[Total_Qty_In] [float] NULL,
	[Sum_WeightIn] [float] NULL,
	[Weight_In] [float] NULL,
	[Sum_VolumeIn] [float] NULL,
	[Volume_In] [float] NULL,
	[Pallet_In] [float] NULL,
	[Sum_QtyOut] [float] NULL,
	[Total_Qty_Out] [float] NULL,
	[Sum_WeightOut] [float] NULL,
	[Weight_Out] [float] NULL,
	[Sum_VolumeOut] [float] NULL,
	[Volume_Out] [float] NULL,
	[Pallet_Out] [float] NULL,
	[Sum_QtyBal] [float] NULL,
	[Total_Qty_Bal] [float] NULL,
	[Sum_WeightBal] [float] NULL,
	[Weight_Bal] [float] NULL,
	[Sum_VolumeBal] [float] NULL,
	[Volume_Bal] [float] NULL,
	[Pallet_Bal] [float] NULL,
	[Total_Qty_Charge] [float] NULL,
	[Weight_Amount] [float] NULL,
	[Weight_Charge] [float] NULL,
	[Volume_Amount] [float] NULL,
	[Volume_Charge] [float] NULL,
	[Pallet_Charge] [float] NULL,
	[Num_Day] [varchar](100) NULL,
	[Pallet_FreeDay] [float] NULL,
	[Total_Qty_FreeDay] [float] NULL,
	[Weight_FreeDay] [float] NULL,
	[Volume_FreeDay] [float] NULL,
	[Weight_Overflow_OUT] [float] NULL,
	[Weight_Overflow_IN] [float] NULL,
	[Total_Qty_Overflow_IN] [float] NULL,
	[Volume_Overflow_IN] [float] NULL,
	[Pallet_Overflow] [float] NULL,
	[Volume_Overflow_OUT] [float] NULL,
	[Weight_Overflow_BF] [float] NULL,
	[Weight_FreeLocation] [float] NULL,
	[Volume_Overflow] [float] NULL,
	[RT_Overflow_BF] [float] NULL,
	[Volume_Overflow_BF] [float] NULL,
	[Pallet_FreeLocation] [varchar](100) NULL,
	[Total_Qty_Overflow_OUT] [float] NULL,
	[Pallet_Overflow_BF] [float] NULL,
	[Pallet_Overflow_BAL] [float] NULL,
	[Weight_Overflow] [float] NULL,
	[Pallet_Overflow_IN] [float] NULL,
	[Total_Qty_FreeLocation] [float] NULL,
	[RT_Overflow] [float] NULL,
	[Weight_Overflow_BAL] [float] NULL,
	[Pallet_Overflow_OUT] [float] NULL,
	[RT_Overflow_BAL] [float] NULL,
	[Total_Qty_Overflow_BF] [float] NULL,
	[Total_Qty_Overflow] [float] NULL,
	[RT_Overflow_OUT] [float] NULL,
	[RT_Overflow_IN] [float] NULL,
	[Volume_FreeLocation] [float] NULL,
	[Volume_Overflow_BAL] [float] NULL,
	[Total_Qty_Overflow_BAL] [float] NULL,
	[Pallet_OverflowAll] [varchar](100) NULL,
	[Total_Qty_OverflowNO] [float] NULL,
	[Weight_OverflowNO] [float] NULL,
	[Volume_OverflowNO] [float] NULL,
	[Pallet_OverflowNO] [varchar](100) NULL,
	[Sum_QtyBal_Begin] [float] NULL,
	[Total_Qty_OverflowAll_BF] [float] NULL,
	[Sum_WeightBal_Begin] [float] NULL,
	[Weight_OverflowAll_BF] [float] NULL,
	[Sum_VolumeBal_Begin] [float] NULL,
	[Volume_OverflowAll_BF] [float] NULL,
	[Pallet_OverflowAll_BF] [varchar](100) NULL,
	[Total_Qty_OverflowNO_BF] [float] NULL,
	[Weight_OverflowNO_BF] [float] NULL,
	[Volume_OverflowNO_BF] [float] NULL,
	[Pallet_OverflowNO_BF] [varchar](100) NULL,
	[Total_Qty_OverflowAll_IN] [float] NULL,
	[Weight_OverflowAll_IN] [float] NULL,
	[Volume_OverflowAll_IN] [float] NULL,
	[Pallet_OverflowAll_IN] [varchar](100) NULL,
	[Total_Qty_OverflowNO_IN] [float] NULL,
	[Weight_OverflowNO_IN] [float] NULL,
	[Volume_OverflowNO_IN] [float] NULL,
	[Pallet_OverflowNO_IN] [varchar](100) NULL,
	[Total_Qty_OverflowAll_OUT] [float] NULL,
	[Weight_OverflowAll_OUT] [float] NULL,
	[Volume_OverflowAll_OUT] [float] NULL,
	[Pallet_OverflowAll_OUT] [varchar](100) NULL,
	[Total_Qty_OverflowNO_OUT] [float] NULL,
	[Weight_OverflowNO_OUT] [float] NULL,
	[Volume_OverflowNO_OUT] [float] NULL,
	[Pallet_OverflowNO_OUT] [varchar](100) NULL,
	[Total_Qty_OverflowAll_BAL] [float] NULL,
	[Weight_OverflowAll_BAL] [float] NULL,
	[Volume_OverflowAll_BAL] [float] NULL,
	[Pallet_OverflowALL_BAL] [varchar](100) NULL,
	[Total_Qty_OverflowNO_BAL] [float] NULL,
	[Weight_OverflowNO_BAL] [float] NULL,
	[Volume_OverflowNO_BAL] [float] NULL,
	[Pallet_OverflowNO_BAL] [varchar](100) NULL,
	[MaxDate] [datetime] NULL
)
GO
-- sp_Excel_Calc_Location_By_Customer: the space-usage report frmExcel_Calc_Location_By_Customer exports ("รายงานการใช้
-- พื้นที่"), over the day-end balances by location: for the month @Month/@Year, or the days @Date_S to @Date_E, one row
-- per customer (or only @Customer_Index) with the days its goods held a location, the location-days summed over
-- them, the most locations held on one day and the locations held on an average day of the period.
CREATE PROCEDURE [dbo].[sp_Excel_Calc_Location_By_Customer]
	@Month int = NULL,
	@Year int = NULL,
	@Date_S date = NULL,
	@Date_E date = NULL,
	@Customer_Index varchar(13) = NULL
AS
SET @Date_S = ISNULL(@Date_S, DATEADD(month, (@Year - 1900) * 12 + @Month - 1, '1900-01-01'));
SET @Date_E = ISNULL(@Date_E, DATEADD(day, -1, DATEADD(month, 1, @Date_S)));
SELECT C.Customer_Id, C.Customer_Name, @Date_S AS Date_Start, @Date_E AS Date_End, COUNT(*) AS Days_Used,
	SUM(D.Locations) AS Location_Days, MAX(D.Locations) AS Max_Location,
	ROUND(SUM(D.Locations) * 1.0 / (DATEDIFF(day, @Date_S, @Date_E) + 1), 2) AS Avg_Location
FROM (SELECT Customer_Index, add_date, COUNT(DISTINCT Location_Index) AS Locations FROM svar_DailyBalanceBy_Location
	WHERE Sum_QtyBal > 0 AND add_date >= @Date_S AND add_date < DATEADD(day, 1, @Date_E)
	AND (@Customer_Index IS NULL OR Customer_Index = @Customer_Index)
	GROUP BY Customer_Index, add_date) D
LEFT JOIN ms_Customer C ON C.Customer_Index = D.Customer_Index
GROUP BY D.Customer_Index, C.Customer_Id, C.Customer_Name
ORDER BY C.Customer_Id
GO
-- sp_Excel_Calc_Location_By_Customer_Detail: the detail sheet ("รายละเอียด") of that report for one customer: each
-- day of the period and each location its goods held that day, with the quantity, weight and volume held.
CREATE PROCEDURE [dbo].[sp_Excel_Calc_Location_By_Customer_Detail]
	@Month int = NULL,
	@Year int = NULL,
	@Date_S date = NULL,
	@Date_E date = NULL,
	@Customer_Index varchar(13) = NULL
AS
SET @Date_S = ISNULL(@Date_S, DATEADD(month, (@Year - 1900) * 12 + @Month - 1, '1900-01-01'));
SET @Date_E = ISNULL(@Date_E, DATEADD(day, -1, DATEADD(month, 1, @Date_S)));
SELECT D.add_date AS Balance_Date, C.Customer_Id, C.Customer_Name, L.Location_Alias, SUM(D.Sum_QtyBal) AS Qty_Bal,
	SUM(D.Sum_WeightBal) AS Weight_Bal, SUM(D.Sum_VolumeBal) AS Volume_Bal
FROM svar_DailyBalanceBy_Location D
LEFT JOIN ms_Customer C ON C.Customer_Index = D.Customer_Index
LEFT JOIN ms_Location L ON L.Location_Index = D.Location_Index
	WHERE D.Sum_QtyBal > 0 AND D.add_date >= @Date_S AND D.add_date < DATEADD(day, 1, @Date_E)
	AND (@Customer_Index IS NULL OR D.Customer_Index = @Customer_Index)
GROUP BY D.add_date, D.Customer_Index, C.Customer_Id, C.Customer_Name, D.Location_Index, L.Location_Alias
ORDER BY D.add_date, L.Location_Alias
GO
-- A customer's rates (020's svar_Handling.getServiceHandling / SelectServiceName: the rate, invoice and memo screens),
-- with the names of their service charge, group, document type, unit, currency, product, container, vehicle and handling type.
CREATE VIEW [dbo].[View_Handling] AS
SELECT H.*, SC.ServiceCharge_Id, SC.Description AS ServiceCharge_desc, SC.Description AS ServiceCharge_Name,
       SCG.Description AS ServiceChargeGroup_desc, DT.Description AS DocumentType_desc, U.ServiceGroup_Id AS UnitType,
       U.Description AS UnitName, CU.Description AS Currency_Name, PT.ProductType_Id, CT.Description AS Container_desc,
       VT.Description AS VehicleType_desc, HT.Type_Index AS Type_Id, HT.Type AS Type_Desc, HT.Type AS HandlingType_Desc
FROM svar_Handling H
     LEFT JOIN svar_Service_Charge SC ON SC.ServiceCharge_Index = H.ServiceCharge_Index
     LEFT JOIN svar_ServiceChargeGroup SCG ON SCG.ServiceChargeGroup_Index = H.ServiceChargeGroup_Index
     LEFT JOIN ms_DocumentType DT ON DT.DocumentType_Index = H.DocumentType_Index
     LEFT JOIN svms_ServiceFee_Unit U ON U.ServiceFee_Unit_Index = H.ServiceFee_Unit_Index
     LEFT JOIN svms_Currency CU ON CU.Currency_Index = H.Currency_Index
     LEFT JOIN ms_ProductType PT ON PT.ProductType_Index = H.ProductType_Index
     LEFT JOIN ms_Container CT ON CT.Container_Index = H.Container_Index
     LEFT JOIN ms_VehicleType VT ON VT.VehicleType_Index = H.VehicleType_Index
     LEFT JOIN svar_HandlingType_Charge HT ON HT.Type_Index = H.HandlingType_Index
GO
CREATE VIEW [dbo].[VIEW_LocationBalance_VR] AS
SELECT LB.*,
       S.Str1 AS Str1,
       P.Product_Name_th,
       C.Customer_Name,
       S.Sku_Id,
       CAST(NULL AS varchar(50)) AS Declaration_No,
       CAST(NULL AS nvarchar(255)) AS Invoice_No,
       CAST(NULL AS varchar(100)) AS ConsigneeName_th,
       PK.Description AS Recive_Package,
       CAST(NULL AS nvarchar(500)) AS Image_Path,
       PK.Description AS Package_sku,
       L.Layout_Index,
       L.Lock,
       IST.Description AS ItemStatus_Des,
       PT.Description AS ProductType_Des
FROM tb_LocationBalance LB
LEFT JOIN ms_Location L ON LB.Location_Index = L.Location_Index
LEFT JOIN ms_SKU S ON LB.Sku_Index = S.Sku_Index
LEFT JOIN ms_Product P ON S.Product_Index = P.Product_Index
LEFT JOIN ms_Package PK ON LB.Package_Index = PK.Package_Index
LEFT JOIN ms_ItemStatus IST ON LB.ItemStatus_Index = IST.ItemStatus_Index
LEFT JOIN ms_ProductType PT ON P.ProductType_Index = PT.ProductType_Index
LEFT JOIN ms_Customer C ON LB.Customer_Index = C.Customer_Index
GO
CREATE VIEW [dbo].[VIEW_ProductionOrderView] AS
SELECT PO.*,
       S.Sku_Id AS Sku_Id,
       S.Str1 AS Sku_Description
FROM tb_ProductionOrder PO
LEFT JOIN ms_SKU S ON PO.Sku_Index = S.Sku_Index
GO
-- The draft debit note of part 025's Loading_Report_Customize and 020's Report_Customize_Invoice: one row per
-- invoice line, with its invoice's header, customer, ship-to, service charge and group.
CREATE VIEW [dbo].[VIEW_RPT_InvoiceDraftDebitNote] AS
SELECT I.Invoice_Index, I.Invoice_No, I.Invoice_Date, I.Due_Date, I.Tax_No, I.Ref_No1, I.Ref_No2, I.Credit_Term, I.Exchange_Rate,
       I.Payment_Ref, I.FullPaid_Date, I.Discount_Percent, I.Discount_Amt, I.Deposit_Amt, I.Total_Amt, I.VAT_Percent, I.VAT, I.Net_Amt,
       I.Billing_Address, I.Billing_Tel, I.Billing_Fax, I.Shipping_Address, I.Shipping_Tel, I.Shipping_Fax, I.Customer_Shipping_Index,
       I.Customer_Index, I.PaymentMethod_Index, I.Status, I.Flo5, I.Str10, S.Company_Name, C.Customer_Name,
       II.Item_Seq AS InvoiceItem, II.ServiceCharge_Index, SC.Description AS Service_Charge_desc, II.ServiceChargeGroup_Index,
       SCG.Description AS ServiceChargeGroup_desc, II.Qty, II.Weight, II.Volume, II.Flo3 AS Pallet, II.Flo5 AS Charge_Value,
       II.UnitPrice, II.Amount, II.Amount AS AmountItem, II.Flo4 AS MinimumRate, II.Flo4 AS MinimumCharge
FROM tb_Invoice I
     INNER JOIN tb_InvoiceItem II ON II.Invoice_Index = I.Invoice_Index
     LEFT JOIN ms_Customer C ON C.Customer_Index = I.Customer_Index
     LEFT JOIN ms_Customer_Shipping S ON S.Customer_Shipping_Index = I.Customer_Shipping_Index
     LEFT JOIN svar_Service_Charge SC ON SC.ServiceCharge_Index = II.ServiceCharge_Index
     LEFT JOIN svar_ServiceChargeGroup SCG ON SCG.ServiceChargeGroup_Index = II.ServiceChargeGroup_Index
GO
CREATE TABLE [dbo].[VIEW_RPT_InvoiceOtherCharge_Update](
	[Invoice_Index] [varchar](100) NULL
)
GO
CREATE TABLE [dbo].[VIEW_SaleOrder](
	[File_Status] [varchar](100) NULL,
	[SaleOrder_Number] [varchar](100) NULL,
	[File_Name] [varchar](100) NULL,
	[Customer_Name] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[VIEW_SO_Auto_Withdraw](
	[SalesOrder_Index] [varchar](13) NULL,
	[SalesOrder_No] [nvarchar](255) NULL
)
GO
-- The lines of an item-code transfer as its confirmation (008 TransferCodeTransaction.BalTran) posts them:
-- the line, its document, the balance it comes from, the receive date and product type, the location aliases.
CREATE VIEW [dbo].[VIEW_TransferCodeLocation_Confirm] AS
SELECT TCL.*, TCL.Plot AS PLot, TCL.From_LocationBalance_Index AS LocationBalance_Index,
       TC.TransferCode_No, TC.TransferCode_Date, TC.Customer_Index, TC.DocumentType_Index,
       O.Order_Date, P.ProductType_Index, FL.Location_Alias AS From_Location_Alias, TL.Location_Alias AS To_Location_Alias
FROM tb_TransferCodeLocation TCL
INNER JOIN tb_TransferCode TC ON TC.TransferCode_Index = TCL.TransferCode_Index
LEFT JOIN tb_Order O ON O.Order_Index = TCL.Order_Index
LEFT JOIN ms_SKU S ON S.Sku_Index = TCL.Old_Sku_Index
LEFT JOIN ms_Product P ON P.Product_Index = S.Product_Index
LEFT JOIN ms_Location FL ON FL.Location_Index = TCL.From_Location_Index
LEFT JOIN ms_Location TL ON TL.Location_Index = TCL.To_Location_Index
WHERE ISNULL(TCL.Status, 0) <> -1
GO
-- What went out of a receive order (008 frmCheckStock_By_Order's lower grid): each picked location line of a
-- withdrawal with its document, tag, location, product, packages and item status.
CREATE VIEW [dbo].[VIEW_WithdrawItemLocation_ForStockByOrder] AS
SELECT WL.Order_Index, WL.Sku_Index, WL.Plot, WL.Plot AS PLot, WL.ItemStatus_Index, W.Withdraw_Date, W.Withdraw_No,
       PS.Description AS ProcessStatus, WL.Tag_No, L.Location_Alias, WL.WithdrawItemLocation_Index, S.Sku_Id AS SKU_Id,
       P.Product_Name_th AS SKU_Description_th, WL.Qty, WPK.Description AS Withdraw_Package, WL.Total_Qty,
       SPK.Description AS SKU_Package, WL.Volume, WL.Weight, IST.Description AS ItemStatus, WL.add_by AS Add_By
FROM tb_WithdrawItemLocation WL
INNER JOIN tb_Withdraw W ON W.Withdraw_Index = WL.Withdraw_Index
LEFT JOIN ms_ProcessStatus PS ON PS.Process_Id = 2 AND PS.Status = W.Status
LEFT JOIN ms_Location L ON L.Location_Index = WL.Location_Index
LEFT JOIN ms_SKU S ON S.Sku_Index = WL.Sku_Index
LEFT JOIN ms_Product P ON P.Product_Index = S.Product_Index
LEFT JOIN ms_Package WPK ON WPK.Package_Index = WL.Package_Index
LEFT JOIN ms_Package SPK ON SPK.Package_Index = S.Package_Index
LEFT JOIN ms_ItemStatus IST ON IST.ItemStatus_Index = WL.ItemStatus_Index
WHERE ISNULL(WL.Status, 0) <> -1
GO
-- The stock a pick may still take: each location balance with its free quantity (Qty_Bal less what is
-- reserved) as Qty_Bal / Total_Qty, in its own package (QTY) and with the tag it stands on.
CREATE VIEW [dbo].[VIEW_WithdrawReserveLocation] AS
SELECT LB.Qty_Bal - ISNULL(LB.ReserveQty, 0) AS Qty_Bal, LB.Sku_Index AS sKU_Index, S.Barcode1, S.Barcode2, S.RFIDCode,
       LB.PLot, ISNULL(LB.ERP_Location, '') AS ERP_Location, LB.ItemStatus_Index, LB.Tag_No AS TAG_NO,
       LB.Qty_Bal - ISNULL(LB.ReserveQty, 0) AS Total_Qty, ISNULL(T.TAG_Index, '') AS TAG_Index,
       ISNULL(LB.OrderItem_Index, '') AS OrderItem_Index, CAST(NULL AS varchar(13)) AS WithdrawItemLocation_Index,
       (LB.Qty_Bal - ISNULL(LB.ReserveQty, 0)) / ISNULL(NULLIF(LB.Ratio, 0), 1) AS QTY, LB.Order_Index,
       LB.LocationBalance_Index, CAST(NULL AS varchar(13)) AS WithdrawItem_Index, LB.Package_Index AS package_Index,
       CAST(NULL AS varchar(13)) AS Withdraw_Index, ISNULL(NULLIF(LB.Ratio, 0), 1) AS Ratio, LB.Location_Index
FROM tb_LocationBalance LB
LEFT JOIN ms_SKU S ON S.Sku_Index = LB.Sku_Index
LEFT JOIN tb_Tag T ON T.TAG_No = LB.Tag_No AND T.OrderItem_Index = LB.OrderItem_Index
GO
-- Finished-goods receipts read from the interface database (InventoryFR.ListInventoryFR bulk-copies them here, in
-- the order of its SELECT, under the caller's GuID, joins them to the receipts made, and deletes them again).
CREATE TABLE [dbo].[_TEMP_FR](
	[GuID] [varchar](50) NOT NULL,
	[FR_No] [varchar](50) NULL,
	[FR_Date] [datetime] NULL,
	[Line_No] [int] NULL,
	[SO_No] [varchar](50) NULL,
	[ProductType_ID] [varchar](50) NULL,
	[ProductType_Name] [nvarchar](200) NULL,
	[SKU_ID] [varchar](50) NULL,
	[SKU_Name] [nvarchar](200) NULL,
	[Lot_No] [varchar](50) NULL,
	[MFG_Date] [datetime] NULL,
	[EXP_Date] [datetime] NULL,
	[Qty] [decimal](18, 4) NULL,
	[Unit] [varchar](50) NULL,
	[FR_Status] [varchar](50) NULL
)
GO
CREATE TABLE [dbo].[config_AssetTransferLocation](
	[IsUse] [bit] NULL
)
GO
CREATE TABLE [dbo].[config_Menu](
	[FormSetting] [varchar](100) NULL
)
GO
CREATE TABLE [dbo].[config_PrintPalletSlip](
	[Config_Value] [nvarchar](500) NULL,
	[Config_Key] [varchar](100) NULL
)
GO
CREATE TABLE [dbo].[Config_Text_ItemStatus](
	[Status_Id] [int] NULL
)
GO
CREATE TABLE [dbo].[config_Transfer_Search](
	[IsUse] [bit] NULL,
	[Controls_Name] [varchar](100) NULL
)
GO
CREATE TABLE [dbo].[config_Withdraw](
	[IsUse] [bit] NULL,
	[IsRequired] [int] NULL
)
GO
CREATE TABLE [dbo].[config_Withdraw_Reserv](
	[IsUse] [bit] NULL
)
GO
CREATE TABLE [dbo].[config_WithdrawItem](
	[IsUse] [bit] NULL
)
GO
CREATE TABLE [dbo].[ms_ERP_Location](
	[Status_Id] [int] NULL
)
GO
CREATE TABLE [dbo].[ms_Reason](
	[Status_Id] [int] NULL
)
GO
CREATE TABLE [dbo].[ms_SubRoute_Postcode](
	[SubRoute_Index] [varchar](13) NULL,
	[Postcode] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[ms_Team](
	[status_id] [int] NULL
)
GO
CREATE TABLE [dbo].[tb_AssetLocationBalancetTransaction](
	[status_id] [int] NULL,
	[AssetTransaction_Index] [varchar](13) NULL,
	[AssetTransaction_Id] [varchar](100) NULL,
	[Asset_No] [varchar](50) NULL,
	[Serial_No] [varchar](50) NULL,
	[Customer_Index] [varchar](50) NULL,
	[Order_Index] [varchar](13) NULL,
	[Order_date] [datetime] NULL,
	[Transation_Date] [datetime] NULL,
	[OrderItem_Index] [varchar](50) NULL,
	[Product_Index] [varchar](50) NULL,
	[ProductType_Index] [varchar](50) NULL,
	[DocumentType_Index] [varchar](13) NULL,
	[Description] [nvarchar](255) NULL,
	[ItemDefinition_Index] [varchar](50) NULL,
	[Sku_Index] [varchar](50) NULL,
	[Lot_No] [varchar](50) NULL,
	[PLot] [varchar](50) NULL,
	[ItemStatus_Index] [varchar](50) NULL,
	[New_ItemStatus_Index] [varchar](50) NULL,
	[Process_Id] [int] NULL,
	[Tag_No] [varchar](50) NULL,
	[From_Location_Index] [varchar](13) NULL,
	[To_Location_Index] [varchar](13) NULL,
	[Location_Alias_To] [nvarchar](255) NULL,
	[Location_Alias_From] [nvarchar](255) NULL,
	[Qty_In] [float] NULL,
	[Weight_In] [float] NULL,
	[Volume_In] [float] NULL,
	[Qty_Out] [float] NULL,
	[Weight_Out] [float] NULL,
	[Volume_Out] [float] NULL,
	[Qty_Sku_Bal] [float] NULL,
	[Weight_Sku_Bal] [float] NULL,
	[Volume_Sku_Bal] [float] NULL,
	[Qty_PLot_Bal] [float] NULL,
	[Weight_PLot_Bal] [float] NULL,
	[Volume_PLot_Bal] [float] NULL,
	[Qty_ItemStatus_Bal] [float] NULL,
	[Weight_ItemStatus_Bal] [float] NULL,
	[Volume_ItemStatus_Bal] [float] NULL,
	[Move_Qty] [float] NULL,
	[Qty_Variance] [float] NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL,
	[add_branch] [int] NULL,
	[update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[Referent_1] [nvarchar](255) NULL,
	[Referent_2] [nvarchar](255) NULL,
	[Qty_Item_In] [float] NULL,
	[Qty_Item_Out] [float] NULL,
	[Qty_Item_Bal] [float] NULL,
	[OrderItem_Price_In] [float] NULL,
	[OrderItem_Price_Out] [float] NULL,
	[OrderItem_Price_Bal] [float] NULL
)
GO
CREATE TABLE [dbo].[tb_Order_Image](
	[status_id] [int] NULL,
	[Order_Image_Index] [varchar](13) NULL,
	[Order_Index] [varchar](13) NULL,
	[Image_Path] [nvarchar](500) NULL,
	[Comment] [nvarchar](255) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL,
	[add_branch] [int] NULL,
	[update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL
)
GO
CREATE TABLE [dbo].[tb_OrderItemPutawayCompare](
	[SugguestLocation_Alias] [varchar](100) NULL,
	[OrderItemLocation_Index] [varchar](13) NULL,
	[ActualLocation_Alias] [varchar](100) NULL,
	[add_by] [varchar](50) NULL
)
GO
CREATE TABLE [dbo].[tb_OrderTruckIn](
	[status_id] [int] NULL,
	[OrderTruckIn_index] [varchar](13) NULL,
	[Order_Index] [varchar](13) NULL,
	[Container_Index] [varchar](100) NULL,
	[Transport_From] [varchar](50) NULL,
	[Transport_To] [varchar](50) NULL,
	[Vehicle_No] [varchar](50) NULL,
	[VehicleType_Index] [varchar](13) NULL,
	[Driver_Name] [nvarchar](255) NULL,
	[Container_No] [varchar](13) NULL,
	[Time_InGate] [varchar](50) NULL,
	[Time_OutGate] [varchar](50) NULL,
	[Time_StartLoad] [varchar](50) NULL,
	[Time_FinistLoad] [varchar](50) NULL,
	[add_by] [varchar](50) NULL,
	[add_branch] [int] NULL,
	[update_by] [varchar](50) NULL,
	[update_branch] [int] NULL
)
GO
CREATE TABLE [dbo].[tb_ProductionOrder_WorkTime](
	[ProductionOrder_WorkTime_Index] [varchar](13) NULL
)
GO
CREATE TABLE [dbo].[TB_ROOM](
	[ROOM_ID] [nvarchar](255) NULL,
	[DESCRIPTION] [nvarchar](255) NULL,
	[WAREHOUSE_NO] [varchar](100) NULL,
	[status_id] [int] NULL
)
GO
CREATE TABLE [dbo].[tb_Shipment](
	[StatusReceive] [int] NULL,
	[Shipment_Index] [varchar](13) NULL
)
GO
CREATE TABLE [dbo].[tb_Withdraw_Image](
	[status_id] [int] NULL,
	[Withdraw_Image_Index] [varchar](13) NULL,
	[Withdraw_Index] [varchar](13) NULL,
	[Image_Path] [nvarchar](500) NULL,
	[Comment] [nvarchar](255) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL,
	[add_branch] [int] NULL,
	[update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL
)
GO
CREATE TABLE [dbo].[tb_WithDrawSN](
	[sku_Index] [varchar](50) NULL,
	[Status_id] [int] NULL,
	[Withdraw_Index] [varchar](13) NULL,
	[Serial_No] [varchar](50) NULL,
	[update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[WithdrawSN_Index] [varchar](13) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL,
	[add_branch] [int] NULL,
	[Seq] [int] NULL
)
GO
CREATE TABLE [dbo].[tbmars_PoItem](
	[Receive_Qty] [float] NULL,
	[Remain_Qty] [float] NULL,
	[PoItem_index] [varchar](13) NULL
)
GO
CREATE TABLE [dbo].[tmp_DataGenBarcode](
	[PO_No] [nvarchar](255) NULL,
	[MFG_Date] [datetime] NULL,
	[SKU_Name] [varchar](100) NULL,
	[weight] [float] NULL,
	[ProductType_ID] [varchar](15) NULL,
	[EXP_Date] [datetime] NULL,
	[SKU_ID] [nvarchar](255) NULL,
	[Sku_Index] [varchar](50) NULL,
	[Lot_No] [varchar](50) NULL,
	[SO_No] [nvarchar](255) NULL,
	[Qty] [float] NULL
)
GO
CREATE TABLE [dbo].[tmp_InterfaceSO](
	[Document_Type_ID] [varchar](100) NULL,
	[Owner_ID] [varchar](100) NULL,
	[Invoice_No] [nvarchar](255) NULL,
	[Sales_Order_No] [varchar](100) NULL,
	[Sales_Order_Date] [datetime] NULL,
	[Delivery_Date] [datetime] NULL,
	[Sold_To_ID] [varchar](100) NULL,
	[Sold_To_Name] [varchar](100) NULL,
	[Ship_To_ID] [varchar](100) NULL,
	[Ship_To_Name] [varchar](100) NULL,
	[Ship_To_Address] [varchar](100) NULL,
	[Remark] [nvarchar](255) NULL,
	[SKU_ID] [nvarchar](255) NULL,
	[Qty] [float] NULL,
	[Lot] [varchar](100) NULL,
	[Creator_By] [varchar](100) NULL,
	[add_By] [varchar](50) NULL
)
GO
CREATE TABLE [dbo].[tmp_LocationReserv](
	[Amount_Reserv] [float] NULL,
	[LocationReserv_Index] [varchar](13) NULL,
	[SO_NO] [nvarchar](255) NULL,
	[Lot_No] [varchar](50) NULL,
	[SKU_NAME] [varchar](100) NULL,
	[Type_Pallet] [varchar](100) NULL,
	[Begin_Amount_Reserv] [float] NULL,
	[SKU_Index] [varchar](50) NULL,
	[QtyClear] [float] NULL
)
GO
CREATE TABLE [dbo].[tmp_locationReserv_Item](
	[LocationReserv_Index] [varchar](13) NULL,
	[Barcode] [varchar](100) NULL
)
GO
CREATE TABLE [dbo].[V_LocationBalance](
	[Qty_Bal] [float] NULL
)
GO
-- The trucks that brought a receive order, as the bonded receipt note prints them (Loading_Report_Bond.GetTransport_From_Report
-- and the other Get*_Report of type 0): truck size is the vehicle type, container size the container's description.
CREATE VIEW [dbo].[VIEW_3PL_TructIn_Report] AS
SELECT TI.Order_Index, TI.Transport_From, TI.Transport_To, TI.Vehicle_No, VT.Description AS Truck_Size, TI.Driver_Name,
	TI.Time_InGate, TI.Time_OutGate, TI.Time_StartLoad, TI.Time_FinistLoad, ISNULL(TI.Container_No, CT.Container_No) AS Container_No,
	CT.Description AS Container_Size
FROM tb_OrderTruckIn TI
LEFT JOIN ms_Container CT ON CT.Container_Index = TI.Container_Index
LEFT JOIN ms_VehicleType VT ON VT.VehicleType_Index = TI.VehicleType_Index
WHERE ISNULL(TI.status_id, 0) <> -1
GO
CREATE TABLE [dbo].[VIEW_3PL_TructOut_Report](
	[Transport_From] [varchar](50) NULL,
	[WithDraw_Index] [varchar](13) NULL,
	[Transport_To] [varchar](50) NULL,
	[Vehicle_No] [varchar](50) NULL,
	[Truck_Size] [varchar](100) NULL,
	[Driver_Name] [nvarchar](255) NULL,
	[Time_InGate] [varchar](50) NULL,
	[Time_OutGate] [varchar](50) NULL,
	[Time_StartLoad] [varchar](50) NULL,
	[Time_FinistLoad] [varchar](50) NULL,
	[Container_No] [varchar](13) NULL,
	[Container_Size] [varchar](100) NULL
)
GO
CREATE TABLE [dbo].[VIEW_AdjustItemLocation](
	[Location_Alias] [nvarchar](255) NULL,
	[Adjust_Index] [varchar](13) NULL
)
GO
-- The lines of a count document as the count and confirm screens show them (016 frmAdjust_Update in
-- UPDATE mode, frmAdjust_Confirm_Update): the line with its book quantity (SUM_QTY), its count and status.
CREATE VIEW [dbo].[VIEW_AdjustItemLocation_Update] AS
SELECT AIL.AdjustItemLocation_Index, AIL.Adjust_Index, AIL.Tag_No, L.Location_Alias, AIL.Location_Index,
       AIL.LocationBalance_Index, S.Sku_Id, AIL.Sku_Index, P.Product_Name_th, P.Product_Name_en,
       IST.Description AS ItemStatus_Des, AIL.ItemStatus_Index, PT.Description AS ProductType_Des,
       O.Order_Date, O.Order_No, AIL.Order_Index, AIL.Mfg_date AS Mfg_Date, AIL.Exp_Date, AIL.Plot, AIL.Lot_No,
       AIL.Serial_No, AIL.Qty_Bal AS SUM_QTY, AIL.Weight_Bal AS SUM_Weight, AIL.Volume_Bal AS SUM_Volume,
       AIL.Weight_Bal, AIL.Volume_Bal, PK.Description AS Package_sku, AIL.Qty_1st_Count,
       AIL.Qty_1st_Count AS Count_1st_Total_Qty, AIL.Qty_2nd_Count AS Count_2nd_Total_Qty,
       AIL.Qty_3rd_Count AS Count_3rd_Total_Qty, AIL.Weight_1st_Count AS Count_1st_Weight,
       AIL.Weight_2nd_Count AS Count_2nd_Weight, AIL.Weight_3rd_Count AS Count_3rd_Weight,
       AIL.Volume_1st_Count AS Count_1st_Volume, AIL.Volume_2nd_Count AS Count_2nd_Volume,
       AIL.Volume_3rd_Count AS Count_3rd_Volume, AIL.Adjust_Qty, C.Customer_Name, AIL.Str1 AS Reference1,
       AIL.Str2 AS Reference2, AIL.ItemComment,
       CASE L.Action_Id WHEN 0 THEN N'ปิด' WHEN 1 THEN N'ใช้งาน' WHEN 2 THEN N'จอง' WHEN 3 THEN N'บล็อก' WHEN 4 THEN N'บล็อกเบิก' END AS Status_Th,
       L.Action_Id, LB.ERP_Location, AIL.Adjust_User, AIL.Adjust_TimeStamp, AIL.Status AS adjustitem_status,
       AIL.Old_Action_Id
FROM tb_AdjustItemLocation AIL
INNER JOIN tb_Adjust A ON A.Adjust_Index = AIL.Adjust_Index
LEFT JOIN ms_Location L ON L.Location_Index = AIL.Location_Index
LEFT JOIN tb_LocationBalance LB ON LB.LocationBalance_Index = AIL.LocationBalance_Index
LEFT JOIN ms_SKU S ON S.Sku_Index = AIL.Sku_Index
LEFT JOIN ms_Product P ON P.Product_Index = S.Product_Index
LEFT JOIN ms_Package PK ON PK.Package_Index = S.Package_Index
LEFT JOIN ms_ItemStatus IST ON IST.ItemStatus_Index = AIL.ItemStatus_Index
LEFT JOIN ms_ProductType PT ON PT.ProductType_Index = P.ProductType_Index
LEFT JOIN tb_Order O ON O.Order_Index = AIL.Order_Index
LEFT JOIN ms_Customer C ON C.Customer_Index = A.Customer_Index
GO
CREATE VIEW [dbo].[VIEW_Asset] AS
SELECT AB.*,
       S.Sku_Id AS Sku_Id,
       S.Str1 AS Sku_Des,
       L.Location_Alias AS Location_Alias,
       IST.Description AS ItemStatus_Des
FROM tb_AssetLocationBalance AB
LEFT JOIN ms_SKU S ON AB.SKU_Index = S.Sku_Index
LEFT JOIN ms_Location L ON AB.Location_Index = L.Location_Index
LEFT JOIN ms_ItemStatus IST ON AB.ItemStatus_Index = IST.ItemStatus_Index
GO
CREATE TABLE [dbo].[VIEW_Attachment_OrderView](
	[order_no] [nvarchar](255) NULL,
	[orderItem_index] [varchar](50) NULL
)
GO
CREATE TABLE [dbo].[VIEW_BalanceBYWH1](
	[TotalQty] [float] NULL,
	[QtyScrap] [float] NULL,
	[Qty_Bal] [float] NULL,
	[Qty_Plan] [float] NULL,
	[Qty_Bal_ReserveQty] [float] NULL,
	[Qty_Recieve_Package_ReserveQty] [float] NULL,
	[Qty_Bal_ReserveQty_Temp] [float] NULL,
	[SumTotal_Qty] [float] NULL,
	[Sku_Index] [varchar](50) NULL,
	[Qty_Per_Pallet] [float] NULL
)
GO
CREATE TABLE [dbo].[VIEW_BalanceBYWH2](
	[TotalQty] [float] NULL,
	[QtyScrap] [float] NULL,
	[Qty_Bal] [float] NULL,
	[Qty_Plan] [float] NULL,
	[Qty_Bal_ReserveQty] [float] NULL,
	[Qty_Recieve_Package_ReserveQty] [float] NULL,
	[Qty_Bal_ReserveQty_Temp] [float] NULL,
	[SumTotal_Qty] [float] NULL,
	[Sku_Index] [varchar](50) NULL,
	[Qty_Per_Pallet] [float] NULL
)
GO
CREATE TABLE [dbo].[VIEW_ChargePacking](
	[Status] [int] NULL,
	[Charge_Status] [int] NULL,
	[DocumentPlan_Index] [varchar](255) NULL
)
GO
CREATE TABLE [dbo].[VIEW_ChargeStorage](
	[Weight_Amount] [float] NULL,
	[Volume_Amount] [float] NULL,
	[OrderItem_Index] [varchar](50) NULL,
	[Status] [int] NULL,
	[status_id] [int] NULL,
	[Charge_Status] [int] NULL
)
GO
CREATE TABLE [dbo].[VIEW_ChargeStorageLoad](
	[Status] [int] NULL,
	[Charge_Status] [int] NULL,
	[Weight] [float] NULL,
	[Volume] [float] NULL,
	[Sku_index] [varchar](50) NULL,
	[Customer_Index] [varchar](50) NULL
)
GO
CREATE TABLE [dbo].[VIEW_ChargeStorageUnLoad](
	[Status] [int] NULL,
	[Charge_Status] [int] NULL,
	[Weight] [float] NULL,
	[Volume] [float] NULL,
	[Sku_index] [varchar](50) NULL,
	[Customer_Index] [varchar](50) NULL
)
GO
-- Stock on hand by condition (008 frmCheckStock_By_Condition_bak): each location balance of VIEW_LocationBalance (its
-- customer as that view gives it) with its product, package, item status, receive order, location and the indexes its filters use.
CREATE VIEW [dbo].[VIEW_CheckStock_By_Condition] AS
SELECT LB.Sku_Index, LB.Sku_Id, LB.Product_Name_en, LB.Product_Name_Th AS Product_Name_th, S.Str1 AS str1, LB.Package_sku,
       LB.PLot, O.PO_No, LB.ItemStatus_Des, IPK.Description AS Item_Package, O.Ref_No1, O.Ref_No2,
       O.Ref_No3, O.Ref_No4, O.Ref_No5, LB.Mfg_Date, LB.Exp_Date, LB.str5, LB.Qty_Bal, ISNULL(LB.Qty_Item_Bal, 0) AS Qty_Item_Bal,
       LB.Weight_Bal, LB.Volume_Bal, LB.OrderItem_Price_Bal, LB.Location_Alias, LB.Customer_Id, LB.Customer_Name,
       LB.Customer_Index, LB.ProductType_Index, LB.ItemStatus_Index, LB.Warehouse_Index, LB.Room_Index,
       LB.Order_Date AS OrderDate
FROM VIEW_LocationBalance LB
LEFT JOIN ms_SKU S ON S.Sku_Index = LB.Sku_Index
LEFT JOIN ms_Package IPK ON IPK.Package_Index = LB.Item_Package_Index
LEFT JOIN tb_Order O ON O.Order_Index = LB.Order_Index
GO
-- One row per line of a live withdrawal with its customer, consignee and SKU (frmDailyDelivery, report 14).
CREATE VIEW [dbo].[VIEW_Delivery] AS
SELECT W.Withdraw_Index, W.Withdraw_No, W.Withdraw_Date, W.Customer_Index AS customer_index, C.Customer_Id, C.Customer_Name,
       CS.Company_Name, CS.Address, W.SO_No, W.Invoice_No, W.Status, S.Sku_Id, S.Str1 AS Sku_Description, WI.Qty, WI.Total_Qty,
       PK.Description AS Package, WI.Weight, WI.Volume
FROM tb_Withdraw W
     INNER JOIN tb_WithdrawItem WI ON WI.Withdraw_Index = W.Withdraw_Index
     LEFT JOIN ms_SKU S ON S.Sku_Index = WI.Sku_Index
     LEFT JOIN ms_Package PK ON PK.Package_Index = WI.Package_Index
     LEFT JOIN ms_Customer C ON C.Customer_Index = W.Customer_Index
     LEFT JOIN ms_Customer_Shipping CS ON CS.Customer_Shipping_Index = W.Customer_Shipping_Index
WHERE W.Status <> -1 AND ISNULL(WI.Status, 0) <> -1
GO
CREATE TABLE [dbo].[VIEW_DeliveryNote](
	[withdraw_index] [varchar](13) NULL,
	[rptDelivery_Note] [varchar](100) NULL
)
GO
CREATE TABLE [dbo].[VIEW_ELLELIA_TAG_Header](
	[TAG_Status] [int] NULL
)
GO
CREATE TABLE [dbo].[VIEW_Garrato_RatioCTN](
	[Ratio] [float] NULL,
	[sku_index] [varchar](50) NULL
)
GO
CREATE TABLE [dbo].[VIEW_GRO_Header](
	[SalesOrder_Index] [varchar](13) NULL
)
GO
CREATE TABLE [dbo].[VIEW_HandlingDetail](
	[status_id] [int] NULL,
	[StorageFee_Index] [varchar](100) NULL,
	[Customer_Index] [varchar](50) NULL,
	[ProductType_Index] [varchar](50) NULL,
	[ServiceGroup_Id] [varchar](100) NULL
)
GO
-- A sales order's lines as the reference-number update takes them (007 frmUpdateRefno1, from the sales-order list).
CREATE VIEW [dbo].[VIEW_IXLANOR_UPDATEINVOICE] AS
SELECT SOI.SalesOrder_Index, SOI.SalesOrderItem_Index, S.Sku_Id, S.Str1, SOI.Qty, PK.Package_Id, SOI.ERP_Location, SOI.Remark
FROM tb_SalesOrderItem SOI
LEFT JOIN ms_SKU S ON S.Sku_Index = SOI.Sku_Index
LEFT JOIN ms_Package PK ON PK.Package_Index = SOI.Package_Index
WHERE ISNULL(SOI.status, 0) <> -1
GO
CREATE TABLE [dbo].[VIEW_LOADCHARGE_WITHDRAW](
	[Invoice_Index_LoadCharge] [float] NULL,
	[Unit_Index] [varchar](100) NULL,
	[Rate] [float] NULL,
	[Weight] [float] NULL,
	[Volume] [float] NULL,
	[Minimumrate] [float] NULL
)
GO
-- Locations with their warehouse, room and zone names (019's frmLocation_Popup, the rate screen's rented locations;
-- ml_Datalayer_Popup.getLocation_case adds the tick column Co_chk itself).
CREATE VIEW [dbo].[VIEW_Location_Search] AS
SELECT L.Location_Index, L.Location_Alias, L.Warehouse_Index, W.Description AS Warehouse_Name, L.Room,
       R.Description AS Room_Name, L.Lock, L.Zone_Index, Z.Description AS Zone_Name, L.status_id
FROM ms_Location L
     LEFT JOIN ms_Warehouse W ON W.Warehouse_Index = L.Warehouse_Index
     LEFT JOIN ms_Room R ON R.Room_Index = L.Room
     LEFT JOIN ms_Zone Z ON Z.Zone_Index = L.Zone_Index
GO
CREATE VIEW [dbo].[VIEW_LocationBalance_Adjust_Group_Update] AS
SELECT LB.Tag_No AS tag_no,
       LB.Qty_Bal AS SUM_QTY,
       LB.Weight_Bal AS SUM_Weight,
       LB.Volume_Bal AS SUM_Volume,
       CASE L.Action_Id WHEN 0 THEN N'ปิด' WHEN 1 THEN N'ใช้งาน' WHEN 2 THEN N'จอง' WHEN 3 THEN N'บล็อก' WHEN 4 THEN N'บล็อกเบิก' END AS Status_Th,
       L.Action_Id,
       LB.Sku_Index,
       LB.Location_Index,
       L.Location_Alias,
       S.Sku_Id,
       P.Product_Name_th,
       S.Product_Index,
       PT.Description AS ProductType_Des,
       PK.Description AS Package_sku,
       P.ProductType_Index,
       LB.ItemStatus_Index,
       IST.Description AS ItemStatus_Des,
       LB.PLot AS Plot,
       LB.Customer_Index,
       L.Warehouse_Index,
       L.Room,
       L.Lock,
       L.Row,
       L.Level
FROM tb_LocationBalance LB
INNER JOIN ms_Location L ON LB.Location_Index = L.Location_Index
LEFT JOIN ms_SKU S ON LB.Sku_Index = S.Sku_Index
LEFT JOIN ms_Product P ON S.Product_Index = P.Product_Index
LEFT JOIN ms_Package PK ON LB.Package_Index = PK.Package_Index
LEFT JOIN ms_ItemStatus IST ON LB.ItemStatus_Index = IST.ItemStatus_Index
LEFT JOIN ms_ProductType PT ON P.ProductType_Index = PT.ProductType_Index
WHERE LB.Qty_Bal > 0
GO
-- The blank (stockless) locations the pallet-slip screens reserve for pallets still to come (clsPrintBarcode:
-- GetLocationBlank, frmUnLocationReserve), counted in one row by pallet size: a location on an upper rack level
-- (Level above 1) is a "Hi" one, for the large pallet (400), one on the floor level a "Low" one, for the small (200).
-- LocationAll* counts the blank locations in use (active or reserved), LocationReserve* the reserved ones
-- (Action_Id 2) and LocationHI / LocationLOW the active ones still free to reserve.
CREATE VIEW [dbo].[VIEW_LocationBlank] AS
SELECT ISNULL(SUM(CASE WHEN L.Level > 1 AND ISNULL(L.Action_Id, 1) IN (1, 2) THEN 1 ELSE 0 END), 0) AS LocationAllHi,
	ISNULL(SUM(CASE WHEN ISNULL(L.Level, 1) <= 1 AND ISNULL(L.Action_Id, 1) IN (1, 2) THEN 1 ELSE 0 END), 0) AS LocationAllLow,
	ISNULL(SUM(CASE WHEN L.Level > 1 AND L.Action_Id = 2 THEN 1 ELSE 0 END), 0) AS LocationReserveHi,
	ISNULL(SUM(CASE WHEN ISNULL(L.Level, 1) <= 1 AND L.Action_Id = 2 THEN 1 ELSE 0 END), 0) AS LocationReserveLow,
	ISNULL(SUM(CASE WHEN L.Level > 1 AND ISNULL(L.Action_Id, 1) = 1 THEN 1 ELSE 0 END), 0) AS LocationHI,
	ISNULL(SUM(CASE WHEN ISNULL(L.Level, 1) <= 1 AND ISNULL(L.Action_Id, 1) = 1 THEN 1 ELSE 0 END), 0) AS LocationLOW
FROM ms_Location L
WHERE ISNULL(L.status_id, 0) <> -1
AND NOT EXISTS (SELECT 1 FROM tb_LocationBalance LB WHERE LB.Location_Index = L.Location_Index AND LB.Qty_Bal > 0)
GO
-- sp_LocationReserv: clsPrintBarcode.FncLocationReserve(@TypePallet, @Function, @Amount). @TypePallet 0 is the large
-- pallet (Hi, upper levels), 1 the small one (Low, floor level), as in VIEW_LocationBlank. @Function 0 reserves
-- @Amount free blank locations of that size (Action_Id 1 -> 2, in location order), 1 gives @Amount reserved ones back
-- (2 -> 1, the last reserved first), 2 gives back every reserved blank location of that size.
CREATE PROCEDURE [dbo].[sp_LocationReserv]
	@TypePallet int,
	@Function int,
	@Amount int
AS
UPDATE ms_Location SET Action_Id = 2, update_date = getdate()
WHERE @Function = 0 AND Location_Index IN (SELECT TOP (@Amount) L.Location_Index FROM ms_Location L
	WHERE ISNULL(L.status_id, 0) <> -1 AND ISNULL(L.Action_Id, 1) = 1 AND (CASE WHEN L.Level > 1 THEN 0 ELSE 1 END) = @TypePallet
	AND NOT EXISTS (SELECT 1 FROM tb_LocationBalance LB WHERE LB.Location_Index = L.Location_Index AND LB.Qty_Bal > 0)
	ORDER BY L.Location_Alias);
UPDATE ms_Location SET Action_Id = 1, update_date = getdate()
WHERE @Function = 1 AND Location_Index IN (SELECT TOP (@Amount) L.Location_Index FROM ms_Location L
	WHERE ISNULL(L.status_id, 0) <> -1 AND L.Action_Id = 2 AND (CASE WHEN L.Level > 1 THEN 0 ELSE 1 END) = @TypePallet
	AND NOT EXISTS (SELECT 1 FROM tb_LocationBalance LB WHERE LB.Location_Index = L.Location_Index AND LB.Qty_Bal > 0)
	ORDER BY L.Location_Alias DESC);
UPDATE ms_Location SET Action_Id = 1, update_date = getdate()
WHERE @Function = 2 AND ISNULL(status_id, 0) <> -1 AND Action_Id = 2 AND (CASE WHEN Level > 1 THEN 0 ELSE 1 END) = @TypePallet
	AND NOT EXISTS (SELECT 1 FROM tb_LocationBalance LB WHERE LB.Location_Index = ms_Location.Location_Index AND LB.Qty_Bal > 0)
GO
CREATE TABLE [dbo].[VIEW_LORDATIX_Balance](
	[TotalQty] [float] NULL,
	[QtyScrap] [float] NULL,
	[Qty_Bal] [float] NULL,
	[Qty_Plan] [float] NULL,
	[Qty_Bal_ReserveQty] [float] NULL,
	[Qty_Recieve_Package_ReserveQty] [float] NULL,
	[Qty_Bal_ReserveQty_Temp] [float] NULL,
	[SumTotal_Qty] [float] NULL,
	[Qty_Per_Pallet] [float] NULL
)
GO
CREATE TABLE [dbo].[VIEW_LORDATIX_Edit_Order](
	[Status] [int] NULL,
	[ProductionLine_Index] [varchar](50) NULL,
	[PLot] [varchar](50) NULL,
	[ProductionOrderTAG_No] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[VIEW_LORDATIX_LastPalletNo](
	[Pallet_No] [nvarchar](255) NULL,
	[TAG_Status] [int] NULL,
	[ProductLine] [varchar](100) NULL,
	[ProductionOrder_Index] [varchar](50) NULL,
	[ProductionOrderTAG_No] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[VIEW_LORDATIX_PlanTransportShow](
	[Sku_Index_Plan] [varchar](100) NULL,
	[Lot_Plan] [varchar](100) NULL
)
GO
CREATE TABLE [dbo].[VIEW_LORDATIX_PutawayWithTAG](
	[ProductionOrder_Index] [varchar](50) NULL,
	[Tag_Status] [int] NULL,
	[ProductionOrderTAG_No] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[VIEW_LORDATIX_RePack_Pallet](
	[TAG_Status] [int] NULL,
	[Pallet_No] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[VIEW_LORDATIX_TAG_BARCODE](
	[TAG_No] [varchar](50) NULL,
	[VIEW_WINDOW_RALBETEC_RM_PRINT_PALLET_TAG] [varchar](100) NULL
)
GO
CREATE TABLE [dbo].[VIEW_LORDATIX_TAG_Header](
	[TAG_Status] [int] NULL,
	[ProductionOrder_Index] [varchar](50) NULL,
	[ProductionOrderTAG_No] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[VIEW_LORDATIX_Transport_Search_SO](
	[Export_DO] [varchar](100) NULL,
	[Export_DG] [varchar](100) NULL,
	[CountWithdraw] [varchar](100) NULL,
	[Status_Export] [varchar](100) NULL
)
GO
CREATE TABLE [dbo].[VIEW_LORDATIX_Withdraw_TransportPlaning_new](
	[Sku_Index_Plan] [varchar](100) NULL,
	[Lot_Plan] [varchar](100) NULL
)
GO
CREATE TABLE [dbo].[VIEW_LP_RPT_TRANSPORTMANIFEST](
	[TransportManifest_Index] [varchar](13) NULL
)
GO
CREATE TABLE [dbo].[VIEW_MoveDetail](
	[Movement_Index] [varchar](50) NULL
)
GO
CREATE TABLE [dbo].[VIEW_MoveHeader](
	[Movement_Index] [varchar](50) NULL
)
GO
-- The customer's receive locations the ASN screen looks up by the typed ID (frmASN getSource_Search).
CREATE VIEW [dbo].[VIEW_MS_Shipping_Location] AS
SELECT Customer_Receive_Location_Index, Customer_Receive_Location_Id, Customer_Index, Receive_Location_Name, status_id
FROM ms_Customer_Receive_Location
GO
CREATE TABLE [dbo].[VIEW_MS_SKU_Detail](
	[sKU_Index] [varchar](50) NULL
)
GO
CREATE TABLE [dbo].[VIEW_Order](
	[order_No] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[VIEW_Order_PopUp](
	[status] [int] NULL,
	[Order_No] [nvarchar](255) NULL
)
GO
-- One receive line with what it brought, for putting it away (JobOrderTransaction.getProductSelection).
CREATE VIEW [dbo].[VIEW_OrderAllocateQty] AS
SELECT OI.OrderItem_Index, OI.Order_Index, OI.Sku_Index, S.Sku_Id, OI.Lot_No, OI.PLot, OI.Serial_No, OI.ItemStatus_Index,
       OI.Package_Index, OI.Qty, OI.Total_Qty, OI.Ratio, OI.Weight, OI.Volume, OI.Item_Qty, OI.OrderItem_Price
FROM tb_OrderItem OI
     LEFT JOIN ms_SKU S ON S.Sku_Index = OI.Sku_Index
GO
-- A receipt with its customer's name (019's frmInvoiceBegin_Popup list, 020's svar_Handling.getOrderHeader).
CREATE VIEW [dbo].[VIEW_OrderHeder] AS
SELECT O.*, C.Customer_Id, C.Customer_Name
FROM tb_Order O
     LEFT JOIN ms_Customer C ON C.Customer_Index = O.Customer_Index
GO
-- A withdrawal with its customer's name, as VIEW_WithdrawPopUp gives it (frmInvoiceBegin_Popup's list; svar_Handling /
-- tb_Withdraw SearchData_WithDrawAssetHeader).
CREATE VIEW [dbo].[VIEW_WithDrawView] AS
SELECT * FROM VIEW_WithdrawPopUp
GO
CREATE VIEW [dbo].[VIEW_WithDrawAssetHeader] AS
SELECT * FROM VIEW_WithdrawPopUp
GO
-- A receipt's / a withdrawal's lines as the handling charge counts them (MemoTransaction.AutoCreateMEMO through
-- svar_Handling.SelectSumDocument): quantity, weight, volume, pallets and revenue ton (the larger of tonnes and volume).
CREATE VIEW [dbo].[VIEW_Document_Order] AS
SELECT O.Order_Index AS DocumentPlan_Index, O.Order_No AS DocumentPlan_No, O.Customer_Index, O.DocumentType_Index,
       OI.Sku_Index, S.ProductClass_Index, P.ProductType_Index, O.Ref_No1, O.Ref_No2, O.Ref_No3, O.Ref_No4, O.Ref_No5,
       CAST(NULL AS varchar(13)) AS Container_Index, CAST(NULL AS varchar(13)) AS VehicleType_Index, OI.HandlingType_Index,
       OI.Total_Qty, OI.Weight, OI.Volume, ISNULL(OI.Pallet_Qty, 0) AS Pallet,
       CASE WHEN ISNULL(OI.Weight, 0) / 1000 > ISNULL(OI.Volume, 0) THEN ISNULL(OI.Weight, 0) / 1000 ELSE ISNULL(OI.Volume, 0) END AS RT
FROM tb_Order O
     INNER JOIN tb_OrderItem OI ON OI.Order_Index = O.Order_Index
     LEFT JOIN ms_SKU S ON S.Sku_Index = OI.Sku_Index
     LEFT JOIN ms_Product P ON P.Product_Index = S.Product_Index
WHERE ISNULL(OI.Status, 1) <> -1
GO
CREATE VIEW [dbo].[VIEW_Document_Withdraw] AS
SELECT W.Withdraw_Index AS DocumentPlan_Index, W.Withdraw_No AS DocumentPlan_No, W.Customer_Index, W.DocumentType_Index,
       WI.Sku_Index, S.ProductClass_Index, P.ProductType_Index, W.Ref_No1, W.Ref_No2, W.Ref_No3, W.Ref_No4, W.Ref_No5,
       CAST(NULL AS varchar(13)) AS Container_Index, CAST(NULL AS varchar(13)) AS VehicleType_Index, WI.HandlingType_Index,
       WI.Total_Qty, WI.Weight, WI.Volume, 0 AS Pallet,
       CASE WHEN ISNULL(WI.Weight, 0) / 1000 > ISNULL(WI.Volume, 0) THEN ISNULL(WI.Weight, 0) / 1000 ELSE ISNULL(WI.Volume, 0) END AS RT
FROM tb_Withdraw W
     INNER JOIN tb_WithdrawItem WI ON WI.Withdraw_Index = W.Withdraw_Index
     LEFT JOIN ms_SKU S ON S.Sku_Index = WI.Sku_Index
     LEFT JOIN ms_Product P ON P.Product_Index = S.Product_Index
WHERE ISNULL(WI.Status, 1) <> -1
GO
CREATE TABLE [dbo].[VIEW_OrderItem_ForMovement_Pioneer](
	[OrderItem_Index] [varchar](50) NULL
)
GO
-- The locations an order's lines were put away to (JobOrderTransaction.getProductLocation_By_OrderIndex,
-- grdAllocate_Qty of frmJobOrderProductList): tag, location, SKU, packages, quantities, item status and pallet.
CREATE VIEW [dbo].[VIEW_OrderPutAway_Down] AS
SELECT OIL.Order_Index, OIL.OrderItem_Index, OIL.OrderItemLocation_Index, OIL.MixPallet, OIL.Tag_No, L.Location_Alias, S.Sku_Id,
	P.Product_Name_th, P.Product_Name_en, T.Pallet_No AS Pallet_NO, OIL.Qty, PR.Description AS PackageRecieve, OIL.Total_Qty,
	PS.Description AS PackageSKU, OIL.Qty_Item, OIL.OrderItem_Price, OIL.PLot AS Plot, IST.Description AS ItemStatus,
	PT.pallet_Name AS Pallet_Name, OIL.Pallet_Qty, OIL.Ratio, OIL.Location_Index, OIL.Sku_Index
FROM tb_OrderItemLocation OIL
LEFT JOIN ms_Location L ON L.Location_Index = OIL.Location_Index
LEFT JOIN ms_SKU S ON S.Sku_Index = OIL.Sku_Index
LEFT JOIN ms_Product P ON P.Product_Index = S.Product_Index
LEFT JOIN ms_Package PR ON PR.Package_Index = OIL.Package_Index
LEFT JOIN ms_Package PS ON PS.Package_Index = S.Package_Index
LEFT JOIN ms_ItemStatus IST ON IST.ItemStatus_Index = OIL.ItemStatus_Index
LEFT JOIN ms_PalletType PT ON PT.PalletType_Index = OIL.PalletType_Index
LEFT JOIN tb_Tag T ON T.TAG_No = OIL.Tag_No AND T.OrderItem_Index = OIL.OrderItem_Index
WHERE ISNULL(OIL.Status, 0) <> -1
GO
-- The receive lines of an order still to put away (JobOrderTransaction.getOrderItemDetail, grdOrderItem of
-- frmJobOrderProductList): the line's SKU, product, packages, lot, item status and definition and its quantities; the
-- caller subtracts what tb_OrderItemLocation already holds.
CREATE VIEW [dbo].[VIEW_OrderPutAway_Top] AS
SELECT OI.Order_Index, OI.OrderItem_Index, OI.Sku_Index, S.Sku_Id, P.Product_Name_th, P.Product_Name_en, S.Str1 AS SKU_Description,
	OI.Str1 AS str1, OI.Str2 AS str2, OI.Str5 AS str5, OI.Qty, OI.Total_Qty, OI.Weight, OI.Volume, OI.Item_Qty, OI.OrderItem_Price,
	OI.Package_Index, PR.Description AS PackageRecieve, PS.Description AS PackageSKU, PI.Description AS Item_Package, OI.Plot AS PLot,
	OI.ItemStatus_Index, IST.Description AS ItemStatus_Description, OI.Pallet_Qty, OI.ItemDefinition_Index, ID.ItemDefinition_Name,
	OI.Serial_No, OI.Lot_No, OI.Ratio, OI.Seq
FROM tb_OrderItem OI
LEFT JOIN ms_SKU S ON S.Sku_Index = OI.Sku_Index
LEFT JOIN ms_Product P ON P.Product_Index = S.Product_Index
LEFT JOIN ms_Package PR ON PR.Package_Index = OI.Package_Index
LEFT JOIN ms_Package PS ON PS.Package_Index = S.Package_Index
LEFT JOIN ms_Package PI ON PI.Package_Index = OI.Item_Package_Index
LEFT JOIN ms_ItemStatus IST ON IST.ItemStatus_Index = OI.ItemStatus_Index
LEFT JOIN ms_ItemDefinition ID ON ID.ItemDefinition_Index = OI.ItemDefinition_Index
WHERE ISNULL(OI.Status, 0) <> -1
GO
-- The trucks and containers that brought a receive order (tb_OrderTruckIn.getOrderTruckInDetail, grdOrderTruckIn of
-- the receive screen): container size from the container master, vehicle type from its master.
CREATE VIEW [dbo].[VIEW_OrderTruckInDetail] AS
SELECT TI.OrderTruckIn_index AS OrderTruckIn_Index, TI.Order_Index, TI.status_id AS Status_Id, TI.Container_Index,
	CT.Description AS Container_Size, ISNULL(TI.Container_No, CT.Container_No) AS Container_No, TI.Driver_Name, TI.Vehicle_No,
	VT.Description AS VehicleType, TI.VehicleType_Index, TI.Time_FinistLoad, TI.Time_InGate AS Time_Ingate, TI.Time_OutGate AS Time_Outgate,
	TI.Time_StartLoad, TI.Transport_From, TI.Transport_To
FROM tb_OrderTruckIn TI
LEFT JOIN ms_Container CT ON CT.Container_Index = TI.Container_Index
LEFT JOIN ms_VehicleType VT ON VT.VehicleType_Index = TI.VehicleType_Index
GO
CREATE TABLE [dbo].[VIEW_Orderview](
	[Process_Id] [int] NULL
)
GO
-- The component lines of a packing job (frmPacking_V2) with their product and package, and what has been
-- withdrawn for each line so far (withdraw lines planned from it: tb_WithdrawItem.DocumentPlanItem_Index).
CREATE VIEW [dbo].[VIEW_Packing_Detail] AS
SELECT PI.*, S.Sku_Id, P.Product_Name_th, PK.Description AS Package,
       (SELECT ISNULL(SUM(WI.Total_Qty), 0) FROM tb_WithdrawItem WI
        WHERE WI.DocumentPlanItem_Index = PI.PackingItem_Index AND ISNULL(WI.Status, 0) <> -1) AS Qty_WithDraw
FROM tb_PackingItem PI
LEFT JOIN ms_SKU S ON S.Sku_Index = PI.Sku_Index
LEFT JOIN ms_Product P ON P.Product_Index = S.Product_Index
LEFT JOIN ms_Package PK ON PK.Package_Index = PI.Package_Index
WHERE ISNULL(PI.Status_Id, 0) <> -1
GO
-- A packing job as the receive screen takes it in (plan from packing, 004 frmDeposit_WMS): its header with the
-- product and what is still to receive of it (Qty_Bal: made less received on orders planned from it).
CREATE VIEW [dbo].[VIEW_Packing_Order] AS
SELECT P.*, S.Sku_Id, PR.Product_Name_th, PK.Description AS Package,
       P.Qty_Product - (SELECT ISNULL(SUM(OI.Total_Qty), 0) FROM tb_OrderItem OI INNER JOIN tb_Order O ON O.Order_Index = OI.Order_Index
        WHERE OI.DocumentPlan_Index = P.Packing_Index AND OI.Plan_Process = 7 AND ISNULL(O.Status, 0) <> -1) AS Qty_Bal
FROM tb_Packing P
LEFT JOIN ms_SKU S ON S.Sku_Index = P.Sku_Index
LEFT JOIN ms_Product PR ON PR.Product_Index = S.Product_Index
LEFT JOIN ms_Package PK ON PK.Package_Index = P.Package_Index
WHERE ISNULL(P.status_id, 0) <> -1
GO
-- The packing jobs the receive screen's packing popup (004 frmPackingBom_Popup) offers: each with its product,
-- package, quantity made, received so far (Qty_Receive) and still to receive (Qty_Bal).
CREATE VIEW [dbo].[VIEW_Packing_Popup] AS
SELECT P.Packing_Index, P.Packing_No, P.Status AS status, P.Customer_Index, S.Sku_Id AS sku_Id, PR.Product_Name_th AS Name_th,
       PR.Product_Name_en AS Name_eng, PK.Description AS Package, P.Qty_Product, P.Weight, P.Volume,
       (SELECT ISNULL(SUM(OI.Total_Qty), 0) FROM tb_OrderItem OI INNER JOIN tb_Order O ON O.Order_Index = OI.Order_Index
        WHERE OI.DocumentPlan_Index = P.Packing_Index AND OI.Plan_Process = 7 AND ISNULL(O.Status, 0) <> -1) AS Qty_Receive,
       P.Qty_Product - (SELECT ISNULL(SUM(OI.Total_Qty), 0) FROM tb_OrderItem OI INNER JOIN tb_Order O ON O.Order_Index = OI.Order_Index
        WHERE OI.DocumentPlan_Index = P.Packing_Index AND OI.Plan_Process = 7 AND ISNULL(O.Status, 0) <> -1) AS Qty_Bal
FROM tb_Packing P
LEFT JOIN ms_SKU S ON S.Sku_Index = P.Sku_Index
LEFT JOIN ms_Product PR ON PR.Product_Index = S.Product_Index
LEFT JOIN ms_Package PK ON PK.Package_Index = P.Package_Index
WHERE ISNULL(P.status_id, 0) <> -1
GO
CREATE TABLE [dbo].[VIEW_PackingBom](
	[PackingBom_Index] [varchar](13) NULL,
	[Sku_IndexBom] [varchar](100) NULL
)
GO
-- The purchase orders the receiving form's PO popup offers (004 frmPopUp_PO: confirmed, status 2, and not taken by a
-- receipt, StatusReceive -2; of the receipt's customer) and looks up by number.
CREATE VIEW [dbo].[VIEW_PO_PopUP] AS
SELECT PO.PurchaseOrder_No, PO.PurchaseOrder_Date, S.Supplier_Name, PO.Customer_Index, PO.Status AS status,
       ISNULL(PO.StatusReceive, 0) AS StatusReceive, PO.PurchaseOrder_Index
FROM tb_PurchaseOrder PO
LEFT JOIN ms_Supplier S ON S.Supplier_Index = PO.Supplier_Index
WHERE ISNULL(PO.status_id, 0) <> -1
GO
CREATE TABLE [dbo].[VIEW_POPrint_Barcode](
	[PurchaseOrder_Index] [varchar](13) NULL
)
GO
CREATE TABLE [dbo].[VIEW_Production_LORDATIX](
	[Status] [int] NULL,
	[ProductionOrder_Index] [varchar](50) NULL,
	[Tag_Index] [varchar](50) NULL
)
GO
CREATE TABLE [dbo].[VIEW_ProductionOrder_Detail](
	[ProductionOrder_Index] [varchar](50) NULL
)
GO
CREATE TABLE [dbo].[VIEW_ProductionOrder_Header](
	[ProductionOrder_Index] [varchar](50) NULL
)
GO
CREATE TABLE [dbo].[VIEW_ProductionOrderTAG_Header](
	[Qty_per_TAG] [float] NULL,
	[ProductionOrderTAG_No] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[VIEW_ProductionOrderTAGPOPUPView](
	[status] [int] NULL,
	[ProductionOrder_No] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[VIEW_PRT_Attachment](
	[Status] [int] NULL,
	[Attach_Index] [varchar](50) NULL
)
GO
-- A purchase order's header (017 AdjustTransaction_Update.getPurchaseOrderHeader: the receipt withdraw-to-adjust makes
-- takes its document type).
CREATE VIEW [dbo].[VIEW_PurchaseOrderHeader] AS
SELECT PO.PurchaseOrder_Index, PO.PurchaseOrder_No, PO.PurchaseOrder_Date, PO.Customer_Index, PO.Supplier_Index, PO.DocumentType_Index
FROM tb_PurchaseOrder PO
GO
-- The bonded receipt note (frmReportMain_Bond, RECEIVE_NOTE_BOND; Loading_Report_Bond.Report_ReceiptNote and
-- Report_ReceiptNote_GetInvoice): one row per receive line with its order, customer, supplier, SKU, quantities and
-- the invoice it came in on (the line's, else the order's).
CREATE VIEW [dbo].[VIEW_ReceiptNote] AS
SELECT O.Order_Index, O.Order_No, O.Order_Date, O.Ref_No1, O.Ref_No2, O.Comment, C.Customer_Id, C.Customer_Name, SP.Supplier_Name,
	ISNULL(OI.Invoice_No, O.Invoice_No) AS Invoice_No, OI.Declaration_No, OI.OrderItem_Index, OI.Seq, S.Sku_Id, P.Product_Name_th,
	P.Product_Name_en, OI.Plot, OI.Lot_No, OI.Qty, PK.Description AS Package, OI.Total_Qty, OI.Weight, OI.Volume, OI.Mfg_Date, OI.Exp_date,
	IST.Description AS ItemStatus
FROM tb_Order O
INNER JOIN tb_OrderItem OI ON OI.Order_Index = O.Order_Index
LEFT JOIN ms_Customer C ON C.Customer_Index = O.Customer_Index
LEFT JOIN ms_Supplier SP ON SP.Supplier_Index = O.Supplier_Index
LEFT JOIN ms_SKU S ON S.Sku_Index = OI.Sku_Index
LEFT JOIN ms_Product P ON P.Product_Index = S.Product_Index
LEFT JOIN ms_Package PK ON PK.Package_Index = OI.Package_Index
LEFT JOIN ms_ItemStatus IST ON IST.ItemStatus_Index = OI.ItemStatus_Index
WHERE ISNULL(OI.Status, 0) <> -1
GO
INSERT INTO config_Report (Report_Name, Report_Group, Seq, DataSet_Name, DataTable_Name, View_Name, Report_Path, Description, Process_Id, IsVisible) VALUES
('RECEIVE_NOTE_BOND', 'WMS_ZENVERO_Receive', 1, 'dsReceiptNote', 'VIEW_ReceiptNote', 'VIEW_ReceiptNote', 'rptReceiptNote_Bond.rpt', N'ใบรับสินค้า (คลังทัณฑ์บน)', 1, 0)
GO
CREATE TABLE [dbo].[VIEW_Reserve_Auto_Withdraw](
	[Reserve_Index] [varchar](13) NULL
)
GO
CREATE TABLE [dbo].[VIEW_RPT_Inventory_Bond](
	[Date_to_WH] [datetime] NULL,
	[Sku_Index] [varchar](50) NULL,
	[Sku_Id] [nvarchar](255) NULL,
	[Sku_Name] [varchar](100) NULL,
	[Company_Branch] [varchar](100) NULL,
	[Company_Owner] [varchar](100) NULL,
	[Tax_No] [varchar](100) NULL,
	[Pkg_Unit] [varchar](100) NULL,
	[Customer_Index] [varchar](50) NULL,
	[Group_No] [varchar](100) NULL,
	[Qty_Unit] [float] NULL,
	[Group_ID] [varchar](50) NULL,
	[Declaration_No] [varchar](50) NULL,
	[Invoice_In] [varchar](100) NULL,
	[HS_Code] [varchar](50) NULL,
	[ItemDescription] [nvarchar](255) NULL,
	[Tax1_Bal] [varchar](100) NULL,
	[Tax2_Bal] [varchar](100) NULL,
	[Tax3_Bal] [varchar](100) NULL,
	[Tax4_Bal] [varchar](100) NULL,
	[Tax5_Bal] [varchar](100) NULL,
	[Sum_ItemQtyBal] [float] NULL,
	[Sum_VolumeBal] [float] NULL,
	[Sum_QtyBal] [float] NULL,
	[Sum_WeightBal] [float] NULL,
	[Sum_PriceBal] [float] NULL,
	[OrderItemSku_index] [varchar](13) NULL
)
GO
CREATE TABLE [dbo].[VIEW_RPT_Inventory_Bond_Dummy](
	[Date_to_WH] [datetime] NULL,
	[Sku_Index] [varchar](50) NULL,
	[Sku_Id] [nvarchar](255) NULL,
	[Sku_Name] [varchar](100) NULL,
	[Company_Branch] [varchar](100) NULL,
	[Company_Owner] [varchar](100) NULL,
	[Tax_No] [varchar](100) NULL,
	[Pkg_Unit] [varchar](100) NULL,
	[Customer_Index] [varchar](50) NULL,
	[Group_No] [varchar](100) NULL,
	[Qty_Unit] [float] NULL,
	[Group_ID] [varchar](50) NULL,
	[Declaration_No] [varchar](50) NULL,
	[Invoice_In] [varchar](100) NULL,
	[HS_Code] [varchar](50) NULL,
	[ItemDescription] [nvarchar](255) NULL,
	[Tax1_Bal] [varchar](100) NULL,
	[Tax2_Bal] [varchar](100) NULL,
	[Tax3_Bal] [varchar](100) NULL,
	[Tax4_Bal] [varchar](100) NULL,
	[Tax5_Bal] [varchar](100) NULL,
	[Sum_ItemQtyBal] [float] NULL,
	[Sum_VolumeBal] [float] NULL,
	[Sum_QtyBal] [float] NULL,
	[Sum_WeightBal] [float] NULL,
	[Sum_PriceBal] [float] NULL,
	[OrderItemSku_index] [varchar](13) NULL
)
GO
CREATE TABLE [dbo].[VIEW_RPT_Inventory_Bond_Group](
	[Date_to_WH] [datetime] NULL,
	[Sku_Index] [varchar](50) NULL,
	[Sku_Id] [nvarchar](255) NULL,
	[Sku_Name] [varchar](100) NULL,
	[Company_Branch] [varchar](100) NULL,
	[Company_Owner] [varchar](100) NULL,
	[Tax_No] [varchar](100) NULL,
	[Pkg_Unit] [varchar](100) NULL,
	[Customer_Index] [varchar](50) NULL,
	[Group_No] [varchar](100) NULL,
	[Qty_Unit] [float] NULL,
	[Group_ID] [varchar](50) NULL,
	[Declaration_No] [varchar](50) NULL,
	[Invoice_In] [varchar](100) NULL,
	[HS_Code] [varchar](50) NULL,
	[ItemDescription] [nvarchar](255) NULL,
	[Tax1_Bal] [varchar](100) NULL,
	[Tax2_Bal] [varchar](100) NULL,
	[Tax3_Bal] [varchar](100) NULL,
	[Tax4_Bal] [varchar](100) NULL,
	[Tax5_Bal] [varchar](100) NULL,
	[Sum_ItemQtyBal] [float] NULL,
	[Sum_VolumeBal] [float] NULL,
	[Sum_QtyBal] [float] NULL,
	[Sum_WeightBal] [float] NULL,
	[Sum_PriceBal] [float] NULL,
	[OrderItemSku_index] [varchar](13) NULL
)
GO
CREATE TABLE [dbo].[VIEW_RPT_InvoiceOtherCharge](
	[Invoice_Index] [varchar](100) NULL,
	[ServiceFee_Unit_Index] [varchar](100) NULL,
	[Charge_Value] [float] NULL,
	[Weight] [float] NULL,
	[Pallet] [int] NULL,
	[Amount] [float] NULL,
	[RT] [float] NULL,
	[Transaction_Date] [datetime] NULL,
	[AmountItem] [float] NULL,
	[ServiceChargeGroup_Index] [varchar](100) NULL,
	[ServiceCharge_Index] [varchar](100) NULL,
	[UnitPrice] [float] NULL,
	[Qty] [float] NULL,
	[MinimumRate] [float] NULL,
	[Volume] [float] NULL
)
GO
-- An invoice's lines for its other-charge tab (frmInvoice's btn_show_OC, tb_InvoiceOtherCharge.Search_InvoiceOtherCharge):
-- each line on the day of its memo (else the invoice's), with the invoice's period, customer and ship-to, and the names
-- of its charge, group, SKU (Type_Index), container and vehicle.
CREATE VIEW [dbo].[VIEW_RPT_InvoiceOtherCharge_Data] AS
SELECT I.Invoice_Index, I.Invoice_No, I.Invoice_Date, I.Start_Date, I.End_Date, I.Customer_Index, C.Customer_Name,
       I.Customer_Shipping_Index, CS.Company_Name, ISNULL(MH.Memo_Date, I.Invoice_Date) AS Transaction_Date,
       II.ServiceCharge_Index, SC.Description AS Servicecharge_desc, II.ServiceChargeGroup_Index,
       SCG.Description AS ServiceChargeGroup_desc, II.ServiceCharge_Type, II.Charge_Status, II.Status, II.UnitPrice,
       II.Flo4 AS MinimumCharge, II.Flo5 AS Charge_Value, II.Amount, II.Amount AS AmountItem, II.Qty, II.Qty AS Total_Qty,
       II.Weight, II.Volume, II.Flo2 AS RT, II.Flo3 AS Pallet, II.Description, II.Remark, II.DocumentRef, II.Type,
       II.Type_Index, S.Sku_Id AS Type_Id, S.Str1 AS Type_Desc, II.Container_Index, CT.Description AS Container_desc,
       II.VehicleType_Index, VT.Description AS VehicleType_desc, II.Memo_Index, II.Memo_Item_Index, II.SKU_Index AS Sku_Index,
       SK.Sku_Id, CAST(NULL AS varchar(100)) AS ServiceFee_Unit_Index
FROM tb_InvoiceItem II
     INNER JOIN tb_Invoice I ON I.Invoice_Index = II.Invoice_Index
     LEFT JOIN ms_Customer C ON C.Customer_Index = I.Customer_Index
     LEFT JOIN ms_Customer_Shipping CS ON CS.Customer_Shipping_Index = I.Customer_Shipping_Index
     LEFT JOIN tb_MemoHeader MH ON MH.Memo_Index = II.Memo_Index
     LEFT JOIN svar_Service_Charge SC ON SC.ServiceCharge_Index = II.ServiceCharge_Index
     LEFT JOIN svar_ServiceChargeGroup SCG ON SCG.ServiceChargeGroup_Index = II.ServiceChargeGroup_Index
     LEFT JOIN ms_SKU S ON S.Sku_Index = II.Type_Index
     LEFT JOIN ms_SKU SK ON SK.Sku_Index = II.SKU_Index
     LEFT JOIN ms_Container CT ON CT.Container_Index = II.Container_Index
     LEFT JOIN ms_VehicleType VT ON VT.VehicleType_Index = II.VehicleType_Index
GO
CREATE TABLE [dbo].[VIEW_RPT_LORDATIX_PALLET_TAG](
	[TAG_Index] [varchar](50) NULL
)
GO
CREATE TABLE [dbo].[VIEW_RPT_SHARP_InventoryByGrade](
	[ItemStatus] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[VIEW_RPT_SHARP_InventoryByProductGroup](
	[ProductType] [varchar](100) NULL
)
GO
CREATE TABLE [dbo].[VIEW_RPT_SHARP_SpaceUtilizationbyProductGroupAndGrade](
	[Location_Grade1] [varchar](100) NULL,
	[Location_Other] [varchar](100) NULL,
	[ProductType] [varchar](100) NULL
)
GO
-- The delivery summary (035 frmTMSO_Summary, filtered by order date, expected delivery, consignee and despatch status):
-- each live sales or transport order with its delivery status, delivery time and the trip that carries it.
CREATE VIEW [dbo].[VIEW_RPT_SHARP_TMSO_Summary] AS
SELECT D.*, SO.Time_DeliveryToDestination, TM.TransportManifest_No, TM.Vehicle_License_No AS Vehicle_No
FROM VIEW_SalesOrder_DeliveryResult D
INNER JOIN tb_SalesOrder SO ON SO.SalesOrder_Index = D.SalesOrder_Index
LEFT JOIN tb_TransportManifestItem I ON I.SalesOrder_Index = D.SalesOrder_Index AND ISNULL(I.Status, 0) <> -1
LEFT JOIN tb_TransportManifest TM ON TM.TransportManifest_Index = I.TransportManifest_Index
WHERE ISNULL(SO.Status, 0) <> -1
GO
CREATE TABLE [dbo].[VIEW_RPT_SOREPORT](
	[SalesOrder_Index] [varchar](13) NULL
)
GO
CREATE TABLE [dbo].[VIEW_RPT_SoSearch](
	[Process_Id] [int] NULL
)
GO
-- Delivery and document-return times against their plan (035 frmTMSO_DeliveryTracking_Withdraw: sales orders, process
-- 10; frmTMSO_ManifestTracking: transport orders, 25): each live order with its customer, consignee, expected and actual
-- delivery and document times, and the date of the last withdrawal picked for it.
CREATE VIEW [dbo].[VIEW_RPT_TMSO_Tracking] AS
SELECT T.*, SO.Time_DocPickup, SO.Time_DeliveryToDestination, SO.Time_DocReturnedToOwner, SO.Time_DocConfirmedByOwner,
       (SELECT MAX(W.Withdraw_Date) FROM tb_Withdraw W WHERE W.Status <> -1 AND W.Withdraw_Index IN
               (SELECT WI.Withdraw_Index FROM tb_WithdrawItem WI WHERE WI.DocumentPlan_Index = T.SalesOrder_Index)) AS Withdraw_Date
FROM VIEW_SalesOrder_DeliveryResult T
INNER JOIN tb_SalesOrder SO ON SO.SalesOrder_Index = T.SalesOrder_Index
WHERE ISNULL(SO.Status, 0) <> -1
GO
-- An invoice's storage charge day by day (frmInvoice's storage tab, tb_InvoiceItem.getServiceCharge_Invoice): the
-- days frmStorageChargeDaily_Calculate saved, with the names of their units.
CREATE VIEW [dbo].[VIEW_RPT_TransactionLocationBillingDaily] AS
SELECT T.*, U.Description AS Unit, UO.Description AS OverFlow_Rental_Unit_desc, UC.Description AS OverFlow_Rental_Unit_Charge_desc,
       UB.Description AS Booking_Rental_Unit_desc
FROM svar_TransactionLocationBillingDaily T
     LEFT JOIN svms_ServiceFee_Unit U ON U.ServiceFee_Unit_Index = T.ServiceFee_Unit_Index
     LEFT JOIN svms_ServiceFee_Unit UO ON UO.ServiceFee_Unit_Index = T.OverFlow_Rental_Unit_Index
     LEFT JOIN svms_ServiceFee_Unit UC ON UC.ServiceFee_Unit_Index = T.OverFlow_Rental_Unit_Charge_Index
     LEFT JOIN svms_ServiceFee_Unit UB ON UB.ServiceFee_Unit_Index = T.Booking_Rental_Unit_Index
GO
CREATE TABLE [dbo].[VIEW_RPT_TransportSOTrip_2](
	[Postcode] [nvarchar](255) NULL,
	[Volume] [float] NULL,
	[TransportJobType_Index] [varchar](13) NULL,
	[Province_Index_Service] [varchar](100) NULL,
	[SalesOrder_Date] [datetime] NULL,
	[To_Customer_Actuality_Date] [datetime] NULL
)
GO
CREATE TABLE [dbo].[VIEW_RPT_WithDraw_Bond](
	[WithDraw_Index] [varchar](13) NULL,
	[WithDraw_Date] [datetime] NULL,
	[Product_Name_Th] [nvarchar](255) NULL,
	[sku_Id] [nvarchar](255) NULL,
	[No_of_Pkg] [varchar](100) NULL,
	[Price] [float] NULL,
	[Declaration_No] [varchar](50) NULL,
	[Declaration_No_IN] [float] NULL,
	[Serial_No] [varchar](50) NULL,
	[Arrival_Date] [datetime] NULL,
	[Departure_Date] [datetime] NULL,
	[Invoice_No] [nvarchar](255) NULL,
	[Invoice_In] [varchar](100) NULL,
	[HS_Code] [varchar](50) NULL,
	[ItemDescription] [nvarchar](255) NULL,
	[Product_Name_Eng] [varchar](100) NULL,
	[WithdrawItem6] [varchar](100) NULL,
	[order_Date] [datetime] NULL,
	[Pkg_Unit] [varchar](100) NULL,
	[Tax1] [float] NULL,
	[Tax2] [float] NULL,
	[Tax3] [float] NULL,
	[Tax4] [float] NULL,
	[Tax5] [float] NULL,
	[Vassel_Name] [nvarchar](100) NULL,
	[Title] [nvarchar](255) NULL,
	[Company_Name] [nvarchar](255) NULL,
	[Address] [nvarchar](255) NULL,
	[Postcode] [nvarchar](255) NULL,
	[District] [varchar](255) NULL,
	[Province] [varchar](255) NULL,
	[group_no] [varchar](100) NULL,
	[Grs_weight] [float] NULL
)
GO
CREATE TABLE [dbo].[VIEW_RPT_WithDraw_Bond_Dummy](
	[WithDraw_Index] [varchar](13) NULL,
	[WithDraw_Date] [datetime] NULL,
	[Product_Name_Th] [nvarchar](255) NULL,
	[sku_Id] [nvarchar](255) NULL,
	[No_of_Pkg] [varchar](100) NULL,
	[Price] [float] NULL,
	[Declaration_No] [varchar](50) NULL,
	[Declaration_No_IN] [float] NULL,
	[Serial_No] [varchar](50) NULL,
	[Arrival_Date] [datetime] NULL,
	[Departure_Date] [datetime] NULL,
	[Invoice_No] [nvarchar](255) NULL,
	[Invoice_In] [varchar](100) NULL,
	[HS_Code] [varchar](50) NULL,
	[ItemDescription] [nvarchar](255) NULL,
	[Product_Name_Eng] [varchar](100) NULL,
	[WithdrawItem6] [varchar](100) NULL,
	[order_Date] [datetime] NULL,
	[Pkg_Unit] [varchar](100) NULL,
	[Tax1] [float] NULL,
	[Tax2] [float] NULL,
	[Tax3] [float] NULL,
	[Tax4] [float] NULL,
	[Tax5] [float] NULL,
	[Vassel_Name] [nvarchar](100) NULL,
	[Title] [nvarchar](255) NULL,
	[Company_Name] [nvarchar](255) NULL,
	[Address] [nvarchar](255) NULL,
	[Postcode] [nvarchar](255) NULL,
	[District] [varchar](255) NULL,
	[Province] [varchar](255) NULL,
	[Grs_weight] [float] NULL
)
GO
CREATE TABLE [dbo].[VIEW_RPT_WithDraw_Bond_Group](
	[WithDraw_Index] [varchar](13) NULL,
	[WithDraw_Date] [datetime] NULL,
	[Product_Name_Th] [nvarchar](255) NULL,
	[sku_Id] [nvarchar](255) NULL,
	[No_of_Pkg] [varchar](100) NULL,
	[Price] [float] NULL,
	[Declaration_No] [varchar](50) NULL,
	[Declaration_No_IN] [float] NULL,
	[Serial_No] [varchar](50) NULL,
	[Arrival_Date] [datetime] NULL,
	[Departure_Date] [datetime] NULL,
	[Invoice_No] [nvarchar](255) NULL,
	[Invoice_In] [varchar](100) NULL,
	[HS_Code] [varchar](50) NULL,
	[ItemDescription] [nvarchar](255) NULL,
	[Product_Name_Eng] [varchar](100) NULL,
	[WithdrawItem6] [varchar](100) NULL,
	[order_Date] [datetime] NULL,
	[Pkg_Unit] [varchar](100) NULL,
	[Tax1] [float] NULL,
	[Tax2] [float] NULL,
	[Tax3] [float] NULL,
	[Tax4] [float] NULL,
	[Tax5] [float] NULL,
	[Vassel_Name] [nvarchar](100) NULL,
	[Title] [nvarchar](255) NULL,
	[Company_Name] [nvarchar](255) NULL,
	[Address] [nvarchar](255) NULL,
	[Postcode] [nvarchar](255) NULL,
	[District] [varchar](255) NULL,
	[Province] [varchar](255) NULL,
	[Grs_weight] [float] NULL
)
GO
CREATE TABLE [dbo].[VIEW_rptInvoice](
	[status] [int] NULL,
	[Invoice_Index] [varchar](100) NULL
)
GO
CREATE TABLE [dbo].[VIEW_rptRecive_Pioneer](
	[Order_No] [nvarchar](255) NULL,
	[Order_Date] [datetime] NULL,
	[Request_No] [varchar](100) NULL,
	[Declaration_No] [varchar](50) NULL,
	[Tax_No] [varchar](100) NULL,
	[Company_Branch] [varchar](100) NULL,
	[company_Owner] [varchar](100) NULL,
	[Sku_Name] [varchar](100) NULL,
	[No_of_Pkg] [varchar](100) NULL,
	[Pkg_Unit] [varchar](100) NULL,
	[Grs_weight] [float] NULL,
	[Net_Weight] [float] NULL,
	[Qty] [float] NULL,
	[Qty_Unit] [float] NULL,
	[Order_Index] [varchar](13) NULL,
	[Group_No] [varchar](100) NULL,
	[Group_ID] [varchar](50) NULL,
	[Sku_Id] [nvarchar](255) NULL,
	[OrderItem_Price] [float] NULL,
	[Invoice_No] [nvarchar](255) NULL,
	[Customer_Shipping_Index] [varchar](13) NULL,
	[CusNameEng] [varchar](100) NULL,
	[Tax_No_Consignee] [varchar](100) NULL,
	[DocumentType] [varchar](100) NULL,
	[Volume] [float] NULL,
	[Recive_Date] [datetime] NULL
)
GO
CREATE TABLE [dbo].[VIEW_rptRecive_Pioneer_Dummy](
	[Order_No] [nvarchar](255) NULL,
	[Order_Date] [datetime] NULL,
	[Request_No] [varchar](100) NULL,
	[Declaration_No] [varchar](50) NULL,
	[Tax_No] [varchar](100) NULL,
	[Company_Branch] [varchar](100) NULL,
	[Company_Owner] [varchar](100) NULL,
	[Sku_Name] [varchar](100) NULL,
	[No_of_Pkg] [varchar](100) NULL,
	[Pkg_Unit] [varchar](100) NULL,
	[Grs_weight] [float] NULL,
	[Net_Weight] [float] NULL,
	[Qty] [float] NULL,
	[Qty_Unit] [float] NULL,
	[Order_Index] [varchar](13) NULL,
	[Group_No] [varchar](100) NULL,
	[Group_ID] [varchar](50) NULL,
	[Sku_Id] [nvarchar](255) NULL,
	[OrderItem_Price] [float] NULL,
	[Invoice_No] [nvarchar](255) NULL,
	[Customer_Shipping_Index] [varchar](13) NULL,
	[CusNameEng] [varchar](100) NULL,
	[Tax_No_Consignee] [varchar](100) NULL,
	[DocumentType] [varchar](100) NULL,
	[Volume] [float] NULL
)
GO
CREATE TABLE [dbo].[VIEW_rptRecive_Pioneer_Group](
	[Order_No] [nvarchar](255) NULL,
	[Order_Date] [datetime] NULL,
	[Request_No] [varchar](100) NULL,
	[Declaration_No] [varchar](50) NULL,
	[Tax_No] [varchar](100) NULL,
	[Company_Branch] [varchar](100) NULL,
	[Company_Owner] [varchar](100) NULL,
	[Sku_Name] [varchar](100) NULL,
	[No_of_Pkg] [varchar](100) NULL,
	[Pkg_Unit] [varchar](100) NULL,
	[Grs_weight] [float] NULL,
	[Net_Weight] [float] NULL,
	[Qty] [float] NULL,
	[Qty_Unit] [float] NULL,
	[Order_Index] [varchar](13) NULL,
	[Group_No] [varchar](100) NULL,
	[Group_ID] [varchar](50) NULL,
	[Sku_Id] [nvarchar](255) NULL,
	[OrderItem_Price] [float] NULL,
	[Invoice_No] [nvarchar](255) NULL,
	[Customer_Shipping_Index] [varchar](13) NULL,
	[CusNameEng] [varchar](100) NULL,
	[Tax_No_Consignee] [varchar](100) NULL,
	[DocumentType] [varchar](100) NULL,
	[Volume] [float] NULL
)
GO
CREATE TABLE [dbo].[VIEW_rptWithdraw_Pioneer](
	[Withdraw_No] [nvarchar](255) NULL,
	[Withdraw_Date] [datetime] NULL,
	[Request_No] [varchar](100) NULL,
	[Declaration_No] [varchar](50) NULL,
	[Tax_No] [varchar](100) NULL,
	[Company_Branch] [varchar](100) NULL,
	[Company_Name] [nvarchar](255) NULL,
	[Sku_Des] [nvarchar](255) NULL,
	[No_of_Pkg] [varchar](100) NULL,
	[Pkg_Unit] [varchar](100) NULL,
	[Net_Weight] [float] NULL,
	[Grs_weight] [float] NULL,
	[Qty] [float] NULL,
	[Qty_Unit] [float] NULL,
	[WithDraw] [varchar](100) NULL,
	[Group_No] [varchar](100) NULL,
	[Group_ID] [varchar](50) NULL,
	[Customer_Shipping_Index] [varchar](13) NULL,
	[Price] [float] NULL,
	[Invoice_No] [nvarchar](255) NULL,
	[Sku_Id] [nvarchar](255) NULL,
	[Tax_No_Consignee] [varchar](100) NULL,
	[CusEng] [varchar](100) NULL,
	[DocumentType] [varchar](100) NULL,
	[Volume] [float] NULL,
	[Invoice_In] [varchar](100) NULL
)
GO
CREATE TABLE [dbo].[VIEW_rptWithdraw_Pioneer_Dummy](
	[Withdraw_No] [nvarchar](255) NULL,
	[Withdraw_Date] [datetime] NULL,
	[Request_No] [varchar](100) NULL,
	[Declaration_No] [varchar](50) NULL,
	[Tax_No] [varchar](100) NULL,
	[Company_Branch] [varchar](100) NULL,
	[Company_Name] [nvarchar](255) NULL,
	[Sku_Des] [nvarchar](255) NULL,
	[No_of_Pkg] [varchar](100) NULL,
	[Pkg_Unit] [varchar](100) NULL,
	[Net_Weight] [float] NULL,
	[Grs_weight] [float] NULL,
	[Qty] [float] NULL,
	[Qty_Unit] [float] NULL,
	[WithDraw] [varchar](100) NULL,
	[Group_No] [varchar](100) NULL,
	[Group_ID] [varchar](50) NULL,
	[Customer_Shipping_Index] [varchar](13) NULL,
	[Price] [float] NULL,
	[Invoice_No] [nvarchar](255) NULL,
	[Sku_Id] [nvarchar](255) NULL,
	[Tax_No_Consignee] [varchar](100) NULL,
	[CusEng] [varchar](100) NULL,
	[DocumentType] [varchar](100) NULL,
	[Volume] [float] NULL,
	[Invoice_In] [varchar](100) NULL
)
GO
CREATE TABLE [dbo].[VIEW_rptWithdraw_Pioneer_group](
	[Withdraw_No] [nvarchar](255) NULL,
	[Withdraw_Date] [datetime] NULL,
	[Request_No] [varchar](100) NULL,
	[Declaration_No] [varchar](50) NULL,
	[Tax_No] [varchar](100) NULL,
	[Company_Branch] [varchar](100) NULL,
	[Company_Name] [nvarchar](255) NULL,
	[Sku_Des] [nvarchar](255) NULL,
	[No_of_Pkg] [varchar](100) NULL,
	[Pkg_Unit] [varchar](100) NULL,
	[Net_Weight] [float] NULL,
	[Grs_weight] [float] NULL,
	[Qty] [float] NULL,
	[Qty_Unit] [float] NULL,
	[WithDraw] [varchar](100) NULL,
	[Group_No] [varchar](100) NULL,
	[Group_ID] [varchar](50) NULL,
	[Customer_Shipping_Index] [varchar](13) NULL,
	[Price] [float] NULL,
	[Invoice_No] [nvarchar](255) NULL,
	[Sku_Id] [nvarchar](255) NULL,
	[Tax_No_Consignee] [varchar](100) NULL,
	[CusEng] [varchar](100) NULL,
	[DocumentType] [varchar](100) NULL,
	[Volume] [float] NULL,
	[Invoice_In] [varchar](100) NULL
)
GO
CREATE TABLE [dbo].[VIEW_Search_2D](
	[status_id] [int] NULL
)
GO
-- A customer's storage rates by group (the rate screen's storage tab, svar_StorageCharge.getViewStorageFee): the group
-- is kept in Str2; with the group's and the unit's names.
CREATE VIEW [dbo].[VIEW_ServiceCharge_Storage] AS
SELECT SC.*, SC.Str2 AS ServiceChargeGroup_Index, G.Description AS ServiceChargeGroup_desc, U.Description AS Unit
FROM svar_StorageCharge SC
     LEFT JOIN svar_ServiceChargeGroup G ON G.ServiceChargeGroup_Index = SC.Str2
     LEFT JOIN svms_ServiceFee_Unit U ON U.ServiceFee_Unit_Index = SC.ServiceFee_Unit_Index
GO
-- A customer's service-charge groups (020's svar_ServiceChargeGroup.SearchData_Click: the rate, invoice and memo screens).
CREATE VIEW [dbo].[VIEW_ServiceChargeGroup] AS
SELECT G.*, SC.ServiceCharge_Id, SC.Description AS ServiceCharge_desc
FROM svar_ServiceChargeGroup G
     LEFT JOIN svar_Service_Charge SC ON SC.ServiceCharge_Index = G.ServiceCharge_Index
GO
CREATE TABLE [dbo].[VIEW_SHARP_Adjust_Detail](
	[Adjust_Index] [varchar](13) NULL,
	[Location_Alias] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[VIEW_SHARP_CDC_RPT_TRANSPORTMANIFEST](
	[TransportManifest_index] [varchar](13) NULL
)
GO
CREATE TABLE [dbo].[VIEW_Shipment_Received](
	[Shipment_No] [varchar](100) NULL,
	[Qty] [float] NULL,
	[Received_Qty] [float] NULL
)
GO
CREATE TABLE [dbo].[VIEW_SOLRITIX_RPT_861](
	[Order_Index] [varchar](13) NULL
)
GO
CREATE TABLE [dbo].[VIEW_SOLRITIX_RPT_ASN_Detail](
	[AdvanceShipNotice_Index] [varchar](13) NULL
)
GO
CREATE TABLE [dbo].[VIEW_SOLRITIX_RPT_ASN_Heder](
	[AdvanceShipNotice_Index] [varchar](13) NULL
)
GO
CREATE TABLE [dbo].[VIEW_SOLRITIX_RPT_Attached5](
	[Order_Index] [varchar](13) NULL
)
GO
CREATE TABLE [dbo].[VIEW_SOLRITIX_RPT_GEN](
	[AdvanceShipNotice_Index] [varchar](13) NULL
)
GO
CREATE TABLE [dbo].[VIEW_SOLRITIX_TRPT_SumPickingList](
	[WithDraw_Index] [varchar](13) NULL
)
GO
-- One row per sales order (frmSoView_Update): its parties, status texts (processes 10 and 24) and line totals.
CREATE VIEW [dbo].[VIEW_SOView] AS
SELECT SO.*,
       C.Customer_Id AS Customer_Id,
       C.Customer_Name AS Customer_Name,
       DT.Description AS DocumentType_Des,
       CS.Company_Name, CSL.Shipping_Location_Name, CSL.Customer_Shipping_Location_Id AS Customer_Shipping_Location_ID,
       PS.Description, PM.Description AS Status_Manifest_Des, CR.Description AS CarrierDES,
       SI.QTY, SI.Weight, SI.Volume
FROM tb_SalesOrder SO
LEFT JOIN ms_Customer C ON SO.Customer_Index = C.Customer_Index
LEFT JOIN ms_DocumentType DT ON SO.DocumentType_Index = DT.DocumentType_Index
LEFT JOIN ms_Customer_Shipping CS ON CS.Customer_Shipping_Index = SO.Customer_Shipping_Index
LEFT JOIN ms_Customer_Shipping_Location CSL ON CSL.Customer_Shipping_Location_Index = SO.Customer_Shipping_Location_Index
LEFT JOIN ms_ProcessStatus PS ON PS.Process_Id = 10 AND PS.Status = SO.Status
LEFT JOIN ms_ProcessStatus PM ON PM.Process_Id = 24 AND PM.Status = SO.Status_Manifest
LEFT JOIN ms_Carrier CR ON CR.Carrier_Index = SO.Carrier_Index
LEFT JOIN (SELECT SalesOrder_Index, SUM(Total_Qty) AS QTY, SUM(Weight) AS Weight, SUM(Volume) AS Volume
           FROM tb_SalesOrderItem WHERE ISNULL(status, 0) <> -1 GROUP BY SalesOrder_Index) SI ON SI.SalesOrder_Index = SO.SalesOrder_Index
GO
-- The locations a customer rents at a fixed rate, by group (the rate screen's storage tab, grdLocation), with their alias,
-- the group's name and the rental unit (Str1).
CREATE VIEW [dbo].[VIEW_StorageCharge_LocationServiceCharge] AS
SELECT LS.*, L.Location_Alias, G.Description AS ServiceChargeGroup_desc, LS.Str1 AS ServiceFee_Unit_Index
FROM ms_LocationServiceCharge LS
     LEFT JOIN ms_Location L ON L.Location_Index = LS.Location_Index
     LEFT JOIN svar_ServiceChargeGroup G ON G.ServiceChargeGroup_Index = LS.ServiceChargeGroup_Index
GO
CREATE TABLE [dbo].[VIEW_STORAGECHARGE_WITHDRAW](
	[Invoice_Index_StorageCharge] [float] NULL,
	[NumDay] [varchar](100) NULL,
	[Order_Index] [varchar](13) NULL,
	[WithDraw_Index] [varchar](13) NULL,
	[Order_date] [datetime] NULL,
	[WithDraw_No] [nvarchar](255) NULL,
	[WithDraw_date] [datetime] NULL,
	[Customer_Index] [varchar](50) NULL,
	[OrderItem_Index] [varchar](50) NULL,
	[Total_Qty] [float] NULL,
	[Weight] [float] NULL,
	[Volume] [float] NULL
)
GO
CREATE TABLE [dbo].[view_tag](
	[TAG_Status] [int] NULL
)
GO
CREATE TABLE [dbo].[VIEW_TAG_Header_Transfer](
	[ProductionOrderTAG_No] [nvarchar](255) NULL
)
GO
-- The stock card (008 frmStockCard_V2): one row a movement of tb_Transaction with its product, item status,
-- document type, receive order and locations; the opening balance (..._Begin) the screen fills in itself.
CREATE VIEW [dbo].[VIEW_Tran_Card_StockCard] AS
SELECT TR.Transaction_Index, TR.Transation_Date, TR.Tag_No AS TAG_NO, TR.Process_Id, TR.Transaction_Id, S.Sku_Id,
       P.Product_Name_th AS Sku_name_th, P.Product_Name_en AS Sku_name_en, IST.Description AS StatusName,
       PK.Description AS Package_Name, TR.Sku_Index, TR.ItemStatus_Index, S.Package_Index, TR.PLot AS Plot,
       S.UnitWeight_Index, S.Unit_Volume, CAST(NULL AS varchar(15)) AS ProductSubClass_ID,
       CAST(NULL AS varchar(15)) AS ProductClass_ID, PT.ProductType_Id AS ProductType_ID, P.ProductType_Index,
       S.ProductClass_Index, S.ProductSubClass_Index, DT.Description AS DocuDes, TR.DocumentType_Index AS DocumentType_index,
       O.Ref_No1, O.Ref_No3, O.Ref_No4, O.Invoice_No AS Invoice_In, O.Supplier_Index,
       CAST(NULL AS nvarchar(255)) AS Receive_Location_Name, C.Customer_Name AS Company_name,
       CAST(NULL AS varchar(13)) AS Consignee_Index, CAST(NULL AS varchar(100)) AS Ref_No2_Out,
       CAST(NULL AS varchar(100)) AS Ref_No4_Out, CAST(NULL AS varchar(100)) AS Ref_No3_Out,
       CAST(NULL AS varchar(100)) AS Company_name_out, TR.Description AS Remark, TR.OrderItem_Index,
       ISNULL(TR.Qty_In, 0) AS Qty_In, ISNULL(TR.Qty_Out, 0) AS Qty_Out, CAST(0 AS float) AS Qty_Bal_Begin,
       ISNULL(TR.Qty_In, 0) - ISNULL(TR.Qty_Out, 0) AS Qty_Bal, CAST(0 AS float) AS Weight_Bal_Begin,
       ISNULL(TR.Weight_In, 0) AS Weight_In, ISNULL(TR.Weight_Out, 0) AS Weight_Out,
       ISNULL(TR.Weight_In, 0) - ISNULL(TR.Weight_Out, 0) AS Weight_Bal, CAST(0 AS float) AS Volume_Bal_Begin,
       ISNULL(TR.Volume_In, 0) AS Volume_In, ISNULL(TR.Volume_Out, 0) AS Volume_Out,
       ISNULL(TR.Volume_In, 0) - ISNULL(TR.Volume_Out, 0) AS Volume_Bal, CAST(0 AS float) AS OrderItem_Price_Bal_Begin,
       ISNULL(TR.OrderItem_Price_In, 0) AS OrderItem_Price_In, ISNULL(TR.OrderItem_Price_Out, 0) AS OrderItem_Price_Out,
       ISNULL(TR.OrderItem_Price_In, 0) - ISNULL(TR.OrderItem_Price_Out, 0) AS OrderItem_Price_Bal,
       TR.Volume_Sku_Bal, TR.Qty_Sku_Bal, TR.Weight_Sku_Bal, TR.Customer_Index, C.Customer_Id AS Customer_ID,
       C.Customer_Name, TR.Tag_No, TR.PLot, CAST(NULL AS nvarchar(255)) AS Pallet_No,
       LF.Location_Alias AS From_Location, LT.Location_Alias AS To_Location, CAST(NULL AS varchar(100)) AS IsPick_PackRework,
       TR.add_date AS add_Date, LB.Mfg_Date, LB.Exp_Date, S.Barcode1
FROM tb_Transaction TR
LEFT JOIN ms_SKU S ON S.Sku_Index = TR.Sku_Index
LEFT JOIN ms_Product P ON P.Product_Index = S.Product_Index
LEFT JOIN ms_Package PK ON PK.Package_Index = S.Package_Index
LEFT JOIN ms_ItemStatus IST ON IST.ItemStatus_Index = TR.ItemStatus_Index
LEFT JOIN ms_ProductType PT ON PT.ProductType_Index = P.ProductType_Index
LEFT JOIN ms_DocumentType DT ON DT.DocumentType_Index = TR.DocumentType_Index
LEFT JOIN tb_Order O ON O.Order_Index = TR.Order_Index
LEFT JOIN ms_Customer C ON C.Customer_Index = TR.Customer_Index
LEFT JOIN ms_Location LF ON LF.Location_Index = TR.From_Location_Index
LEFT JOIN ms_Location LT ON LT.Location_Index = TR.To_Location_Index
LEFT JOIN tb_LocationBalance LB ON LB.LocationBalance_Index = (SELECT MIN(B.LocationBalance_Index) FROM tb_LocationBalance B WHERE B.Tag_No = TR.Tag_No AND B.Sku_Index = TR.Sku_Index)
GO
CREATE TABLE [dbo].[VIEW_Tran_withdraw](
	[Withdraw_No] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[VIEW_Transfer_AssetLocation_Detail](
	[TransferStatus_Index] [varchar](50) NULL,
	[TransferStatusLocation_Index] [varchar](50) NULL
)
GO
CREATE TABLE [dbo].[VIEW_Transfer_Log](
	[add_date] [datetime] NULL
)
GO
CREATE TABLE [dbo].[VIEW_TransferCode_Detail](
	[TransferCode_Index] [varchar](50) NULL
)
GO
CREATE TABLE [dbo].[VIEW_TransferCodeLocation](
	[TransferCode_Index] [varchar](50) NULL
)
GO
CREATE TABLE [dbo].[VIEW_TransferStatus_Confirm](
	[Status] [int] NULL,
	[TransferStatus_Index] [varchar](50) NULL,
	[TFS] [varchar](100) NULL
)
GO
CREATE TABLE [dbo].[VIEW_TransferStatusLocation](
	[TransferStatus_Index] [varchar](50) NULL
)
GO
CREATE TABLE [dbo].[VIEW_TransportFuelPrice](
	[TranItemstatus_id] [varchar](100) NULL,
	[TransportChargeFuel_Index] [varchar](13) NULL,
	[Customer_Index] [varchar](50) NULL,
	[TransportChargeGroup_Id] [varchar](50) NULL
)
GO
CREATE TABLE [dbo].[VIEW_TransportFuelPriceItem](
	[Minimum_Drop] [float] NULL,
	[RatePerUnit] [float] NULL,
	[TransportJobType_Index] [varchar](13) NULL,
	[Province_Index] [varchar](13) NULL,
	[Price_Start] [float] NULL,
	[Price_End] [float] NULL
)
GO
CREATE TABLE [dbo].[View_TransportManifestCosts](
	[status] [int] NULL
)
GO
CREATE TABLE [dbo].[VIEW_TransportPaymentPerDropItem](
	[status_id] [int] NULL,
	[Customer_Index] [varchar](50) NULL,
	[Carrier_Index] [varchar](13) NULL,
	[TransportRegion_Index] [varchar](13) NULL,
	[TransportJobType_Index] [varchar](13) NULL
)
GO
-- One row per vehicle (the truck board and the manifest's vehicle choice): its type, its driver (the
-- vehicle master keeps the driver in Employee_Index), its limits and what its open manifests carry.
CREATE VIEW [dbo].[VIEW_TruckManifest] AS
SELECT V.Vehicle_Index, V.Vehicle_ID AS Vehicle_Id, V.Vehicle_No, V.VehicleType_Index, VT.Description AS VehicleType,
       V.Employee_Index AS Driver_Index, D.Driver_name AS Driver_Name, ISNULL(V.status_id, 0) AS Status_Id,
       ISNULL(V.Weight_Vehicle, 0) AS Weight_Vehicle, ISNULL(V.Volume_Vehicle, 0) AS Volume_Vehicle,
       ISNULL(OT.Weight_OnTruck, 0) AS Weight_OnTruck, ISNULL(OT.Volume_OnTruck, 0) AS Volume_OnTruck, ISNULL(OT.Bill_OnTruck, 0) AS Bill_OnTruck,
       CASE WHEN ISNULL(V.Weight_Vehicle, 0) > 0 THEN ISNULL(OT.Weight_OnTruck, 0) * 100.0 / V.Weight_Vehicle ELSE 0 END AS Weight_Percent,
       CASE WHEN ISNULL(V.Volume_Vehicle, 0) > 0 THEN ISNULL(OT.Volume_OnTruck, 0) * 100.0 / V.Volume_Vehicle ELSE 0 END AS Volume_Percent
FROM ms_Vehicle V
LEFT JOIN ms_VehicleType VT ON VT.VehicleType_Index = V.VehicleType_Index
LEFT JOIN ms_Driver D ON D.Driver_Index = V.Employee_Index
LEFT JOIN (SELECT TM.Vehicle_Index, SUM(I.Weight_Shipped) AS Weight_OnTruck, SUM(I.Volume_Shipped) AS Volume_OnTruck, COUNT(*) AS Bill_OnTruck
           FROM tb_TransportManifest TM
           INNER JOIN tb_TransportManifestItem I ON I.TransportManifest_Index = TM.TransportManifest_Index
           WHERE TM.Status NOT IN (-1, 2) AND ISNULL(I.Status, 0) <> -1
           GROUP BY TM.Vehicle_Index) OT ON OT.Vehicle_Index = V.Vehicle_Index
GO
CREATE TABLE [dbo].[VIEW_TSS_AssignJob_Detail](
	[DocumentPlan_No] [varchar](13) NULL,
	[Plan_Process] [int] NULL
)
GO
CREATE TABLE [dbo].[VIEW_UNLOADCHARGE_WITHDRAW](
	[Invoice_Index_UNLOADCharge] [float] NULL,
	[Unit_Index] [varchar](100) NULL,
	[Rate] [float] NULL,
	[Weight] [float] NULL,
	[Volume] [float] NULL,
	[Minimumrate] [float] NULL
)
GO
CREATE TABLE [dbo].[VIEW_WELVOLOR_TagBarcode](
	[TAG_Index] [varchar](50) NULL
)
GO
-- The lines of a withdrawal with their references (frmWithdraw_ItemView.Get_grdView): SKU, item definition, the
-- line's references and note (Str1, Str2, Str5), quantities, lot, dates and the pallet its tags came from.
CREATE VIEW [dbo].[VIEW_WithDraw_Item] AS
SELECT WI.Withdraw_Index, WI.WithdrawItem_Index, WI.Sku_Index, S.Sku_Id, S.Str1 AS sku_Des, WI.ItemDefinition_Index,
	ID.ItemDefinition_Name_Th AS ItemDefinition_Name_th, WI.Str1, WI.Str2, WI.Str5, WI.Total_Qty, WI.Weight, WI.Volume, WI.PLot,
	(SELECT MAX(T.Pallet_No) FROM tb_WithdrawItemLocation WIL INNER JOIN tb_Tag T ON T.TAG_No = WIL.Tag_No
		WHERE WIL.WithdrawItem_Index = WI.WithdrawItem_Index) AS Pallet_No, WI.Mfg_Date, WI.Exp_Date
FROM tb_WithdrawItem WI
LEFT JOIN ms_SKU S ON S.Sku_Index = WI.Sku_Index
LEFT JOIN ms_ItemDefinition ID ON ID.ItemDefinition_Index = WI.ItemDefinition_Index
WHERE ISNULL(WI.Status, 0) <> -1
GO
CREATE VIEW [dbo].[VIEW_WithdrawItemLocation] AS
SELECT WIL.*,
       W.Withdraw_No AS Withdraw_No,
       W.Withdraw_Date AS Withdraw_Date,
       W.Customer_Index AS Customer_Index,
       S.Sku_Id AS Sku_Id,
       S.Str1 AS Sku_Des,
       L.Location_Alias AS Location_Alias,
       PK.Description AS Package_Des
FROM tb_WithdrawItemLocation WIL
LEFT JOIN tb_Withdraw W ON WIL.Withdraw_Index = W.Withdraw_Index
LEFT JOIN ms_SKU S ON WIL.Sku_Index = S.Sku_Index
LEFT JOIN ms_Location L ON WIL.Location_Index = L.Location_Index
LEFT JOIN ms_Package PK ON WIL.Package_Index = PK.Package_Index
GO
CREATE VIEW [dbo].[VIEW_WithdrawPopUp] AS
SELECT W.*,
       C.Customer_Id AS Customer_Id,
       C.Customer_Name AS Customer_Name
FROM tb_Withdraw W
LEFT JOIN ms_Customer C ON W.Customer_Index = C.Customer_Index
GO
