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
