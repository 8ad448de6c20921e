-- Part 015 (WMS_STD_Master): the report register (config_Report). The master tables its screens and popups
-- use are created by 001_MasterDatalayer.sql.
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
