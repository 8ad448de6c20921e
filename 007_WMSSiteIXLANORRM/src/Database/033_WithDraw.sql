-- Part 033 (WMS_STD_OUTB_WithDraw): the truck that takes a withdrawal out, and the views its screens
-- and reports read (withdrawal print-out, tag-out list grouped by product). Columns as the
-- INSERT/UPDATE/SELECT statements of 033 and its data layer 002 and the report data sets name them.
-- tb_Withdraw, tb_WithdrawItem, tb_WithdrawItemLocation: 002_WithDraw.sql.
CREATE TABLE [dbo].[tb_WithDrawTruckOut](
	[WithDrawTruckOut_Index] varchar(13) NOT NULL,
	[WithDraw_Index] varchar(13) NULL,
	[Container_Index] varchar(13) NULL,
	[Container_No] varchar(50) NULL,
	[Transport_From] varchar(50) NULL,
	[Transport_To] varchar(50) NULL,
	[Vehicle_No] varchar(50) NULL,
	[VehicleType_Index] varchar(13) NULL,
	[Driver_Name] varchar(50) NULL,
	[Time_InGate] varchar(50) NULL,
	[Time_OutGate] varchar(50) NULL,
	[Time_StartLoad] varchar(50) NULL,
	[Time_FinistLoad] varchar(50) NULL,
	[Loading_Date] datetime NULL,
	[Round] varchar(50) NULL,
	[Status_Id] int NOT NULL DEFAULT 0,
	[add_by] varchar(50) NULL,
	[add_date] datetime NULL DEFAULT GETDATE(),
	[add_branch] int NULL,
	[update_by] varchar(50) NULL,
	[update_date] datetime NULL,
	[update_branch] int NULL,
 CONSTRAINT [PK_tb_WithDrawTruckOut] PRIMARY KEY ([WithDrawTruckOut_Index])
)
GO
-- The trucks of a withdrawal with the names of their vehicle and container types.
CREATE VIEW [dbo].[VIEW_3PL_WithDrawTruckOutDetail] AS
SELECT T.*, VT.Description AS VehicleType_Description, C.Description AS Container_Description
FROM tb_WithDrawTruckOut T
     LEFT JOIN ms_VehicleType VT ON VT.VehicleType_Index = T.VehicleType_Index
     LEFT JOIN ms_Container C ON C.Container_Index = T.Container_Index
GO
-- Withdrawal print-out, header: the document with its customer (address, contacts) and consignee.
CREATE VIEW [dbo].[V_RPT_JobWithdraw_Header] AS
SELECT W.Withdraw_Index, W.Withdraw_No, W.Withdraw_Date, W.Ref_No1, W.Ref_No2, W.Ref_No3, W.Ref_No4, W.Ref_No5,
       W.Contact_Name, W.Comment, W.Str5, W.SO_No, W.Invoice_No, DT.Description,
       C.Customer_Id, C.Title, C.Customer_Name, C.Address, C.tel AS Tel, C.fax AS Fax, C.mobile AS Mobile, C.email AS Email,
       C.contact_Person AS Contact_Person, C.contact_Person2 AS Contact_Person2, C.contact_Person3 AS Contact_Person3,
       P.Province, D.District, C.district_Index AS District_Index,
       CS.Title AS Customer_ShippingTitle, CS.Company_Name AS Customer_ShippingName, CS.Customer_Shipping_Index AS Customer_ShippingID
FROM tb_Withdraw W
     LEFT JOIN ms_Customer C ON C.Customer_Index = W.Customer_Index
     LEFT JOIN ms_Province P ON P.Province_index = C.province_Index
     LEFT JOIN ms_District D ON D.District_Index = C.district_Index
     LEFT JOIN ms_Customer_Shipping CS ON CS.Customer_Shipping_Index = W.Customer_Shipping_Index
     LEFT JOIN ms_DocumentType DT ON DT.DocumentType_Index = W.DocumentType_Index
GO
-- Withdrawal print-out, lines: each picked location line with its product, status, package and pallet.
CREATE VIEW [dbo].[V_RPT_JobWithdraw_Detail] AS
SELECT W.Withdraw_Index, W.Withdraw_No, W.Withdraw_Date, WI.WithdrawItem_Index, S.Sku_Id, S.Str1 AS Sku_Description,
       WL.Plot, WL.Serial_No, IST.Description AS ItemStatus_Description, WL.Total_Qty, PK.Description AS Package_Description,
       L.Location_Alias, WL.Tag_No, PT.palletType_Id AS PalletType_Id, PT.pallet_Name AS Pallet_Name,
       WI.Mfg_Date, WI.Exp_Date, WL.Weight, WL.Volume, WI.Str1, WI.Str2, WI.Str4
FROM tb_WithdrawItemLocation WL
     INNER JOIN tb_Withdraw W ON W.Withdraw_Index = WL.Withdraw_Index
     LEFT JOIN tb_WithdrawItem WI ON WI.WithdrawItem_Index = WL.WithdrawItem_Index
     LEFT JOIN ms_SKU S ON S.Sku_Index = WL.Sku_Index
     LEFT JOIN ms_ItemStatus IST ON IST.ItemStatus_Index = WL.ItemStatus_Index
     LEFT JOIN ms_Package PK ON PK.Package_Index = WL.Package_Index
     LEFT JOIN ms_Location L ON L.Location_Index = WL.Location_Index
     LEFT JOIN tb_LocationBalance LB ON LB.LocationBalance_Index = WL.LocationBalance_Index
     LEFT JOIN ms_PalletType PT ON PT.PalletType_Index = LB.PalletType_Index
WHERE ISNULL(WL.Status, 0) <> -1
GO
-- The live lines of a withdrawal summed per product, package and lot, with the consignee (tag-out list).
CREATE VIEW [dbo].[VIEW_WithDrawGroup_Sku] AS
SELECT WI.Withdraw_Index, W.Withdraw_No, WI.Sku_Index, S.Sku_Id, P.Product_Name_th AS Product_Name_Th, P.Product_Name_en AS Product_Name_Eng,
       WI.Package_Index, PK.Description AS Package, WI.PLot AS Plot,
       W.Customer_Shipping_Index, CS.Title, CS.Company_Name,
       SUM(WI.Total_Qty) AS Total_Qty, SUM(WI.Weight) AS Weight, SUM(WI.Volume) AS Volume
FROM tb_WithdrawItem WI
     INNER JOIN tb_Withdraw W ON W.Withdraw_Index = WI.Withdraw_Index
     LEFT JOIN ms_SKU S ON S.Sku_Index = WI.Sku_Index
     LEFT JOIN ms_Product P ON P.Product_Index = S.Product_Index
     LEFT JOIN ms_Package PK ON PK.Package_Index = WI.Package_Index
     LEFT JOIN ms_Customer_Shipping CS ON CS.Customer_Shipping_Index = W.Customer_Shipping_Index
WHERE ISNULL(WI.Status, 0) <> -1
GROUP BY WI.Withdraw_Index, W.Withdraw_No, WI.Sku_Index, S.Sku_Id, P.Product_Name_th, P.Product_Name_en, WI.Package_Index, PK.Description, WI.PLot,
         W.Customer_Shipping_Index, CS.Title, CS.Company_Name
GO
-- The BarTender template each label row belongs to and whether it is printed (config_TagBarcode.GetAllAsDataTable_Template).
ALTER TABLE [dbo].[config_TagBarcode] ADD [TEMPLATE_Name] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[config_TagBarcode] ADD [IsUse] int NULL
GO
-- A withdrawal's statuses (process 2): the withdrawal reports' status lists and status columns.
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (2, 1, 'New', 1, 0)
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (2, 2, 'Confirmed', 2, 0)
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (2, -1, 'Cancelled', 3, 0)
GO
