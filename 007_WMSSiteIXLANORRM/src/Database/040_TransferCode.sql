-- Part 040 (WMS_STD_TMM_TransferCode): the caption and grid-column settings its settings dialog edits. They are the
-- rows W_Language and config_txtfile (part 010) read and write for every form: config_txtField per control,
-- config_DataGridColumn per grid column; columns as their statements name them.
CREATE TABLE [dbo].[config_txtField](
	[control_txt] [varchar](500) NULL,
	[control_name_th] [nvarchar](500) NULL,
	[control_name_eng] [nvarchar](500) NULL,
	[field_name] [varchar](500) NULL,
	[Msg_Th] [nvarchar](500) NULL,
	[Msg_En] [nvarchar](500) NULL,
	[IsRequired] [bit] NULL,
	[Process_Id] [int] NULL,
	[Visible] [bit] NULL
)
GO
-- The main window's shortcut captions in Thai and English (its language menu items switch them).
INSERT INTO config_txtField (control_txt, control_name_th, control_name_eng, field_name) VALUES
('lblLogOff', N'ออกจากระบบ', N'Log Off', 'frmMain'),
('lblTransferOrder', N'โอนสินค้า', N'Transfer', 'frmMain'),
('lblStockCount', N'Dash Board', N'Dash Board', 'frmMain'),
('lblReceivingOrder', N'รับสินค้าเข้า', N'Receive', 'frmMain'),
('lblPickingOrder', N'เบิกสินค้าออก', N'Withdraw', 'frmMain'),
('lblInventory', N'สินค้าคงคลัง', N'Inventory', 'frmMain'),
('lblLocationLayout', N'ดูคลัง', N'Warehouse View', 'frmMain'),
('lblCurrentUser', N'ผู้ใช้งาน', N'User', 'frmMain')
GO
CREATE TABLE [dbo].[config_DataGridColumn](
	[Form_Name] [varchar](200) NULL,
	[DataGrid_Name] [varchar](200) NULL,
	[Column_Name] [varchar](200) NULL,
	[Description] [nvarchar](200) NULL,
	[Column_Text_Th] [nvarchar](200) NULL,
	[Column_Text_Eng] [nvarchar](200) NULL,
	[IsUse] [bit] NULL,
	[Seq] [int] NULL,
	[Msg_Th] [nvarchar](200) NULL,
	[Msg_En] [nvarchar](200) NULL,
	[IsRequired] [bit] NULL,
	[Process_Id] [int] NULL
)
GO
