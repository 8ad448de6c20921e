-- Part 029 (sales-order screens): the views frmSalesOrder_Popup and frmSO_Tracking read (030's SOTransaction,
-- Loading_Report_SO) and the sales-order list's printout. Views and a config_Report row (015_Master.sql), so this
-- file runs after every CREATE TABLE script. A sales order's statuses are
-- the ms_ProcessStatus rows of process 10 (the sales-order screens).
-- One row per sales order: its header, customer (SupName: the owner of the goods) and consignee.
CREATE VIEW [dbo].[VIEW_RPT_SOHeader] AS
SELECT SO.*, C.Customer_Id, C.Customer_Name, C.Customer_Name AS SupName, CS.Str1 AS Company_ID, CS.Company_Name,
       CS.Address, CS.Tel, CS.Fax
FROM tb_SalesOrder SO
     LEFT JOIN ms_Customer C ON C.Customer_Index = SO.Customer_Index
     LEFT JOIN ms_Customer_Shipping CS ON CS.Customer_Shipping_Index = SO.Customer_Shipping_Index
GO
-- One row per sales-order line with its order, consignee, SKU and order status (frmSO_Tracking).
CREATE VIEW [dbo].[VIEW_SO_Tracking] AS
SELECT SO.SalesOrder_Index, SO.SalesOrder_No, SO.SalesOrder_Date, SO.Customer_Index, SO.Customer_Shipping_Index, SO.Status,
       CS.Company_Name, SI.SalesOrderItem_Index, SI.Sku_Index, S.Sku_Id, S.Str1, SI.Total_Qty, SI.Qty, SI.Total_Qty_Withdraw,
       PS.Description
FROM tb_SalesOrder SO
     INNER JOIN tb_SalesOrderItem SI ON SI.SalesOrder_Index = SO.SalesOrder_Index
     LEFT JOIN ms_SKU S ON S.Sku_Index = SI.Sku_Index
     LEFT JOIN ms_Customer_Shipping CS ON CS.Customer_Shipping_Index = SO.Customer_Shipping_Index
     LEFT JOIN ms_ProcessStatus PS ON PS.Process_Id = 10 AND PS.Status = SO.Status
GO
-- The sales-order printout frmSoView_Update lists in its print box (config_Report, process 10) and loads through
-- 026's Loading_Report with "And SalesOrder_Index = ...": one row per line with its order, customer and consignee.
CREATE VIEW [dbo].[VIEW_RPT_SalesOrder] AS
SELECT SO.SalesOrder_Index, SO.SalesOrder_No, SO.SalesOrder_Date, SO.Expected_Delivery_Date, C.Customer_Id, C.Customer_Name,
       CS.Company_Name, SO.Remark, SI.Item_Seq, S.Sku_Id, S.Str1 AS Sku_Des, SI.PLot, SI.Qty, PK.Description AS Package,
       SI.Total_Qty
FROM tb_SalesOrderItem SI
     INNER JOIN tb_SalesOrder SO ON SO.SalesOrder_Index = SI.SalesOrder_Index
     LEFT JOIN ms_Customer C ON C.Customer_Index = SO.Customer_Index
     LEFT JOIN ms_Customer_Shipping CS ON CS.Customer_Shipping_Index = SO.Customer_Shipping_Index
     LEFT JOIN ms_SKU S ON S.Sku_Index = SI.Sku_Index
     LEFT JOIN ms_Package PK ON PK.Package_Index = SI.Package_Index
GO
INSERT INTO config_Report (Report_Name, Report_Group, Seq, DataSet_Name, DataTable_Name, View_Name, Report_Path, Description, Process_Id, IsVisible) VALUES
('SO_PRINTOUT', 'WMS_STD_OUTB_Report', 1, 'dsSalesOrder', 'VIEW_RPT_SalesOrder', 'VIEW_RPT_SalesOrder', 'rptSalesOrder.rpt', N'ใบสั่งขาย', 10, 1)
GO
