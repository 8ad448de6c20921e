-- Tables of part 009 (GarteMex): location reservations, attachments, data-transfer log.
-- Columns as the part's INSERT/UPDATE/SELECT statements name them.
-- Location reservation documents (tb_LocationReserveTransaction, frmLocationReserve in 008).
CREATE TABLE [dbo].[tb_LocationReserve](
	[LocationReserve_Index] varchar(50) NOT NULL,
	[LocationReserve_No] varchar(50) NULL,
	[LocationReserve_Date] datetime NULL,
	[Customer_Index] varchar(50) NULL,
	[DocumentType_Index] varchar(50) NULL,
	[sku_index] varchar(50) NULL,
	[PLot] varchar(50) NULL,
	[Remark] varchar(2000) NULL,
	[Status] int NULL DEFAULT (0),
	[Ref_No1] varchar(50) NULL,
	[Ref_No2] varchar(50) NULL,
	[Ref_No3] varchar(50) NULL,
	[Ref_No4] varchar(50) NULL,
	[Ref_No5] varchar(50) NULL,
	[Str1] nvarchar(100) NULL,
	[Str2] nvarchar(100) NULL,
	[Str3] nvarchar(100) NULL,
	[Str4] nvarchar(100) NULL,
	[Str5] nvarchar(100) NULL,
	[Str6] nvarchar(100) NULL,
	[Str7] nvarchar(100) NULL,
	[Str8] nvarchar(100) NULL,
	[Str9] nvarchar(2000) NULL,
	[Str10] nvarchar(2000) NULL,
	[Flo1] float NULL,
	[Flo2] float NULL,
	[Flo3] float NULL,
	[Flo4] float NULL,
	[Flo5] float NULL,
	[add_by] varchar(50) NULL,
	[add_date] datetime NULL,
	[add_branch] int NULL,
	[update_by] varchar(50) NULL,
	[update_date] datetime NULL,
	[update_branch] int NULL,
 CONSTRAINT [PK_tb_LocationReserve] PRIMARY KEY ([LocationReserve_Index])
)
GO
-- Lines of a location reservation.
CREATE TABLE [dbo].[tb_LocationReserveitem](
	[LocationReserveitem_Index] varchar(50) NOT NULL,
	[LocationReserve_Index] varchar(50) NULL,
	[Location_Index] varchar(50) NULL,
	[Sku_Index] varchar(50) NULL,
	[PLot] varchar(50) NULL,
	[Reserve_Date] datetime NULL,
	[Putaway_Date] datetime NULL,
	[Status] int NULL DEFAULT (0),
	[str1] nvarchar(100) NULL,
	[str2] nvarchar(100) NULL,
	[str3] nvarchar(100) NULL,
	[str4] nvarchar(100) NULL,
	[str5] nvarchar(100) NULL,
	[str6] nvarchar(100) NULL,
	[str7] nvarchar(100) NULL,
	[str8] nvarchar(100) NULL,
	[str9] nvarchar(100) NULL,
	[str10] nvarchar(100) NULL,
	[flo1] float NULL,
	[flo2] float NULL,
	[flo3] float NULL,
	[flo4] float NULL,
	[flo5] float NULL,
	[add_by] varchar(50) NULL,
	[add_date] datetime NULL,
	[add_branch] int NULL,
 CONSTRAINT [PK_tb_LocationReserveitem] PRIMARY KEY ([LocationReserveitem_Index])
)
GO
-- Files attached to documents (tb_Attachment, frmAttach_Order in 008).
CREATE TABLE [dbo].[tb_Attachment](
	[Attach_Index] varchar(50) NOT NULL,
	[Sku_Index] varchar(50) NULL,
	[PLot] varchar(50) NULL,
	[Attach_FileName] nvarchar(500) NULL,
	[Str1] nvarchar(100) NULL,
	[Str2] nvarchar(100) NULL,
	[Str3] nvarchar(100) NULL,
	[Str4] nvarchar(100) NULL,
	[Str5] nvarchar(100) NULL,
	[Flo1] float NULL,
	[Flo2] float NULL,
	[Flo3] float NULL,
	[Flo4] float NULL,
	[Flo5] float NULL,
	[add_by] varchar(50) NULL,
	[add_date] datetime NULL,
	[add_branch] int NULL,
	[update_by] varchar(50) NULL,
	[update_date] datetime NULL,
	[update_branch] int NULL,
	[Attach_ID] varchar(50) NULL,
	[Supplier_Index] varchar(50) NULL,
	[Attach_Item_Index] varchar(50) NULL,
	[Ref_No1] varchar(50) NULL,
	[Ref_No2] varchar(50) NULL,
	[Process_Id] int NULL,
	[Status] int NULL DEFAULT (0),
 CONSTRAINT [PK_tb_Attachment] PRIMARY KEY ([Attach_Index])
)
GO
-- Pictures attached to a SKU and lot (tb_Attach, frmAttach in 008).
CREATE TABLE [dbo].[tb_Attach](
	[Attach_Index] varchar(50) NOT NULL,
	[Sku_Index] varchar(50) NULL,
	[PLot] varchar(50) NULL,
	[Attach_FileName] nvarchar(500) NULL,
	[Str1] nvarchar(100) NULL,
	[Str2] nvarchar(100) NULL,
	[Str3] nvarchar(100) NULL,
	[Str4] nvarchar(100) NULL,
	[Str5] nvarchar(100) NULL,
	[Flo1] float NULL,
	[Flo2] float NULL,
	[Flo3] float NULL,
	[Flo4] float NULL,
	[Flo5] float NULL,
	[add_by] varchar(50) NULL,
	[add_date] datetime NULL,
	[add_branch] int NULL,
	[update_by] varchar(50) NULL,
	[update_date] datetime NULL,
	[update_branch] int NULL,
	[Attach_NO] varchar(50) NULL,
	[Supplier_Index] varchar(50) NULL,
	[Status] int NULL DEFAULT (0),
 CONSTRAINT [PK_tb_Attach] PRIMARY KEY ([Attach_Index])
)
GO
-- Log of data files transferred (tb_TransferData_Log).
CREATE TABLE [dbo].[tb_TransferData_Log](
	[TransferData_Log_Index] varchar(50) NOT NULL,
	[Transfer_Type] varchar(50) NULL,
	[Process_ID] int NULL,
	[Transfer_No] varchar(50) NULL,
	[FileName] nvarchar(500) NULL,
	[Total_Record] int NULL,
 CONSTRAINT [PK_tb_TransferData_Log] PRIMARY KEY ([TransferData_Log_Index])
)
GO
-- Consignee columns the old consignee screen saves (ms_Customer_Shipping_Old).
ALTER TABLE [dbo].[ms_Customer_Shipping] ADD [Customer_Type_Index] varchar(13) NULL
GO
ALTER TABLE [dbo].[ms_Customer_Shipping] ADD [Barcode] nvarchar(255) NULL
GO
