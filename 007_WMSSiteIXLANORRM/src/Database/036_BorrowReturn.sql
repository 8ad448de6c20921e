-- Part 036 (WMS_STD_TMM_BorrowReturn) with its data layer 037: the column settings of the borrow and
-- return screens, their document statuses, and the views the data layer reads to show, confirm and
-- cancel borrow/return documents. tb_Borrow(Location), tb_BorrowReturn(Location): 037_BorrowReturn.sql.
CREATE TABLE [dbo].[config_Borrow](
	[Controls_Name] varchar(100) NOT NULL,
	[Description] nvarchar(200) NULL,
	[IsUse] bit NULL,
 CONSTRAINT [PK_config_Borrow] PRIMARY KEY ([Controls_Name])
)
GO
CREATE TABLE [dbo].[config_BorrowReturn](
	[Controls_Name] varchar(100) NOT NULL,
	[Description] nvarchar(200) NULL,
	[IsUse] bit NULL,
 CONSTRAINT [PK_config_BorrowReturn] PRIMARY KEY ([Controls_Name])
)
GO
-- Statuses of borrow (Process_Id 13) and return (14) documents, as the data layer sets them.
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (13, -1, 'Cancel', 5, 0)
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (13, 1, 'Save', 1, 0)
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (13, 2, 'Confirm', 2, 0)
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (13, 3, 'Partly returned', 3, 0)
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (13, 4, 'Returned', 4, 0)
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (14, -1, 'Cancel', 3, 0)
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (14, 1, 'Save', 1, 0)
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (14, 2, 'Confirm', 2, 0)
GO
-- The statuses a screen lists (Show = 1): those not switched off.
CREATE VIEW [dbo].[VIEW_ProcessStatus] AS
SELECT PS.Process_Id, PS.Status, PS.Description, PS.Seq, PS.Status_id, 1 AS Show
FROM ms_ProcessStatus PS
WHERE ISNULL(PS.Status_id, 0) <> -1
GO
-- One row per borrow line with its document, locations, product type and receive date (confirm).
CREATE VIEW [dbo].[VIEW_Borrow_Confirm] AS
SELECT BL.*, B.Borrow_No, B.Borrow_Date, B.Customer_Index, B.DocumentType_Index,
       FL.Location_Alias AS From_Location_Alias, TL.Location_Alias AS To_Location_Alias,
       P.ProductType_Index, O.Order_Date
FROM tb_BorrowLocation BL
     INNER JOIN tb_Borrow B ON B.Borrow_Index = BL.Borrow_Index
     LEFT JOIN ms_Location FL ON FL.Location_Index = BL.From_Location_Index
     LEFT JOIN ms_Location TL ON TL.Location_Index = BL.To_Location_Index
     LEFT JOIN ms_SKU S ON S.Sku_Index = BL.Sku_Index
     LEFT JOIN ms_Product P ON P.Product_Index = S.Product_Index
     LEFT JOIN tb_Order O ON O.Order_Index = BL.Order_Index
GO
-- One row per return line with its document, locations, product type and receive date (confirm).
CREATE VIEW [dbo].[VIEW_BorrowReturn_Confirm] AS
SELECT BRL.*, BR.BorrowReturn_No, BR.BorrowReturn_Date, BR.Customer_Index, BR.DocumentType_Index,
       FL.Location_Alias AS From_Location_Alias, TL.Location_Alias AS To_Location_Alias,
       P.ProductType_Index, O.Order_Date
FROM tb_BorrowReturnLocation BRL
     INNER JOIN tb_BorrowReturn BR ON BR.BorrowReturn_Index = BRL.BorrowReturn_Index
     LEFT JOIN ms_Location FL ON FL.Location_Index = BRL.From_Location_Index
     LEFT JOIN ms_Location TL ON TL.Location_Index = BRL.To_Location_Index
     LEFT JOIN ms_SKU S ON S.Sku_Index = BRL.Sku_Index
     LEFT JOIN ms_Product P ON P.Product_Index = S.Product_Index
     LEFT JOIN tb_Order O ON O.Order_Index = BRL.Order_Index
GO
-- The lines of a return document as frmBorrowReturn's grid shows them, with the borrow line each
-- comes from and what of it is still out.
CREATE VIEW [dbo].[VIEW_BorrowReturn_Detail] AS
SELECT BRL.*, BRL.Total_Qty AS Qty, BRL.Weight AS WeightOut, BRL.Volume AS VolumeOut, BRL.Item_Qty AS QtyItemOut,
       BRL.Price AS Price_Out, BRL.MfgDate AS Mfg_Date, BRL.ExpDate AS Exp_Date, BRL.PallNo AS Pallet_No,
       BRL.From_LocationBalance_Index AS LocationBalance_Index,
       S.Sku_Id, S.Str1 AS Description, P.Product_Name_th, P.Product_Name_en AS Product_Name_eng, PK.Description AS Package_sku,
       FL.Location_Alias AS From_Location, TL.Location_Alias AS To_Location, TL.Location_Alias AS To_Location_Alias,
       OS.Description AS Old_ItemStatus_Description, OS.Description AS ItemStatus_Des,
       B.Borrow_No, B.Borrow_Name, BL.Total_Qty AS Borrow_Total_Qty, BL.Total_Qty - ISNULL(BL.Return_Qty, 0) AS Remain_Qty
FROM tb_BorrowReturnLocation BRL
     LEFT JOIN tb_BorrowLocation BL ON BL.BorrowLocation_Index = BRL.BorrowLocation_Index
     LEFT JOIN tb_Borrow B ON B.Borrow_Index = BL.Borrow_Index
     LEFT JOIN ms_SKU S ON S.Sku_Index = BRL.Sku_Index
     LEFT JOIN ms_Product P ON P.Product_Index = S.Product_Index
     LEFT JOIN ms_Package PK ON PK.Package_Index = BRL.Package_Index
     LEFT JOIN ms_Location FL ON FL.Location_Index = BRL.From_Location_Index
     LEFT JOIN ms_Location TL ON TL.Location_Index = BRL.To_Location_Index
     LEFT JOIN ms_ItemStatus OS ON OS.ItemStatus_Index = BRL.Old_ItemStatus_Index
GO
-- Asset balances with their location balance (serial numbers still in stock): the stock-by-location screen (008
-- frmAssetLocation) sums their quantity, weight and volume per balance, frmAssetManagement lists their numbers.
CREATE VIEW [dbo].[VIEW_AssetLocationBalance] AS
SELECT A.AssetLocationBalance_Index, A.Asset_No, A.Serial_No AS AssetSerial_No, A.Qty_Bal - A.ReserveQty AS Asset_Qty_Free,
       A.Serial_No, A.Description, A.Status, A.Qty_Bal, A.Weight_Bal, A.Volume_Bal,
       LB.LocationBalance_Index, LB.Location_Index, L.Location_Alias, LB.Sku_Index, S.Sku_Id, LB.Customer_Index, LB.ItemStatus_Index
FROM tb_AssetLocationBalance A
     INNER JOIN tb_LocationBalance LB ON LB.LocationBalance_Index = A.LocationBalance_Index
     LEFT JOIN ms_Location L ON L.Location_Index = LB.Location_Index
     LEFT JOIN ms_SKU S ON S.Sku_Index = LB.Sku_Index
GO
-- Borrow lines still out after their expected return date (the overdue alert).
CREATE VIEW [dbo].[VIEW_Lordalia_Alert_BorrowReturn] AS
SELECT B.Borrow_Index, B.Borrow_No, B.Borrow_Date, B.Borrow_Name, B.ExpectedReturn_Date, B.Customer_Index, B.Department_Name,
       BL.BorrowLocation_Index, BL.Sku_Index, S.Sku_Id, BL.Total_Qty, ISNULL(BL.Return_Qty, 0) AS Return_Qty,
       BL.Total_Qty - ISNULL(BL.Return_Qty, 0) AS Remain_Qty
FROM tb_Borrow B
     INNER JOIN tb_BorrowLocation BL ON BL.Borrow_Index = B.Borrow_Index
     LEFT JOIN ms_SKU S ON S.Sku_Index = BL.Sku_Index
WHERE B.Status IN (2, 3) AND BL.Total_Qty - ISNULL(BL.Return_Qty, 0) > 0 AND B.ExpectedReturn_Date < GETDATE()
GO
-- The lines of borrow documents as the borrow screen, the return screen (lines still out) and the
-- borrow-overdue report read them. 006_ReportSite.sql holds a placeholder table of this name, which
-- is replaced here by the view.
DROP TABLE [dbo].[VIEW_Borrow_Detail]
GO
CREATE VIEW [dbo].[VIEW_Borrow_Detail] AS
SELECT B.Borrow_Index, B.Borrow_No, B.Borrow_Date, B.Borrow_Name, B.ExpectedReturn_Date, B.Comment, B.Tel, B.Email,
       B.DocumentType_Index, B.Department_index AS Department_Index, B.Department_Name AS Department_Des, B.Customer_Index,
       C.Customer_Id, C.Title, C.Customer_Name,
       BL.BorrowLocation_Index, BL.BorrowLocation_Index AS BorrowItem_Index, BL.Status, BL.Sku_Index, S.Sku_Id, S.Str1 AS Sku_Des, S.Str1 AS Description,
       BL.Str1, BL.Str2, BL.Str3, S.Product_Index, P.ProductType_Index, P.Product_Name_th, P.Product_Name_en, P.Product_Name_en AS Product_Name_eng,
       S.Model_Index, S.Brand_Index, BL.Order_Index, BL.OrderItem_Index, O.Order_Date, BL.Lot_No, BL.Plot, BL.Serial_No, BL.Asset_No,
       BL.AssetLocationBalance_Index, BL.Tag_No, BL.Package_Index, BL.Item_Package_Index, PK.Description AS Package_sku,
       BL.Total_Qty, BL.Total_Qty AS Qty, ISNULL(BL.Return_Qty, 0) AS Return_Qty,
       BL.Weight, BL.Weight AS WeightOut, BL.Volume, BL.Volume AS VolumeOut, BL.Item_Qty AS QtyItemOut, BL.Price AS Price_Out,
       BL.Pallet_Qty, BL.PalletType_Index, ISNULL(BL.PallNo, '') AS Pallet_No, BL.MfgDate AS Mfg_Date, BL.ExpDate AS Exp_Date,
       BL.From_LocationBalance_Index AS LocationBalance_Index, BL.To_LocationBalance_Index,
       BL.Old_ItemStatus_Index, OS.Description AS Old_ItemStatus_Description, OS.Description AS ItemStatus,
       BL.New_ItemStatus_Index, NS.Description AS New_ItemStatus_Des,
       BL.From_Location_Index, FL.Location_Alias AS From_Location, BL.To_Location_Index, TL.Location_Alias AS To_Location,
       TL.Location_Index, TL.Location_Alias, TL.Location_Id,
       DATEDIFF(day, B.ExpectedReturn_Date, GETDATE()) AS OverOue_Date
FROM tb_Borrow B
     INNER JOIN tb_BorrowLocation BL ON BL.Borrow_Index = B.Borrow_Index
     LEFT JOIN ms_Customer C ON C.Customer_Index = B.Customer_Index
     LEFT JOIN ms_SKU S ON S.Sku_Index = BL.Sku_Index
     LEFT JOIN ms_Product P ON P.Product_Index = S.Product_Index
     LEFT JOIN ms_Package PK ON PK.Package_Index = BL.Package_Index
     LEFT JOIN tb_Order O ON O.Order_Index = BL.Order_Index
     LEFT JOIN ms_ItemStatus OS ON OS.ItemStatus_Index = BL.Old_ItemStatus_Index
     LEFT JOIN ms_ItemStatus NS ON NS.ItemStatus_Index = BL.New_ItemStatus_Index
     LEFT JOIN ms_Location FL ON FL.Location_Index = BL.From_Location_Index
     LEFT JOIN ms_Location TL ON TL.Location_Index = BL.To_Location_Index
GO
-- The print-outs the borrow (Process_Id 13) and return (14) screens list (config_Report: 015_Master.sql).
INSERT INTO config_Report (Report_Name, Report_Group, Seq, DataSet_Name, DataTable_Name, View_Name, Report_Path, Description, Process_Id, IsVisible) VALUES
('rptBorrow', 'WMS_STD_TMM_BorrowReturn', 1, 'dsBorrow', 'VIEW_Borrow_Detail', 'VIEW_Borrow_Detail', 'rptBorrow.rpt', N'Borrow', 13, 1),
('rptBorrowReturn', 'WMS_STD_TMM_BorrowReturn', 1, 'dsBorrowReturn', 'VIEW_BorrowReturn_Detail', 'VIEW_BorrowReturn_Detail', 'rptBorrowReturn.rpt', N'Borrow return', 14, 1)
GO
