-- Part 004 (goods receipt): the receive module's own tables. tb_Order, tb_OrderItem and tb_Tag are
-- created by 006_ReportSite.sql / 037_BorrowReturn.sql; their receive columns are added in 904_Receive.sql.

CREATE TABLE [dbo].[tb_JobOrder](
	[JobOrder_Index] varchar(13) NOT NULL,
	[JobOrder_No] nvarchar(50) NULL,
	[JobOrder_Date] datetime NULL,
	[Order_Index] varchar(13) NULL,
	[Str1] nvarchar(100) NULL,
	[Str2] nvarchar(100) NULL,
	[Str3] nvarchar(100) NULL,
	[Str4] nvarchar(100) NULL,
	[Str5] nvarchar(100) NULL,
	[Status] int NULL,
	[add_by] varchar(50) NULL,
	[add_date] datetime NULL,
	[add_branch] int NULL,
	[update_by] varchar(50) NULL,
	[update_date] datetime NULL,
	[update_branch] int NULL,
	[cancel_by] varchar(50) NULL,
	[cancel_date] datetime NULL,
	[cancel_branch] int NULL,
 CONSTRAINT [PK_tb_JobOrder] PRIMARY KEY CLUSTERED ([JobOrder_Index] ASC)
)
GO
CREATE TABLE [dbo].[tb_OrderItemLocation](
	[OrderItemLocation_Index] varchar(13) NOT NULL,
	[OrderItem_Index] varchar(13) NULL,
	[Order_Index] varchar(13) NULL,
	[JobOrder_Index] varchar(13) NULL,
	[Sku_Index] varchar(20) NULL,
	[Lot_No] nvarchar(50) NULL,
	[Location_Index] varchar(13) NULL,
	[Tag_No] varchar(50) NULL,
	[PLot] nvarchar(50) NULL,
	[ItemStatus_Index] varchar(13) NULL,
	[Package_Index] varchar(20) NULL,
	[Ratio] float NULL,
	[Qty] float NULL,
	[Total_Qty] float NULL,
	[Weight] float NULL,
	[Volume] float NULL,
	[Serial_No] nvarchar(50) NULL,
	[PalletType_Index] varchar(13) NULL,
	[Pallet_Qty] int NULL,
	[MixPallet] bit NULL,
	[Qty_Item] float NULL,
	[Status] int NULL,
	[OrderItem_Price] float NULL,
	[add_by] varchar(50) NULL,
	[add_date] datetime NULL,
	[add_branch] int NULL,
	[update_by] varchar(50) NULL,
	[update_date] datetime NULL,
	[update_branch] int NULL,
 CONSTRAINT [PK_tb_OrderItemLocation] PRIMARY KEY CLUSTERED ([OrderItemLocation_Index] ASC)
)
GO
CREATE TABLE [dbo].[tb_OrderItemSku](
	[OrderItemSku_index] varchar(13) NOT NULL,
	[Sku_index] varchar(20) NULL,
	[SkuItem_index] varchar(20) NULL,
	[OrderItem_index] varchar(13) NULL,
	[Package_index] varchar(20) NULL,
	[Qty] int NULL,
	[Weight] float NULL,
 CONSTRAINT [PK_tb_OrderItemSku] PRIMARY KEY CLUSTERED ([OrderItemSku_index] ASC)
)
GO
CREATE TABLE [dbo].[temp_Allocate_Qty](
	[OrderItem_Index] varchar(13) NULL,
	[Sku_Index] varchar(20) NULL,
	[Qty] float NULL,
	[Ratio] float NULL,
	[Total_Qty] float NULL,
	[Item_Qty] float NULL,
	[Computer_Name] nvarchar(100) NULL
)
GO
CREATE TABLE [dbo].[tb_Balance](
	[Balance_Index] varchar(13) NOT NULL,
	[OrderItem_Index] varchar(13) NULL,
	[TotalQty_Bal] float NULL,
	[Weight_Bal] float NULL,
	[Volume_Bal] float NULL,
	[ItemTotalQty_Bal] float NULL,
	[Price_Bal] float NULL,
	[Status] int NULL,
 CONSTRAINT [PK_tb_Balance] PRIMARY KEY CLUSTERED ([Balance_Index] ASC)
)
GO
CREATE TABLE [dbo].[config_TagBarcode](
	[Lable_Name] nvarchar(100) NULL,
	[Field_Name1] nvarchar(100) NULL,
	[Field_Name2] nvarchar(100) NULL
)
GO
CREATE TABLE [dbo].[config_Order](
	[Field_Name] nvarchar(100) NULL,
	[Column_Name] nvarchar(100) NULL,
	[Description] nvarchar(255) NULL,
	[IsUse] int NULL,
	[IsRequired] int NULL,
	[Msg_Th] nvarchar(255) NULL,
	[Msg_En] nvarchar(255) NULL
)
GO
CREATE TABLE [dbo].[config_OrderItem](
	[Field_Name] nvarchar(100) NULL,
	[Column_Name] nvarchar(100) NULL,
	[Description] nvarchar(255) NULL,
	[IsUse] int NULL,
	[IsRequired] int NULL,
	[Msg_Th] nvarchar(255) NULL,
	[Msg_En] nvarchar(255) NULL
)
GO
