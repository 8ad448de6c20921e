-- Tables of part 008 (CaltaZo): stock movements between locations (MovementTransaction).
-- Columns as the part's INSERT/UPDATE/SELECT statements name them.
CREATE TABLE [dbo].[tb_Movement](
	[Movement_Index] varchar(13) NOT NULL,
	[Movement_No] varchar(50) NULL,
	[Movement_Date] datetime NULL,
	[Customer_Index] varchar(13) NULL,
	[Times] nvarchar(50) NULL,
	[Ref_No1] varchar(50) NULL,
	[Comment] nvarchar(255) NULL,
	[Status] int NULL,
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
	[add_date] datetime NULL DEFAULT (getdate()),
	[add_branch] int NULL,
	[update_by] varchar(50) NULL,
	[update_date] datetime NULL,
	[update_branch] int NULL,
 CONSTRAINT [PK_tb_Movement] PRIMARY KEY ([Movement_Index])
)
GO
-- Lines of a movement: one tag moved from one location to another.
CREATE TABLE [dbo].[tb_MovementItemLocation](
	[MovementItemLocation_Index] varchar(13) NOT NULL,
	[Movement_Index] varchar(13) NULL,
	[Sku_Index] varchar(13) NULL,
	[Order_Index] varchar(13) NULL,
	[Lot_No] varchar(50) NULL,
	[Plot] varchar(50) NULL,
	[ItemStatus_Index] varchar(13) NULL,
	[Serial_No] varchar(50) NULL,
	[Tag_No] varchar(50) NULL,
	[Total_Qty] float NULL,
	[Weight] float NULL,
	[Volume] float NULL,
	[From_Location_Index] varchar(13) NULL,
	[To_Location_Index] varchar(13) NULL,
	[PalletType_Index] varchar(13) NULL,
	[Pallet_Qty] int NULL,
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
	[Status] int NULL,
	[add_by] varchar(50) NULL,
	[add_date] datetime NULL,
	[add_branch] int NULL,
 CONSTRAINT [PK_tb_MovementItemLocation] PRIMARY KEY ([MovementItemLocation_Index])
)
GO
-- Whether a location holds stock; a movement sets it on the target and clears it on an emptied source.
ALTER TABLE [dbo].[ms_Location] ADD [Space_Used] int NULL
GO
