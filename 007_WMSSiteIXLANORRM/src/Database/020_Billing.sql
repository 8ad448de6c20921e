-- Tables of parts 019 (BelvaLia, the billing screens) and 020 (BelvaLia_Datalayer): invoices, memos, service
-- charges, storage charges, payments and the module's settings (config_Invoice), with the columns their statements name.
CREATE TABLE [dbo].[tb_Invoice](
	[Invoice_Index] [varchar](100) NULL,
	[Invoice_No] [varchar](100) NULL,
	[Invoice_Date] [datetime] NULL,
	[Due_Date] [datetime] NULL,
	[Customer_Index] [varchar](100) NULL,
	[Customer_Shipping_Index] [varchar](100) NULL,
	[DocumentType_Index] [varchar](100) NULL,
	[Order_Index] [varchar](100) NULL,
	[Remark] [nvarchar](500) NULL,
	[Tax_No] [varchar](100) NULL,
	[Ref_No1] [varchar](100) NULL,
	[Ref_No2] [varchar](100) NULL,
	[Credit_Term] [varchar](100) NULL,
	[Currency_Index] [varchar](100) NULL,
	[Exchange_Rate] [float] NULL,
	[PaymentMethod_Index] [varchar](100) NULL,
	[Payment_Ref] [varchar](100) NULL,
	[FullPaid_Date] [datetime] NULL,
	[Amount] [float] NULL,
	[Discount_Percent] [float] NULL,
	[Discount_Amt] [float] NULL,
	[Deposit_Amt] [float] NULL,
	[Total_Amt] [float] NULL,
	[VAT_Percent] [float] NULL,
	[VAT] [float] NULL,
	[Net_Amt] [float] NULL,
	[Billing_Address] [nvarchar](500) NULL,
	[Billing_Tel] [nvarchar](500) NULL,
	[Billing_Fax] [nvarchar](500) NULL,
	[Shipping_Address] [nvarchar](500) NULL,
	[Shipping_Tel] [nvarchar](500) NULL,
	[Shipping_Fax] [nvarchar](500) NULL,
	[add_by] [varchar](100) NULL,
	[add_branch] [varchar](100) NULL,
	[Status] [int] NULL,
	[Start_Date] [datetime] NULL,
	[End_Date] [datetime] NULL,
	[Flo1] [float] NULL,
	[Flo2] [float] NULL,
	[Flo3] [float] NULL,
	[Flo4] [float] NULL,
	[Flo5] [float] NULL,
	[Str1] [nvarchar](500) NULL,
	[Str2] [nvarchar](500) NULL,
	[Str3] [nvarchar](500) NULL,
	[Str4] [nvarchar](500) NULL,
	[Str5] [nvarchar](500) NULL,
	[Str6] [nvarchar](500) NULL,
	[Str7] [nvarchar](500) NULL,
	[Str8] [nvarchar](500) NULL,
	[Str9] [nvarchar](500) NULL,
	[Str10] [nvarchar](500) NULL,
	[add_date] [datetime] NULL,
	[Ref_No3] [varchar](100) NULL,
	[Ref_No4] [varchar](100) NULL,
	[Ref_No5] [varchar](100) NULL,
	[update_by] [varchar](100) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [varchar](100) NULL,
	[cancel_by] [varchar](100) NULL,
	[cancel_date] [datetime] NULL,
	[cancel_branch] [varchar](100) NULL
)
GO
CREATE TABLE [dbo].[tb_InvoiceItem](
	[InvoiceItem_Index] [varchar](100) NULL,
	[Item_Seq] [int] NULL,
	[Invoice_Index] [varchar](100) NULL,
	[Item_Code] [varchar](100) NULL,
	[Description] [nvarchar](500) NULL,
	[Package_Index] [varchar](100) NULL,
	[Qty] [float] NULL,
	[Weight] [float] NULL,
	[Volume] [float] NULL,
	[UnitPrice] [float] NULL,
	[Amount] [float] NULL,
	[Currency_Index] [varchar](100) NULL,
	[Remark] [nvarchar](500) NULL,
	[SKU_Index] [varchar](100) NULL,
	[Order_Index] [varchar](100) NULL,
	[OrderItem_Index] [varchar](100) NULL,
	[add_by] [varchar](100) NULL,
	[add_branch] [varchar](100) NULL,
	[Charge_Status] [int] NULL,
	[Memo_Index] [varchar](100) NULL,
	[Memo_Item_Index] [varchar](100) NULL,
	[ServiceCharge_Index] [varchar](100) NULL,
	[ServiceCharge_Type] [varchar](100) NULL,
	[ServiceChargeGroup_Index] [varchar](100) NULL,
	[Type] [varchar](100) NULL,
	[Type_Index] [varchar](100) NULL,
	[Container_Index] [varchar](100) NULL,
	[VehicleType_Index] [varchar](100) NULL,
	[DocumentRef] [varchar](100) NULL,
	[Flo1] [float] NULL,
	[Flo2] [float] NULL,
	[Flo3] [float] NULL,
	[Flo4] [float] NULL,
	[Flo5] [float] NULL,
	[Str1] [nvarchar](500) NULL,
	[Str2] [nvarchar](500) NULL,
	[Str3] [nvarchar](500) NULL,
	[Str4] [nvarchar](500) NULL,
	[Str5] [nvarchar](500) NULL,
	[Str6] [nvarchar](500) NULL,
	[Str7] [nvarchar](500) NULL,
	[Str8] [nvarchar](500) NULL,
	[Str9] [nvarchar](500) NULL,
	[Str10] [nvarchar](500) NULL,
	[DocumentPlan_Index] [varchar](100) NULL,
	[DocumentPlan_No] [varchar](100) NULL,
	[DocumentPlan_Date] [datetime] NULL,
	[Process_Id] [int] NULL,
	[HandlingType_Index] [varchar](100) NULL,
	[Status] [int] NULL,
	[Ref_No1] [varchar](100) NULL,
	[Ref_No2] [varchar](100) NULL,
	[add_date] [datetime] NULL,
	[update_by] [varchar](100) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [varchar](100) NULL,
	[cancel_by] [varchar](100) NULL,
	[cancel_date] [datetime] NULL,
	[cancel_branch] [varchar](100) NULL
)
GO
CREATE TABLE [dbo].[tb_InvoiceOtherCharge](
	[InvoiceOtherCharge_Index] [varchar](100) NULL,
	[Invoice_Index] [varchar](100) NULL,
	[Invoice_No] [varchar](100) NULL,
	[Invoice_Date] [datetime] NULL,
	[Start_Date] [datetime] NULL,
	[End_Date] [datetime] NULL,
	[ServiceCharge_Index] [varchar](100) NULL,
	[ServiceCharge_Desc] [nvarchar](500) NULL,
	[ServiceCharge_Type] [varchar](100) NULL,
	[ServiceChargeGroup_Index] [varchar](100) NULL,
	[ServiceChargeGroup_Desc] [nvarchar](500) NULL,
	[VehicleType_Index] [varchar](100) NULL,
	[VehicleType_Desc] [nvarchar](500) NULL,
	[Type] [varchar](100) NULL,
	[Type_Index] [varchar](100) NULL,
	[Type_Id] [int] NULL,
	[Type_Desc] [nvarchar](500) NULL,
	[Customer_Index] [varchar](100) NULL,
	[Customer_Name] [nvarchar](500) NULL,
	[Customer_Shipping_Index] [varchar](100) NULL,
	[Company_Name] [nvarchar](500) NULL,
	[Container_Index] [varchar](100) NULL,
	[Container_Desc] [nvarchar](500) NULL,
	[Remark] [nvarchar](500) NULL,
	[UnitPrice] [float] NULL,
	[Amount] [float] NULL,
	[AmountItem] [float] NULL,
	[Qty] [float] NULL,
	[Total_Qty] [float] NULL,
	[Transaction_Date] [datetime] NULL,
	[Status] [int] NULL,
	[Pallet] [float] NULL,
	[Description] [nvarchar](500) NULL,
	[Charge_Value] [float] NULL,
	[Weight] [float] NULL,
	[Volume] [float] NULL,
	[ServiceFee_Unit_Index] [varchar](100) NULL,
	[RT] [float] NULL,
	[Item_Seq] [int] NULL,
	[MinimumCharge] [float] NULL
)
GO
CREATE TABLE [dbo].[tb_Invoice_DocReferrence](
	[Invoice_Index] [varchar](100) NULL,
	[Process_Id] [int] NULL,
	[Document_Index] [varchar](100) NULL,
	[OrderItem_Index] [varchar](100) NULL,
	[Status] [int] NULL,
	[add_by] [varchar](100) NULL
)
GO
CREATE TABLE [dbo].[tb_Invoice_Payment](
	[Payment_Index] [varchar](100) NULL,
	[Payment_No] [varchar](100) NULL,
	[Payment_Date] [datetime] NULL,
	[PaymentType_Index] [varchar](100) NULL,
	[Customer_Index] [varchar](100) NULL,
	[InvoiceType_Index] [varchar](100) NULL,
	[Invoice_Index] [varchar](100) NULL,
	[Invoice_Date] [datetime] NULL,
	[Payment_Amount] [float] NULL,
	[Invoice_Amount] [float] NULL,
	[address] [nvarchar](500) NULL,
	[tel] [nvarchar](500) NULL,
	[fax] [nvarchar](500) NULL,
	[Comment] [nvarchar](500) NULL,
	[Str1] [nvarchar](500) NULL,
	[Str2] [nvarchar](500) NULL,
	[Str3] [nvarchar](500) NULL,
	[Str4] [nvarchar](500) NULL,
	[Str5] [nvarchar](500) NULL,
	[Str6] [nvarchar](500) NULL,
	[Str7] [nvarchar](500) NULL,
	[Str8] [nvarchar](500) NULL,
	[Str9] [nvarchar](500) NULL,
	[Str10] [nvarchar](500) NULL,
	[Flo1] [float] NULL,
	[Flo2] [float] NULL,
	[Flo3] [float] NULL,
	[Flo4] [float] NULL,
	[Flo5] [float] NULL,
	[add_by] [varchar](100) NULL,
	[add_branch] [varchar](100) NULL,
	[status_id] [int] NULL,
	[update_by] [varchar](100) NULL,
	[update_branch] [varchar](100) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate())
)
GO
CREATE TABLE [dbo].[tb_Invoice_PaymentType](
	[PaymentType_Index] [varchar](100) NULL,
	[Description] [nvarchar](500) NULL,
	[add_by] [varchar](100) NULL,
	[add_date] [datetime] NULL,
	[add_branch] [varchar](100) NULL,
	[update_by] [varchar](100) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [varchar](100) NULL,
	[status_id] [int] NULL
)
GO
-- The ways an invoice is paid (frmPayment, frmInvoice's payment condition).
INSERT INTO tb_Invoice_PaymentType (PaymentType_Index, Description, status_id) VALUES ('1', N'เงินสด', 0)
INSERT INTO tb_Invoice_PaymentType (PaymentType_Index, Description, status_id) VALUES ('2', N'เช็ค', 0)
INSERT INTO tb_Invoice_PaymentType (PaymentType_Index, Description, status_id) VALUES ('3', N'โอนเงิน', 0)
GO
-- The invoice (process 21) and memo (process 201) document types, and the Sy_AutoNumber keys of their numbering
-- (ms_DocumentType_PrintPallet rows in 950_Views.sql).
INSERT INTO ms_DocumentType (DocumentType_Index, Description, status_id, Process_Id, DocumentType_Id) VALUES ('0210000000001', N'ใบแจ้งหนี้', 0, 21, 'INV')
INSERT INTO ms_DocumentType (DocumentType_Index, Description, status_id, Process_Id, DocumentType_Id) VALUES ('2010000000001', N'บันทึกค่าบริการ', 0, 201, 'MEMO')
INSERT INTO Sy_AutoNumber (Sys_Key, Sys_Value, Branch_ID) VALUES ('Invoice_No', '0', 1)
INSERT INTO Sy_AutoNumber (Sys_Key, Sys_Value, Branch_ID) VALUES ('Memo_Id', '0', 1)
GO
-- The invoice printouts that frmInvoice and frmInvoiceView list (process 21): the draft debit note over
-- VIEW_RPT_InvoiceDraftDebitNote, as part 025's Loading_Report_Customize fills it.
INSERT INTO config_Report (Report_Name, Report_Group, Seq, DataSet_Name, DataTable_Name, View_Name, Report_Path, Description, Process_Id, IsVisible) VALUES
('INV_PRINTOUT', 'BelvaLia', 1, 'dsInvoiceOtherCharge', 'VIEW_RPT_InvoiceDraftDebitNote', 'VIEW_RPT_InvoiceDraftDebitNote', 'INV_PRINTOUT.rpt', N'ใบแจ้งหนี้', 21, 1),
('STORAGECHARGE_DRAFTDEBITNOTE', 'BelvaLia', 2, 'dsInvoiceOtherCharge', 'VIEW_RPT_InvoiceDraftDebitNote', 'VIEW_RPT_InvoiceDraftDebitNote', 'STORAGECHARGE_DRAFTDEBITNOTE.rpt', N'Draft Debit Note', 21, 1)
GO
CREATE TABLE [dbo].[tb_MemoHeader](
	[Memo_Index] [varchar](100) NULL,
	[Memo_Id] [varchar](100) NULL,
	[Memo_Date] [datetime] NULL,
	[Remark] [nvarchar](500) NULL,
	[Str1] [nvarchar](500) NULL,
	[Str2] [nvarchar](500) NULL,
	[Str3] [nvarchar](500) NULL,
	[Str4] [nvarchar](500) NULL,
	[Str5] [nvarchar](500) NULL,
	[Str6] [nvarchar](500) NULL,
	[Str7] [nvarchar](500) NULL,
	[Str8] [nvarchar](500) NULL,
	[Str9] [nvarchar](500) NULL,
	[Str10] [nvarchar](500) NULL,
	[Flo1] [float] NULL,
	[Flo2] [float] NULL,
	[Flo3] [float] NULL,
	[Flo4] [float] NULL,
	[Flo5] [float] NULL,
	[Flo6] [float] NULL,
	[Flo7] [float] NULL,
	[Flo8] [float] NULL,
	[Flo9] [float] NULL,
	[Flo10] [float] NULL,
	[add_by] [varchar](100) NULL,
	[add_date] [datetime] NULL,
	[add_branch] [varchar](100) NULL,
	[status_id] [int] NULL,
	[DocumentType_Index] [varchar](100) NULL,
	[Customer_Index] [varchar](100) NULL,
	[update_by] [varchar](100) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [varchar](100) NULL
)
GO
CREATE TABLE [dbo].[tb_MemoItem](
	[Memo_Item_Index] [varchar](100) NULL,
	[Memo_Item_Id] [varchar](100) NULL,
	[Memo_Index] [varchar](100) NULL,
	[ServiceCharge_Index] [varchar](100) NULL,
	[seq] [int] NULL,
	[Amount] [float] NULL,
	[remark] [nvarchar](500) NULL,
	[start_date] [datetime] NULL,
	[end_date] [datetime] NULL,
	[Str1] [nvarchar](500) NULL,
	[Str2] [nvarchar](500) NULL,
	[Str3] [nvarchar](500) NULL,
	[Str4] [nvarchar](500) NULL,
	[Str5] [nvarchar](500) NULL,
	[Str6] [nvarchar](500) NULL,
	[Str7] [nvarchar](500) NULL,
	[Str8] [nvarchar](500) NULL,
	[Str9] [nvarchar](500) NULL,
	[Str10] [nvarchar](500) NULL,
	[Flo1] [float] NULL,
	[Flo2] [float] NULL,
	[Flo3] [float] NULL,
	[Flo4] [float] NULL,
	[Flo5] [float] NULL,
	[Flo6] [float] NULL,
	[Flo7] [float] NULL,
	[Flo8] [float] NULL,
	[Flo9] [float] NULL,
	[Flo10] [float] NULL,
	[add_by] [varchar](100) NULL,
	[add_date] [datetime] NULL,
	[add_branch] [varchar](100) NULL,
	[status_id] [int] NULL,
	[Handling_Index] [varchar](100) NULL,
	[ServiceChargeGroup_Index] [varchar](100) NULL,
	[Type] [varchar](100) NULL,
	[Container_Index] [varchar](100) NULL,
	[VehicleType_Index] [varchar](100) NULL,
	[Type_Index] [varchar](100) NULL,
	[DocumentRef] [varchar](100) NULL,
	[HandlingType_Index] [varchar](100) NULL,
	[update_by] [varchar](100) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [varchar](100) NULL
)
GO
CREATE TABLE [dbo].[tb_MemoItemDetail](
	[MemoItemDetail_Index] [varchar](100) NULL,
	[Memo_Index] [varchar](100) NULL,
	[Memo_Item_Index] [varchar](100) NULL,
	[ServiceCharge_Index] [varchar](100) NULL,
	[Sku_Index] [varchar](100) NULL,
	[Process_Id] [int] NULL,
	[DocumentPlan_No] [varchar](100) NULL,
	[DocumentPlan_Index] [varchar](100) NULL,
	[DocumentPlanItem_Index] [varchar](100) NULL,
	[Package_Index] [varchar](100) NULL,
	[Total_Qty] [float] NULL,
	[Qty] [float] NULL,
	[Amount] [float] NULL,
	[Str1] [nvarchar](500) NULL,
	[Str2] [nvarchar](500) NULL,
	[Str3] [nvarchar](500) NULL,
	[Str4] [nvarchar](500) NULL,
	[Str5] [nvarchar](500) NULL,
	[Str6] [nvarchar](500) NULL,
	[Str7] [nvarchar](500) NULL,
	[Str8] [nvarchar](500) NULL,
	[Str9] [nvarchar](500) NULL,
	[Str10] [nvarchar](500) NULL,
	[Flo1] [float] NULL,
	[Flo2] [float] NULL,
	[Flo3] [float] NULL,
	[Flo4] [float] NULL,
	[Flo5] [float] NULL,
	[Flo6] [float] NULL,
	[Flo7] [float] NULL,
	[Flo8] [float] NULL,
	[Flo9] [float] NULL,
	[Flo10] [float] NULL,
	[add_by] [varchar](100) NULL,
	[add_date] [datetime] NULL,
	[add_branch] [varchar](100) NULL,
	[status_id] [int] NULL,
	[update_by] [varchar](100) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [varchar](100) NULL
)
GO
CREATE TABLE [dbo].[svar_StorageCharge](
	[StorageCharge_Index] [varchar](100) NULL,
	[StorageFee_Index] [varchar](100) NULL,
	[Customer_Index] [varchar](100) NULL,
	[ProductType_Index] [varchar](100) NULL,
	[StorageChargeGroup_Id] [varchar](100) NULL,
	[Currency_Index] [varchar](100) NULL,
	[Description] [nvarchar](500) NULL,
	[QtyStart] [varchar](100) NULL,
	[QtyEnd] [varchar](100) NULL,
	[QtyMax] [varchar](100) NULL,
	[Rate] [float] NULL,
	[Minimumrate] [float] NULL,
	[ServiceFee_Unit_Index] [varchar](100) NULL,
	[Unit_Index] [varchar](100) NULL,
	[ServiceCharge_Index] [varchar](100) NULL,
	[Str1] [nvarchar](500) NULL,
	[Str2] [nvarchar](500) NULL,
	[Str3] [nvarchar](500) NULL,
	[Str4] [nvarchar](500) NULL,
	[Str5] [nvarchar](500) NULL,
	[Str6] [nvarchar](500) NULL,
	[Str7] [nvarchar](500) NULL,
	[Str8] [nvarchar](500) NULL,
	[Str9] [nvarchar](500) NULL,
	[Str10] [nvarchar](500) NULL,
	[Flo1] [float] NULL,
	[Flo2] [float] NULL,
	[Flo3] [float] NULL,
	[Flo4] [float] NULL,
	[Flo5] [float] NULL,
	[Flo6] [float] NULL,
	[Flo7] [float] NULL,
	[Flo8] [float] NULL,
	[Flo9] [float] NULL,
	[Flo10] [float] NULL,
	[FreeDay] [int] NULL,
	[add_by] [varchar](100) NULL,
	[add_date] [datetime] NULL,
	[add_branch] [varchar](100) NULL,
	[status_id] [int] NULL,
	[Customer_Shipping_Index] [varchar](100) NULL,
	[update_by] [varchar](100) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [varchar](100) NULL
)
GO
-- The storage charge of each withdrawal of an invoice, worked out day by day (svar_StorageCharge
-- .getReport_StorageCharge_WithDraw): for each withdrawn order item, spCalculateRateDaily_WithDraw gives one row into
-- tmp_RPT_STORAGECHARGE_WITHDRAW with the customer's storage rate for it and the charge: the rate tier of
-- svar_StorageCharge whose QtyStart..QtyEnd holds the amount charged by (Unit_Index 1 quantity, 2 weight, 3 volume),
-- times that amount, times the days kept (@NumDay) after the free days, and never below the tier's Minimumrate.
CREATE TABLE [dbo].[tmp_RPT_STORAGECHARGE_WITHDRAW](
	[Invoice_Index] varchar(13) NULL,
	[WithDraw_No] varchar(50) NULL,
	[WithDraw_Date] datetime NULL,
	[Customer_Index] varchar(13) NULL,
	[Order_Date] datetime NULL,
	[End_Date] datetime NULL,
	[OrderItem_Index] varchar(50) NULL,
	[Total_Qty] float NULL,
	[Weight] float NULL,
	[Volume] float NULL,
	[NumDay] int NULL,
	[Charge_Day] int NULL,
	[Unit_Index] varchar(100) NULL,
	[Rate] float NULL,
	[Minimumrate] float NULL,
	[RateTotal] float NULL
)
GO
CREATE PROCEDURE [dbo].[spCalculateRateDaily_WithDraw]
	@Invoice_Index varchar(13),
	@WithDraw_No varchar(50),
	@WithDraw_Date datetime,
	@Customer_Index varchar(13),
	@Order_Date datetime,
	@End_Date datetime,
	@OrderItem_Index varchar(50),
	@Total_Qty float,
	@Weight float,
	@Volume float,
	@NumDay int
AS
SELECT @Invoice_Index AS Invoice_Index, @WithDraw_No AS WithDraw_No, @WithDraw_Date AS WithDraw_Date,
	@Customer_Index AS Customer_Index, @Order_Date AS Order_Date, @End_Date AS End_Date, @OrderItem_Index AS OrderItem_Index,
	@Total_Qty AS Total_Qty, @Weight AS Weight, @Volume AS Volume, @NumDay AS NumDay, R.Charge_Day, R.Unit_Index, R.Rate,
	R.Minimumrate,
	CASE WHEN R.Rate * R.Amount * R.Charge_Day < ISNULL(R.Minimumrate, 0) THEN ISNULL(R.Minimumrate, 0)
		ELSE R.Rate * R.Amount * R.Charge_Day END AS RateTotal
FROM (SELECT TOP 1 SC.Unit_Index, SC.Rate, SC.Minimumrate,
		CASE SC.Unit_Index WHEN '2' THEN @Weight WHEN '3' THEN @Volume ELSE @Total_Qty END AS Amount,
		CASE WHEN @NumDay - ISNULL(SC.FreeDay, 0) > 0 THEN @NumDay - ISNULL(SC.FreeDay, 0) ELSE 0 END AS Charge_Day
	FROM svar_StorageCharge SC
	WHERE SC.Customer_Index = @Customer_Index AND ISNULL(SC.status_id, 0) <> -1
	AND CASE SC.Unit_Index WHEN '2' THEN @Weight WHEN '3' THEN @Volume ELSE @Total_Qty END >= CONVERT(float, ISNULL(SC.QtyStart, 0))
	AND (ISNULL(SC.QtyEnd, '') = '' OR CASE SC.Unit_Index WHEN '2' THEN @Weight WHEN '3' THEN @Volume ELSE @Total_Qty END <= CONVERT(float, SC.QtyEnd))
	ORDER BY CONVERT(float, ISNULL(SC.QtyStart, 0)) DESC) R
GO
CREATE TABLE [dbo].[svar_Handling](
	[Handling_Index] [varchar](100) NULL,
	[StorageFee_Index] [varchar](100) NULL,
	[ServiceCharge_Index] [varchar](100) NULL,
	[Customer_Index] [varchar](100) NULL,
	[DocumentType_Index] [varchar](100) NULL,
	[Process_Id] [int] NULL,
	[Rate] [float] NULL,
	[Minimumrate] [float] NULL,
	[Description] [nvarchar](500) NULL,
	[Container_Index] [varchar](100) NULL,
	[VehicleType_Index] [varchar](100) NULL,
	[DocumentRef] [varchar](100) NULL,
	[ServiceFee_Unit_Index] [varchar](100) NULL,
	[Currency_Index] [varchar](100) NULL,
	[ProductType_Index] [varchar](100) NULL,
	[HandlingType_Index] [varchar](100) NULL,
	[ServiceGroup_Id] [varchar](100) NULL,
	[Str1] [nvarchar](500) NULL,
	[Str2] [nvarchar](500) NULL,
	[Str3] [nvarchar](500) NULL,
	[Str4] [nvarchar](500) NULL,
	[Str5] [nvarchar](500) NULL,
	[Flo1] [float] NULL,
	[Flo2] [float] NULL,
	[Flo3] [float] NULL,
	[Flo4] [float] NULL,
	[Flo5] [float] NULL,
	[add_by] [varchar](100) NULL,
	[add_date] [datetime] NULL,
	[add_branch] [varchar](100) NULL,
	[status_id] [int] NULL,
	[Type] [varchar](100) NULL,
	[Type_Index] [varchar](100) NULL,
	[ServiceChargeGroup_Index] [varchar](100) NULL,
	[IsAuto] [bit] NULL,
	[IsActive] [bit] NULL,
	[IsOverflow] [bit] NULL,
	[IsFraction] [bit] NULL,
	[IsHandlingType] [bit] NULL,
	[Customer_Shipping_Index] [varchar](100) NULL,
	[update_by] [varchar](100) NULL,
	[update_branch] [varchar](100) NULL,
	[update_date] [datetime] NULL
)
GO
CREATE TABLE [dbo].[svar_Service_Charge](
	[ServiceCharge_Index] [varchar](100) NULL,
	[ServiceCharge_Id] [varchar](100) NULL,
	[Description] [nvarchar](500) NULL,
	[str1] [nvarchar](500) NULL,
	[str2] [nvarchar](500) NULL,
	[str3] [nvarchar](500) NULL,
	[str4] [nvarchar](500) NULL,
	[str5] [nvarchar](500) NULL,
	[flo1] [float] NULL,
	[flo2] [float] NULL,
	[flo3] [float] NULL,
	[flo4] [float] NULL,
	[flo5] [float] NULL,
	[add_by] [varchar](100) NULL,
	[add_date] [datetime] NULL,
	[add_branch] [varchar](100) NULL,
	[IsSkuUse] [bit] NULL,
	[status_id] [int] NULL,
	[DEFAULT_Process_Id] [varchar](100) NULL,
	[VatRate] [float] NULL,
	[VatType] [float] NULL,
	[VatCode] [float] NULL,
	[VatGroup] [float] NULL,
	[update_by] [varchar](100) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [varchar](100) NULL
)
GO
CREATE TABLE [dbo].[svar_ServiceChargeGroup](
	[ServiceChargeGroup_Index] [varchar](100) NULL,
	[ServiceCharge_Index] [varchar](100) NULL,
	[Customer_Index] [varchar](100) NULL,
	[Description] [nvarchar](500) NULL,
	[add_by] [varchar](100) NULL,
	[add_branch] [varchar](100) NULL,
	[update_by] [varchar](100) NULL,
	[update_branch] [varchar](100) NULL,
	[status_id] [int] NULL,
	[IsActiveGroup] [bit] NULL,
	[update_date] [datetime] NULL
)
GO
CREATE TABLE [dbo].[svar_StorageFee](
	[StorageFee_Index] [varchar](100) NULL,
	[Customer_Index] [varchar](100) NULL,
	[ProductType_Index] [varchar](100) NULL,
	[ServiceGroup_Id] [varchar](100) NULL,
	[Rate_Load] [float] NULL,
	[Rate_Unload] [float] NULL,
	[ServiceFee_Unit_Index] [varchar](100) NULL,
	[Load_Unit_Index] [varchar](100) NULL,
	[Unload_Unit_Index] [varchar](100) NULL,
	[BillingCycle] [varchar](100) NULL,
	[BillingCycle_Unit] [varchar](100) NULL,
	[Currency_Index] [varchar](100) NULL,
	[add_by] [varchar](100) NULL,
	[add_branch] [varchar](100) NULL,
	[Str1] [nvarchar](500) NULL,
	[Flo1] [float] NULL,
	[Flo2] [float] NULL,
	[Customer_Shipping_Index] [varchar](100) NULL,
	[Rate] [float] NULL,
	[Max_Qty_Allowed] [varchar](100) NULL,
	[ExceedStorageFee] [float] NULL,
	[ExceedStorage_Unit_Index] [varchar](100) NULL,
	[Str2] [nvarchar](500) NULL,
	[Str3] [nvarchar](500) NULL,
	[Str4] [nvarchar](500) NULL,
	[Str5] [nvarchar](500) NULL,
	[Flo3] [float] NULL,
	[Flo4] [float] NULL,
	[Flo5] [float] NULL,
	[add_date] [datetime] NULL,
	[update_by] [varchar](100) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [varchar](100) NULL,
	[status_id] [int] NULL
)
GO
CREATE TABLE [dbo].[ms_LocationServiceCharge](
	[LocationServiceCharge_Index] [varchar](100) NULL,
	[ServiceCharge_Index] [varchar](100) NULL,
	[Location_Index] [varchar](100) NULL,
	[Customer_Index] [varchar](100) NULL,
	[Str1] [nvarchar](500) NULL,
	[Str2] [nvarchar](500) NULL,
	[Str3] [nvarchar](500) NULL,
	[Str4] [nvarchar](500) NULL,
	[Str5] [nvarchar](500) NULL,
	[Flo1] [float] NULL,
	[Flo2] [float] NULL,
	[Flo3] [float] NULL,
	[Flo4] [float] NULL,
	[Flo5] [float] NULL,
	[add_by] [varchar](100) NULL,
	[add_date] [datetime] NULL,
	[add_branch] [varchar](100) NULL,
	[Status_Id] [int] NULL,
	[ServiceChargeGroup_Index] [varchar](100) NULL
)
GO
CREATE TABLE [dbo].[svar_ServiceFee](
	[ServiceFee_Index] [varchar](100) NULL,
	[Customer_Index] [varchar](100) NULL,
	[ProductType_Index] [varchar](100) NULL,
	[ServiceGroup_Id] [varchar](100) NULL,
	[ServiceFee_Code] [varchar](100) NULL,
	[Description] [nvarchar](500) NULL,
	[Rate] [float] NULL,
	[ServiceFee_Unit_Index] [varchar](100) NULL,
	[ServiceFee_Unit_Manaul] [varchar](100) NULL,
	[Currency_Index] [varchar](100) NULL,
	[str1] [nvarchar](500) NULL,
	[Str2] [nvarchar](500) NULL,
	[Str3] [nvarchar](500) NULL,
	[Str4] [nvarchar](500) NULL,
	[Str5] [nvarchar](500) NULL,
	[Flo1] [float] NULL,
	[Flo2] [float] NULL,
	[Flo3] [float] NULL,
	[Flo4] [float] NULL,
	[Flo5] [float] NULL,
	[add_by] [varchar](100) NULL,
	[add_date] [datetime] NULL,
	[add_branch] [varchar](100) NULL,
	[update_by] [varchar](100) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [varchar](100) NULL,
	[status_id] [int] NULL,
	[Customer_Shipping_Index] [varchar](100) NULL
)
GO
CREATE TABLE [dbo].[svms_ServiceFee_Unit](
	[ServiceFee_Unit_Index] [varchar](100) NULL,
	[ServiceFee_Unit_Id] [varchar](100) NULL,
	[ServiceGroup_Id] [varchar](100) NULL,
	[Description] [nvarchar](500) NULL,
	[add_by] [varchar](100) NULL,
	[add_date] [datetime] NULL,
	[add_branch] [varchar](100) NULL,
	[update_by] [varchar](100) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [varchar](100) NULL,
	[status_id] [int] NULL
)
GO
-- The units a rate charges by (frmServiceCharge_Config's unit lists, group 1; the storage-charge calculation reads
-- 1 quantity, 2 weight, 3 volume, 4 RT, 9 pallets; 8 is the fixed amount the rate screen saves apart).
INSERT INTO svms_ServiceFee_Unit (ServiceFee_Unit_Index, ServiceFee_Unit_Id, ServiceGroup_Id, Description, status_id) VALUES ('1', 'QTY', '1', N'จำนวน', 0)
INSERT INTO svms_ServiceFee_Unit (ServiceFee_Unit_Index, ServiceFee_Unit_Id, ServiceGroup_Id, Description, status_id) VALUES ('2', 'KG', '1', N'น้ำหนัก', 0)
INSERT INTO svms_ServiceFee_Unit (ServiceFee_Unit_Index, ServiceFee_Unit_Id, ServiceGroup_Id, Description, status_id) VALUES ('3', 'M3', '1', N'ปริมาตร', 0)
INSERT INTO svms_ServiceFee_Unit (ServiceFee_Unit_Index, ServiceFee_Unit_Id, ServiceGroup_Id, Description, status_id) VALUES ('4', 'RT', '1', N'RT', 0)
INSERT INTO svms_ServiceFee_Unit (ServiceFee_Unit_Index, ServiceFee_Unit_Id, ServiceGroup_Id, Description, status_id) VALUES ('8', 'FIX', '0', N'เหมาจ่าย', 0)
INSERT INTO svms_ServiceFee_Unit (ServiceFee_Unit_Index, ServiceFee_Unit_Id, ServiceGroup_Id, Description, status_id) VALUES ('9', 'PALLET', '1', N'พาเลท', 0)
GO
CREATE TABLE [dbo].[svar_TransactionLocationBillingDaily](
	[TransactionLocationBillingDaily_Index] [varchar](100) NULL,
	[Invoice_Index] [varchar](100) NULL,
	[Transaction_Date] [datetime] NULL,
	[ServiceFee_Unit_Index] [varchar](100) NULL,
	[Total_Qty_BF] [float] NULL,
	[Weight_BF] [float] NULL,
	[Volume_BF] [float] NULL,
	[Pallet_BF] [float] NULL,
	[Total_Qty_In] [float] NULL,
	[Weight_In] [float] NULL,
	[Volume_In] [float] NULL,
	[Pallet_In] [float] NULL,
	[Total_Qty_Out] [float] NULL,
	[Weight_Out] [float] NULL,
	[Volume_Out] [float] NULL,
	[Pallet_Out] [float] NULL,
	[Total_Qty_Bal] [float] NULL,
	[Weight_Bal] [float] NULL,
	[Volume_Bal] [float] NULL,
	[Pallet_Bal] [float] NULL,
	[Total_Qty_OverFlow] [float] NULL,
	[Weight_OverFlow] [float] NULL,
	[Volume_OverFlow] [float] NULL,
	[RT_OverFlow] [float] NULL,
	[Pallet_OverFlow] [float] NULL,
	[OverFlow_Rental] [float] NULL,
	[OverFlow_Rental_Unit_Index] [float] NULL,
	[Booking_Rental] [float] NULL,
	[Booking_Rental_Unit_Index] [float] NULL,
	[Rental_Type] [float] NULL,
	[Description] [nvarchar](500) NULL,
	[ServiceChargeGroup_Index] [varchar](100) NULL,
	[RentalFix_Storage_Charge] [float] NULL,
	[Charge_Value] [float] NULL,
	[Charge_Storage] [float] NULL,
	[Storage_Charge] [float] NULL,
	[isOverFlow] [bit] NULL,
	[Overflow_Value] [float] NULL,
	[Charge_Overflow] [float] NULL,
	[Overflow_Charge] [float] NULL,
	[add_date] [datetime] NULL,
	[add_by] [varchar](100) NULL,
	[add_branch] [varchar](100) NULL,
	[Status] [int] NULL,
	[StorageDay] [int] NULL,
	[StorageGroupDay] [int] NULL,
	[FreeDay] [int] NULL,
	[Total_Qty_FreeDay] [float] NULL,
	[Weight_FreeDay] [float] NULL,
	[Volume_FreeDay] [float] NULL,
	[Pallet_FreeDay] [float] NULL,
	[Charge_Value_BF] [float] NULL,
	[Charge_Value_IN_GroupCalendaDay] [float] NULL,
	[Charge_Value_StorageDay] [float] NULL,
	[Minimum_StorageCharge] [varchar](100) NULL,
	[OverFlow_Rental_Unit_Charge_Index] [float] NULL,
	[RT_BF] [float] NULL,
	[RT_In] [float] NULL,
	[RT_Out] [float] NULL,
	[RT_Bal] [float] NULL,
	[RT_Charge] [float] NULL,
	[Total_Qty_Overflow_BF] [float] NULL,
	[Weight_Overflow_BF] [float] NULL,
	[Volume_Overflow_BF] [float] NULL,
	[RT_Overflow_BF] [float] NULL,
	[Pallet_Overflow_BF] [float] NULL,
	[Total_Qty_Overflow_IN] [float] NULL,
	[Weight_Overflow_IN] [float] NULL,
	[Volume_Overflow_IN] [float] NULL,
	[RT_Overflow_IN] [float] NULL,
	[Pallet_Overflow_IN] [float] NULL,
	[Total_Qty_Overflow_OUT] [float] NULL,
	[Weight_Overflow_OUT] [float] NULL,
	[Volume_Overflow_OUT] [float] NULL,
	[RT_Overflow_OUT] [float] NULL,
	[Pallet_Overflow_OUT] [float] NULL,
	[Total_Qty_Overflow_BAL] [float] NULL,
	[Weight_Overflow_BAL] [float] NULL,
	[Volume_Overflow_BAL] [float] NULL,
	[RT_Overflow_BAL] [float] NULL,
	[Pallet_Overflow_BAL] [float] NULL,
	[Overflow_Value_BF] [float] NULL,
	[Overflow_Value_IN_GroupCalendaDay] [float] NULL,
	[Overflow_Value_StorageDay] [float] NULL,
	[Status_Id] [int] NULL
)
GO
CREATE TABLE [dbo].[svar_SetFreeZone](
	[freezone_index] [varchar](100) NULL,
	[Zone_Index] [varchar](100) NULL,
	[Description] [nvarchar](500) NULL,
	[str1] [nvarchar](500) NULL,
	[str2] [nvarchar](500) NULL,
	[Flo1] [float] NULL,
	[Flo2] [float] NULL,
	[add_by] [varchar](100) NULL,
	[add_date] [datetime] NULL,
	[add_branch] [varchar](100) NULL,
	[status_id] [int] NULL,
	[update_by] [varchar](100) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [varchar](100) NULL
)
GO
CREATE TABLE [dbo].[config_Invoice](
	[Config_Key] [varchar](100) NULL,
	[Config_Value] [nvarchar](500) NULL,
	[Description] [nvarchar](500) NULL
)
GO
-- The invoice's memo mode, which its settings dialog switches: True shows btnSelectMemo in place of btnbeginDoucument.
INSERT INTO config_Invoice (Config_Key, Config_Value, Description) VALUES ('USE_SERVICECHARGE_MEMO', 'False', N'Memo')
GO
CREATE TABLE [dbo].[svar_TransactionLocationBilling](
	[TransactionLocationBillingDaily_Index] [varchar](100) NULL,
	[Invoice_Index] [varchar](100) NULL,
	[Transaction_Date] [datetime] NULL,
	[ServiceFee_Unit_Index] [varchar](100) NULL,
	[Total_Qty_BF] [float] NULL,
	[Weight_BF] [float] NULL,
	[Volume_BF] [float] NULL,
	[Pallet_BF] [float] NULL,
	[Total_Qty_In] [float] NULL,
	[Weight_In] [float] NULL,
	[Volume_In] [float] NULL,
	[Pallet_In] [float] NULL,
	[Total_Qty_Out] [float] NULL,
	[Weight_Out] [float] NULL,
	[Volume_Out] [float] NULL,
	[Pallet_Out] [float] NULL,
	[Total_Qty_Bal] [float] NULL,
	[Weight_Bal] [float] NULL,
	[Volume_Bal] [float] NULL,
	[Pallet_Bal] [float] NULL,
	[Total_Qty_OverFlow] [float] NULL,
	[Weight_OverFlow] [float] NULL,
	[Volume_OverFlow] [float] NULL,
	[RT_OverFlow] [float] NULL,
	[Pallet_OverFlow] [float] NULL,
	[OverFlow_Rental] [float] NULL,
	[OverFlow_Rental_Unit_Index] [float] NULL,
	[Booking_Rental] [float] NULL,
	[Booking_Rental_Unit_Index] [float] NULL,
	[Rental_Type] [float] NULL,
	[Description] [nvarchar](500) NULL,
	[ServiceChargeGroup_Index] [varchar](100) NULL,
	[RentalFix_Storage_Charge] [float] NULL,
	[Charge_Value] [float] NULL,
	[Charge_Storage] [float] NULL,
	[Storage_Charge] [float] NULL,
	[isOverFlow] [bit] NULL,
	[Overflow_Value] [float] NULL,
	[Charge_Overflow] [float] NULL,
	[Overflow_Charge] [float] NULL,
	[add_date] [datetime] NULL,
	[add_by] [varchar](100) NULL,
	[add_branch] [varchar](100) NULL,
	[Status] [int] NULL,
	[StorageDay] [int] NULL,
	[StorageGroupDay] [int] NULL,
	[FreeDay] [int] NULL,
	[Total_Qty_FreeDay] [float] NULL,
	[Weight_FreeDay] [float] NULL,
	[Volume_FreeDay] [float] NULL,
	[Pallet_FreeDay] [float] NULL,
	[Charge_Value_BF] [float] NULL,
	[Charge_Value_IN_GroupCalendaDay] [float] NULL,
	[Charge_Value_StorageDay] [float] NULL,
	[Minimum_StorageCharge] [varchar](100) NULL,
	[OverFlow_Rental_Unit_Charge_Index] [float] NULL,
	[RT_BF] [float] NULL,
	[RT_In] [float] NULL,
	[RT_Out] [float] NULL,
	[RT_Bal] [float] NULL,
	[RT_Charge] [float] NULL,
	[Total_Qty_Overflow_BF] [float] NULL,
	[Weight_Overflow_BF] [float] NULL,
	[Volume_Overflow_BF] [float] NULL,
	[RT_Overflow_BF] [float] NULL,
	[Pallet_Overflow_BF] [float] NULL,
	[Total_Qty_Overflow_IN] [float] NULL,
	[Weight_Overflow_IN] [float] NULL,
	[Volume_Overflow_IN] [float] NULL,
	[RT_Overflow_IN] [float] NULL,
	[Pallet_Overflow_IN] [float] NULL,
	[Total_Qty_Overflow_OUT] [float] NULL,
	[Weight_Overflow_OUT] [float] NULL,
	[Volume_Overflow_OUT] [float] NULL,
	[RT_Overflow_OUT] [float] NULL,
	[Pallet_Overflow_OUT] [float] NULL,
	[Total_Qty_Overflow_BAL] [float] NULL,
	[Weight_Overflow_BAL] [float] NULL,
	[Volume_Overflow_BAL] [float] NULL,
	[RT_Overflow_BAL] [float] NULL,
	[Pallet_Overflow_BAL] [float] NULL,
	[Overflow_Value_BF] [float] NULL,
	[Overflow_Value_IN_GroupCalendaDay] [float] NULL,
	[Overflow_Value_StorageDay] [float] NULL,
	[Status_Id] [int] NULL
)
GO
-- The last day-end balance of each customer: a copy of its rows of svar_DailyBalance of the last day closed
-- (tb_Transaction.UpdateLastReCal and SetLastRecal copy them with SELECT *, so the columns are svar_DailyBalance's).
CREATE TABLE [dbo].[svar_LastRecalculate](
	[add_date] datetime NULL,
	[Customer_Index] varchar(50) NULL,
	[Brand_Index] varchar(50) NULL,
	[ProductType_Index] varchar(50) NULL,
	[Sku_Index] varchar(50) NULL,
	[Sku_ID] nvarchar(255) NULL,
	[Qty_Amount] float NULL,
	[Sum_QtyIn] float NULL,
	[Sum_QtyOut] float NULL,
	[Sum_QtyBal] float NULL,
	[Weight_Amount] float NULL,
	[Sum_WeightIn] float NULL,
	[Sum_WeightOut] float NULL,
	[Sum_WeightBal] float NULL,
	[Volume_Amount] float NULL,
	[Sum_VolumeIn] float NULL,
	[Sum_VolumeOut] float NULL,
	[Sum_VolumeBal] float NULL,
	[Order_Index] varchar(13) NULL,
	[OrderItem_Index] varchar(50) NULL,
	[Num_Day] int NULL,
	[Sum_QtyBal_Begin] float NULL,
	[Sum_WeightBal_Begin] float NULL,
	[Sum_VolumeBal_Begin] float NULL,
	[Sum_ItemQtyIn] float NULL,
	[Sum_ItemQtyOut] float NULL,
	[Sum_ItemQtyBal] float NULL,
	[Sum_PriceIn] float NULL,
	[Sum_PriceOut] float NULL,
	[Sum_PriceBal] float NULL,
	[Tax1_In] float NULL, [Tax2_In] float NULL, [Tax3_In] float NULL, [Tax4_In] float NULL, [Tax5_In] float NULL,
	[Tax1_Out] float NULL, [Tax2_Out] float NULL, [Tax3_Out] float NULL, [Tax4_Out] float NULL, [Tax5_Out] float NULL,
	[Charge_Status] int NULL,
	[Check_Date] datetime NULL,
	[ItemStatus_Index] varchar(50) NULL,
	[DocumentType_Index] varchar(13) NULL
)
GO
-- Statuses of invoices (Process_Id 21: 0 lists all, then as InvTransaction, confirm and frmPayment set them) and of
-- memos (201: as MemoTransaction and InvTransaction set them); the list screens read them through VIEW_ProcessStatus.
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (21, 0, 'All', 0, 0)
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (21, 1, 'New', 1, 0)
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (21, 2, 'Billed', 2, 0)
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (21, 4, 'Partly paid', 3, 0)
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (21, 3, 'Paid', 4, 0)
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (21, -1, 'Cancel', 5, 0)
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (201, 1, 'Save', 1, 0)
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (201, 3, 'Ready to invoice', 2, 0)
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (201, 4, 'Invoiced', 3, 0)
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (201, -1, 'Cancel', 4, 0)
GO
-- The invoice list (frmInvoiceView): each invoice with its customer, ship-to and status text.
CREATE VIEW [dbo].[VIEW_InvoiceView] AS
SELECT I.*, C.Customer_Id, C.Customer_Name, S.Company_Name AS Shipping_Name, PS.Description
FROM tb_Invoice I
     LEFT JOIN ms_Customer C ON C.Customer_Index = I.Customer_Index
     LEFT JOIN ms_Customer_Shipping S ON S.Customer_Shipping_Index = I.Customer_Shipping_Index
     LEFT JOIN ms_ProcessStatus PS ON PS.Process_Id = 21 AND PS.Status = I.Status
GO
-- A memo's header with its customer and status (frmMemoMain).
CREATE VIEW [dbo].[VIEW_MEMO_Header] AS
SELECT H.*, H.status_id AS Status, C.Customer_Id, C.Customer_Name
FROM tb_MemoHeader H
     LEFT JOIN ms_Customer C ON C.Customer_Index = H.Customer_Index
GO
-- The memo list (frmMemoView, frmSelectMemo): each memo with its customer, document type, status text and total.
CREATE VIEW [dbo].[VIEW_Memo_View] AS
SELECT H.*, 201 AS Process_Id, C.Customer_Id, C.Customer_Name, D.Description AS DocumentType_desc, PS.Description AS Process_Status,
       (SELECT SUM(MI.Amount) FROM tb_MemoItem MI WHERE MI.Memo_Index = H.Memo_Index AND ISNULL(MI.status_id, 0) <> -1) AS Total_Amount
FROM tb_MemoHeader H
     LEFT JOIN ms_Customer C ON C.Customer_Index = H.Customer_Index
     LEFT JOIN ms_DocumentType D ON D.DocumentType_Index = H.DocumentType_Index
     LEFT JOIN ms_ProcessStatus PS ON PS.Process_Id = 201 AND PS.Status = H.status_id
GO
-- Payment history (frmPaymentHistory, frmPayment): each payment with its invoice, customer and payment type.
CREATE VIEW [dbo].[VIEW_PaymentHistory] AS
SELECT P.*, I.Invoice_No, I.Net_Amt, I.Status, C.Customer_Id, C.Customer_Name, T.Description
FROM tb_Invoice_Payment P
     LEFT JOIN tb_Invoice I ON I.Invoice_Index = P.Invoice_Index
     LEFT JOIN ms_Customer C ON C.Customer_Index = P.Customer_Index
     LEFT JOIN tb_Invoice_PaymentType T ON T.PaymentType_Index = P.PaymentType_Index
GO
-- Handling types that bear a service charge (frmServiceCharge_Config's handling list).
CREATE TABLE [dbo].[svar_HandlingType_Charge](
	[Type_Index] [varchar](100) NULL,
	[Type] [nvarchar](500) NULL,
	[Seq] [int] NULL,
	[status_id] [int] NULL
)
GO
-- The product conditions of a rate (frmServiceCharge_Config's handling and storage tabs): each Type_Index opens its popup.
INSERT INTO svar_HandlingType_Charge (Type_Index, Type, Seq, status_id) VALUES ('PRODUCTCLASS', N'Product class', 1, 0)
INSERT INTO svar_HandlingType_Charge (Type_Index, Type, Seq, status_id) VALUES ('PACKAGE', N'Package', 2, 0)
INSERT INTO svar_HandlingType_Charge (Type_Index, Type, Seq, status_id) VALUES ('PRODUCT', N'Product', 3, 0)
INSERT INTO svar_HandlingType_Charge (Type_Index, Type, Seq, status_id) VALUES ('PRODUCTTYPE', N'Product type', 4, 0)
GO
-- A memo's items with their service charge and group (frmMemoMain), and the quantities, rate and process its Str10
-- and Flo1..Flo10 hold as frmMemoMain saves them; with the memo's number, date and customer and the names of its SKU (Type_Index),
-- container, vehicle and handling type (also the empty template MemoTransaction.AutoCreateMEMO fills).
CREATE VIEW [dbo].[VIEW_MEMO_Item] AS
SELECT MI.*, MI.status_id AS status, SC.ServiceCharge_Id, SC.Description AS Servicecharge_desc, SCG.Description AS ServiceChargeGroup_desc,
       MI.Str10 AS DocumentPlan_Index, MI.Flo1 AS Qty, MI.Flo2 AS Weight, MI.Flo3 AS Volume, MI.Flo4 AS RatePerItem, MI.Flo5 AS Charge_Value,
       MI.Flo6 AS Pallet, MI.Flo7 AS MinimumRate, MI.Flo8 AS RT, MI.Flo10 AS Process_Id,
       MI.Flo1 AS Total_Qty, MH.Memo_Id, MH.Memo_Date, MH.Customer_Index, S.Sku_Id AS Type_Id, S.Str1 AS Type_Desc, CT.Description AS Container_desc,
       VT.Description AS VehicleType_desc, HT.Type AS HandlingType_Desc
FROM tb_MemoItem MI
     LEFT JOIN svar_Service_Charge SC ON SC.ServiceCharge_Index = MI.ServiceCharge_Index
     LEFT JOIN svar_ServiceChargeGroup SCG ON SCG.ServiceChargeGroup_Index = MI.ServiceChargeGroup_Index
     LEFT JOIN tb_MemoHeader MH ON MH.Memo_Index = MI.Memo_Index
     LEFT JOIN ms_SKU S ON S.Sku_Index = MI.Type_Index
     LEFT JOIN ms_Container CT ON CT.Container_Index = MI.Container_Index
     LEFT JOIN ms_VehicleType VT ON VT.VehicleType_Index = MI.VehicleType_Index
     LEFT JOIN svar_HandlingType_Charge HT ON HT.Type_Index = MI.HandlingType_Index
GO
-- A memo's SKU lines with their SKU, product names, unit and their item's rate (frmMemoMain's grdMemoSkuDetail).
CREATE VIEW [dbo].[VIEW_Memo_ItemDetail_Item] AS
SELECT D.*, S.Sku_Id, P.Product_Name_th, P.Product_Name_en, PK.Description AS Package_Desc, MI.Flo4 AS RatePerItem,
       D.Total_Qty * S.Unit_Weight AS Weight, D.Total_Qty * S.Unit_Volume AS Volume
FROM tb_MemoItemDetail D
     LEFT JOIN tb_MemoItem MI ON MI.Memo_Item_Index = D.Memo_Item_Index
     LEFT JOIN ms_SKU S ON S.Sku_Index = D.Sku_Index
     LEFT JOIN ms_Product P ON P.Product_Index = S.Product_Index
     LEFT JOIN ms_Package PK ON PK.Package_Index = D.Package_Index
GO
-- An invoice's lines with their service charge, group and memo (frmInvoice), and the names of their SKU (Type_Index),
-- container, vehicle and handling type.
CREATE VIEW [dbo].[VIEW_InvoiceItem] AS
SELECT II.*, II.Qty AS Total_Qty, SC.Description AS Servicecharge_desc, SCG.Description AS ServiceChargeGroup_desc,
       MH.Memo_Id, MH.Memo_Date, II.Flo5 AS Charge_Value, II.Flo4 AS MinimumRate, II.Flo3 AS Pallet, II.Flo2 AS RT, 0 AS NewRow,
       S.Sku_Id AS Type_Id, S.Str1 AS Type_Desc, CT.Description AS Container_desc, VT.Description AS VehicleType_desc,
       HT.Type AS HandlingType_Desc
FROM tb_InvoiceItem II
     LEFT JOIN svar_Service_Charge SC ON SC.ServiceCharge_Index = II.ServiceCharge_Index
     LEFT JOIN svar_ServiceChargeGroup SCG ON SCG.ServiceChargeGroup_Index = II.ServiceChargeGroup_Index
     LEFT JOIN tb_MemoHeader MH ON MH.Memo_Index = II.Memo_Index
     LEFT JOIN ms_SKU S ON S.Sku_Index = II.Type_Index
     LEFT JOIN ms_Container CT ON CT.Container_Index = II.Container_Index
     LEFT JOIN ms_VehicleType VT ON VT.VehicleType_Index = II.VehicleType_Index
     LEFT JOIN svar_HandlingType_Charge HT ON HT.Type_Index = II.HandlingType_Index
GO
-- The provisional running numbers of part 010's Sy_Temp_AutoNumber (frmInvoice keys a new invoice by one, "T...",
-- until InvTransaction gives it its Sy_AutoNumber index on saving).
CREATE TABLE [dbo].[Sy_Temp_AutoNumber](
	[Sys_Key] [varchar](50) NOT NULL,
	[Sys_Value] [varchar](50) NULL,
 CONSTRAINT [PK_Sy_Temp_AutoNumber] PRIMARY KEY CLUSTERED ([Sys_Key] ASC)
)
GO
INSERT INTO Sy_Temp_AutoNumber (Sys_Key, Sys_Value) VALUES ('Invoice_Index', 'T000000000000')
GO
-- The receiving form and the ASN form take a new document's index from these keys.
INSERT INTO Sy_Temp_AutoNumber (Sys_Key, Sys_Value) VALUES ('Order_Index', 'T000000000000')
INSERT INTO Sy_Temp_AutoNumber (Sys_Key, Sys_Value) VALUES ('AdvanceShipNotice_Index', 'T000000000000')
GO
-- Products a customer is not charged for under a service charge (storage-charge calculation, handling rates).
CREATE TABLE [dbo].[ms_SkuServiceNoCharge](
	[Sku_Index] [varchar](100) NULL,
	[Customer_Index] [varchar](100) NULL,
	[ServiceCharge_Index] [varchar](100) NULL,
	[status_id] [int] NULL
)
GO
CREATE TABLE [dbo].[svar_SkuServiceNoCharge](
	[Sku_Index] [varchar](100) NULL,
	[Customer_Index] [varchar](100) NULL,
	[ServiceCharge_Index] [varchar](100) NULL,
	[status_id] [int] NULL
)
GO
-- The VAT codes a service charge may carry (frmServiceCharge checks the code typed against them).
CREATE TABLE [dbo].[config_Winspeed_Vatcode](
	[VatCode] [varchar](100) NULL,
	[Description] [nvarchar](500) NULL,
	[status_id] [int] NULL
)
GO
-- The document references a service-charge rate may be tied to, per process (frmServiceCharge_Config).
CREATE TABLE [dbo].[ms_DocumentRef](
	[ref] [varchar](100) NULL,
	[description] [nvarchar](500) NULL,
	[process_id] [int] NULL,
	[status] [int] NULL
)
GO
-- The processes that bear service charges (MemoTransaction.enuOperation_Process), listed by the rate and memo screens.
INSERT INTO ms_Process (Process_Name, Process_Id, status_id, useCharge) VALUES ('Receive', 1, 0, 1)
INSERT INTO ms_Process (Process_Name, Process_Id, status_id, useCharge) VALUES ('Withdraw', 2, 0, 1)
INSERT INTO ms_Process (Process_Name, Process_Id, status_id, useCharge) VALUES ('Transfer', 5, 0, 1)
INSERT INTO ms_Process (Process_Name, Process_Id, status_id, useCharge) VALUES ('Packing', 7, 0, 1)
-- The other processes whose documents carry their Process_Id (document types, statuses); useCharge 0 keeps them off
-- the rate and memo screens' lists.
INSERT INTO ms_Process (Process_Name, Process_Id, status_id, useCharge) VALUES ('Adjust', 4, 0, 0)
INSERT INTO ms_Process (Process_Name, Process_Id, status_id, useCharge) VALUES ('Sales order', 10, 0, 0)
INSERT INTO ms_Process (Process_Name, Process_Id, status_id, useCharge) VALUES ('Borrow', 13, 0, 0)
INSERT INTO ms_Process (Process_Name, Process_Id, status_id, useCharge) VALUES ('Return', 14, 0, 0)
INSERT INTO ms_Process (Process_Name, Process_Id, status_id, useCharge) VALUES ('Item-code transfer', 15, 0, 0)
INSERT INTO ms_Process (Process_Name, Process_Id, status_id, useCharge) VALUES ('ASN', 16, 0, 0)
INSERT INTO ms_Process (Process_Name, Process_Id, status_id, useCharge) VALUES ('Reservation', 17, 0, 0)
INSERT INTO ms_Process (Process_Name, Process_Id, status_id, useCharge) VALUES ('Invoice', 21, 0, 0)
INSERT INTO ms_Process (Process_Name, Process_Id, status_id, useCharge) VALUES ('Transport', 24, 0, 0)
INSERT INTO ms_Process (Process_Name, Process_Id, status_id, useCharge) VALUES ('Memo', 201, 0, 0)
GO

-- Day-end: the balance of each receive order line of a customer at the end of @Transaction_Date ('yyyy/MM/dd'), from
-- every movement of tb_Transaction up to that day (balance before the day, in and out on the day, balance after), one
-- row a line into svar_DailyBalance (Num_Day: the day of storage, counted from the receive date). sp_Billing_DayEnd
-- also sets the amounts charged by (Qty_Amount, Weight_Amount, Volume_Amount: what is stored); sp_Billing_DayEndNoRate,
-- for a customer without a storage rate (009 tb_Transaction.sp_Billing_DayEnd), leaves them 0 (@Rate 0). The _Customer ones
-- (020 tb_Transaction.sp_Billing_DayEnd) close one customer, the others every customer (NULL). A day closed again is
-- written afresh. A movement that names no receive line (a receipt's or withdrawal's) takes its tag's balance line.
-- Each row keeps its receive line's item status and its receipt's document type.
CREATE PROCEDURE [dbo].[sp_Billing_DayEnd_Customer]
	@Transaction_Date varchar(50),
	@Customer_Index varchar(50),
	@Rate int = 1
AS
DELETE FROM svar_DailyBalance WHERE add_date = CONVERT(datetime, @Transaction_Date) AND (@Customer_Index IS NULL OR Customer_Index = @Customer_Index);
INSERT INTO svar_DailyBalance (add_date, Customer_Index, Brand_Index, ProductType_Index, Sku_Index, Sku_ID, Order_Index, OrderItem_Index,
	Num_Day, Sum_QtyBal_Begin, Sum_WeightBal_Begin, Sum_VolumeBal_Begin, Qty_Amount, Sum_QtyIn, Sum_QtyOut, Sum_QtyBal, Weight_Amount, Sum_WeightIn, Sum_WeightOut, Sum_WeightBal,
	Volume_Amount, Sum_VolumeIn, Sum_VolumeOut, Sum_VolumeBal, Sum_ItemQtyIn, Sum_ItemQtyOut, Sum_ItemQtyBal, Sum_PriceIn, Sum_PriceOut,
	Sum_PriceBal, Tax1_In, Tax2_In, Tax3_In, Tax4_In, Tax5_In, Tax1_Out, Tax2_Out, Tax3_Out, Tax4_Out, Tax5_Out, Charge_Status, ItemStatus_Index, DocumentType_Index)
SELECT CONVERT(datetime, @Transaction_Date), T.Customer_Index, MAX(S.Brand_Index), MAX(P.ProductType_Index), T.Sku_Index, MAX(S.Sku_Id), ISNULL(T.Order_Index, TG.Order_Index), ISNULL(T.OrderItem_Index, TG.OrderItem_Index),
	DATEDIFF(day, MIN(ISNULL(O.Order_Date, T.Transation_Date)), CONVERT(datetime, @Transaction_Date)) + 1,
	SUM(CASE WHEN T.Transation_Date < CONVERT(datetime, @Transaction_Date) THEN ISNULL(T.Qty_In, 0) - ISNULL(T.Qty_Out, 0) ELSE 0 END),
	SUM(CASE WHEN T.Transation_Date < CONVERT(datetime, @Transaction_Date) THEN ISNULL(T.Weight_In, 0) - ISNULL(T.Weight_Out, 0) ELSE 0 END),
	SUM(CASE WHEN T.Transation_Date < CONVERT(datetime, @Transaction_Date) THEN ISNULL(T.Volume_In, 0) - ISNULL(T.Volume_Out, 0) ELSE 0 END),
	@Rate * SUM(ISNULL(T.Qty_In, 0) - ISNULL(T.Qty_Out, 0)), SUM(CASE WHEN T.Transation_Date >= CONVERT(datetime, @Transaction_Date) THEN ISNULL(T.Qty_In, 0) ELSE 0 END), SUM(CASE WHEN T.Transation_Date >= CONVERT(datetime, @Transaction_Date) THEN ISNULL(T.Qty_Out, 0) ELSE 0 END), SUM(ISNULL(T.Qty_In, 0) - ISNULL(T.Qty_Out, 0)),
	@Rate * SUM(ISNULL(T.Weight_In, 0) - ISNULL(T.Weight_Out, 0)), SUM(CASE WHEN T.Transation_Date >= CONVERT(datetime, @Transaction_Date) THEN ISNULL(T.Weight_In, 0) ELSE 0 END), SUM(CASE WHEN T.Transation_Date >= CONVERT(datetime, @Transaction_Date) THEN ISNULL(T.Weight_Out, 0) ELSE 0 END), SUM(ISNULL(T.Weight_In, 0) - ISNULL(T.Weight_Out, 0)),
	@Rate * SUM(ISNULL(T.Volume_In, 0) - ISNULL(T.Volume_Out, 0)), SUM(CASE WHEN T.Transation_Date >= CONVERT(datetime, @Transaction_Date) THEN ISNULL(T.Volume_In, 0) ELSE 0 END), SUM(CASE WHEN T.Transation_Date >= CONVERT(datetime, @Transaction_Date) THEN ISNULL(T.Volume_Out, 0) ELSE 0 END), SUM(ISNULL(T.Volume_In, 0) - ISNULL(T.Volume_Out, 0)),
	SUM(CASE WHEN T.Transation_Date >= CONVERT(datetime, @Transaction_Date) THEN ISNULL(T.Qty_Item_In, 0) ELSE 0 END), SUM(CASE WHEN T.Transation_Date >= CONVERT(datetime, @Transaction_Date) THEN ISNULL(T.Qty_Item_Out, 0) ELSE 0 END), SUM(ISNULL(T.Qty_Item_In, 0) - ISNULL(T.Qty_Item_Out, 0)),
	SUM(CASE WHEN T.Transation_Date >= CONVERT(datetime, @Transaction_Date) THEN ISNULL(T.OrderItem_Price_In, 0) ELSE 0 END), SUM(CASE WHEN T.Transation_Date >= CONVERT(datetime, @Transaction_Date) THEN ISNULL(T.OrderItem_Price_Out, 0) ELSE 0 END), SUM(ISNULL(T.OrderItem_Price_In, 0) - ISNULL(T.OrderItem_Price_Out, 0)),
	0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, MAX(OI.ItemStatus_Index), MAX(O.DocumentType_Index)
FROM tb_Transaction T
LEFT JOIN ms_SKU S ON S.Sku_Index = T.Sku_Index
LEFT JOIN ms_Product P ON P.Product_Index = S.Product_Index
LEFT JOIN (SELECT Tag_No, MAX(Order_Index) AS Order_Index, MAX(OrderItem_Index) AS OrderItem_Index FROM tb_LocationBalance WHERE ISNULL(Tag_No, '') <> '' GROUP BY Tag_No) TG ON TG.Tag_No = T.Tag_No
LEFT JOIN tb_Order O ON O.Order_Index = ISNULL(T.Order_Index, TG.Order_Index)
LEFT JOIN tb_OrderItem OI ON OI.OrderItem_Index = ISNULL(T.OrderItem_Index, TG.OrderItem_Index)
WHERE T.Transation_Date < DATEADD(day, 1, CONVERT(datetime, @Transaction_Date)) AND ISNULL(T.Status_Id, 0) <> -1 AND (@Customer_Index IS NULL OR T.Customer_Index = @Customer_Index)
GROUP BY T.Customer_Index, T.Sku_Index, ISNULL(T.Order_Index, TG.Order_Index), ISNULL(T.OrderItem_Index, TG.OrderItem_Index)
HAVING SUM(ISNULL(T.Qty_In, 0) - ISNULL(T.Qty_Out, 0)) <> 0 OR SUM(CASE WHEN T.Transation_Date >= CONVERT(datetime, @Transaction_Date) THEN ISNULL(T.Qty_In, 0) ELSE 0 END) <> 0 OR SUM(CASE WHEN T.Transation_Date >= CONVERT(datetime, @Transaction_Date) THEN ISNULL(T.Qty_Out, 0) ELSE 0 END) <> 0
GO
CREATE PROCEDURE [dbo].[sp_Billing_DayEnd]
	@Transaction_Date varchar(50)
AS
EXEC sp_Billing_DayEnd_Customer @Transaction_Date, NULL
GO
CREATE PROCEDURE [dbo].[sp_Billing_DayEndNoRate]
	@Transaction_Date varchar(50)
AS
EXEC sp_Billing_DayEnd_Customer @Transaction_Date, NULL, 0
GO
-- Day-end by location: each location's balance of a customer at the end of @Transaction_Date into
-- svar_DailyBalanceBy_Location (goods in on To_Location_Index, out from From_Location_Index).
CREATE PROCEDURE [dbo].[sp_PreviousDailyLocation_DayEnd_Customer]
	@Transaction_Date varchar(50),
	@Customer_Index varchar(50)
AS
DELETE FROM svar_DailyBalanceBy_Location WHERE add_date = CONVERT(datetime, @Transaction_Date) AND (@Customer_Index IS NULL OR Customer_Index = @Customer_Index);
INSERT INTO svar_DailyBalanceBy_Location (Location_Index, add_date, Customer_Index, Sum_QtyIn, Total_Qty_In, Sum_WeightIn, Weight_In,
	Sum_VolumeIn, Volume_In, Sum_QtyOut, Total_Qty_Out, Sum_WeightOut, Weight_Out, Sum_VolumeOut, Volume_Out, Sum_QtyBal, Total_Qty_Bal,
	Sum_WeightBal, Weight_Bal, Sum_VolumeBal, Volume_Bal, Qty_Amount, Weight_Amount, Volume_Amount)
SELECT M.Location_Index, CONVERT(datetime, @Transaction_Date), M.Customer_Index, SUM(CASE WHEN M.Transation_Date >= CONVERT(datetime, @Transaction_Date) THEN M.Qty_In ELSE 0 END), SUM(CASE WHEN M.Transation_Date >= CONVERT(datetime, @Transaction_Date) THEN M.Qty_In ELSE 0 END), SUM(CASE WHEN M.Transation_Date >= CONVERT(datetime, @Transaction_Date) THEN M.Weight_In ELSE 0 END), SUM(CASE WHEN M.Transation_Date >= CONVERT(datetime, @Transaction_Date) THEN M.Weight_In ELSE 0 END),
	SUM(CASE WHEN M.Transation_Date >= CONVERT(datetime, @Transaction_Date) THEN M.Volume_In ELSE 0 END), SUM(CASE WHEN M.Transation_Date >= CONVERT(datetime, @Transaction_Date) THEN M.Volume_In ELSE 0 END), SUM(CASE WHEN M.Transation_Date >= CONVERT(datetime, @Transaction_Date) THEN M.Qty_Out ELSE 0 END), SUM(CASE WHEN M.Transation_Date >= CONVERT(datetime, @Transaction_Date) THEN M.Qty_Out ELSE 0 END), SUM(CASE WHEN M.Transation_Date >= CONVERT(datetime, @Transaction_Date) THEN M.Weight_Out ELSE 0 END), SUM(CASE WHEN M.Transation_Date >= CONVERT(datetime, @Transaction_Date) THEN M.Weight_Out ELSE 0 END),
	SUM(CASE WHEN M.Transation_Date >= CONVERT(datetime, @Transaction_Date) THEN M.Volume_Out ELSE 0 END), SUM(CASE WHEN M.Transation_Date >= CONVERT(datetime, @Transaction_Date) THEN M.Volume_Out ELSE 0 END), SUM(M.Qty_In - M.Qty_Out), SUM(M.Qty_In - M.Qty_Out), SUM(M.Weight_In - M.Weight_Out),
	SUM(M.Weight_In - M.Weight_Out), SUM(M.Volume_In - M.Volume_Out), SUM(M.Volume_In - M.Volume_Out), SUM(M.Qty_In - M.Qty_Out),
	SUM(M.Weight_In - M.Weight_Out), SUM(M.Volume_In - M.Volume_Out)
FROM (SELECT T.To_Location_Index AS Location_Index, T.Customer_Index, T.Transation_Date, ISNULL(T.Qty_In, 0) AS Qty_In, 0 AS Qty_Out,
		ISNULL(T.Weight_In, 0) AS Weight_In, 0 AS Weight_Out, ISNULL(T.Volume_In, 0) AS Volume_In, 0 AS Volume_Out
	FROM tb_Transaction T WHERE T.To_Location_Index IS NOT NULL AND T.Transation_Date < DATEADD(day, 1, CONVERT(datetime, @Transaction_Date)) AND ISNULL(T.Status_Id, 0) <> -1 AND (@Customer_Index IS NULL OR T.Customer_Index = @Customer_Index)
	UNION ALL
	SELECT T.From_Location_Index, T.Customer_Index, T.Transation_Date, 0, ISNULL(T.Qty_Out, 0), 0, ISNULL(T.Weight_Out, 0), 0,
		ISNULL(T.Volume_Out, 0)
	FROM tb_Transaction T WHERE T.From_Location_Index IS NOT NULL AND T.Transation_Date < DATEADD(day, 1, CONVERT(datetime, @Transaction_Date)) AND ISNULL(T.Status_Id, 0) <> -1 AND (@Customer_Index IS NULL OR T.Customer_Index = @Customer_Index)) M
GROUP BY M.Location_Index, M.Customer_Index
HAVING SUM(M.Qty_In - M.Qty_Out) <> 0 OR SUM(CASE WHEN M.Transation_Date >= CONVERT(datetime, @Transaction_Date) THEN M.Qty_In ELSE 0 END) <> 0 OR SUM(CASE WHEN M.Transation_Date >= CONVERT(datetime, @Transaction_Date) THEN M.Qty_Out ELSE 0 END) <> 0
GO
CREATE PROCEDURE [dbo].[sp_PreviousDailyLocation_DayEnd]
	@Transaction_Date varchar(50)
AS
EXEC sp_PreviousDailyLocation_DayEnd_Customer @Transaction_Date, NULL
GO
-- The unload-charge mark of a receipt's lines (InvTransaction.UpdateOrderItemStatusUnLoad sets it, tb_Invoice.Delete clears it).
ALTER TABLE [dbo].[tb_OrderItem] ADD [Charge_Status] int NULL
GO
