-- Part 004 (goods receipt): receive columns of tb_Order, tb_OrderItem (006_ReportSite.sql creates them) and
-- tb_Tag (037_BorrowReturn.sql), and the views the receive screens read. Runs after those scripts.

ALTER TABLE [dbo].[tb_Order] ADD [Consignee_Index] varchar(50) NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [Order_Time] nvarchar(50) NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [Departure_Date] datetime NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [Arrival_Date] datetime NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [Ref_No1] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [Ref_No2] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [Ref_No3] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [Ref_No4] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [Ref_No5] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [Lot_No] nvarchar(50) NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [Department_Index] varchar(50) NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [Comment] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [Str1] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [Str2] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [Str3] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [Str4] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [Str5] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [Str6] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [Str7] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [Str8] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [Str9] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [Str10] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [Flo1] float NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [Flo2] float NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [Flo3] float NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [Flo4] float NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [Flo5] float NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [ASN_No] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [Invoice_No] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [PO_No] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [Checker_Name] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [ApprovedBy_Name] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [HandlingType_Index] varchar(50) NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [Vassel_Name] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [Flight_No] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [Vehicle_No] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [Transport_by] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [Origin_Port_Id] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [Origin_Country_Id] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [Destination_Port_Id] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [Destination_Country_Id] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [Terminal_Id] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [Receive_Type] int NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [add_by] varchar(50) NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [add_date] datetime NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [add_branch] int NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [update_by] varchar(50) NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [update_date] datetime NULL
GO
ALTER TABLE [dbo].[tb_Order] ADD [update_branch] int NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Lot_No] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Package_Index] varchar(50) NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Item_Package_Index] varchar(50) NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Ratio] float NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Plan_Qty] float NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Item_Qty] float NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Qty_Per_Pck] float NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Weight_Per_Pck] float NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Volume_Per_Pck] float NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [OrderItem_Price] float NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Price_Per_Pck] float NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Pallet_Qty] float NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [PalletType_Index] varchar(50) NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Serial_No] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Mfg_Date] datetime NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Exp_date] datetime NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [IsMfg_Date] bit NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [IsExp_Date] bit NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Is_SN] bit NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Consignee_Index] varchar(50) NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [HandlingType_Index] varchar(50) NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [ItemDefinition_Index] varchar(50) NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [DocumentPlan_Index] varchar(50) NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [DocumentPlanItem_Index] varchar(50) NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [DocumentPlan_No] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Plan_Process] int NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [ASN_No] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [PO_No] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Invoice_No] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Declaration_No] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [HS_Code] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [ItemDescription] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Comment] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Seq] int NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Str1] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Str2] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Str3] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Str4] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Str5] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Str6] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Str7] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Str8] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Str9] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Str10] nvarchar(255) NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Flo1] float NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Flo2] float NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Flo3] float NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Flo4] float NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Flo5] float NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Tax1] float NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Tax2] float NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Tax3] float NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Tax4] float NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Tax5] float NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [update_by] varchar(50) NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [update_date] datetime NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [update_branch] int NULL
GO
ALTER TABLE [dbo].[tb_Tag] ADD [update_by] varchar(50) NULL
GO
ALTER TABLE [dbo].[tb_Tag] ADD [update_date] datetime NULL
GO
ALTER TABLE [dbo].[tb_Tag] ADD [update_branch] int NULL
GO
ALTER TABLE [dbo].[tb_Tag] ADD [Print_Status] int NULL
GO
CREATE VIEW [dbo].[VIEW_OrderAllocateQtyDetail] AS
SELECT A.OrderItem_Index, A.Sku_Index, S.Sku_Id, A.Qty, A.Ratio, A.Total_Qty, A.Item_Qty, A.Computer_Name
FROM temp_Allocate_Qty A LEFT OUTER JOIN ms_SKU S ON A.Sku_Index = S.Sku_Index
GO
-- The receiving form's print list (Process_Id 1): the receipt note.
INSERT INTO config_Report (Report_Name, Report_Group, Seq, DataSet_Name, DataTable_Name, View_Name, Report_Path, Description, Process_Id, IsVisible) VALUES
('rptReceiptNote', 'WMS_ZENVERO_Receive', 1, 'dsReceiptNote', 'VIEW_ReceiptNote', 'VIEW_ReceiptNote', 'rptReceiptNote.rpt', N'ใบรับสินค้า', 1, 1)
GO
-- The document statuses of a receipt (process 1) for the screens' status filters: saved (1), put away in part (4)
-- or whole (5) by JobOrderTransaction, received into stock (2, the posting), cancelled (-1).
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (1, 0, 'All', 0, 0)
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (1, 1, 'New', 1, 0)
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (1, 4, 'Partly put away', 2, 0)
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (1, 5, 'Put away', 3, 0)
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (1, 2, 'Received', 4, 0)
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (1, -1, 'Cancelled', 5, 0)
GO
