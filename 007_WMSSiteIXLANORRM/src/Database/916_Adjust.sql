-- Columns of tb_Adjust (created in 041_VRWareHouse.sql) that AdjustTransaction_Update writes; the
-- stored SELECT / ORDER BY text of a config_CustomSetting key (GetConfig_Picking, parts 016, 010).
ALTER TABLE [dbo].[tb_Adjust] ADD [Adjust_Time] nvarchar(50) NULL
GO
ALTER TABLE [dbo].[tb_Adjust] ADD [Ref_No1] varchar(50) NULL
GO
ALTER TABLE [dbo].[tb_Adjust] ADD [Ref_No2] varchar(50) NULL
GO
ALTER TABLE [dbo].[tb_Adjust] ADD [Ref_No3] varchar(50) NULL
GO
ALTER TABLE [dbo].[tb_Adjust] ADD [Ref_No4] varchar(50) NULL
GO
ALTER TABLE [dbo].[tb_Adjust] ADD [Ref_No5] varchar(50) NULL
GO
ALTER TABLE [dbo].[tb_Adjust] ADD [Customer_Index] varchar(13) NULL
GO
ALTER TABLE [dbo].[tb_Adjust] ADD [DocumentType_Index] varchar(13) NULL
GO
ALTER TABLE [dbo].[tb_Adjust] ADD [Comment] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_Adjust] ADD [Str1] nvarchar(100) NULL
GO
ALTER TABLE [dbo].[tb_Adjust] ADD [Str2] nvarchar(100) NULL
GO
ALTER TABLE [dbo].[tb_Adjust] ADD [Str3] nvarchar(100) NULL
GO
ALTER TABLE [dbo].[tb_Adjust] ADD [Str4] nvarchar(100) NULL
GO
ALTER TABLE [dbo].[tb_Adjust] ADD [Str5] nvarchar(100) NULL
GO
ALTER TABLE [dbo].[tb_Adjust] ADD [Flo1] float NULL
GO
ALTER TABLE [dbo].[tb_Adjust] ADD [Flo2] float NULL
GO
ALTER TABLE [dbo].[tb_Adjust] ADD [Flo3] float NULL
GO
ALTER TABLE [dbo].[tb_Adjust] ADD [Flo4] float NULL
GO
ALTER TABLE [dbo].[tb_Adjust] ADD [Flo5] float NULL
GO
ALTER TABLE [dbo].[tb_Adjust] ADD [Count_Amount] float NULL
GO
ALTER TABLE [dbo].[tb_Adjust] ADD [add_by] varchar(50) NULL
GO
ALTER TABLE [dbo].[tb_Adjust] ADD [add_date] datetime NULL DEFAULT (getdate())
GO
ALTER TABLE [dbo].[tb_Adjust] ADD [add_branch] int NULL
GO
ALTER TABLE [dbo].[tb_Adjust] ADD [update_by] varchar(50) NULL
GO
ALTER TABLE [dbo].[tb_Adjust] ADD [update_date] datetime NULL
GO
ALTER TABLE [dbo].[tb_Adjust] ADD [update_branch] int NULL
GO
ALTER TABLE [dbo].[config_CustomSetting] ADD [Config_Picking] nvarchar(2000) NULL
GO
-- The pallet type a document type's new tags start with (016 getBalance.getStrPalletType, Adjust_Support.genTag_No).
ALTER TABLE [dbo].[ms_DocumentType] ADD [document_group_name] varchar(50) NULL
GO
-- The count document printout (ADJ_PRINTOUT, SUM_ADJ_PRINTOUT: dsSummary_Adjust of part 025): one row per
-- counted line with its document, location, product and customer. frmAdjust_Update lists the
-- config_Report rows of process 4 in its print box and loads the chosen one with "And Adjust_Index = ...".
CREATE VIEW [dbo].[VIEW_Summary_Adjust] AS
SELECT A.Adjust_Index, A.Adjust_No, A.Adjust_Date, A.Status, L.Location_Alias, AIL.Tag_No, S.Sku_Id, P.Product_Name_th,
       AIL.Lot_No, AIL.Plot AS PLot, AIL.Serial_No, I.Description AS ItemStatus_Description, C.Title, C.Customer_Name,
       AIL.Qty_Bal, AIL.Qty_1st_Count, AIL.Qty_2nd_Count, AIL.Qty_3rd_Count, AIL.Adjust_Qty
FROM tb_Adjust A
     INNER JOIN tb_AdjustItemLocation AIL ON AIL.Adjust_Index = A.Adjust_Index
     LEFT JOIN ms_Location L ON L.Location_Index = AIL.Location_Index
     LEFT JOIN ms_SKU S ON S.Sku_Index = AIL.Sku_Index
     LEFT JOIN ms_Product P ON P.Product_Index = S.Product_Index
     LEFT JOIN ms_ItemStatus I ON I.ItemStatus_Index = AIL.ItemStatus_Index
     LEFT JOIN ms_Customer C ON C.Customer_Index = A.Customer_Index
GO
INSERT INTO config_Report (Report_Name, Report_Group, Seq, DataSet_Name, DataTable_Name, View_Name, Report_Path, Description, Process_Id, IsVisible) VALUES
('ADJ_PRINTOUT', 'WMS_STD_RENLARIA_Report', 1, 'dsSummary_Adjust', 'VIEW_Summary_Adjust', 'VIEW_Summary_Adjust', 'rptAdjust.rpt', N'ADJ_PRINTOUT', 4, 1),
('SUM_ADJ_PRINTOUT', 'WMS_STD_RENLARIA_Report', 2, 'dsSummary_Adjust', 'VIEW_Summary_Adjust', 'VIEW_Summary_Adjust', 'rptSummary_Adjust.rpt', N'SUM_ADJ_PRINTOUT', 4, 1)
GO
-- The production line Adjust_Support gives the tags of a count above the book (genTag_No: its Id is a digit of the tag).
INSERT INTO ms_ProductionLine (ProductionLine_Index, ProductionLine_Id, Description) VALUES ('0010000000000', '0', N'Adjust')
GO
INSERT INTO Sy_AutoNumber (Sys_Key, Sys_Value, Branch_ID) VALUES ('ProductionLine_Index', '0010000000000', 1)
GO
-- The counted lines frmAdjust_Show_Select adjusts (withdraw to adjust a stock difference): book (Qty_Bal),
-- count (QTY_COUNT), their difference (QTY_DIFF), what the tag holds now (QTY_CURRENT), whether the line is
-- counted (adjStatus -9) and adjusted (Str3 '2').
CREATE VIEW [dbo].[VIEW_ADJUST_SHOWALL] AS
SELECT A.Adjust_Index, A.Adjust_No, A.Adjust_Date, AIL.AdjustItemLocation_Index, AIL.Location_Index, L.Location_Alias,
       AIL.Tag_No, AIL.Sku_Index, S.Sku_Id, AIL.Plot AS Batch, AIL.Qty_Bal, AIL.Qty_1st_Count AS QTY_COUNT,
       ISNULL(AIL.Qty_1st_Count, 0) - ISNULL(AIL.Qty_Bal, 0) AS QTY_DIFF,
       (SELECT ISNULL(SUM(LB.Qty_Bal), 0) FROM tb_LocationBalance LB WHERE LB.Location_Index = AIL.Location_Index
           AND LB.Sku_Index = AIL.Sku_Index AND ISNULL(LB.Tag_No, '') = ISNULL(AIL.Tag_No, '')) AS QTY_CURRENT,
       S.Package_Index, PK.Description AS Package, AIL.ItemStatus_Index, IST.Description AS ITEMSTATUS,
       AIL.Adjust_User, AIL.Adjust_TimeStamp, ISNULL(LB.ERP_Location, '') AS ERP_Location, AIL.LocationBalance_Index,
       AIL.Status AS adjStatus, CASE AIL.Status WHEN -9 THEN N'ตรวจนับแล้ว' ELSE N'รอตรวจนับ' END AS AdjStatusDes,
       AIL.Str3, CASE AIL.Str3 WHEN '2' THEN N'ปรับยอดแล้ว' ELSE N'' END AS AutoAdjustDes
FROM tb_AdjustItemLocation AIL
INNER JOIN tb_Adjust A ON A.Adjust_Index = AIL.Adjust_Index
LEFT JOIN ms_Location L ON L.Location_Index = AIL.Location_Index
LEFT JOIN tb_LocationBalance LB ON LB.LocationBalance_Index = AIL.LocationBalance_Index
LEFT JOIN ms_SKU S ON S.Sku_Index = AIL.Sku_Index
LEFT JOIN ms_Package PK ON PK.Package_Index = S.Package_Index
LEFT JOIN ms_ItemStatus IST ON IST.ItemStatus_Index = AIL.ItemStatus_Index
GO
