-- Part 015 (WMS_STD_Master): the report register (config_Report) and the message table (config_Msg). The master
-- tables its screens and popups use are created by 001_MasterDatalayer.sql.
CREATE TABLE [dbo].[config_Report](
	[Report_Name] [varchar](100) NOT NULL,
	[Report_Group] [nvarchar](100) NULL,
	[Seq] [int] NULL,
	[DataSet_Name] [varchar](100) NULL,
	[DataTable_Name] [varchar](100) NULL,
	[View_Name] [varchar](100) NULL,
	[Report_Path] [nvarchar](255) NULL,
	[Description] [nvarchar](255) NULL,
	[Process_Id] [int] NULL,
	[IsVisible] [int] NULL,
 CONSTRAINT [PK_config_Report] PRIMARY KEY CLUSTERED ([Report_Name] ASC)
)
GO
-- The message texts W_Language (parts 010 and 015) shows by index (W_MSG_..._ByIndex); an index with no row shows
-- an empty message.
CREATE TABLE [dbo].[config_Msg](
	[Msg_Index] [varchar](20) NOT NULL,
	[MsgHeader_th] [nvarchar](255) NULL,
	[MsgData_th] [nvarchar](1000) NULL,
	[MsgHeader_eng] [nvarchar](255) NULL,
	[MsgData_eng] [nvarchar](1000) NULL,
 CONSTRAINT [PK_config_Msg] PRIMARY KEY CLUSTERED ([Msg_Index] ASC)
)
GO
