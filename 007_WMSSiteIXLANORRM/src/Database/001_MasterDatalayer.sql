-- Part 001 (WMS_STD_Master_Datalayer): the master tables its data classes read and write, with the columns
-- their statements and their callers' statements name (and those other scripts give the same tables).
-- Values the program adds later (Sy_AutoNumber keys, users) come from the other scripts.
CREATE TABLE [dbo].[config_BalCalculate](
	[Branch_Id] [nvarchar](255) NULL,
	[Field_Name] [nvarchar](255) NULL
)
GO
CREATE TABLE [dbo].[config_CustomSearch](
	[Branch_Id] [int] NULL,
	[Process_Id] [int] NULL,
	[Table_Name] [nvarchar](100) NULL,
	[Field_Name] [nvarchar](100) NULL,
	[Seq] [int] NULL,
	[Description_th] [nvarchar](255) NULL,
	[Description_en] [nvarchar](255) NULL,
	[Remark] [nvarchar](500) NULL
)
GO
CREATE TABLE [dbo].[config_Process_Reference](
	[Process_Id] [int] NULL,
	[Ref_Process_Id] [int] NULL,
	[Description_th] [nvarchar](255) NULL,
	[Description_en] [nvarchar](255) NULL,
	[Seq] [int] NULL
)
GO
-- The plans a receipt (process 1) is made from, the receiving form's plan combo (cboPlanReceive): purchase order (9),
-- packing job (7), ASN (16).
INSERT INTO config_Process_Reference (Process_Id, Ref_Process_Id, Description_th, Description_en, Seq) VALUES
(1, 9, N'ใบสั่งซื้อ', 'PO', 1), (1, 7, N'ใบประกอบสินค้า', 'PACK', 2), (1, 16, N'แจ้งรับสินค้าล่วงหน้า', 'ASN', 3)
GO
CREATE TABLE [dbo].[config_Reference](
	[Process_Id] [int] NULL,
	[Field_Name] [nvarchar](255) NULL,
	[Description_th] [nvarchar](255) NULL,
	[Description_en] [nvarchar](255) NULL,
	[Seq] [int] NULL
)
GO
-- The reference boxes of the stock screens: Field_Name is the column a "reference like ..." search filters on
-- (102 stock on hand, VIEW_CheckStock_By_Condition; 104 / 105 tracking of receive orders / withdrawals;
-- 106 stock by received order), or for the stock card (108) the movement kinds it keeps.
INSERT INTO config_Reference (Process_Id, Field_Name, Description_th, Description_en, Seq) VALUES
(102, 'Ref_No1', N'เลขที่อ้างอิง 1', 'Reference 1', 1), (102, 'PO_No', N'เลขที่ใบสั่งซื้อ', 'PO No', 2),
(104, 'tb_Order.Order_No', N'เลขที่ใบรับสินค้า', 'Receive No', 1), (104, 'tb_Order.PO_No', N'เลขที่ใบสั่งซื้อ', 'PO No', 2),
(105, 'Withdraw_No', N'เลขที่ใบเบิกสินค้า', 'Withdraw No', 1), (105, 'SO_No', N'เลขที่ใบสั่งขาย', 'SO No', 2),
(106, 'tb_Order.Order_No', N'เลขที่ใบรับสินค้า', 'Receive No', 1), (106, 'ms_SKU.Sku_Id', N'รหัสสินค้า', 'SKU', 2),
(106, 'tb_OrderItem.PLot', N'Lot', 'Lot', 3),
(108, '-11', N'แสดงทุกรายการ', 'Show All', 1), (108, 'PROCESS_IN_OUT', N'รับเข้า-เบิกออก', 'Receive and withdraw', 2),
(108, 'PROCESS_IN', N'รับเข้า', 'Receive', 3), (108, 'PROCESS_OUT', N'เบิกออก', 'Withdraw', 4)
GO
-- 103: the other stock search fields the dashboard (041) offers, columns of VIEW_LocationBalance.
INSERT INTO config_Reference (Process_Id, Field_Name, Description_th, Description_en, Seq) VALUES
(103, 'Tag_No', N'เลขที่แท็ก', N'Tag No', 1), (103, 'PLot', N'ล็อต', N'Lot', 2),
(103, 'Serial_No', N'หมายเลขซีเรียล', N'Serial No', 3), (103, 'Str1', N'อื่นๆ 1', N'Other 1', 4)
GO
CREATE TABLE [dbo].[config_UserByCustomer](
	[config_UserByCustomer_Index] [varchar](13) NULL,
	[User_Index] [varchar](13) NULL,
	[Customer_Index] [varchar](255) NULL,
	[IsUse] [bit] NULL,
	[IsDefault] [bit] NULL
)
GO
CREATE TABLE [dbo].[config_ZoneSystem](
	[ZoneSystem_Index] [nvarchar](13) NOT NULL,
	[Status] [bit] NULL,
	[Seq] [int] NULL,
	[TableName] [nvarchar](50) NULL,
	[Description] [nvarchar](100) NULL,
	[ConditionType] [int] NULL,
	[add_by] [nvarchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[update_by] [nvarchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[Status_Id] [int] NULL DEFAULT (0),
	[Zone_Index] [varchar](13) NULL,
 CONSTRAINT [PK_config_ZoneSystem] PRIMARY KEY CLUSTERED ([ZoneSystem_Index] ASC)
)
GO
-- The put-away's zone conditions, one a tb_Zone_X table, in the order of frmZoneConfig's tabs.
INSERT INTO config_ZoneSystem (ZoneSystem_Index, Status, Seq, TableName, Description, Status_Id) VALUES
 ('0010000000001', 1, 1, 'tb_Zone_SKU', N'สินค้า', 0),
 ('0010000000002', 1, 2, 'tb_Zone_Customer', N'ลูกค้า', 0),
 ('0010000000003', 1, 3, 'tb_Zone_DocumentType', N'ประเภทเอกสาร', 0),
 ('0010000000004', 1, 4, 'tb_Zone_ProductType', N'ประเภทสินค้า', 0),
 ('0010000000005', 1, 5, 'tb_Zone_ItemStatus', N'สถานะสินค้า', 0),
 ('0010000000006', 1, 6, 'tb_Zone_Package', N'บรรจุภัณฑ์', 0)
GO
CREATE TABLE [dbo].[ms_billing_Type](
	[billing_type_Index] [varchar](13) NOT NULL,
	[billing_Id] [varchar](20) NULL,
	[Description] [varchar](100) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[Update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_ms_billing_Type] PRIMARY KEY CLUSTERED ([billing_type_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_brand](
	[brand_Index] [varchar](13) NOT NULL,
	[brand_Id] [varchar](20) NULL,
	[Description] [varchar](100) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[Update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_ms_brand] PRIMARY KEY CLUSTERED ([brand_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_Carrier](
	[Carrier_Index] [varchar](13) NOT NULL,
	[Carrier_Id] [nvarchar](255) NULL,
	[Description] [varchar](100) NULL,
	[add_by] [nvarchar](255) NULL,
	[add_branch] [int] NULL,
	[Update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
	[add_date] [datetime] NULL DEFAULT (getdate()),
 CONSTRAINT [PK_ms_Carrier] PRIMARY KEY CLUSTERED ([Carrier_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_color](
	[color_Index] [varchar](13) NOT NULL,
	[color_Id] [nvarchar](255) NULL,
	[Description] [nvarchar](255) NULL,
	[add_by] [nvarchar](255) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[Update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_ms_color] PRIMARY KEY CLUSTERED ([color_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_Container](
	[Container_Index] [varchar](13) NOT NULL,
	[Container_No] [varchar](13) NULL,
	[Description] [nvarchar](200) NULL,
	[add_by] [varchar](50) NULL,
	[add_branch] [int] NULL,
	[update_by] [varchar](50) NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
	[update_date] [datetime] NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
 CONSTRAINT [PK_ms_Container] PRIMARY KEY CLUSTERED ([Container_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_Country](
	[Country_Index] [varchar](13) NOT NULL,
	[Country_Code] [varchar](255) NULL,
	[Country_Name] [varchar](255) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[Status_Id] [int] NULL DEFAULT (0),
	[Country_Name_Th] [nvarchar](255) NULL,
	[update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
 CONSTRAINT [PK_ms_Country] PRIMARY KEY CLUSTERED ([Country_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_Customer](
	[Customer_Index] [varchar](255) NOT NULL,
	[Customer_Id] [varchar](20) NULL,
	[Title] [varchar](50) NULL,
	[Customer_Name] [varchar](255) NULL,
	[Address] [varchar](255) NULL,
	[status_id] [int] NULL DEFAULT (0),
	[billing_Location] [varchar](255) NULL,
	[Customer_Type_Index] [varchar](13) NULL,
	[district_Index] [varchar](13) NULL,
	[province_Index] [varchar](13) NULL,
	[postcode] [varchar](100) NULL,
	[tel] [varchar](100) NULL,
	[fax] [varchar](100) NULL,
	[mobile] [varchar](100) NULL,
	[email] [varchar](100) NULL,
	[contact_Person] [varchar](100) NULL,
	[contact_Person2] [varchar](100) NULL,
	[contact_Person3] [varchar](100) NULL,
	[barcode] [varchar](100) NULL,
	[billing_Type_Index] [varchar](13) NULL,
	[credit_Term] [int] NULL,
	[vat_Inc] [int] NULL,
	[billing_Date] [int] NULL,
	[remark] [varchar](255) NULL,
	[price1] [float] NULL,
	[price_Unit1] [varchar](100) NULL,
	[status] [int] NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[str1] [varchar](100) NULL,
	[str2] [varchar](100) NULL,
	[str3] [varchar](100) NULL,
	[str4] [varchar](100) NULL,
	[str5] [varchar](100) NULL,
	[str6] [varchar](100) NULL,
	[Update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[Zone_Index] [varchar](13) NULL,
 CONSTRAINT [PK_ms_Customer] PRIMARY KEY CLUSTERED ([Customer_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_Customer_Receive_Location](
	[Customer_Receive_Location_Index] [varchar](13) NOT NULL,
	[Customer_Receive_Location_Id] [nvarchar](255) NULL,
	[Customer_Index] [varchar](13) NULL,
	[Receive_Location_Name] [nvarchar](255) NULL,
	[Address] [nvarchar](255) NULL,
	[District_Index] [varchar](13) NULL,
	[Province_Index] [varchar](13) NULL,
	[Postcode] [nvarchar](255) NULL,
	[Tel] [nvarchar](255) NULL,
	[Fax] [nvarchar](255) NULL,
	[Mobile] [nvarchar](255) NULL,
	[Email] [nvarchar](255) NULL,
	[Remark] [nvarchar](255) NULL,
	[Str4] [nvarchar](255) NULL,
	[Str5] [nvarchar](255) NULL,
	[Contact_Person1] [nvarchar](255) NULL,
	[Contact_Person2] [nvarchar](255) NULL,
	[Contact_Person3] [nvarchar](255) NULL,
	[Str3] [nvarchar](255) NULL,
	[status_id] [int] NULL DEFAULT (0),
	[add_by] [nvarchar](255) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[add_branch] [int] NULL,
	[update_branch] [int] NULL,
 CONSTRAINT [PK_ms_Customer_Receive_Location] PRIMARY KEY CLUSTERED ([Customer_Receive_Location_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_Customer_Shipping](
	[Customer_Shipping_Index] [varchar](13) NOT NULL,
	[status_id] [int] NULL DEFAULT (0),
	[update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[Customer_Index] [varchar](13) NULL,
	[Str1] [nvarchar](255) NULL,
	[Company_Name] [nvarchar](255) NULL,
	[Title] [nvarchar](255) NULL,
	[Address] [nvarchar](255) NULL,
	[District_Index] [varchar](13) NULL,
	[Province_Index] [varchar](13) NULL,
	[Postcode] [nvarchar](255) NULL,
	[Tel] [nvarchar](255) NULL,
	[Fax] [nvarchar](255) NULL,
	[Mobile] [nvarchar](255) NULL,
	[Email] [nvarchar](255) NULL,
	[Contact_Person] [nvarchar](255) NULL,
	[Contact_Person2] [nvarchar](255) NULL,
	[Contact_Person3] [nvarchar](255) NULL,
	[Remark] [nvarchar](255) NULL,
	[Route_Index] [varchar](13) NULL,
	[SubRoute_Index] [varchar](13) NULL,
	[TransportRegion_Index] [varchar](13) NULL,
	[Str2] [nvarchar](255) NULL,
	[Str3] [nvarchar](255) NULL,
	[Str4] [nvarchar](255) NULL,
	[Str5] [nvarchar](255) NULL,
	[Str6] [nvarchar](255) NULL,
	[add_by] [nvarchar](255) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[update_branch] [int] NULL,
 CONSTRAINT [PK_ms_Customer_Shipping] PRIMARY KEY CLUSTERED ([Customer_Shipping_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_Customer_Shipping_CusRefId](
	[Customer_Shipping_Index] [varchar](13) NULL,
	[Customer_Index] [varchar](13) NULL,
	[RefId] [nvarchar](255) NULL,
	[Str1] [nvarchar](255) NULL,
	[Str2] [nvarchar](255) NULL,
	[Str3] [nvarchar](255) NULL,
	[Str4] [nvarchar](255) NULL,
	[Str5] [nvarchar](255) NULL,
	[Flo1] [float] NULL,
	[Flo2] [float] NULL,
	[Flo3] [float] NULL,
	[Flo4] [float] NULL,
	[Flo5] [float] NULL,
	[add_by] [nvarchar](255) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[status_id] [int] NULL DEFAULT (0),
	[add_branch] [int] NULL,
	[update_branch] [int] NULL
)
GO
CREATE TABLE [dbo].[ms_Customer_Shipping_Location](
	[Customer_Shipping_Location_Index] [varchar](13) NOT NULL,
	[Customer_Shipping_Location_Id] [nvarchar](255) NULL,
	[Customer_Shipping_Index] [varchar](13) NULL,
	[Shipping_Location_Name] [nvarchar](255) NULL,
	[Address] [nvarchar](255) NULL,
	[District_Index] [varchar](13) NULL,
	[Province_Index] [varchar](13) NULL,
	[Postcode] [nvarchar](255) NULL,
	[Tel] [nvarchar](255) NULL,
	[Fax] [nvarchar](255) NULL,
	[Mobile] [nvarchar](255) NULL,
	[Email] [nvarchar](255) NULL,
	[Remark] [nvarchar](255) NULL,
	[Str4] [nvarchar](255) NULL,
	[Str5] [nvarchar](255) NULL,
	[Contact_Person1] [nvarchar](255) NULL,
	[Contact_Person2] [nvarchar](255) NULL,
	[Contact_Person3] [nvarchar](255) NULL,
	[Route_Index] [varchar](13) NULL,
	[Str3] [nvarchar](255) NULL,
	[SubRoute_Index] [varchar](13) NULL,
	[TransportRegion_Index] [varchar](13) NULL,
	[status_id] [int] NULL DEFAULT (0),
	[add_by] [nvarchar](255) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[DayIndex] [nvarchar](255) NULL,
	[add_branch] [int] NULL,
	[update_branch] [int] NULL,
 CONSTRAINT [PK_ms_Customer_Shipping_Location] PRIMARY KEY CLUSTERED ([Customer_Shipping_Location_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_Customer_Shipping_Location_Day](
	[Customer_Shipping_Location_day_Index] [varchar](13) NOT NULL,
	[ShippingDay_Index] [varchar](13) NULL,
	[Customer_Shipping_Location_Index] [varchar](13) NULL,
	[Str1] [nvarchar](200) NULL,
	[Str2] [nvarchar](200) NULL,
	[Str3] [nvarchar](200) NULL,
	[Str4] [nvarchar](200) NULL,
	[Str5] [nvarchar](200) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_ms_Customer_Shipping_Location_Day] PRIMARY KEY CLUSTERED ([Customer_Shipping_Location_day_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_CustomerTransportKPI](
	[CustomerTransportKPI_Index] [varchar](13) NOT NULL,
	[Customer_Index] [varchar](13) NULL,
	[Delivery_DayStart] [int] NULL,
	[DeliveryRemark1] [varchar](1000) NULL,
	[DeliveryRemark2] [varchar](1000) NULL,
	[DeliveryRemark3] [varchar](1000) NULL,
	[chkDeliveryHoliday_Saturday] [bit] NULL,
	[chkDeliveryHoliday_Sunday] [bit] NULL,
	[chkDeliveryHoliday_Special] [bit] NULL,
	[chkDeliveryHoliday_CustomerConfig] [bit] NULL,
	[POD_DayStartOption] [bit] NULL,
	[POD_DayStart] [int] NULL,
	[PODRemark1] [varchar](1000) NULL,
	[PODDoc_Copy1] [varchar](500) NULL,
	[PODDoc_Copy2] [varchar](500) NULL,
	[PODDoc_Copy3] [varchar](500) NULL,
	[PODDoc_Copy4] [varchar](500) NULL,
	[PODDoc_Copy5] [varchar](500) NULL,
	[chkPODHoliday_Saturday] [bit] NULL,
	[chkPODHoliday_Sunday] [bit] NULL,
	[chkPODHoliday_Special] [bit] NULL,
	[chkPODHoliday_CustomerConfig] [bit] NULL,
	[GR_DayStartOption] [bit] NULL,
	[GR_DayStart] [int] NULL,
	[GRRemark1] [varchar](500) NULL,
	[GRDoc_Copy1] [varchar](500) NULL,
	[GRDoc_Copy2] [varchar](500) NULL,
	[GRDoc_Copy3] [varchar](500) NULL,
	[GRDoc_Copy4] [varchar](500) NULL,
	[GRDoc_Copy5] [varchar](500) NULL,
	[GR_Pickup_Rule] [int] NULL,
	[chkGRHoliday_Saturday] [bit] NULL,
	[chkGRHoliday_Sunday] [bit] NULL,
	[chkGRHoliday_Special] [bit] NULL,
	[chkGRHoliday_CustomerConfig] [bit] NULL,
	[IOD_DayStartOption] [bit] NULL,
	[IOD_DayStart] [int] NULL,
	[IODRemark1] [varchar](1000) NULL,
	[chkIODHoliday_Saturday] [bit] NULL,
	[chkIODHoliday_Sunday] [bit] NULL,
	[chkIODHoliday_Special] [bit] NULL,
	[chkIODHoliday_CustomerConfig] [bit] NULL,
	[KPI_Delivery] [float] NULL,
	[KPI_Delivery_Unit] [int] NULL,
	[KPI_POD] [float] NULL,
	[KPI_POD_Unit] [int] NULL,
	[KPI_GR] [float] NULL,
	[KPI_GR_Unit] [int] NULL,
	[KPI_IOD] [float] NULL,
	[KPI_IOD_Unit] [int] NULL,
	[KPI_ProductDamage] [float] NULL,
	[KPI_ProductDamage_Unit] [int] NULL,
	[KPI_ProductLost] [float] NULL,
	[KPI_ProductLost_Unit] [int] NULL,
	[KPI_BillDamage] [float] NULL,
	[KPI_BillDamage_Unit] [int] NULL,
	[KPI_BillLost] [float] NULL,
	[KPI_BillLost_Unit] [int] NULL,
	[KPI_CustomerComplaint] [int] NULL,
	[KPI_CustomerComplaint_Unit] [int] NULL,
	[Remark_ProductDamage] [varchar](1000) NULL,
	[Remark_ProductLost] [varchar](1000) NULL,
	[Flo1] [float] NULL,
	[Flo2] [float] NULL,
	[Flo3] [float] NULL,
	[Flo4] [float] NULL,
	[Flo5] [float] NULL,
	[Str1] [nvarchar](100) NULL,
	[Str2] [nvarchar](100) NULL,
	[Str3] [nvarchar](100) NULL,
	[Str4] [nvarchar](100) NULL,
	[Str5] [nvarchar](100) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
	[update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
 CONSTRAINT [PK_ms_CustomerTransportKPI] PRIMARY KEY CLUSTERED ([CustomerTransportKPI_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_CustomerTransportKPI_Delivery](
	[CustomerTransportKPI_Delivery_Index] [varchar](13) NOT NULL,
	[CustomerTransportKPI_Index] [varchar](13) NULL,
	[Customer_Index] [varchar](13) NULL,
	[Route_Index] [varchar](13) NULL,
	[SubRoute_Index] [varchar](13) NULL,
	[Province_Index] [varchar](13) NULL,
	[TimeUnit_Option] [int] NULL,
	[Time_Value_Option1] [int] NULL,
	[Time_Value_Option2] [int] NULL,
	[Time_UrgentJob] [int] NULL,
	[KPI_Value] [float] NULL,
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
	[Str1] [nvarchar](100) NULL,
	[Str2] [nvarchar](100) NULL,
	[Str3] [nvarchar](100) NULL,
	[Str4] [nvarchar](100) NULL,
	[Str5] [nvarchar](100) NULL,
	[Str6] [nvarchar](100) NULL,
	[Str7] [nvarchar](100) NULL,
	[Str8] [nvarchar](100) NULL,
	[Str9] [nvarchar](2000) NULL,
	[Str10] [nvarchar](2000) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
	[update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
 CONSTRAINT [PK_ms_CustomerTransportKPI_Delivery] PRIMARY KEY CLUSTERED ([CustomerTransportKPI_Delivery_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_CustomerTransportKPI_GR](
	[CustomerTransportKPI_GR_Index] [varchar](13) NOT NULL,
	[CustomerTransportKPI_Index] [varchar](13) NULL,
	[Customer_Index] [varchar](13) NULL,
	[Route_Index] [varchar](13) NULL,
	[SubRoute_Index] [varchar](13) NULL,
	[Province_Index] [varchar](13) NULL,
	[TimeUnit_Option] [int] NULL,
	[Time_Value_Option1] [int] NULL,
	[Time_Value_Option2] [int] NULL,
	[Time_UrgentJob] [int] NULL,
	[KPI_Value] [float] NULL,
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
	[Str1] [nvarchar](100) NULL,
	[Str2] [nvarchar](100) NULL,
	[Str3] [nvarchar](100) NULL,
	[Str4] [nvarchar](100) NULL,
	[Str5] [nvarchar](100) NULL,
	[Str6] [nvarchar](100) NULL,
	[Str7] [nvarchar](100) NULL,
	[Str8] [nvarchar](100) NULL,
	[Str9] [nvarchar](2000) NULL,
	[Str10] [nvarchar](2000) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
	[update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
 CONSTRAINT [PK_ms_CustomerTransportKPI_GR] PRIMARY KEY CLUSTERED ([CustomerTransportKPI_GR_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_CustomerTransportKPI_IOD](
	[CustomerTransportKPI_IOD_Index] [varchar](13) NOT NULL,
	[CustomerTransportKPI_Index] [varchar](13) NULL,
	[Customer_Index] [varchar](13) NULL,
	[Route_Index] [varchar](13) NULL,
	[SubRoute_Index] [varchar](13) NULL,
	[Province_Index] [varchar](13) NULL,
	[TimeUnit_Option] [int] NULL,
	[Time_Value_Option1] [int] NULL,
	[Time_Value_Option2] [int] NULL,
	[Time_UrgentJob] [int] NULL,
	[KPI_Value] [float] NULL,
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
	[Str1] [nvarchar](100) NULL,
	[Str2] [nvarchar](100) NULL,
	[Str3] [nvarchar](100) NULL,
	[Str4] [nvarchar](100) NULL,
	[Str5] [nvarchar](100) NULL,
	[Str6] [nvarchar](100) NULL,
	[Str7] [nvarchar](100) NULL,
	[Str8] [nvarchar](100) NULL,
	[Str9] [nvarchar](2000) NULL,
	[Str10] [nvarchar](2000) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
	[update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
 CONSTRAINT [PK_ms_CustomerTransportKPI_IOD] PRIMARY KEY CLUSTERED ([CustomerTransportKPI_IOD_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_CustomerTransportKPI_POD](
	[CustomerTransportKPI_POD_Index] [varchar](13) NOT NULL,
	[CustomerTransportKPI_Index] [varchar](13) NULL,
	[Customer_Index] [varchar](13) NULL,
	[Route_Index] [varchar](13) NULL,
	[SubRoute_Index] [varchar](13) NULL,
	[Province_Index] [varchar](13) NULL,
	[TimeUnit_Option] [int] NULL,
	[Time_Value_Option1] [int] NULL,
	[Time_Value_Option2] [int] NULL,
	[Time_UrgentJob] [int] NULL,
	[KPI_Value] [float] NULL,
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
	[Str1] [nvarchar](100) NULL,
	[Str2] [nvarchar](100) NULL,
	[Str3] [nvarchar](100) NULL,
	[Str4] [nvarchar](100) NULL,
	[Str5] [nvarchar](100) NULL,
	[Str6] [nvarchar](100) NULL,
	[Str7] [nvarchar](100) NULL,
	[Str8] [nvarchar](100) NULL,
	[Str9] [nvarchar](2000) NULL,
	[Str10] [nvarchar](2000) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
	[update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
 CONSTRAINT [PK_ms_CustomerTransportKPI_POD] PRIMARY KEY CLUSTERED ([CustomerTransportKPI_POD_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_CustomerType](
	[CustomerType_Index] [varchar](255) NOT NULL,
	[CustomerType_Id] [varchar](20) NULL,
	[Description] [varchar](100) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[Update_by] [varchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_ms_CustomerType] PRIMARY KEY CLUSTERED ([CustomerType_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_DataCenter](
	[DataCenter_index] [varchar](255) NOT NULL,
	[Table_Name] [nvarchar](100) NULL,
	[Seq] [int] NULL,
	[str1] [nvarchar](100) NULL,
	[str2] [nvarchar](100) NULL,
	[str3] [nvarchar](100) NULL,
	[str4] [nvarchar](100) NULL,
	[str5] [nvarchar](100) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
	[branch_id] [int] NULL,
 CONSTRAINT [PK_ms_DataCenter] PRIMARY KEY CLUSTERED ([DataCenter_index] ASC)
)
GO
CREATE TABLE [dbo].[ms_Day](
	[Day_Index] [varchar](13) NOT NULL,
	[status_id] [int] NULL DEFAULT (0),
	[Description] [nvarchar](255) NULL,
	[add_by] [nvarchar](255) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
 CONSTRAINT [PK_ms_Day] PRIMARY KEY CLUSTERED ([Day_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_Department](
	[Department_Index] [varchar](13) NOT NULL,
	[Department_Id] [varchar](20) NULL,
	[Description] [varchar](100) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[Update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_ms_Department] PRIMARY KEY CLUSTERED ([Department_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_DimensionType](
	[DimensionType_Index] [nvarchar](13) NOT NULL,
	[DimensionType_Id] [nvarchar](50) NULL,
	[Description] [nvarchar](255) NULL,
	[Status_Id] [int] NULL DEFAULT (0),
	[Seq] [int] NULL,
	[Customer_Index] [nvarchar](13) NULL,
	[str1] [nvarchar](255) NULL,
	[str2] [nvarchar](255) NULL,
	[str3] [nvarchar](255) NULL,
	[str4] [nvarchar](255) NULL,
	[str5] [nvarchar](255) NULL,
	[Ratio] [float] NULL,
	[Digit] [int] NULL,
	[add_by] [nvarchar](255) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
 CONSTRAINT [PK_ms_DimensionType] PRIMARY KEY CLUSTERED ([DimensionType_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_DistributionCenter](
	[DistributionCenter_Index] [varchar](13) NOT NULL,
	[DistributionCenter_Id] [nvarchar](255) NULL,
	[Description] [nvarchar](255) NULL,
	[Address] [nvarchar](255) NULL,
	[District_Index] [varchar](13) NULL,
	[Province_Index] [varchar](13) NULL,
	[Postcode] [nvarchar](255) NULL,
	[Tel] [nvarchar](255) NULL,
	[Fax] [nvarchar](255) NULL,
	[Mobile] [nvarchar](255) NULL,
	[Email] [nvarchar](255) NULL,
	[Remark] [nvarchar](255) NULL,
	[Str4] [nvarchar](255) NULL,
	[Str5] [nvarchar](255) NULL,
	[Contact_Person1] [nvarchar](255) NULL,
	[Contact_Person2] [nvarchar](255) NULL,
	[Contact_Person3] [nvarchar](255) NULL,
	[Str3] [nvarchar](255) NULL,
	[status_id] [int] NULL DEFAULT (0),
	[add_by] [nvarchar](255) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[add_branch] [int] NULL,
	[update_branch] [int] NULL,
 CONSTRAINT [PK_ms_DistributionCenter] PRIMARY KEY CLUSTERED ([DistributionCenter_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_District](
	[District_Index] [varchar](13) NOT NULL,
	[District] [varchar](255) NULL,
	[District_Id] [varchar](20) NULL,
	[Province_Index] [varchar](15) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[IsCapitalDistrict] [bit] NULL,
	[Update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_ms_District] PRIMARY KEY CLUSTERED ([District_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_DocumentType](
	[DocumentType_Index] [varchar](13) NOT NULL,
	[Description] [nvarchar](100) NULL,
	[ItemStatus_Index] [varchar](13) NULL,
	[Location_Index] [varchar](13) NULL,
	[status_id] [int] NULL DEFAULT (0),
	[Process_Id] [int] NULL,
	[DocumentType_Id] [nvarchar](255) NULL,
	[Zone_Index] [varchar](13) NULL,
	[Format_Date] [varchar](20) NULL,
	[Format_Running] [varchar](20) NULL,
	[Format_Document] [varchar](100) NULL,
	[Sys_Key_Name] [varchar](50) NULL,
	[add_by] [nvarchar](255) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
 CONSTRAINT [PK_ms_DocumentType] PRIMARY KEY CLUSTERED ([DocumentType_Index] ASC)
)
GO
-- Document types whose documents are numbered by 010's Sy_DocumentNumber: Format_Document with its
-- [Format_Date] (a date pattern) and [Format_Running] (as many digits as Format_Running has), the running
-- number kept in Sy_AutoNumber under Sys_Key_Name. Receive (1), adjust (4), borrow (13), return (14).
INSERT INTO ms_DocumentType (DocumentType_Index, DocumentType_Id, Description, Process_Id, status_id, Format_Date, Format_Running, Format_Document, Sys_Key_Name, add_by) VALUES ('0019000000001', 'RC', N'รับสินค้า', 1, 0, 'yyMM', '0000', 'RC[Format_Date][Format_Running]', 'Order_No', 'admin')
INSERT INTO ms_DocumentType (DocumentType_Index, DocumentType_Id, Description, Process_Id, status_id, Format_Date, Format_Running, Format_Document, Sys_Key_Name, add_by) VALUES ('0019000000004', 'AJ', N'ปรับปรุงสินค้า', 4, 0, 'yyMM', '0000', 'AJ[Format_Date][Format_Running]', 'Adjust_No', 'admin')
INSERT INTO ms_DocumentType (DocumentType_Index, DocumentType_Id, Description, Process_Id, status_id, Format_Date, Format_Running, Format_Document, Sys_Key_Name, add_by) VALUES ('0019000000013', 'BR', N'ยืมสินค้า', 13, 0, 'yyMM', '0000', 'BR[Format_Date][Format_Running]', 'Borrow_No', 'admin')
INSERT INTO ms_DocumentType (DocumentType_Index, DocumentType_Id, Description, Process_Id, status_id, Format_Date, Format_Running, Format_Document, Sys_Key_Name, add_by) VALUES ('0019000000014', 'RT', N'คืนสินค้า', 14, 0, 'yyMM', '0000', 'RT[Format_Date][Format_Running]', 'BorrowReturn_No', 'admin')
-- Withdrawals (2) are numbered WTH + running by their form (033 frmWithdrawAsset), which takes this type when none is given.
INSERT INTO ms_DocumentType (DocumentType_Index, DocumentType_Id, Description, Process_Id, status_id, add_by) VALUES ('0019000000002', 'WTH', N'เบิกสินค้า', 2, 0, 'admin')
-- Item-code transfers (15) are numbered TRC + year + running by their data layer.
INSERT INTO ms_DocumentType (DocumentType_Index, DocumentType_Id, Description, Process_Id, status_id, add_by) VALUES ('0019000000015', 'TRC', N'โอนรหัสสินค้า', 15, 0, 'admin')
-- Item-status transfers (5) are numbered TRN + running by their data layer (008 TransferStatusTransaction).
INSERT INTO ms_DocumentType (DocumentType_Index, DocumentType_Id, Description, Process_Id, status_id, add_by) VALUES ('0019000000005', 'TRN', N'โอนสถานะสินค้า', 5, 0, 'admin')
-- Reservations (17) are numbered REV + running by their data layer (028 ReserveTransaction).
INSERT INTO ms_DocumentType (DocumentType_Index, DocumentType_Id, Description, Process_Id, status_id, add_by) VALUES ('0019000000017', 'REV', N'จองสินค้า', 17, 0, 'admin')
INSERT INTO Sy_AutoNumber (Sys_Key, Sys_Value, Branch_ID) VALUES ('Order_No', '0', 1)
INSERT INTO Sy_AutoNumber (Sys_Key, Sys_Value, Branch_ID) VALUES ('Adjust_No', '0', 1)
INSERT INTO Sy_AutoNumber (Sys_Key, Sys_Value, Branch_ID) VALUES ('Borrow_No', '0', 1)
INSERT INTO Sy_AutoNumber (Sys_Key, Sys_Value, Branch_ID) VALUES ('BorrowReturn_No', '0', 1)
GO
CREATE TABLE [dbo].[ms_DocumentType_ItemStatus](
	[DocumentType_ItemStatus_index] [int] IDENTITY(1,1) NOT NULL,
	[DocumentType_Index] [varchar](13) NULL,
	[ItemStatus_Index] [varchar](13) NULL,
	[Process_Id] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
	[Description] [nvarchar](100) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[Location_Index] [varchar](13) NULL,
	[update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[priority_index] [varchar](13) NULL,
 CONSTRAINT [PK_ms_DocumentType_ItemStatus] PRIMARY KEY CLUSTERED ([DocumentType_ItemStatus_index] ASC)
)
GO
CREATE TABLE [dbo].[ms_Driver](
	[Driver_Index] [varchar](13) NOT NULL,
	[Driver_Id] [varchar](50) NULL,
	[IsEmployee] [bit] NULL,
	[Employee_Index] [varchar](13) NULL,
	[Driver_name] [nvarchar](255) NULL,
	[status_id] [int] NULL DEFAULT (0),
	[Driver_lastname] [nvarchar](255) NULL,
	[Department_Index] [varchar](13) NULL,
	[Address] [nvarchar](255) NULL,
	[Country_Index] [varchar](13) NULL,
	[District_Index] [varchar](13) NULL,
	[Province_Index] [varchar](13) NULL,
	[Postcode] [nvarchar](100) NULL,
	[Tel] [nvarchar](100) NULL,
	[Fax] [nvarchar](100) NULL,
	[Mobile] [nvarchar](100) NULL,
	[Email] [nvarchar](100) NULL,
	[Str1] [nvarchar](100) NULL,
	[Str2] [nvarchar](100) NULL,
	[Str3] [nvarchar](100) NULL,
	[Str4] [nvarchar](100) NULL,
	[Str5] [nvarchar](100) NULL,
	[Str6] [nvarchar](100) NULL,
	[Str7] [nvarchar](100) NULL,
	[Str8] [nvarchar](100) NULL,
	[Str9] [nvarchar](2000) NULL,
	[Str10] [nvarchar](2000) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[Image_Path] [nvarchar](500) NULL,
	[National_Id] [varchar](50) NULL,
	[Driver_License_No] [varchar](50) NULL,
	[Birth_Date] [datetime] NULL,
	[Black_List] [bit] NULL,
	[Gender] [varchar](1) NULL,
	[Attachment1] [nvarchar](500) NULL,
	[Attachment2] [nvarchar](500) NULL,
	[Attachment3] [nvarchar](500) NULL,
	[Recruit_Date] [datetime] NULL,
	[Recruit_By] [nvarchar](100) NULL,
	[Recruitment_Type] [int] NULL,
	[TransportManifest_Index] [varchar](13) NULL,
 CONSTRAINT [PK_ms_Driver] PRIMARY KEY CLUSTERED ([Driver_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_Employee](
	[Employee_Index] [varchar](13) NOT NULL,
	[Employee_Id] [varchar](13) NULL,
	[Employee_name] [nvarchar](255) NULL,
	[Employee_lastname] [nvarchar](255) NULL,
	[Employee_Position] [varchar](100) NULL,
	[Department_Index] [varchar](13) NULL,
	[Employee_Group_Index] [varchar](13) NULL,
	[Address] [nvarchar](255) NULL,
	[Country_Index] [varchar](13) NULL,
	[District_Index] [varchar](13) NULL,
	[Province_Index] [varchar](13) NULL,
	[Postcode] [nvarchar](100) NULL,
	[Tel] [nvarchar](100) NULL,
	[Fax] [nvarchar](100) NULL,
	[Mobile] [nvarchar](100) NULL,
	[Email] [nvarchar](100) NULL,
	[Str1] [nvarchar](100) NULL,
	[Str2] [nvarchar](100) NULL,
	[Str3] [nvarchar](100) NULL,
	[Str4] [nvarchar](100) NULL,
	[Str5] [nvarchar](100) NULL,
	[Str6] [nvarchar](100) NULL,
	[Str7] [nvarchar](100) NULL,
	[Str8] [nvarchar](100) NULL,
	[Str9] [nvarchar](2000) NULL,
	[Str10] [nvarchar](2000) NULL,
	[Add_by] [varchar](50) NULL,
	[Add_date] [datetime] NULL DEFAULT (getdate()),
	[Add_branch] [int] NULL,
	[Image_Path] [nvarchar](500) NULL,
	[National_Id] [varchar](50) NULL,
	[Driver_License_No] [varchar](50) NULL,
	[Birth_Date] [datetime] NULL,
	[Black_list] [bit] NULL,
	[Gender] [varchar](255) NULL,
	[Attachment1] [nvarchar](500) NULL,
	[Attachment2] [nvarchar](500) NULL,
	[Attachment3] [nvarchar](500) NULL,
	[Recruit_Date] [datetime] NULL,
	[Recruit_By] [nvarchar](100) NULL,
	[Update_by] [nvarchar](50) NULL,
	[Update_date] [datetime] NULL,
	[Update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_ms_Employee] PRIMARY KEY CLUSTERED ([Employee_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_Employee_Group](
	[Employee_Group_Index] [varchar](13) NOT NULL,
	[Employee_Group_Id] [varchar](20) NULL,
	[Description] [varchar](100) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[Update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_ms_Employee_Group] PRIMARY KEY CLUSTERED ([Employee_Group_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_Holiday](
	[Holiday_index] [varchar](13) NOT NULL,
	[Holiday_date] [datetime] NULL,
	[Holiday_ID] [varchar](10) NULL,
	[Description] [varchar](100) NULL,
	[str1] [varchar](100) NULL,
	[str2] [varchar](100) NULL,
	[str3] [varchar](100) NULL,
	[str4] [varchar](100) NULL,
	[str5] [varchar](100) NULL,
	[float1] [float] NULL,
	[float2] [float] NULL,
	[float3] [float] NULL,
	[float4] [float] NULL,
	[float5] [float] NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[remark] [varchar](100) NULL,
	[update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[Status_Id] [int] NULL DEFAULT (0),
	[customer_index] [varchar](13) NULL,
 CONSTRAINT [PK_ms_Holiday] PRIMARY KEY CLUSTERED ([Holiday_index] ASC)
)
GO
CREATE TABLE [dbo].[ms_Holiday_Customer](
	[Holiday_customer_index] [varchar](13) NOT NULL,
	[customer_index] [varchar](13) NULL,
	[Holiday_index] [varchar](13) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[Holiday_date] [varchar](50) NULL,
	[Holiday_ID] [varchar](10) NULL,
	[Description] [varchar](100) NULL,
	[remark] [varchar](100) NULL,
	[str1] [varchar](100) NULL,
	[str2] [varchar](100) NULL,
	[str3] [varchar](100) NULL,
	[str4] [varchar](100) NULL,
	[str5] [varchar](100) NULL,
	[float1] [float] NULL,
	[float2] [float] NULL,
	[float3] [float] NULL,
	[float4] [float] NULL,
	[float5] [float] NULL,
	[update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_ms_Holiday_Customer] PRIMARY KEY CLUSTERED ([Holiday_customer_index] ASC)
)
GO
CREATE TABLE [dbo].[ms_ItemDefinition](
	[ItemDefinition_Index] [varchar](13) NOT NULL,
	[ItemDefinition_Id] [varchar](50) NULL,
	[ItemDefinition_Name] [nvarchar](255) NULL,
	[add_by] [nvarchar](255) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[ItemDefinition_Name_Th] [nvarchar](255) NULL,
	[Process_Id] [int] NULL,
	[Update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_ms_ItemDefinition] PRIMARY KEY CLUSTERED ([ItemDefinition_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_ItemRef](
	[ItemRef_Index] [varchar](13) NOT NULL,
	[ItemRef_Id] [varchar](15) NULL,
	[Description] [varchar](100) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_ms_ItemRef] PRIMARY KEY CLUSTERED ([ItemRef_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_ItemStatus](
	[ItemStatus_Index] [varchar](13) NOT NULL,
	[Description] [nvarchar](100) NULL,
	[ItemStatus_Id] [varchar](20) NULL,
	[Show] [varchar](255) NULL,
	[Seq] [int] NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[Update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
	[Zone_Index] [varchar](13) NULL,
 CONSTRAINT [PK_ms_ItemStatus] PRIMARY KEY CLUSTERED ([ItemStatus_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_JobProblem](
	[JobProblem_Index] [varchar](255) NOT NULL,
	[JobProblem_Id] [varchar](20) NULL,
	[process_Id] [int] NULL,
	[Description] [varchar](255) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[Update_by] [varchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_ms_JobProblem] PRIMARY KEY CLUSTERED ([JobProblem_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_JobSolution](
	[JobSolution_Index] [varchar](255) NOT NULL,
	[JobSolution_Id] [varchar](20) NULL,
	[process_Id] [int] NULL,
	[Description] [varchar](255) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[Update_by] [varchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_ms_JobSolution] PRIMARY KEY CLUSTERED ([JobSolution_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_Location](
	[Location_Index] [varchar](13) NOT NULL,
	[score] [nvarchar](100) NULL,
	[Location_Alias] [varchar](50) NULL,
	[Location_Id] [nvarchar](255) NULL,
	[Warehouse_Index] [varchar](13) NULL,
	[Room] [varchar](13) NULL,
	[Lock] [nvarchar](255) NULL,
	[Row] [nvarchar](255) NULL,
	[Depth] [int] NULL,
	[Level] [int] NULL,
	[LocationType_Index] [varchar](13) NULL,
	[Zone_Index] [varchar](13) NULL,
	[Layout_Index] [varchar](13) NULL,
	[Max_Qty] [float] NULL,
	[Max_Volume] [float] NULL,
	[Max_Weight] [float] NULL,
	[Max_Pallet] [float] NULL,
	[Action_Id] [int] NULL,
	[Current_Qty] [float] NULL,
	[Current_Volume] [float] NULL,
	[Current_Weight] [float] NULL,
	[Pallet_Current] [float] NULL,
	[status_id] [int] NULL DEFAULT (0),
	[add_by] [nvarchar](255) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[Sort] [int] NULL,
	[update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[Split] [int] NULL,
	[Customer_Index] [varchar](13) NULL,
	[add_branch] [int] NULL,
	[update_branch] [int] NULL,
	[isNotStorageCharge] [bit] NULL,
 CONSTRAINT [PK_ms_Location] PRIMARY KEY CLUSTERED ([Location_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_LocationType](
	[LocationType_Index] [varchar](13) NOT NULL,
	[Description] [nvarchar](255) NULL,
	[LocationType_Id] [varchar](15) NULL,
	[SystemType_Id] [int] NULL,
	[Status_Id] [int] NULL DEFAULT (0),
	[add_by] [nvarchar](255) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
 CONSTRAINT [PK_ms_LocationType] PRIMARY KEY CLUSTERED ([LocationType_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_model](
	[model_Index] [varchar](13) NOT NULL,
	[model_Id] [varchar](20) NULL,
	[Description] [varchar](100) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[Update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_ms_model] PRIMARY KEY CLUSTERED ([model_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_Package](
	[Package_Index] [varchar](30) NOT NULL,
	[Package_Id] [varchar](20) NULL,
	[Description] [varchar](100) NULL,
	[Dimension_Hi] [float] NULL,
	[Dimension_Wd] [float] NULL,
	[Dimension_Len] [float] NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[isItem_Package] [int] NULL,
	[Weight] [float] NULL,
	[Barcode] [varchar](50) NULL,
	[DimensionType_Index] [nvarchar](30) NULL,
	[Update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
	[Zone_Index] [varchar](13) NULL,
 CONSTRAINT [PK_ms_Package] PRIMARY KEY CLUSTERED ([Package_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_PalletType](
	[PalletType_Index] [varchar](255) NOT NULL,
	[LocationBalance_Index] [varchar](13) NULL,
	[Qty_Recieve_Package] [float] NULL,
	[palletType_Id] [varchar](20) NULL,
	[pallet_Name] [varchar](100) NULL,
	[stock_Qty] [int] NULL,
	[pallet_Remain] [int] NULL,
	[DamageQty] [int] NULL,
	[Wight_Standard] [float] NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[Update_by] [varchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_ms_PalletType] PRIMARY KEY CLUSTERED ([PalletType_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_PalletType_Location](
	[PalletType_Location_Index] [varchar](255) NOT NULL,
	[PalletType_Location_Id] [varchar](20) NULL,
	[Location_Name] [nvarchar](255) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[Update_by] [varchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_ms_PalletType_Location] PRIMARY KEY CLUSTERED ([PalletType_Location_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_Plant](
	[Plant_Index] [varchar](13) NOT NULL,
	[Plant_Id] [varchar](20) NULL,
	[Description] [varchar](100) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[Update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_ms_Plant] PRIMARY KEY CLUSTERED ([Plant_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_Port](
	[Port_Index] [nvarchar](13) NOT NULL,
	[Port_ID] [varchar](15) NULL,
	[Port_Name] [nvarchar](255) NULL,
	[Country_Code] [varchar](2) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[Update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_ms_Port] PRIMARY KEY CLUSTERED ([Port_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_Process](
	[Process_Name] [nvarchar](255) NULL,
	[Process_Id] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
	[add_by] [nvarchar](255) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[useCharge] [bit] NULL
)
GO
CREATE TABLE [dbo].[ms_Product](
	[Product_Index] [varchar](13) NOT NULL,
	[ProductType_Index] [varchar](13) NULL,
	[Product_Id] [nvarchar](255) NULL,
	[Product_Name_th] [nvarchar](255) NULL,
	[Product_Name_en] [nvarchar](255) NULL,
	[Std_Package_Index] [varchar](13) NULL,
	[Std_Unit_Cost] [float] NULL,
	[status_id] [int] NULL DEFAULT (0),
	[add_by] [nvarchar](255) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[Default_Exp_Day] [nvarchar](255) NULL,
	[add_branch] [int] NULL,
	[update_branch] [int] NULL,
 CONSTRAINT [PK_ms_Product] PRIMARY KEY CLUSTERED ([Product_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_Product_Class](
	[ProductClass_Index] [varchar](13) NULL,
	[Customer_Index] [varchar](15) NULL,
	[ProductClass_Id] [varchar](15) NULL,
	[Description] [varchar](100) NULL,
	[str1] [varchar](50) NULL,
	[str2] [varchar](50) NULL,
	[str3] [varchar](50) NULL,
	[str4] [varchar](50) NULL,
	[str5] [varchar](50) NULL,
	[flo1] [float] NULL,
	[flo2] [float] NULL,
	[flo3] [float] NULL,
	[flo4] [float] NULL,
	[flo5] [float] NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
	[update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL
)
GO
CREATE TABLE [dbo].[ms_Product_subClass](
	[ProductClass_Index] [varchar](13) NULL,
	[status_id] [int] NULL DEFAULT (0),
	[ProductSubClass_Index] [varchar](13) NULL,
	[ProductSubClass_Id] [varchar](15) NULL,
	[Description] [varchar](100) NULL,
	[str1] [varchar](50) NULL,
	[str2] [varchar](50) NULL,
	[str3] [varchar](50) NULL,
	[str4] [varchar](50) NULL,
	[str5] [varchar](50) NULL,
	[flo1] [float] NULL,
	[flo2] [float] NULL,
	[flo3] [float] NULL,
	[flo4] [float] NULL,
	[flo5] [float] NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL
)
GO
CREATE TABLE [dbo].[ms_ProductionLine](
	[ProductionLine_Index] [varchar](13) NOT NULL,
	[ProductionLine_Id] [varchar](20) NULL,
	[Description] [varchar](100) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[Plant_Index] [varchar](13) NULL,
	[Location_Index] [varchar](13) NULL,
	[Department_Name] [varchar](100) NULL,
	[Update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_ms_ProductionLine] PRIMARY KEY CLUSTERED ([ProductionLine_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_ProductType](
	[ProductType_Index] [varchar](13) NOT NULL,
	[Description] [varchar](100) NULL,
	[ProductType_Id] [varchar](15) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[itemLife_y] [int] NULL,
	[itemLife_m] [int] NULL,
	[itemLife_d] [int] NULL,
	[Update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
	[Zone_Index] [varchar](13) NULL,
 CONSTRAINT [PK_ms_ProductType] PRIMARY KEY CLUSTERED ([ProductType_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_Province](
	[Province_index] [varchar](13) NOT NULL,
	[Province] [varchar](255) NULL,
	[Province_Id] [varchar](20) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[Update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_ms_Province] PRIMARY KEY CLUSTERED ([Province_index] ASC)
)
GO
CREATE TABLE [dbo].[ms_QCResult](
	[qCResult_Index] [varchar](13) NOT NULL,
	[qCResult_Date] [datetime] NULL,
	[qCRessult_Time] [nvarchar](50) NULL,
	[qCResult_Txt] [nvarchar](255) NULL,
	[add_by] [int] NULL,
	[add_branch] [varchar](13) NULL,
	[status_id] [int] NULL DEFAULT (0),
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
 CONSTRAINT [PK_ms_QCResult] PRIMARY KEY CLUSTERED ([qCResult_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_ResponsibleParty](
	[ResponsibleParty_Index] [varchar](13) NOT NULL,
	[ResponsibleParty_Id] [varchar](20) NULL,
	[process_Id] [int] NULL,
	[Description] [varchar](100) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[Update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_ms_ResponsibleParty] PRIMARY KEY CLUSTERED ([ResponsibleParty_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_Room](
	[Room_Index] [varchar](13) NOT NULL,
	[status_id] [int] NULL DEFAULT (0),
	[Warehouse_Index] [varchar](13) NULL,
	[Room_Id] [nvarchar](255) NULL,
	[Description] [nvarchar](255) NULL,
	[Seq] [int] NULL,
	[add_by] [nvarchar](255) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
 CONSTRAINT [PK_ms_Room] PRIMARY KEY CLUSTERED ([Room_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_Route](
	[Route_Index] [varchar](13) NOT NULL,
	[Description] [nvarchar](255) NULL,
	[Str1] [nvarchar](100) NULL,
	[Str2] [nvarchar](100) NULL,
	[Str3] [nvarchar](100) NULL,
	[Str4] [nvarchar](100) NULL,
	[Str5] [nvarchar](100) NULL,
	[Str6] [nvarchar](100) NULL,
	[Str7] [nvarchar](100) NULL,
	[Str8] [nvarchar](100) NULL,
	[Str9] [nvarchar](2000) NULL,
	[Str10] [nvarchar](2000) NULL,
	[Flo1] [float] NULL,
	[Flo2] [float] NULL,
	[Flo3] [float] NULL,
	[Flo4] [float] NULL,
	[Flo5] [float] NULL,
	[Route_No] [nvarchar](255) NULL,
	[Comment] [nvarchar](255) NULL,
	[status_id] [int] NULL DEFAULT (0),
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[update_by] [varchar](50) NULL,
	[update_branch] [int] NULL,
	[update_date] [datetime] NULL,
 CONSTRAINT [PK_ms_Route] PRIMARY KEY CLUSTERED ([Route_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_Shipper](
	[Shipper_Index] [varchar](13) NOT NULL,
	[status_id] [int] NULL DEFAULT (0),
	[Shipper_Name] [nvarchar](255) NULL,
	[add_by] [nvarchar](255) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
 CONSTRAINT [PK_ms_Shipper] PRIMARY KEY CLUSTERED ([Shipper_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_Size](
	[Size_Index] [varchar](255) NOT NULL,
	[Description] [varchar](100) NULL,
	[Size_Id] [varchar](20) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[Update_by] [varchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_ms_Size] PRIMARY KEY CLUSTERED ([Size_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_SKU](
	[Sku_Index] [varchar](20) NOT NULL,
	[Customer_Index] [varchar](13) NULL,
	[Product_Index] [varchar](13) NULL,
	[Item_Package_index] [varchar](13) NULL,
	[ProductClass_Index] [varchar](13) NULL,
	[ProductSubClass_Index] [varchar](15) NULL,
	[status_id] [int] NULL DEFAULT (0),
	[Sku_Id] [nvarchar](255) NULL,
	[Str1] [nvarchar](255) NULL,
	[Str2] [nvarchar](255) NULL,
	[Package_Index] [varchar](20) NULL,
	[Barcode1] [nvarchar](255) NULL,
	[Barcode2] [nvarchar](255) NULL,
	[Price1] [float] NULL,
	[Unit_Weight] [float] NULL,
	[Unit_Volume] [float] NULL,
	[Qty_Per_Pallet] [float] NULL,
	[add_by] [nvarchar](255) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[Size_Index] [varchar](13) NULL,
	[Max_Weight] [float] NULL,
	[Min_Qty] [float] NULL,
	[Max_Qty] [float] NULL,
	[UnitWeight_Index] [varchar](13) NULL,
	[Str10] [nvarchar](255) NULL,
	[Unit_Width] [float] NULL,
	[Unit_Length] [float] NULL,
	[Unit_Height] [float] NULL,
	[RFIDCode] [nvarchar](255) NULL,
	[Str4] [nvarchar](255) NULL,
	[Str5] [nvarchar](255) NULL,
	[Price2] [float] NULL,
	[Location_Index] [varchar](13) NULL,
	[Brand_Index] [varchar](13) NULL,
	[Model_Index] [varchar](13) NULL,
	[PalletType_Index] [varchar](13) NULL,
	[Supplier_Index] [varchar](13) NULL,
	[Str3] [nvarchar](255) NULL,
	[Str6] [nvarchar](255) NULL,
	[Str7] [nvarchar](255) NULL,
	[Str8] [nvarchar](255) NULL,
	[Str9] [nvarchar](255) NULL,
	[IsPlot] [bit] NULL,
	[add_branch] [int] NULL,
	[update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
 CONSTRAINT [PK_ms_SKU] PRIMARY KEY CLUSTERED ([Sku_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_SKURatio](
	[SKURatio_Index] [varchar](13) NOT NULL,
	[Sku_Index] [varchar](20) NULL,
	[Package_Index] [varchar](20) NULL,
	[Ratio] [float] NULL,
	[status_id] [int] NULL DEFAULT (0),
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[Barcode] [nvarchar](255) NULL,
	[add_branch] [int] NULL,
	[Update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
 CONSTRAINT [PK_ms_SKURatio] PRIMARY KEY CLUSTERED ([SKURatio_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_SubCarrier](
	[SubCarrier_Index] [varchar](13) NOT NULL,
	[SubCarrier_Id] [varchar](15) NULL,
	[Description] [varchar](100) NULL,
	[add_by] [varchar](50) NULL,
	[add_branch] [int] NULL,
	[Carrier_Index] [varchar](13) NULL,
	[Update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
	[add_date] [datetime] NULL DEFAULT (getdate()),
 CONSTRAINT [PK_ms_SubCarrier] PRIMARY KEY CLUSTERED ([SubCarrier_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_SubRoute](
	[SubRoute_Index] [varchar](13) NOT NULL,
	[status_id] [int] NULL DEFAULT (0),
	[Route_Index] [varchar](13) NULL,
	[SubRoute_Id] [nvarchar](255) NULL,
	[Description] [nvarchar](255) NULL,
	[add_by] [nvarchar](255) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
 CONSTRAINT [PK_ms_SubRoute] PRIMARY KEY CLUSTERED ([SubRoute_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_Supplier](
	[Supplier_Index] [varchar](13) NOT NULL,
	[Supplier_Id] [varchar](20) NULL,
	[title] [varchar](50) NULL,
	[Supplier_Name] [varchar](100) NULL,
	[billing_Location] [varchar](255) NULL,
	[Supplier_Type_Id] [varchar](13) NULL,
	[address] [varchar](255) NULL,
	[district_Index] [varchar](13) NULL,
	[province_Index] [varchar](13) NULL,
	[postcode] [nvarchar](100) NULL,
	[tel] [nvarchar](100) NULL,
	[fax] [nvarchar](100) NULL,
	[mobile] [nvarchar](100) NULL,
	[email] [nvarchar](100) NULL,
	[contact_Person] [varchar](100) NULL,
	[contact_Person2] [varchar](100) NULL,
	[contact_Person3] [varchar](100) NULL,
	[barcode] [nvarchar](100) NULL,
	[Billing_Type_Index] [nvarchar](100) NULL,
	[credit_Term] [int] NULL,
	[vat_Inc] [int] NULL,
	[billing_Date] [int] NULL,
	[remark] [nvarchar](255) NULL,
	[price1] [float] NULL,
	[price_Unit1] [nvarchar](100) NULL,
	[status] [int] NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[str1] [nvarchar](100) NULL,
	[str2] [nvarchar](100) NULL,
	[str3] [nvarchar](100) NULL,
	[str4] [nvarchar](100) NULL,
	[str5] [nvarchar](100) NULL,
	[str6] [nvarchar](100) NULL,
	[Customer_Index] [nvarchar](13) NULL,
	[Update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
	[Str7] [nvarchar](255) NULL,
	[Str8] [nvarchar](255) NULL,
	[Str9] [nvarchar](255) NULL,
	[Str10] [nvarchar](255) NULL,
 CONSTRAINT [PK_ms_Supplier] PRIMARY KEY CLUSTERED ([Supplier_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_SupplierType](
	[supplierType_Index] [varchar](13) NOT NULL,
	[supplierType_Id] [varchar](20) NULL,
	[Description] [varchar](100) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[Update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_ms_SupplierType] PRIMARY KEY CLUSTERED ([supplierType_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_Terminal](
	[Terminal_Index] [nvarchar](13) NOT NULL,
	[Terminal_ID] [varchar](15) NULL,
	[Terminal_Name] [varchar](255) NULL,
	[Terminal_Type] [varchar](50) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[Update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_ms_Terminal] PRIMARY KEY CLUSTERED ([Terminal_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_Title](
	[title_Index] [varchar](13) NOT NULL,
	[title_Id] [varchar](20) NULL,
	[title_Name] [varchar](100) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[Update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_ms_Title] PRIMARY KEY CLUSTERED ([title_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_Transport](
	[Transport_Index] [varchar](13) NOT NULL,
	[Transport_Id] [varchar](13) NULL,
	[Transport_name] [nvarchar](100) NULL,
	[status_id] [int] NULL DEFAULT (0),
	[add_by] [nvarchar](255) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
 CONSTRAINT [PK_ms_Transport] PRIMARY KEY CLUSTERED ([Transport_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_TransportJobType](
	[TransportJobType_Index] [varchar](30) NOT NULL,
	[TransportJobType_Id] [varchar](20) NULL,
	[Description] [varchar](100) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[Update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_ms_TransportJobType] PRIMARY KEY CLUSTERED ([TransportJobType_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_TransportRegion](
	[TransportRegion_Index] [varchar](13) NOT NULL,
	[TransportRegion_Id] [varchar](20) NULL,
	[Description] [varchar](100) NULL,
	[status_id] [int] NULL DEFAULT (0),
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[Update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
 CONSTRAINT [PK_ms_TransportRegion] PRIMARY KEY CLUSTERED ([TransportRegion_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_UnitWeight](
	[UnitWeight_Index] [varchar](30) NOT NULL,
	[UnitWeight_Id] [varchar](20) NULL,
	[Description] [float] NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[Update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_ms_UnitWeight] PRIMARY KEY CLUSTERED ([UnitWeight_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_Vehicle](
	[Vehicle_Index] [varchar](13) NOT NULL,
	[Vehicle_ID] [varchar](13) NULL,
	[Vehicle_No] [varchar](13) NULL,
	[VehicleType_Index] [varchar](13) NULL,
	[Weight_Vehicle] [float] NULL,
	[pallet_Vehicle] [int] NULL,
	[Volume_Vehicle] [float] NULL,
	[Vehicle_Date] [datetime] NULL,
	[Vehicle_color] [varchar](50) NULL,
	[Vehicle_Brand] [varchar](50) NULL,
	[Vehicle_Model] [varchar](50) NULL,
	[Vehicle_Year] [int] NULL,
	[str1] [nvarchar](100) NULL,
	[str2] [nvarchar](100) NULL,
	[str3] [nvarchar](100) NULL,
	[str4] [nvarchar](100) NULL,
	[str5] [nvarchar](100) NULL,
	[comment] [nvarchar](100) NULL,
	[Add_by] [varchar](50) NULL,
	[Add_branch] [int] NULL,
	[Employee_Index] [varchar](13) NULL,
	[Vehicle_Owner] [int] NULL,
	[Carrier_Index] [varchar](13) NULL,
	[Update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
	[add_date] [datetime] NULL DEFAULT (getdate()),
 CONSTRAINT [PK_ms_Vehicle] PRIMARY KEY CLUSTERED ([Vehicle_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_VehicleType](
	[VehicleType_Index] [varchar](13) NOT NULL,
	[Description] [nvarchar](100) NULL,
	[VehicleType_ID] [varchar](13) NULL,
	[Weight] [float] NULL,
	[pallet] [int] NULL,
	[Volume] [float] NULL,
	[Add_by] [varchar](50) NULL,
	[Add_branch] [int] NULL,
	[Update_by] [varchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
	[add_date] [datetime] NULL DEFAULT (getdate()),
 CONSTRAINT [PK_ms_VehicleType] PRIMARY KEY CLUSTERED ([VehicleType_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_Warehouse](
	[Warehouse_Index] [varchar](13) NOT NULL,
	[status_id] [int] NULL DEFAULT (0),
	[Description] [nvarchar](255) NULL,
	[Warehouse_Id] [nvarchar](255) NULL,
	[add_by] [nvarchar](255) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
 CONSTRAINT [PK_ms_Warehouse] PRIMARY KEY CLUSTERED ([Warehouse_Index] ASC)
)
GO
-- Warehouse 1, the one whose permissions 000_Login.sql seeds and frmMain reads.
INSERT INTO ms_Warehouse (Warehouse_Index, status_id, Description, Warehouse_Id, add_by) VALUES ('1', 0, N'คลังสินค้า 1', '1', 'admin')
GO
CREATE TABLE [dbo].[ms_Withdraw_Block_CustomerLot](
	[Withdraw_Block_CustomerLot_Index] [varchar](13) NOT NULL,
	[Customer_Index] [varchar](13) NULL,
	[Sku_Index] [varchar](13) NULL,
	[PLot] [nvarchar](50) NULL,
	[Order_Index] [varchar](13) NULL,
	[add_by] [varchar](50) NULL,
	[add_branch] [int] NULL,
	[Status_id] [int] NULL DEFAULT (0),
	[Description] [varchar](1000) NULL,
	[Customer_Shipping_Index] [varchar](13) NULL,
	[SalesOrder_Index] [varchar](13) NULL,
	[Mfg_Date] [datetime] NULL,
	[Str1] [nvarchar](100) NULL,
	[Str2] [nvarchar](100) NULL,
	[Str3] [nvarchar](100) NULL,
	[Str4] [nvarchar](100) NULL,
	[Str5] [nvarchar](100) NULL,
	[Str6] [nvarchar](100) NULL,
	[Str7] [nvarchar](100) NULL,
	[Str8] [nvarchar](100) NULL,
	[Str9] [nvarchar](2000) NULL,
	[Str10] [nvarchar](2000) NULL,
	[Flo1] [float] NULL,
	[Flo2] [float] NULL,
	[Flo3] [float] NULL,
	[Flo4] [float] NULL,
	[Flo5] [float] NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
 CONSTRAINT [PK_ms_Withdraw_Block_CustomerLot] PRIMARY KEY CLUSTERED ([Withdraw_Block_CustomerLot_Index] ASC)
)
GO
CREATE TABLE [dbo].[ms_Zone](
	[Zone_Index] [varchar](13) NOT NULL,
	[Description] [nvarchar](100) NULL,
	[Zone_Id] [varchar](13) NULL,
	[Status_Id] [int] NULL DEFAULT (0),
	[Location_index] [varchar](13) NULL,
	[add_by] [nvarchar](255) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
 CONSTRAINT [PK_ms_Zone] PRIMARY KEY CLUSTERED ([Zone_Index] ASC)
)
GO
CREATE TABLE [dbo].[svms_Currency](
	[Currency_Index] [varchar](13) NOT NULL,
	[Currency_Id] [varchar](15) NULL,
	[Description] [varchar](100) NULL,
	[ExRate] [float] NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[BaseCurrency_Index] [varchar](13) NULL,
	[Start_Date] [datetime] NULL,
	[End_Date] [datetime] NULL,
	[IsBaseCurrency] [bit] NULL,
	[Currency_sy] [nvarchar](50) NULL,
	[Update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_svms_Currency] PRIMARY KEY CLUSTERED ([Currency_Index] ASC)
)
GO
CREATE TABLE [dbo].[tb_AssignJob](
	[AssignJob_Index] [varchar](255) NOT NULL,
	[Assign_Date] [datetime] NULL,
	[User_Index] [varchar](50) NULL,
	[Priority] [int] NULL,
	[Comment] [varchar](13) NULL,
	[Plan_Process] [int] NULL,
	[DocumentPlan_Index] [varchar](255) NULL,
	[DocumentPlan_No] [varchar](13) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
	[update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
 CONSTRAINT [PK_tb_AssignJob] PRIMARY KEY CLUSTERED ([AssignJob_Index] ASC)
)
GO
CREATE TABLE [dbo].[tb_assignjobCount](
	[User_Index] [varchar](50) NULL,
	[Group_Index] [varchar](255) NULL,
	[JobCount] [nvarchar](255) NULL,
	[Last_Date] [datetime] NULL,
	[status_id] [int] NULL DEFAULT (0),
	[add_by] [nvarchar](255) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL
)
GO
CREATE TABLE [dbo].[tb_AssignJobItem](
	[AssignJobItem_Index] [varchar](255) NOT NULL,
	[AssignJob_Index] [varchar](255) NULL,
	[DocumentPlan_Index] [varchar](255) NULL,
	[DocumentPlanItem_Index] [varchar](255) NULL,
	[DocumentPlan_No] [varchar](13) NULL,
	[User_Index] [varchar](50) NULL,
	[Priority] [int] NULL,
	[Plan_Process] [int] NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
	[Sku_Index] [varchar](50) NULL,
	[Package_Index] [varchar](50) NULL,
	[Qty] [float] NULL,
	[Total_Qty] [float] NULL,
	[Weight] [float] NULL,
	[Vol] [float] NULL,
	[Location_Index] [varchar](50) NULL,
	[TAG_NO] [varchar](50) NULL,
	[TAG_Index] [varchar](255) NULL,
	[Plot] [varchar](100) NULL,
	[Group_Index] [varchar](255) NULL,
	[update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
 CONSTRAINT [PK_tb_AssignJobItem] PRIMARY KEY CLUSTERED ([AssignJobItem_Index] ASC)
)
GO
CREATE TABLE [dbo].[tb_HandlingType](
	[HandlingType_Index] [varchar](13) NOT NULL,
	[Description] [nvarchar](200) NULL,
	[Str1] [nvarchar](100) NULL,
	[Str2] [nvarchar](100) NULL,
	[Str3] [nvarchar](100) NULL,
	[Str4] [nvarchar](2000) NULL,
	[Str5] [nvarchar](2000) NULL,
	[Flo1] [float] NULL,
	[Flo2] [float] NULL,
	[Flo3] [float] NULL,
	[Flo4] [float] NULL,
	[Flo5] [float] NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_tb_HandlingType] PRIMARY KEY CLUSTERED ([HandlingType_Index] ASC)
)
GO
-- The handling types the receiving form lists (its handling box and each line's handling column pick the first).
INSERT INTO tb_HandlingType (HandlingType_Index, Description, status_id) VALUES ('0010000000001', N'Manual', 0)
INSERT INTO tb_HandlingType (HandlingType_Index, Description, status_id) VALUES ('0010000000002', N'Forklift', 0)
GO
CREATE TABLE [dbo].[tb_PackingBom](
	[PackingBom_Index] [varchar](13) NOT NULL,
	[PackingBom_Id] [varchar](13) NULL,
	[Sku_Index] [varchar](13) NULL,
	[Package_Index] [varchar](13) NULL,
	[Weight] [float] NULL,
	[VolumeX] [float] NULL,
	[VolumeY] [float] NULL,
	[VolumeZ] [float] NULL,
	[Volume] [float] NULL,
	[comment] [varchar](100) NULL,
	[add_by] [varchar](255) NULL,
	[add_branch] [int] NULL,
	[update_by] [varchar](50) NULL,
	[update_branch] [int] NULL,
	[Status_id] [int] NULL DEFAULT (0),
	[ItemStatus_Index] [varchar](50) NULL,
	[Qty] [float] NULL,
	[Serial_No] [varchar](50) NULL,
	[Str1] [varchar](100) NULL,
	[Str2] [varchar](100) NULL,
	[Str3] [varchar](100) NULL,
	[Str4] [varchar](100) NULL,
	[Str5] [varchar](100) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[update_date] [datetime] NULL,
	[Weight_Sum] [float] NULL,
 CONSTRAINT [PK_tb_PackingBom] PRIMARY KEY CLUSTERED ([PackingBom_Index] ASC)
)
GO
CREATE TABLE [dbo].[tb_PackingBomItem](
	[PackingBomItem_Index] [varchar](13) NOT NULL,
	[PackingBom_Index] [varchar](13) NULL,
	[Sku_Index] [varchar](13) NULL,
	[Package_Index] [varchar](13) NULL,
	[ItemStatus_Index] [varchar](50) NULL,
	[Qty] [float] NULL,
	[update_by] [varchar](50) NULL,
	[update_branch] [int] NULL,
	[comment] [varchar](100) NULL,
	[Serial_No] [varchar](50) NULL,
	[PLot] [varchar](50) NULL,
	[Str1] [varchar](100) NULL,
	[Str2] [varchar](100) NULL,
	[Str3] [varchar](100) NULL,
	[Str4] [varchar](100) NULL,
	[Str5] [varchar](100) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[update_date] [datetime] NULL,
	[Status_Id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_tb_PackingBomItem] PRIMARY KEY CLUSTERED ([PackingBomItem_Index] ASC)
)
GO
CREATE TABLE [dbo].[tb_PackingItem](
	[PackingItem_Index] [varchar](13) NOT NULL,
	[Packing_Index] [varchar](13) NULL,
	[Sku_Index] [varchar](13) NULL,
	[Package_Index] [varchar](13) NULL,
	[PLot] [varchar](50) NULL,
	[ItemStatus_Index] [varchar](50) NULL,
	[Serial_No] [varchar](50) NULL,
	[Qty] [float] NULL,
	[Str1] [varchar](100) NULL,
	[Str2] [varchar](100) NULL,
	[Str3] [varchar](100) NULL,
	[Str4] [varchar](100) NULL,
	[Str5] [varchar](100) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[comment] [varchar](100) NULL,
	[Status_Id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_tb_PackingItem] PRIMARY KEY CLUSTERED ([PackingItem_Index] ASC)
)
GO
CREATE TABLE [dbo].[tb_PalletType_History](
	[PalletType_History_Index] [varchar](13) NOT NULL,
	[PalletType_Index] [varchar](13) NULL,
	[Process_Id] [int] NULL,
	[From_PalletType_Location_Index] [varchar](13) NULL,
	[To_PalletType_Location_Index] [varchar](13) NULL,
	[Destination_PalletType_Location_Index] [varchar](13) NULL,
	[Qty_In] [float] NULL,
	[Qty_Bal] [float] NULL,
	[add_by] [varchar](50) NULL,
	[add_branch] [int] NULL,
	[Qty_Out] [float] NULL,
	[Order_Index] [varchar](13) NULL,
	[Withdraw_Index] [varchar](13) NULL,
	[Tag_No] [varchar](50) NULL,
	[status_id] [int] NULL DEFAULT (0),
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
 CONSTRAINT [PK_tb_PalletType_History] PRIMARY KEY CLUSTERED ([PalletType_History_Index] ASC)
)
GO
CREATE TABLE [dbo].[tb_PalletType_Location_Balance](
	[PalletType_Location_Index] [varchar](13) NULL,
	[PalletType_Index] [varchar](255) NULL,
	[Qty_Bal] [varchar](100) NULL,
	[add_by] [varchar](50) NULL,
	[add_branch] [int] NULL,
	[update_by] [varchar](255) NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[update_date] [datetime] NULL
)
GO
CREATE TABLE [dbo].[tb_Version_Control_Assembly](
	[Seq] [int] NULL,
	[Assembly_Name] [varchar](500) NULL,
	[Version] [varchar](500) NULL,
	[isUse] [bit] NULL,
	[status_id] [int] NULL DEFAULT (0),
	[add_by] [nvarchar](255) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[update_by] [nvarchar](255) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL
)
GO
CREATE TABLE [dbo].[tb_Zone_Customer](
	[Zone_Customer_Index] [varchar](255) NOT NULL,
	[Zone_Index] [varchar](255) NULL,
	[Customer_Index] [varchar](13) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[Status_Id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_tb_Zone_Customer] PRIMARY KEY CLUSTERED ([Zone_Customer_Index] ASC)
)
GO
CREATE TABLE [dbo].[tb_Zone_DocumentType](
	[Zone_DocumentType_Index] [varchar](255) NOT NULL,
	[Zone_Index] [varchar](255) NULL,
	[DocumentType_Index] [varchar](13) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[Status_Id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_tb_Zone_DocumentType] PRIMARY KEY CLUSTERED ([Zone_DocumentType_Index] ASC)
)
GO
CREATE TABLE [dbo].[tb_Zone_ItemStatus](
	[Zone_ItemStatus_Index] [varchar](255) NOT NULL,
	[Zone_Index] [varchar](255) NULL,
	[ItemStatus_Index] [varchar](13) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[Status_Id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_tb_Zone_ItemStatus] PRIMARY KEY CLUSTERED ([Zone_ItemStatus_Index] ASC)
)
GO
CREATE TABLE [dbo].[tb_Zone_Package](
	[Zone_Package_Index] [varchar](255) NOT NULL,
	[Zone_Index] [varchar](255) NULL,
	[Package_Index] [varchar](13) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[Status_Id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_tb_Zone_Package] PRIMARY KEY CLUSTERED ([Zone_Package_Index] ASC)
)
GO
CREATE TABLE [dbo].[tb_Zone_ProductType](
	[Zone_ProductType_Index] [varchar](255) NOT NULL,
	[Zone_Index] [varchar](255) NULL,
	[ProductType_Index] [varchar](13) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[Status_Id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_tb_Zone_ProductType] PRIMARY KEY CLUSTERED ([Zone_ProductType_Index] ASC)
)
GO
CREATE TABLE [dbo].[tb_Zone_SKU](
	[Zone_SKU_Index] [varchar](255) NOT NULL,
	[Zone_Index] [varchar](255) NULL,
	[SKU_Index] [varchar](13) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[isAll] [bit] NULL,
	[Status_Id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_tb_Zone_SKU] PRIMARY KEY CLUSTERED ([Zone_SKU_Index] ASC)
)
GO
-- The suggested put-away locations of each customer (part 007's ms_Customer_SugguestLocation, read by
-- ms_Customer.GetReservCustomerLocationSet).
CREATE TABLE [dbo].[ms_Customer_SugguestLocation](
	[Running_Index] [int] NULL,
	[Customer_Index] [varchar](13) NULL,
	[Location_Index] [varchar](13) NULL,
	[Priority] [int] NULL
)
GO
-- The views part 001's classes read: each table with the names its lists show beside it.
CREATE VIEW [dbo].[VIEW_Driver] AS
SELECT D.*, ms_Department.Department_Id, ms_Department.Description AS Department, ms_District.District, ms_Province.Province
FROM ms_Driver D
LEFT JOIN ms_Department ON D.Department_Index = ms_Department.Department_Index
LEFT JOIN ms_District ON D.District_Index = ms_District.District_Index
LEFT JOIN ms_Province ON D.Province_Index = ms_Province.Province_Index
GO
CREATE VIEW [dbo].[VIEW_Employee_Group] AS
SELECT E.*, G.Employee_Group_Id, G.Description AS Employee_Group
FROM ms_Employee E LEFT JOIN ms_Employee_Group G ON E.Employee_Group_Index = G.Employee_Group_Index
GO
CREATE VIEW [dbo].[VIEW_Vehicle_Detail] AS
SELECT V.*, VT.Description, ms_Carrier.Description AS Carrier_Desc, ms_Employee.Employee_name
FROM ms_Vehicle V
LEFT JOIN ms_VehicleType VT ON V.VehicleType_Index = VT.VehicleType_Index
LEFT JOIN ms_Carrier ON V.Carrier_Index = ms_Carrier.Carrier_Index
LEFT JOIN ms_Employee ON V.Employee_Index = ms_Employee.Employee_Index
GO
CREATE VIEW [dbo].[VIEW_MS_ProductType_WithItemLife] AS
SELECT * FROM ms_ProductType
GO
CREATE VIEW [dbo].[VIEW_SOLRITIX_Product_SubClass] AS
SELECT S.*, C.ProductClass_Id, C.Description AS ProductClass
FROM ms_Product_SubClass S LEFT JOIN ms_Product_Class C ON S.ProductClass_Index = C.ProductClass_Index
GO
CREATE VIEW [dbo].[VIEW_MS_Cus_Ship_Location] AS
SELECT L.Customer_Shipping_Location_Index, L.Customer_Shipping_Location_Id, L.Customer_Shipping_Index, L.Shipping_Location_Name,
       L.Route_Index, L.Address, L.Postcode, L.Tel, L.Fax, L.Mobile, L.status_id, CS.Company_Name, CS.Str1,
       ms_District.District, ms_Province.Province
FROM ms_Customer_Shipping_Location L
LEFT JOIN ms_Customer_Shipping CS ON L.Customer_Shipping_Index = CS.Customer_Shipping_Index
LEFT JOIN ms_District ON L.District_Index = ms_District.District_Index
LEFT JOIN ms_Province ON L.Province_Index = ms_Province.Province_Index
GO
CREATE VIEW [dbo].[VIEW_LORDATIX_ProductionLine_Load] AS
SELECT P.*, P.Description AS ProductionLine_Des, ms_Plant.Plant_Id, ms_Plant.Description AS Plant_Name, ms_Plant.Description AS Plant_Des,
       ms_Location.Location_Alias
FROM ms_ProductionLine P
LEFT JOIN ms_Plant ON P.Plant_Index = ms_Plant.Plant_Index
LEFT JOIN ms_Location ON P.Location_Index = ms_Location.Location_Index
GO
-- The blocked lots (015 frmMainWithdraw_Block_CustomerLot): each block row with its customer, consignee, the SKU's
-- code and name (Str1) and the number of the receipt it came from (Order_No; a return receipt saves its lines here).
CREATE VIEW [dbo].[VIEW_MS_WithdrawBlockLot_MainLoad] AS
SELECT W.Withdraw_Block_CustomerLot_Index, W.Customer_Index, W.Sku_Index, W.PLot, W.Order_Index, W.Status_id, W.Description,
       W.Customer_Shipping_Index, W.SalesOrder_Index, W.Mfg_Date, ms_Customer.Customer_Name, ms_SKU.Sku_Id, ms_SKU.Str1,
       CS.Company_Name, O.Order_No
FROM ms_Withdraw_Block_CustomerLot W
LEFT JOIN ms_Customer ON W.Customer_Index = ms_Customer.Customer_Index
LEFT JOIN ms_SKU ON W.Sku_Index = ms_SKU.Sku_Index
LEFT JOIN ms_Customer_Shipping CS ON W.Customer_Shipping_Index = CS.Customer_Shipping_Index
LEFT JOIN tb_Order O ON W.Order_Index = O.Order_Index
WHERE W.Status_id <> -1
GO
CREATE VIEW [dbo].[VIEW_PalletType_History] AS
SELECT H.*, P.pallet_Name AS Pallet_Name, F.Location_Name AS From_PalletType_Location_Name,
       T.Location_Name AS To_PalletType_Location_Name, D.Location_Name AS Destination_PalletType_Location_Name,
       '' AS Order_No
FROM tb_PalletType_History H
LEFT JOIN ms_PalletType P ON H.PalletType_Index = P.PalletType_Index
LEFT JOIN ms_PalletType_Location F ON H.From_PalletType_Location_Index = F.PalletType_Location_Index
LEFT JOIN ms_PalletType_Location T ON H.To_PalletType_Location_Index = T.PalletType_Location_Index
LEFT JOIN ms_PalletType_Location D ON H.Destination_PalletType_Location_Index = D.PalletType_Location_Index
GO
-- The package a line was received or withdrawn in, as its grids show it: the package's name and, when it holds
-- more than one of the SKU's own unit, how many ("Box (12 Piece)").
CREATE FUNCTION [dbo].[udf_Show_PackageItem] (@Sku_Index varchar(20), @Package_Index varchar(30))
RETURNS nvarchar(255)
AS
BEGIN
	RETURN (SELECT TOP 1 P.Description + CASE WHEN R.Ratio IS NULL OR R.Ratio = 1 THEN '' ELSE ' (' + CONVERT(varchar(20), R.Ratio) + ' ' + ISNULL(B.Description, '') + ')' END
		FROM ms_Package P
		LEFT JOIN ms_SKURatio R ON R.Sku_Index = @Sku_Index AND R.Package_Index = P.Package_Index
		LEFT JOIN ms_SKU S ON S.Sku_Index = @Sku_Index
		LEFT JOIN ms_Package B ON B.Package_Index = S.Package_Index
		WHERE P.Package_Index = @Package_Index)
END
GO
-- A location's alias (the movement screens show the from and to locations by it).
CREATE FUNCTION [dbo].[udf_Show_Location_Alias] (@Location_Index varchar(13))
RETURNS nvarchar(255)
AS
BEGIN
	RETURN (SELECT Location_Alias FROM ms_Location WHERE Location_Index = @Location_Index)
END
GO
-- Expiry date of an item of the SKU made (or received) on @Date: the date plus the item life of the SKU's product
-- type (years, months, days). CalculateDate calls it with the order date or the manufacturing date.
CREATE FUNCTION [dbo].[udf_getExpDate_With_OrderDate] (@Sku_Index varchar(20), @Date datetime)
RETURNS datetime
AS
BEGIN
	RETURN (SELECT DATEADD(day, ISNULL(T.itemLife_d, 0), DATEADD(month, ISNULL(T.itemLife_m, 0), DATEADD(year, ISNULL(T.itemLife_y, 0), @Date)))
		FROM ms_SKU S
		LEFT JOIN ms_Product P ON P.Product_Index = S.Product_Index
		LEFT JOIN ms_ProductType T ON T.ProductType_Index = P.ProductType_Index
		WHERE S.Sku_Index = @Sku_Index)
END
GO
-- The other way: the manufacturing date of an item of the SKU that expires on @Exp_Date.
CREATE FUNCTION [dbo].[udf_getMfgDate_With_ExpDate] (@Sku_Index varchar(20), @Exp_Date datetime)
RETURNS datetime
AS
BEGIN
	RETURN (SELECT DATEADD(year, -ISNULL(T.itemLife_y, 0), DATEADD(month, -ISNULL(T.itemLife_m, 0), DATEADD(day, -ISNULL(T.itemLife_d, 0), @Exp_Date)))
		FROM ms_SKU S
		LEFT JOIN ms_Product P ON P.Product_Index = S.Product_Index
		LEFT JOIN ms_ProductType T ON T.ProductType_Index = P.ProductType_Index
		WHERE S.Sku_Index = @Sku_Index)
END
GO
-- The pallets of a pallet type at a pallet location after a move: what the history brought there (in less out)
-- and this move's @Qty_In less @Qty_Out (tb_PalletType_History.Qty_Bal of the new row).
CREATE FUNCTION [dbo].[udf_PalletType_Location_Balance] (@PalletType_Index varchar(13), @PalletType_Location_Index varchar(13), @Qty_In float, @Qty_Out float)
RETURNS float
AS
BEGIN
	RETURN ISNULL((SELECT SUM(ISNULL(Qty_In, 0) - ISNULL(Qty_Out, 0)) FROM tb_PalletType_History
		WHERE PalletType_Index = @PalletType_Index AND Destination_PalletType_Location_Index = @PalletType_Location_Index), 0) + @Qty_In - @Qty_Out
END
GO
