-- Core tables of part 010 (WMS_SM_Formula): the audit log every module writes through Sy_Audit_Log.
-- Columns as Sy_Audit_Log.Insert/Update name them.
CREATE TABLE [dbo].[Sy_Audit_Log](
	[Audit_Log_Index] [varchar](13) NOT NULL,
	[Document_Index] [varchar](13) NULL,
	[Document_No] [varchar](50) NULL,
	[Branch_ID] [int] NULL,
	[Log_Type_ID] [int] NULL,
	[Event_Date] [datetime] NULL DEFAULT (getdate()),
	[Description] [nvarchar](500) NULL,
	[user_index] [varchar](13) NULL,
	[userName] [varchar](50) NULL,
	[Host_Name] [varchar](50) NULL,
	[Host_IP] [varchar](50) NULL,
	[Ref_No1] [varchar](50) NULL,
	[Ref_No2] [varchar](50) NULL,
	[Str1] [nvarchar](255) NULL,
	[Str2] [nvarchar](255) NULL,
	[Str3] [nvarchar](255) NULL,
	[Str4] [nvarchar](255) NULL,
	[Str5] [nvarchar](255) NULL,
	[Str6] [nvarchar](255) NULL,
	[Str7] [nvarchar](255) NULL,
	[Str8] [nvarchar](255) NULL,
	[Str9] [nvarchar](255) NULL,
	[Str10] [nvarchar](255) NULL,
 CONSTRAINT [PK_Sy_Audit_Log] PRIMARY KEY CLUSTERED ([Audit_Log_Index] ASC)
)
GO
