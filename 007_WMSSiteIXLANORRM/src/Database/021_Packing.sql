-- Parts 021/022 (packing): the packing jobs (tb_Packing, with the columns 041's screens read), their
-- work times, the lines of a packing-to-order receive order, and the views the packing screens read.
CREATE TABLE [dbo].[tb_Packing](
	[Packing_Index] [varchar](13) NOT NULL,
	[Packing_No] [varchar](50) NULL,
	[Packing_Date] [datetime] NULL,
	[Status] [int] NULL,
	[status_id] [int] NULL,
	[Process_Id] int NULL,
	[Sku_Index] varchar(13) NULL,
	[Package_Index] varchar(13) NULL,
	[DocumentType_Index] varchar(30) NULL,
	[Customer_Index] varchar(13) NULL,
	[comment] nvarchar(200) NULL,
	[Qty_Product] float NULL,
	[Weight] float NULL,
	[Weight_Sum] float NULL,
	[VolumeX] float NULL,
	[VolumeY] float NULL,
	[VolumeZ] float NULL,
	[Volume] float NULL,
	[Cost] bit NULL,
	[Str1] nvarchar(200) NULL,
	[Ref_No1] varchar(50) NULL,
	[Ref_No2] varchar(50) NULL,
	[Qty_Work] float NULL,
	[Type_Work] nvarchar(200) NULL,
	[Cost_Perwork] float NULL,
	[Cost_Worktotal] float NULL,
	[House_Total] float NULL,
	[Employee_Total] int NULL,
	[House_Peremployee_Total] float NULL,
	[Product_Value] float NULL,
	[Plot] nvarchar(100) NULL,
	[ItemStatus_Index] varchar(15) NULL,
	[Mfg_date] datetime NULL,
	[Exp_date] datetime NULL,
	[Order_Index] varchar(13) NULL,
	[OrderItem_Index] varchar(13) NULL,
	[currency_index] varchar(13) NULL,
	[Cost_Time_Total] float NULL,
	[Charge_Status] int NULL,
	[add_by] varchar(50) NULL,
	[add_date] datetime NULL DEFAULT (getdate()),
	[add_branch] int NULL,
	[update_by] varchar(50) NULL,
	[update_date] datetime NULL,
	[update_branch] int NULL,
 CONSTRAINT [PK_tb_Packing] PRIMARY KEY CLUSTERED ([Packing_Index] ASC)
)
GO
CREATE TABLE [dbo].[tb_Packing_WorkTime](
	[Packing_WorkTime_Index] varchar(13) NOT NULL,
	[Packing_WorkTime_No] varchar(50) NULL,
	[Packing_Index] varchar(13) NULL,
	[Work_Round] int NULL,
	[Work_house] float NULL,
	[Employee_num] int NULL,
	[House_perEmployee] float NULL,
	[ServiceRate] float NULL,
	[Start_Load_Time] datetime NULL,
	[End_Load_Time] datetime NULL,
	[Leave_Time] datetime NULL,
	[Destination_In] datetime NULL,
	[Destination_Out] datetime NULL,
	[Return_Time] datetime NULL,
	[Str1] nvarchar(200) NULL,
	[Str2] nvarchar(200) NULL,
	[Str3] nvarchar(200) NULL,
	[Str4] nvarchar(200) NULL,
	[Str5] nvarchar(200) NULL,
	[Str6] nvarchar(200) NULL,
	[Str7] nvarchar(200) NULL,
	[Str8] nvarchar(200) NULL,
	[Str9] nvarchar(200) NULL,
	[Str10] nvarchar(200) NULL,
	[Ref_No1] varchar(50) NULL,
	[Ref_No2] varchar(50) NULL,
	[Ref_No3] varchar(50) NULL,
	[Ref_No4] varchar(50) NULL,
	[Ref_No5] varchar(50) NULL,
	[add_by] varchar(50) NULL,
	[add_date] datetime NULL DEFAULT (getdate()),
	[add_branch] int NULL,
	[update_by] varchar(50) NULL,
	[update_date] datetime NULL,
	[update_branch] int NULL,
	[cancel_by] varchar(50) NULL,
	[cancel_date] datetime NULL,
	[cancel_branch] int NULL,
	[status_id] int NULL DEFAULT (0),
 CONSTRAINT [PK_tb_Packing_WorkTime] PRIMARY KEY CLUSTERED ([Packing_WorkTime_Index] ASC)
)
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [Status] int NULL DEFAULT (1)
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [add_by] varchar(50) NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [add_date] datetime NULL
GO
ALTER TABLE [dbo].[tb_OrderItem] ADD [add_branch] int NULL
GO
-- The packing jobs as the packing screens list them (status name, customer, references, product, package,
-- document type).
CREATE VIEW [dbo].[VIEW_PackingView] AS
SELECT P.Packing_Index, P.Packing_No, P.Packing_date, P.Status, P.Customer_Index, C.Customer_Name, P.Ref_No1, P.Ref_No2,
       P.DocumentType_Index, DT.Description AS Document, PS.Description, S.Sku_Id, P.Sku_Index, PR.Product_Name_th, P.Package_Index,
       PK.Description AS PackageDesc, P.Qty_Product, P.Qty_Product AS Received_Qty, P.Qty_Product AS Qty_Receive,
       P.PLot, P.Weight, P.Weight_Sum, P.Volume, P.comment, P.add_by
FROM tb_Packing P
     LEFT JOIN ms_Customer C ON C.Customer_Index = P.Customer_Index
     LEFT JOIN ms_DocumentType DT ON DT.DocumentType_Index = P.DocumentType_Index
     LEFT JOIN ms_ProcessStatus PS ON PS.Process_Id = 7 AND PS.Status = P.Status
     LEFT JOIN ms_SKU S ON S.Sku_Index = P.Sku_Index
     LEFT JOIN ms_Product PR ON PR.Product_Index = S.Product_Index
     LEFT JOIN ms_Package PK ON PK.Package_Index = P.Package_Index
WHERE ISNULL(P.status_id, 0) <> -1
GO
-- One packing job's header with its product, package, document type and customer, as the packing screen and
-- packing-to-order load it, and what is still to receive of it (Qty_Bal, as VIEW_Packing_Order: the receiving form).
CREATE VIEW [dbo].[VIEW_Packing_Header] AS
SELECT P.*, S.Sku_Id, PR.Product_Name_th AS Product_Name_Th, PK.Description AS Package, DT.Description,
       C.Customer_Id, C.Customer_Name,
       P.Qty_Product - (SELECT ISNULL(SUM(OI.Total_Qty), 0) FROM tb_OrderItem OI INNER JOIN tb_Order O ON O.Order_Index = OI.Order_Index
        WHERE OI.DocumentPlan_Index = P.Packing_Index AND OI.Plan_Process = 7 AND ISNULL(O.Status, 0) <> -1) AS Qty_Bal
FROM tb_Packing P
     LEFT JOIN ms_SKU S ON S.Sku_Index = P.Sku_Index
     LEFT JOIN ms_Product PR ON PR.Product_Index = S.Product_Index
     LEFT JOIN ms_Package PK ON PK.Package_Index = P.Package_Index
     LEFT JOIN ms_DocumentType DT ON DT.DocumentType_Index = P.DocumentType_Index
     LEFT JOIN ms_Customer C ON C.Customer_Index = P.Customer_Index
GO
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (7, 0, 'All', 0, 0)
GO
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (7, 1, 'Save', 1, 0)
GO
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (7, 2, 'Confirm', 2, 0)
GO
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (7, 3, 'Receive', 3, 0)
GO
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (7, -1, 'Cancel', 4, 0)
GO
-- The packing slip the packing list prints (frmPackingView lists process 7's reports; Report_Customize.Report_Packing
-- hands it dsPacking with VIEW_rptPacking's rows of the chosen packing).
INSERT INTO config_Report (Report_Name, Report_Group, Seq, DataSet_Name, DataTable_Name, View_Name, Report_Path, Description, Process_Id, IsVisible) VALUES
('Packing', 'WMS_STD_RENLARIA_Report', 1, 'dsPacking', 'VIEW_rptPacking', 'VIEW_rptPacking', 'rptPacking.rpt', N'ใบประกอบสินค้า', 7, 1)
GO
