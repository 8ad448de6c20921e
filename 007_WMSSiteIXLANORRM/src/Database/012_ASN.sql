-- Part 012 (WMS_STD_INB_ASN): advance ship notices (ASN) and their lines, as the ASN data layer
-- (WMS_STD_INB_ASN_Datalayer) writes and reads them; the receive screens (004/014) read them through
-- VIEW_ASN_Received. Status: 1 new, 2 confirmed (open for receiving), 3 closed, -1 cancelled.
CREATE TABLE [dbo].[tb_AdvanceShipNotice](
	[AdvanceShipNotice_Index] [varchar](13) NOT NULL,
	[AdvanceShipNotice_No] [varchar](50) NULL,
	[AdvanceShipNotice_Date] [datetime] NULL,
	[Carrier_Index] [varchar](13) NULL,
	[Department_Index] [varchar](13) NULL,
	[Customer_Index] [varchar](13) NULL,
	[Customer_Shipping_Index] [varchar](13) NULL,
	[Customer_Shipping_Location_Index] [varchar](13) NULL,
	[Customer_Receive_Location_Index] [varchar](13) NULL,
	[Supplier_Index] [varchar](13) NULL,
	[DocumentType_Index] [varchar](13) NULL,
	[Expected_Delivery_Date] [datetime] NULL,
	[Bond_Declaration_Date] [datetime] NULL,
	[Use_car] [int] NULL,
	[Remark] [nvarchar](255) NULL,
	[Credit_Term] [nvarchar](20) NULL,
	[Currency_Index] [varchar](13) NULL,
	[Exchange_Rate] [float] NULL,
	[PaymentMethod_Index] [nvarchar](13) NULL,
	[Payment_Ref] [nvarchar](100) NULL,
	[FullPaid_Date] [datetime] NULL,
	[Amount] [float] NULL,
	[Discount_Percent] [int] NULL,
	[Discount_Amt] [float] NULL,
	[Deposit_Amt] [float] NULL,
	[Total_Amt] [float] NULL,
	[VAT_Percent] [int] NULL,
	[VAT] [float] NULL,
	[Net_Amt] [float] NULL,
	[Supplier_Address] [nvarchar](1000) NULL,
	[Supplier_Tel] [nvarchar](100) NULL,
	[Supplier_Fax] [nvarchar](100) NULL,
	[Str1] [nvarchar](200) NULL,
	[Str2] [nvarchar](200) NULL,
	[Str3] [nvarchar](200) NULL,
	[Str4] [nvarchar](200) NULL,
	[Str5] [nvarchar](200) NULL,
	[Str6] [nvarchar](200) NULL,
	[Str7] [nvarchar](200) NULL,
	[Vassel_Name] [nvarchar](100) NULL,
	[Flight_No] [nvarchar](100) NULL,
	[Vehicle_No] [nvarchar](100) NULL,
	[Transport_by] [nvarchar](100) NULL,
	[Origin_Port_Id] [nvarchar](50) NULL,
	[Destination_Port_Id] [nvarchar](50) NULL,
	[Origin_Country_Id] [nvarchar](50) NULL,
	[Destination_Country_Id] [nvarchar](50) NULL,
	[Terminal_Id] [nvarchar](50) NULL,
	[Departure_Date] [datetime] NULL,
	[Arrival_Date] [datetime] NULL,
	[IsAdditional] [bit] NULL,
	[Checker_Name] [nvarchar](100) NULL,
	[Trip_Qty] [int] NULL,
	[Status] [int] NULL,
	[StatusReceive] [int] NULL DEFAULT (0),
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL,
	[add_branch] [int] NULL,
	[update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[cancel_by] [varchar](50) NULL,
	[cancel_date] [datetime] NULL,
 CONSTRAINT [PK_tb_AdvanceShipNotice] PRIMARY KEY CLUSTERED ([AdvanceShipNotice_Index] ASC)
)
GO
CREATE TABLE [dbo].[tb_AdvanceShipNoticeItem](
	[AdvanceShipNoticeItem_Index] [varchar](13) NOT NULL,
	[AdvanceShipNotice_Index] [varchar](13) NULL,
	[Item_Seq] [int] NULL,
	[Sku_Index] [varchar](13) NULL,
	[Package_Index] [varchar](13) NULL,
	[Qty] [float] NULL,
	[Received_Qty] [float] NULL,
	[Ratio] [float] NULL,
	[Total_Qty] [float] NULL,
	[Weight] [float] NULL,
	[Volume] [float] NULL,
	[Net_Weight] [float] NULL,
	[UnitPrice] [float] NULL,
	[Amount] [float] NULL,
	[Total_Amt] [float] NULL,
	[Flo1] [float] NULL,
	[Flo2] [float] NULL,
	[Flo3] [float] NULL,
	[Remark] [nvarchar](255) NULL,
	[PLot] [nvarchar](100) NULL,
	[Ref_No1] [nvarchar](100) NULL,
	[Ref_No2] [nvarchar](100) NULL,
	[Str1] [nvarchar](200) NULL,
	[Str4] [nvarchar](200) NULL,
	[Str5] [nvarchar](200) NULL,
	[Str7] [nvarchar](200) NULL,
	[Str8] [nvarchar](200) NULL,
	[Status] [int] NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL,
 CONSTRAINT [PK_tb_AdvanceShipNoticeItem] PRIMARY KEY CLUSTERED ([AdvanceShipNoticeItem_Index] ASC)
)
GO
-- The lines of the confirmed notices with their header's transport fields and what is left to receive (the
-- line's weight, volume and net weight in proportion); the line's location (Str4) and pallet number (Str5). The
-- port, country and terminal indexes 004's plan loader reads are not kept on a notice (only their IDs): NULL.
CREATE VIEW [dbo].[VIEW_ASN_Received] AS
SELECT I.*, H.AdvanceShipNotice_No, H.AdvanceShipNotice_Date, H.Customer_Index, H.Supplier_Index, H.Status AS ASN_Status,
       H.Vassel_Name, H.Flight_No, H.Transport_by, H.Origin_Port_Id, H.Destination_Port_Id, H.Origin_Country_Id,
       H.Destination_Country_Id, H.Terminal_Id, H.Departure_Date, H.Arrival_Date,
       CAST(NULL AS varchar(13)) AS Origin_Port_Index, CAST(NULL AS varchar(13)) AS Destination_Port_Index, CAST(NULL AS varchar(13)) AS Origin_Country_Index,
       CAST(NULL AS varchar(13)) AS Destination_Country_Index, CAST(NULL AS varchar(13)) AS Terminal_Index,
       SKU.Sku_Id, PK.Description AS Package_Des, I.Qty - ISNULL(I.Received_Qty, 0) AS Qty_Bal,
       I.Str4 AS Location_Alias, I.Str5 AS Pallet_No,
       ISNULL(I.Weight, 0) * (I.Qty - ISNULL(I.Received_Qty, 0)) / I.Qty AS Weight_Bal,
       ISNULL(I.Volume, 0) * (I.Qty - ISNULL(I.Received_Qty, 0)) / I.Qty AS Volume_Bal,
       ISNULL(I.Net_Weight, 0) * (I.Qty - ISNULL(I.Received_Qty, 0)) / I.Qty AS Net_weight_Bal
FROM tb_AdvanceShipNoticeItem I
     INNER JOIN tb_AdvanceShipNotice H ON H.AdvanceShipNotice_Index = I.AdvanceShipNotice_Index
     LEFT JOIN ms_SKU SKU ON SKU.Sku_Index = I.Sku_Index
     LEFT JOIN ms_Package PK ON PK.Package_Index = I.Package_Index
WHERE H.Status = 2 AND I.Status <> -1
GO
-- The header of a notice being received (the receiving form fills its header from it).
CREATE VIEW [dbo].[VIEW_ASN_ReceivedHeader] AS
SELECT H.*, H.Remark AS Comment, CAST(NULL AS nvarchar(200)) AS Str9, D.Description AS DocumentType_Desc,
       CS.Str1 AS Customer_Shipping_ID, CS.Company_Name
FROM tb_AdvanceShipNotice H
     LEFT JOIN ms_DocumentType D ON D.DocumentType_Index = H.DocumentType_Index
     LEFT JOIN ms_Customer_Shipping CS ON CS.Customer_Shipping_Index = H.Customer_Shipping_Index
GO
-- The document statuses of the ASN process (16) for the screens' status filters.
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (16, 0, 'All', 0, 0)
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (16, 1, 'New', 1, 0)
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (16, 2, 'Confirmed', 2, 0)
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (16, 3, 'Closed', 3, 0)
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (16, -1, 'Cancelled', 4, 0)
GO
