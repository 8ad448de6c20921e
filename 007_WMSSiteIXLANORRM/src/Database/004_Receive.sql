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
-- The bonded warehouse's movement-balance report (frmReportMain_Bond, report MOVEMENT_BAL): sp_RPT_Bonded_Movement_Bal
-- (Loading_Report_Bond) fills tmp_RPT_Bonded_Movement_Bal for @StartDate to @EndDate (both days included) from the
-- stock transactions: per customer and SKU the balance brought forward before @StartDate, what came in and went out
-- in the period and the balance at its end, in quantity, weight and volume. The report reads it through
-- VIEW_RPT_Bonded_Movement_Bal_Output with the SKU's and customer's names.
CREATE TABLE [dbo].[tmp_RPT_Bonded_Movement_Bal](
	[Customer_Index] varchar(13) NULL,
	[Sku_Index] varchar(13) NULL,
	[Start_Date] datetime NULL,
	[End_Date] datetime NULL,
	[Qty_BF] float NULL,
	[Weight_BF] float NULL,
	[Volume_BF] float NULL,
	[Qty_In] float NULL,
	[Weight_In] float NULL,
	[Volume_In] float NULL,
	[Qty_Out] float NULL,
	[Weight_Out] float NULL,
	[Volume_Out] float NULL,
	[Qty_Bal] float NULL,
	[Weight_Bal] float NULL,
	[Volume_Bal] float NULL
)
GO
CREATE PROCEDURE [dbo].[sp_RPT_Bonded_Movement_Bal]
	@StartDate smalldatetime,
	@EndDate smalldatetime
AS
DELETE FROM tmp_RPT_Bonded_Movement_Bal;
INSERT INTO tmp_RPT_Bonded_Movement_Bal (Customer_Index, Sku_Index, Start_Date, End_Date, Qty_BF, Weight_BF, Volume_BF,
	Qty_In, Weight_In, Volume_In, Qty_Out, Weight_Out, Volume_Out)
SELECT T.Customer_Index, T.Sku_Index, @StartDate, @EndDate,
	SUM(CASE WHEN T.Transation_Date < @StartDate THEN ISNULL(T.Qty_In, 0) - ISNULL(T.Qty_Out, 0) ELSE 0 END),
	SUM(CASE WHEN T.Transation_Date < @StartDate THEN ISNULL(T.Weight_In, 0) - ISNULL(T.Weight_Out, 0) ELSE 0 END),
	SUM(CASE WHEN T.Transation_Date < @StartDate THEN ISNULL(T.Volume_In, 0) - ISNULL(T.Volume_Out, 0) ELSE 0 END),
	SUM(CASE WHEN T.Transation_Date >= @StartDate THEN ISNULL(T.Qty_In, 0) ELSE 0 END),
	SUM(CASE WHEN T.Transation_Date >= @StartDate THEN ISNULL(T.Weight_In, 0) ELSE 0 END),
	SUM(CASE WHEN T.Transation_Date >= @StartDate THEN ISNULL(T.Volume_In, 0) ELSE 0 END),
	SUM(CASE WHEN T.Transation_Date >= @StartDate THEN ISNULL(T.Qty_Out, 0) ELSE 0 END),
	SUM(CASE WHEN T.Transation_Date >= @StartDate THEN ISNULL(T.Weight_Out, 0) ELSE 0 END),
	SUM(CASE WHEN T.Transation_Date >= @StartDate THEN ISNULL(T.Volume_Out, 0) ELSE 0 END)
FROM tb_Transaction T
WHERE T.Transation_Date < DATEADD(day, 1, @EndDate) AND ISNULL(T.Status_Id, 0) <> -1
GROUP BY T.Customer_Index, T.Sku_Index;
UPDATE tmp_RPT_Bonded_Movement_Bal SET Qty_Bal = Qty_BF + Qty_In - Qty_Out, Weight_Bal = Weight_BF + Weight_In - Weight_Out,
	Volume_Bal = Volume_BF + Volume_In - Volume_Out
GO
CREATE VIEW [dbo].[VIEW_RPT_Bonded_Movement_Bal_Output] AS
SELECT M.*, C.Customer_Id, C.Customer_Name, S.Sku_Id, S.Str1 AS Sku_Name_th, S.Str2 AS Sku_Name_en
FROM tmp_RPT_Bonded_Movement_Bal M
LEFT JOIN ms_Customer C ON C.Customer_Index = M.Customer_Index
LEFT JOIN ms_SKU S ON S.Sku_Index = M.Sku_Index
GO
