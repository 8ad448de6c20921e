-- Part 041 (WMS_STD_VRWareHouse): the warehouse layout drawn by the layout settings screen and read by
-- the dashboards (ms_Layout, as its INSERT/UPDATE/SELECT statements name the columns), and the
-- document tables the dashboard counts (Dashboard: Status and document date) that no other script creates.
CREATE TABLE [dbo].[ms_Layout](
	[Layout_Index] [varchar](13) NOT NULL,
	[ControlType] [varchar](50) NULL,
	[ObjectName] [varchar](50) NULL,
	[ObjectType] [varchar](50) NULL,
	[BackColor] [int] NULL,
	[BackGroundImage] [varchar](50) NULL,
	[BackGroundImageLayout] [int] NULL,
	[BackStyle] [int] NULL,
	[BorderColor] [int] NULL,
	[BorderStyle] [int] NULL,
	[BorderWidth] [int] NULL,
	[CornerRadius] [int] NULL,
	[Enabled] [bit] NULL,
	[FillColor] [int] NULL,
	[FillGradientColor] [int] NULL,
	[FillGradientStyle] [int] NULL,
	[FillStyle] [int] NULL,
	[SelectionColor] [int] NULL,
	[SizeWidth] [int] NULL,
	[SizeHeight] [int] NULL,
	[LocationX] [int] NULL,
	[LocationY] [int] NULL,
	[Text] [varchar](50) NULL,
	[TextHorizontal] [bit] NULL,
	[FontName] [varchar](30) NULL,
	[FontSize] [float] NULL,
	[FontUnit] [varchar](20) NULL,
	[FontBold] [bit] NULL,
	[FontGdiCharSet] [int] NULL,
	[FontGdiVerticalFont] [bit] NULL,
	[FonrItalic] [bit] NULL,
	[FontStrikeOut] [bit] NULL,
	[FontUnderLine] [bit] NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL,
	[add_branch] [int] NULL,
	[update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL,
	[Room_Index] [varchar](13) NULL,
	[Warehouse_Index] [varchar](13) NULL,
	[Split] [int] NULL,
	[Layer] [int] NULL,
 CONSTRAINT [PK_ms_Layout] PRIMARY KEY CLUSTERED ([Layout_Index] ASC)
)
GO
-- The layout objects of a room as the layout settings screen repaints them.
CREATE VIEW [dbo].[VIEW_Layout_Location] AS
SELECT * FROM ms_Layout
GO
CREATE TABLE [dbo].[tb_TransferStatus](
	[TransferStatus_Index] [varchar](13) NOT NULL,
	[TransferStatus_No] [varchar](50) NULL,
	[TransferStatus_Date] [datetime] NULL,
	[Status] [int] NULL,
 CONSTRAINT [PK_tb_TransferStatus] PRIMARY KEY CLUSTERED ([TransferStatus_Index] ASC)
)
GO
-- Statuses of item-status transfer documents (Process_Id 5), as 008 TransferStatusTransaction sets them.
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (5, 1, 'Save', 1, 0)
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (5, 2, 'Confirm', 2, 0)
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (5, -1, 'Cancel', 3, 0)
GO
CREATE TABLE [dbo].[tb_Adjust](
	[Adjust_Index] [varchar](13) NOT NULL,
	[Adjust_No] [varchar](50) NULL,
	[Adjust_Date] [datetime] NULL,
	[Status] [int] NULL,
 CONSTRAINT [PK_tb_Adjust] PRIMARY KEY CLUSTERED ([Adjust_Index] ASC)
)
GO
