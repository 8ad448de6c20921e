-- Part 012 (ASN screens): the print list of frmASNview (config_Report rows of process 16: 015_Master.sql creates
-- the table, so this file runs after every CREATE TABLE script). frmASN_SelectItemPrint loads ZATTACHED5 with
-- "And Order_Index = <the notice's index> AND (Sku_Id = N'...' OR ...) Order by Seq" (or "Order by sku_id").
-- One row per live line of a notice, with its notice (Order_Index), SKU, lot and quantity.
CREATE VIEW [dbo].[VIEW_RPT_ASN_Attached5] AS
SELECT H.AdvanceShipNotice_Index AS Order_Index, H.AdvanceShipNotice_No, H.AdvanceShipNotice_Date, C.Customer_Name,
       I.AdvanceShipNoticeItem_Index, I.Item_Seq AS Seq, SKU.Sku_Id, SKU.Str1 AS Sku_Des, I.PLot, I.Qty,
       PK.Description AS Package, I.Total_Qty
FROM tb_AdvanceShipNoticeItem I
     INNER JOIN tb_AdvanceShipNotice H ON H.AdvanceShipNotice_Index = I.AdvanceShipNotice_Index
     LEFT JOIN ms_Customer C ON C.Customer_Index = H.Customer_Index
     LEFT JOIN ms_SKU SKU ON SKU.Sku_Index = I.Sku_Index
     LEFT JOIN ms_Package PK ON PK.Package_Index = I.Package_Index
WHERE I.Status <> -1
GO
INSERT INTO config_Report (Report_Name, Report_Group, Seq, DataSet_Name, DataTable_Name, View_Name, Report_Path, Description, Process_Id, IsVisible) VALUES
('ZATTACHED5', 'WMS_STD_INB_Report', 1, 'dsRPT_ASN', 'VIEW_RPT_ASN_Attached5', 'VIEW_RPT_ASN_Attached5', 'rptASN_Attached5.rpt', N'ใบรับเข้า (สติกเกอร์ Qty)', 16, 1)
GO
