-- Part 007 (the program): what a first start needs to sign in and open the main menu.
-- The user, group and permission tables of part 001 (se_User, se_Group, se_menuItem(_Setting),
-- se_reportItem(_Setting)), the running numbers and custom settings of part 010 (Sy_AutoNumber,
-- config_CustomSetting: frmMain reads its USE_ keys on opening), with columns as their data classes
-- name them; then one user (admin / admin), its group and its menu permissions.
CREATE TABLE [dbo].[se_Group](
	[group_index] [varchar](13) NOT NULL,
	[group_id] [varchar](50) NULL,
	[group_type] [int] NULL,
	[group_des] [nvarchar](100) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_se_Group] PRIMARY KEY CLUSTERED ([group_index] ASC)
)
GO
CREATE TABLE [dbo].[se_User](
	[user_index] [varchar](13) NOT NULL,
	[user_id] [nvarchar](50) NULL,
	[group_index] [varchar](13) NULL,
	[userName] [nvarchar](50) NULL,
	[userPasswd] [nvarchar](100) NULL,
	[userFullName] [nvarchar](100) NULL,
	[Department_Index] [varchar](13) NULL,
	[Customer_Index] [varchar](13) NULL,
	[Supplier_Index] [varchar](13) NULL,
	[add_by] [nvarchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[update_by] [nvarchar](50) NULL,
	[update_date] [datetime] NULL,
	[status_id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_se_User] PRIMARY KEY CLUSTERED ([user_index] ASC)
)
GO
CREATE TABLE [dbo].[se_menuItem](
	[menuItem_index] [varchar](13) NOT NULL,
	[menuItem_id] [varchar](100) NULL,
	[menuItem_Name] [varchar](255) NULL,
	[menuItem_Th] [nvarchar](255) NULL,
	[menuItem_Eng] [nvarchar](255) NULL,
	[Visible] [bit] NULL DEFAULT (1),
	[add_by] [varchar](100) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[update_by] [varchar](100) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_se_menuItem] PRIMARY KEY CLUSTERED ([menuItem_index] ASC)
)
GO
CREATE TABLE [dbo].[se_menuItem_Setting](
	[group_index] [varchar](13) NOT NULL,
	[menuItem_index] [varchar](13) NOT NULL,
	[warehouse_index] [varchar](13) NOT NULL,
	[Enable] [bit] NULL,
	[Visible] [bit] NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_se_menuItem_Setting] PRIMARY KEY CLUSTERED ([group_index] ASC, [menuItem_index] ASC, [warehouse_index] ASC)
)
GO
CREATE TABLE [dbo].[se_reportItem](
	[reportItem_index] [varchar](13) NOT NULL,
	[reportItem_id] [varchar](100) NULL,
	[reportItem_Name] [varchar](255) NULL,
	[reportItem_Th] [nvarchar](255) NULL,
	[reportItem_Eng] [nvarchar](255) NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_se_reportItem] PRIMARY KEY CLUSTERED ([reportItem_index] ASC)
)
GO
CREATE TABLE [dbo].[se_reportItem_Setting](
	[group_index] [varchar](13) NOT NULL,
	[reportItem_index] [varchar](13) NOT NULL,
	[warehouse_index] [varchar](13) NOT NULL,
	[Enable] [bit] NULL,
	[Visible] [bit] NULL,
	[add_by] [varchar](50) NULL,
	[add_date] [datetime] NULL DEFAULT (getdate()),
	[add_branch] [int] NULL,
	[update_by] [varchar](50) NULL,
	[update_date] [datetime] NULL,
	[update_branch] [int] NULL,
	[status_id] [int] NULL DEFAULT (0),
 CONSTRAINT [PK_se_reportItem_Setting] PRIMARY KEY CLUSTERED ([group_index] ASC, [reportItem_index] ASC, [warehouse_index] ASC)
)
GO
CREATE TABLE [dbo].[Sy_AutoNumber](
	[Sys_Key] [varchar](50) NOT NULL,
	[Sys_Value] [varchar](50) NULL,
	[Branch_ID] [int] NULL,
 CONSTRAINT [PK_Sy_AutoNumber] PRIMARY KEY CLUSTERED ([Sys_Key] ASC)
)
GO
CREATE TABLE [dbo].[config_CustomSetting](
	[Config_Key] [varchar](100) NOT NULL,
	[Config_Value] [nvarchar](500) NULL,
 CONSTRAINT [PK_config_CustomSetting] PRIMARY KEY CLUSTERED ([Config_Key] ASC)
)
GO
-- frmMain's withdraw shortcut (btnPickingOrder) opens the withdrawal list only with this setting on.
INSERT INTO config_CustomSetting (Config_Key, Config_Value) VALUES ('USE_WITHDRAW_NEW_VERSION', N'1')
GO
-- Consignees belong to their customer (the customer dialog's consignee tab lists them; order screens ask the customer first).
INSERT INTO config_CustomSetting (Config_Key, Config_Value) VALUES ('USE_CUSTOMER_CUSTOMERSHIPPING', '1')
GO
-- The stock-age screens and reports group stock by age in days: up to interval 1, to 2, to 3, and older.
INSERT INTO config_CustomSetting (Config_Key, Config_Value) VALUES ('StockAge_Interval1', '30'), ('StockAge_Interval2', '60'), ('StockAge_Interval3', '90')
GO
-- The main menu's layout item and button open the warehouse dashboard (041) only when this is "1"; the dashboard
-- reads the SKU picture folder (empty: none).
INSERT INTO config_CustomSetting (Config_Key, Config_Value) VALUES ('USE_WAREHOUSE_NEW_VERSION', '1'), ('DEFAULT_IMAGE_PATH_SKU', '')
GO
-- The SKU barcode label format that 005 frmPrintBarcode prints (a file in the program's folder).
INSERT INTO config_CustomSetting (Config_Key, Config_Value) VALUES ('DEFAULT_BARCODE_SKU_TEMPLATE', 'SKU_Barcode.btw')
GO
-- Ctrl+Shift+C opens a screen's settings dialog (e.g. the invoice list's, which switches memo invoicing on).
INSERT INTO config_CustomSetting (Config_Key, Config_Value) VALUES ('USE_WINDOWNS_CONFIG', '1')
GO
-- Receiving makes one tag per line when a line's location is given at the save (1, frmTag_Main's NormalGen), so
-- the line is put away there and becomes stock; 0 would put nothing away.
INSERT INTO config_CustomSetting (Config_Key, Config_Value) VALUES ('AUTO_GENTAG', '1')
GO
CREATE FUNCTION [dbo].[udf_getStockAgeInterval] (@Interval int)
RETURNS int
AS
BEGIN
	RETURN (SELECT CONVERT(int, Config_Value) FROM config_CustomSetting WHERE Config_Key = 'StockAge_Interval' + CONVERT(varchar(10), @Interval))
END
GO
-- The administrators' group (frmMain always opens its Setting menu) and its user admin, password admin
-- (kept as the MD5 text the forms make of it).
INSERT INTO se_Group (group_index, group_id, group_type, group_des, add_by, add_branch, status_id)
VALUES ('0010000000000', '00001', 0, N'Administrator', 'admin', 1, 0)
GO
INSERT INTO se_User (user_index, user_id, group_index, userName, userPasswd, userFullName, add_by, status_id)
VALUES ('0010000000001', N'admin', '0010000000000', N'admin', N'21232F297A57A5A743894A0E4A801FC3', N'Administrator', N'admin', 0)
GO
-- Every item of frmMain's menu (as frmMain's AutoInsertMenuToDB would save them) with its Thai and English
-- caption (frmMain's language items show one or the other), all open to the group.
INSERT INTO se_menuItem (menuItem_index, menuItem_id, menuItem_Name, menuItem_Th, menuItem_Eng) VALUES
('0010000000001', '1', 'mnuJob', N'งานประจำวัน', N'Daily Jobs'),
('0010000000002', '2', 'mnuJob_Order', N'รับสินค้าเข้า', N'Receive Goods'),
('0010000000003', '3', 'mnuJob_OrderReturn', N'รับคืนสินค้า', N'Receive Returns'),
('0010000000004', '4', 'mnuJob_OrderStock', N'รับปรับ Stock ส่วนต่าง', N'Receive Stock Difference Adjustment'),
('0010000000005', '5', 'mnuJob_ASN', N'แจ้งรับสินค้าล่วงหน้า', N'Advance Shipping Notice'),
('0010000000006', '6', 'mnuJob_Withdraw', N'เบิกสินค้าออก', N'Withdraw Goods'),
('0010000000007', '7', 'mnuJob_WithdrawStock', N'เบิกปรับ Stock ส่วนต่าง', N'Withdraw Stock Difference Adjustment'),
('0010000000008', '8', 'mnuJob_Delivery', N'ส่งสินค้า', N'Delivery'),
('0010000000009', '9', 'mnuJob_DeliveryOrder', N'ใบส่งสินค้า', N'Delivery Order'),
('0010000000010', '10', 'mnuJob_GROrder', N'ใบรับคืนสินค้า', N'Goods Return Note'),
('0010000000011', '11', 'mnuJob_TruckLoad', N'จัดสินค้าขึ้นรถ', N'Truck Loading'),
('0010000000012', '12', 'mnuJob_TransportManifest_Doc', N'ใบคุมรถ', N'Transport Manifest'),
('0010000000013', '13', 'mnuJob_DeliveryConfirm', N'บันทึกการรับสินค้า', N'Delivery Confirmation'),
('0010000000014', '14', 'mnuJob_ItemTransfer', N'ย้าย/โอนสินค้า ', N'Move / Transfer Goods'),
('0010000000015', '15', 'mnuJob_ItemStatusTransfer', N'ย้ายตำแหน่งและโอนสถานะ', N'Move Location and Transfer Status'),
('0010000000016', '16', 'mnuJob_ItemCodeTransfer', N'โอนรหัสสินค้า', N'Transfer Product Code'),
('0010000000017', '17', 'mnuJob_QCProcess', N'ตรวจสอบคุณภาพ', N'Quality Check'),
('0010000000018', '18', 'mnuJob_QCOrder', N'ใบส่งตรวจสินค้า', N'QC Order'),
('0010000000019', '19', 'mnuJob_QCCertificate', N'จัดการเอกสารใบรับรอง', N'QC Certificates'),
('0010000000020', '20', 'mnuJob_Service', N'บริการเสริม', N'Value-Added Services'),
('0010000000021', '21', 'mnuJob_Service_RePackage', N'ใบประกอบสินค้า', N'Repackaging Order'),
('0010000000022', '22', 'mnuJob_Import', N'นำเข้าข้อมูล', N'Import Data'),
('0010000000023', '23', 'mnuJob_Import_Order', N'รับสินค้าเข้า', N'Receive Goods'),
('0010000000024', '24', 'mnuJob_Import_Withdraw', N'เบิกสินค้าออก', N'Withdraw Goods'),
('0010000000025', '25', 'mnuJob_Import_XML', N'ImportXML', N'ImportXML'),
('0010000000026', '26', 'mnuJob_Recal', N'ปิดยอดและคำนวณย้อนหลัง', N'Close Balance and Recalculate'),
('0010000000027', '27', 'mnuDayEnd_Recalculate', N'ปิดยอดรายวันและคำนวณย้อนหลัง', N'Close Daily Balance and Recalculate'),
('0010000000028', '28', 'mnuDayEnd_NewRecal', N'ตั้งค่าตั้งต้นคำนวณย้อนหลังใหม่', N'Set New Recalculation Starting Point'),
('0010000000029', '29', 'mnuJob_SyncData', N'รับ / ส่งข้อมูล', N'Receive / Send Data'),
('0010000000030', '30', 'mnuWMS', N'งานคลังสินค้า', N'Warehouse Jobs'),
('0010000000031', '31', 'mnuWMS_VRWareHouse', N'ดูแผนผังคลังเสมือน', N'Virtual Warehouse Layout'),
('0010000000032', '32', 'mnuWMS_CheckStock', N'ตรวจนับสินค้า ', N'Stock Count'),
('0010000000033', '33', 'mnuWMS_Reserve', N'จองสินค้า', N'Reserve Goods'),
('0010000000034', '34', 'mnuWMS_Borrow', N'ยืม-คืนสินค้า', N'Borrow / Return Goods'),
('0010000000035', '35', 'mnuWMS_BorrowDoc', N'ใบยืมสินค้า', N'Borrow Note'),
('0010000000036', '36', 'mnuWMS_BorrowReturnDoc', N'คืนสินค้า', N'Return Goods'),
('0010000000037', '37', 'mnuWMS_ManagePallet', N'จัดการพาเลท', N'Manage Pallets'),
('0010000000038', '38', 'mnuWMS_ManagePallet_PalletTranfer', N'โอนพาเลท', N'Transfer Pallets'),
('0010000000039', '39', 'mnuWMS_ManagePallet_PalletTransaction', N'ดูการเคลื่อนไหวของพาเลท', N'Pallet Movements'),
('0010000000040', '40', 'mnuWMS_BarcodePC', N'พิมพ์บาร์โค๊ดสินค้า', N'Print Product Barcodes'),
('0010000000041', '41', 'mnuWMS_SpaceUtilization', N'การวิเคราะห์การใช้งานพื้นที่', N'Space Utilization Analysis'),
('0010000000042', '42', 'mnuInventory', N'สินค้าคงคลัง', N'Inventory'),
('0010000000043', '43', 'mnuInventory_StockCard', N'ดูประวัติความเคลื่อนไหว ', N'Movement History'),
('0010000000044', '44', 'mnuInventory_StockOnHand', N'สรุปยอดสินค้าคงคลัง', N'Stock on Hand Summary'),
('0010000000045', '45', 'mnuInventory_Basic_StockOnHand', N'รายการสินค้าคงคลังแบบสรุป', N'Basic Stock on Hand List'),
('0010000000046', '46', 'mnuInventory_StockByLocation', N'รายการสินค้าคงคลังแยกตามตำแหน่งจัดเก็บ', N'Stock on Hand by Location'),
('0010000000047', '47', 'mnuInventory_StockByReceivedOrder', N'ตรวจสอบยอดตามใบรับสินค้า', N'Check Balance by Receipt'),
('0010000000048', '48', 'mnuInventory_StockAge', N'จัดการอายุสินค้า', N'Manage Product Age'),
('0010000000049', '49', 'mnuInventory_StockAgeCheck', N'ตรวจสอบอายุสินค้า', N'Check Product Age'),
('0010000000050', '50', 'mnuInventory_GraphStockAgeAnalysis', N'กราฟวิเคราะห์อายุสินค้าคงคลัง', N'Stock Age Analysis Chart'),
('0010000000051', '51', 'mnuInventory_ExpiredWarning', N'เตือนสินค้าหมดอายุ', N'Expiry Warning'),
('0010000000052', '52', 'mnuInventory_StockBlockingControl', N'จัดการสินค้าห้ามเบิก', N'Stock Blocking Control'),
('0010000000053', '53', 'mnuInventory_Tracking', N'ติดตามสินค้าย้อนหลัง', N'Product Tracking'),
('0010000000054', '54', 'mnuAccount', N'บัญชี /การเงิน ', N'Accounting / Finance'),
('0010000000055', '55', 'mnuAccount_Invoice', N'ใบแจ้งหนี้ /วางบิล ', N'Invoice / Billing'),
('0010000000056', '56', 'mnuAccount_PaymentHistory', N'ประวัติการชำระเงิน ', N'Payment History'),
('0010000000057', '57', 'mnuAccount_ServiceRate', N'อัตราค่าบริการ ', N'Service Rates'),
('0010000000058', '58', 'mnuAccount_ServiceRecord', N'บันทึกค่าบริการ ', N'Service Records'),
('0010000000059', '59', 'mnuOrdering', N'งานซื้อ / ขาย ', N'Purchasing / Sales'),
('0010000000060', '60', 'mnuOrdering_SalesOrder', N'ใบสั่งขาย ', N'Sales Order'),
('0010000000061', '61', 'mnuOrdering_PurchaseOrder', N'ใบสั่งซื้อ ', N'Purchase Order'),
('0010000000062', '62', 'mnuOrdering_Costing', N'ต้นทุนสินค้า', N'Product Costing'),
('0010000000063', '63', 'mnuRegister', N'ทะเบียน', N'Registration'),
('0010000000064', '64', 'mnuRegister_Products', N'ทะเบียนกลุ่มสินค้า', N'Product Groups'),
('0010000000065', '65', 'mnuRegister_SKU', N'ทะเบียนรายละเอียดสินค้า (SKU) ', N'Product Details (SKU)'),
('0010000000066', '66', 'mnuRegister_Asset', N'ทะเบียนสินค้ารายชิ้น (Serial)', N'Serialized Items (Serial)'),
('0010000000067', '67', 'mnuRegister_Customer', N'ทะเบียนลูกค้า/เจ้าของสินค้า', N'Customers / Owners'),
('0010000000068', '68', 'mnuCustomer_Shipping', N'ทะเบียนผู้รับสินค้า', N'Consignees'),
('0010000000069', '69', 'mnuCustomer_Shipping_Location', N'ทะเบียนผู้รับสินค้า/ปลายทาง', N'Consignees / Destinations'),
('0010000000070', '70', 'mnuRegister_Supplier', N'ทะเบียนผู้ขาย', N'Suppliers'),
('0010000000071', '71', 'mnuRegister_StaffProfile', N'ทะเบียนพนักงาน', N'Staff Profiles'),
('0010000000072', '72', 'mnuRegister_VehicleProfile', N'ทะเบียนรถ', N'Vehicle Profiles'),
('0010000000073', '73', 'mnuRegister_Sync_Data', N'ทะเบียนรับ-ส่งข้อมูล', N'Data Exchange Registry'),
('0010000000074', '74', 'mnuBasicData', N'ข้อมูลพื้นฐาน', N'Basic Data'),
('0010000000075', '75', 'mnuBasicData_DocType', N'ข้อมูลประเภทเอกสาร', N'Document Types'),
('0010000000076', '76', 'mnuBasicData_CustomerType', N'ข้อมูลประเภทลูกค้า', N'Customer Types'),
('0010000000077', '77', 'mnuBasicData_SupplierType', N'ข้อมูลประเภทผู้ขาย', N'Supplier Types'),
('0010000000078', '78', 'mnuBasicData_Department', N'ข้อมูลแผนก', N'Departments'),
('0010000000079', '79', 'mnuBasicData_Title', N'ข้อมูลคำนำหน้าชื่อ', N'Name Titles'),
('0010000000080', '80', 'mnuBasicData_Product', N'ข้อมูลเกียวกับสินค้า', N'Product Data'),
('0010000000081', '81', 'mnuBasicData_Product_ProductType', N'ข้อมูลประเภทสินค้า', N'Product Types'),
('0010000000082', '82', 'mnuBasicData_Product_Pallet', N'ข้อมูลประเภทพาเลท', N'Pallet Types'),
('0010000000083', '83', 'mnuBasicData_Product_ItemStatus', N'ข้อมูลสถานะสินค้า', N'Item Status'),
('0010000000084', '84', 'mnuBasicData_Product_ItemDefinition', N'ข้อมูลคำอธิบายต่อรายการ', N'Item Definitions'),
('0010000000085', '85', 'mnuBasicData_Product_Package', N'ข้อมูลบรรจุภัณฑ์/หน่วยนับ', N'Packages / Units'),
('0010000000086', '86', 'mnuBasicData_Product_Size', N'ข้อมูลขนาด', N'Sizes'),
('0010000000087', '87', 'mnuBasicData_Product_Brand', N'ข้อมูลยี่ห้อ', N'Brands'),
('0010000000088', '88', 'mnuBasicData_Product_Model', N'ข้อมูลรุ่น/โมเดล', N'Models'),
('0010000000089', '89', 'mnuBasicData_Product_Color', N'ข้อมูลสี', N'Colors'),
('0010000000090', '90', 'mnuBasicData_Location', N'ข้อมูลเกียวกับสถานที่', N'Location Data'),
('0010000000091', '91', 'mnuBasicData_Location_WareHouse', N'ข้อมูลคลัง', N'Warehouses'),
('0010000000092', '92', 'mnuBasicData_Location_Room', N'ข้อมูลห้อง', N'Rooms'),
('0010000000093', '93', 'mnuBasicData_Location_Zone', N'ข้อมูลโซน', N'Zones'),
('0010000000094', '94', 'mnuBasicData_Location_LocationType', N'ข้อมูลประเภทตำแหน่งจัดเก็บ', N'Location Types'),
('0010000000095', '95', 'mnuBasicData_Location_Location', N'ข้อมูลตำแหน่งจัดเก็บ', N'Storage Locations'),
('0010000000096', '96', 'mnuBasicData_Location_Country', N'ข้อมูลประเทศ', N'Countries'),
('0010000000097', '97', 'mnuBasicData_Location_Province', N'ข้อมูลจังหวัด', N'Provinces'),
('0010000000098', '98', 'mnuBasicData_Location_District', N'ข้อมูลอำเภอ', N'Districts'),
('0010000000099', '99', 'mnuBasicData_Location_Port', N'ข้อมูลพอร์ท', N'Ports'),
('0010000000100', '100', 'mnuBasicData_Location_Terminal', N'ข้อมูลเทอร์มินอล', N'Terminals'),
('0010000000101', '101', 'mnuBasicData_Location_Pallet', N'ข้อมูลสถานที่เก็บพาเลท', N'Pallet Storage Places'),
('0010000000102', '102', 'mnuBasicData_Account', N'ข้อมูลเกี่ยวกับการเงิน', N'Finance Data'),
('0010000000103', '103', 'mnuBasicData_Account_BillingType', N'ข้อมูลประเภทการคิดเงิน', N'Billing Types'),
('0010000000104', '104', 'mnuBasicData_Account_Currency', N'ข้อมูลสกุลเงิน', N'Currencies'),
('0010000000105', '105', 'mnuBasicData_Transport', N'ข้อมูลเกียวกับรถและการจัดส่ง', N'Vehicles and Delivery Data'),
('0010000000106', '106', 'mnuBasicData_Transport_Carrier', N'ข้อมูลผู้จัดส่ง / ตัวแทนขนส่ง', N'Carriers / Forwarders'),
('0010000000107', '107', 'mnuBasicData_Transport_Container', N'ข้อมูลประเภทตู้ Container', N'Container Types'),
('0010000000108', '108', 'mnuBasicData_Transport_VehicleType', N'ข้อมูลประเภทรถ', N'Vehicle Types'),
('0010000000109', '109', 'mnuBasicData_Destributioncenter', N'ข้อมูลศูนย์กระจาย', N'Distribution Centers'),
('0010000000110', '110', 'mnuBasicData_Route', N'ข้อมูลเส้นทางหลัก', N'Main Routes'),
('0010000000111', '111', 'mnuBasicData_Plant', N'ข้อมูล Plant', N'Plants'),
('0010000000112', '112', 'mnuBasicData_ProductLine', N'ข้อมูล ProductionLine', N'Production Lines'),
('0010000000113', '113', 'mnuReports', N'รายงาน', N'Reports'),
('0010000000114', '114', 'mnuReports_PO', N'รายงานการสั่งซื้อสินค้า', N'Purchasing Reports'),
('0010000000115', '115', 'mnuReports_PO_SummaryPO', N'รายงานสรุปการสั่งซื้อ', N'Purchase Summary'),
('0010000000116', '116', 'mnuReports_PO_SummaryRemain', N'รายงานสรุปสินค้าค้างรับ', N'Pending Receipt Summary'),
('0010000000117', '117', 'mnuReports_SO', N'รายงานการสั่งขายสินค้า', N'Sales Reports'),
('0010000000118', '118', 'mnuReports_SO_SummarySO', N'รายงานสรุปการสั่งขาย', N'Sales Order Summary'),
('0010000000119', '119', 'mnuReports_SO_PendingSO', N'รายสรุปใบสั่งขายค้างจ่าย', N'Pending Sales Order Summary'),
('0010000000120', '120', 'mnuReports_Order', N'รายงานสินค้าขาเข้า', N'Inbound Reports'),
('0010000000121', '121', 'mnuReports_Order_SummaryOrderByCustomer', N'รายงานสรุปการรับสินค้า (จัดกลุ่มตามลูกค้า)', N'Receipt Summary by Customer'),
('0010000000122', '122', 'mnuReports_Order_SummaryOrderByProduct', N'รายงานสรุปการรับสินค้า (จัดกลุ่มตามสินค้า)', N'Receipt Summary by Product'),
('0010000000123', '123', 'mnuReports_Order_SummaryOrderBySupplier', N'รายงานสรุปการรับสินค้า (จัดกลุ่มตามผู้ขาย)', N'Receipt Summary by Supplier'),
('0010000000124', '124', 'mnuReports_Order_SummaryPutAway', N'รายงานสรุปการจัดเก็บสินค้า ', N'Put-Away Summary'),
('0010000000125', '125', 'mnuReports_Order_SummaryOrderGroupBySKU', N'รายงานสรุปการรับสินค้า แยกตาม SKU', N'Receipt Summary by SKU'),
('0010000000126', '126', 'mnuReports_Withdraw', N'รายงานสินค้าขาออก', N'Outbound Reports'),
('0010000000127', '127', 'mnuReports_Withdraw_SummaryPicking', N'รายงานสรุปการหยิบสินค้า ', N'Picking Summary'),
('0010000000128', '128', 'mnuReports_Withdraw_SummaryWithdrawByCustomer', N'รายงานสรุปการเบิกสินค้า (จัดกลุ่มตามลูกค้า)', N'Withdrawal Summary by Customer'),
('0010000000129', '129', 'mnuReports_Withdraw_SummaryWithdrawByProduct', N'รายงานสรุปการเบิกสินค้า (จัดกลุ่มตามสินค้า)', N'Withdrawal Summary by Product'),
('0010000000130', '130', 'mnuReports_Withdraw_SummaryWithdrawGroupBySKU', N'รายงานสรุปการเบิกสินค้า แยกตาม SKU', N'Withdrawal Summary by SKU'),
('0010000000131', '131', 'mnuReports_Withdraw_SummaryWithdrawByInvoice', N'รายงานสรุปการเบิกสินค้า - แสดงใบสั่งขาย/Invoice', N'Withdrawal Summary with Sales Order / Invoice'),
('0010000000132', '132', 'mnuReports_Withdraw_SummaryDelivery', N'รายงานสรุปใบส่งสินค้า', N'Delivery Order Summary'),
('0010000000133', '133', 'mnuReports_Location', N'รายงานคลังสินค้าและการใช้พื้นที่', N'Warehouse and Space Reports'),
('0010000000134', '134', 'mnuReports_Location_SummaryMovement', N'รายงานสรุปการย้ายตำแหน่ง', N'Location Movement Summary'),
('0010000000135', '135', 'mnuReports_Location_SummaryTransfer', N'รายงานสรุปการโอนสินค้า', N'Goods Transfer Summary'),
('0010000000136', '136', 'mnuReports_Location_SummaryTransfer_Status', N'รายงานสรุปการโอนสถานะสินค้า', N'Status Transfer Summary'),
('0010000000137', '137', 'mnuReports_Location_SummaryTransfer_Sku', N'รายงานสรุปการโอนรหัสสินค้า', N'Product Code Transfer Summary'),
('0010000000138', '138', 'mnuReports_Location_SummaryStockTake', N'รายงานสรุปการตรวจนับ', N'Stock Count Summary'),
('0010000000139', '139', 'mnuReports_Location_SummaryAdjust', N'รายงานสรุปการปรับปรุงยอดสินค้า', N'Stock Adjustment Summary'),
('0010000000140', '140', 'mnuReports_Location_SummaryWarehouse', N'รายงานสรุปการใช้พื้นที่ตามคลัง', N'Space Use by Warehouse'),
('0010000000141', '141', 'mnuReports_Location_SummaryByZone', N'รายงานสรุปการใช้พื้นที่ตาม Zone', N'Space Use by Zone'),
('0010000000142', '142', 'mnuReports_Stock', N'รายงานบริหารสินค้าคงคลัง', N'Inventory Management Reports'),
('0010000000143', '143', 'mnuReports_Stock_StockOnHand', N'รายงานสรุปสินค้าคงคลังแยกตาม Lot และสถานะ', N'Stock on Hand by Lot and Status'),
('0010000000144', '144', 'mnuReports_Stock_SummaryDailyBalance', N'รายงานสรุปสินค้าคงเหลือรายวัน', N'Daily Balance Summary'),
('0010000000145', '145', 'mnuReports_Stock_SafetyStock', N'รายงานสินค้าต่ำกว่าค่ากำหนดต่ำสุด (Safety Stock)', N'Below Safety Stock'),
('0010000000146', '146', 'mnuReports_Stock_Overstock', N'รายงานสินค้าสูงกว่าค่ากำหนดสูงสุด (Overstock)', N'Above Maximum (Overstock)'),
('0010000000147', '147', 'mnuReports_Stock_BorrowPending', N'รายงานสินค้าคงค้างจากการยืม', N'Pending Borrowed Goods'),
('0010000000148', '148', 'mnuReports_Stock_Transaction', N'รายงานการเคลื่อนไหวของสินค้า', N'Product Movements'),
('0010000000149', '149', 'mnuReports_Stock_StockCard', N'รายงาน Stock Card สินค้า', N'Product Stock Card'),
('0010000000150', '150', 'mnuReports_Stock_ValueStockOnHand', N'รายงานสรุปมูลค่าสินค้าคงคลัง', N'Stock Value Summary'),
('0010000000151', '151', 'mnuReports_Stock_ValueExpiredItem', N'รายงานสรุปมูลค่าสินค้าใกล้หมดอายุ', N'Near-Expiry Stock Value Summary'),
('0010000000152', '152', 'mnuReports_Stock_Value3', N'รายงานสรุปมูลค่า 3', N'Value Summary 3'),
('0010000000153', '153', 'mnuReports_Stock_Value4', N'รายงานสรุปมูลค่า 4', N'Value Summary 4'),
('0010000000154', '154', 'mnuReports_Stock_Value5', N'รายงานสรุปมูลค่า 5', N'Value Summary 5'),
('0010000000155', '155', 'mnuReports_Stock_ABCAnalysis', N'รายงานวิเคราะห์กลุ่มสินค้า ABC ', N'ABC Product Analysis'),
('0010000000156', '156', 'mnuReports_InventoryQtyItemStatus', N'รายงาน InventoryQty_ItemStatus', N'InventoryQty_ItemStatus Report'),
('0010000000157', '157', 'mnuReports_Serial', N'รายงานสินค้าคงคลังรายชิ้น (Serial)', N'Serialized Stock (Serial)'),
('0010000000158', '158', 'mnuReports_Serial1', N'รายงานสินค้าคงคลังรายชิ้น 1', N'Serialized Stock 1'),
('0010000000159', '159', 'mnuReports_Serial2', N'รายงานสินค้าคงคลังรายชิ้น 2', N'Serialized Stock 2'),
('0010000000160', '160', 'mnuReports_Serial3', N'รายงานสินค้าคงคลังรายชิ้น 3', N'Serialized Stock 3'),
('0010000000161', '161', 'mnuReports_Serial4', N'รายงานสินค้าคงคลังรายชิ้น 4', N'Serialized Stock 4'),
('0010000000162', '162', 'mnuReports_Serial5', N'รายงานสินค้าคงคลังรายชิ้น 5', N'Serialized Stock 5'),
('0010000000163', '163', 'mnuReports_StockAge', N'รายงานวิเคราะห์อายุสินค้า', N'Product Age Analysis'),
('0010000000164', '164', 'mnuReports_StockAge_AgingAnalysis', N'รายงานวิเคราะห์อายุสินค้าคงคลัง', N'Stock Aging Analysis'),
('0010000000165', '165', 'mnuReports_StockAge_NoTransaction', N'รายงานสินค้าที่ไม่มีการเคลื่อนไหว', N'Products without Movement'),
('0010000000166', '166', 'mnuReports_StockAge_ExpiredItem', N'รายงานสินค้าใกล้หมดอายุ', N'Near-Expiry Products'),
('0010000000167', '167', 'mnuReports_Stat', N'รายงานเชิงสถิติ / กราฟ', N'Statistics / Charts'),
('0010000000168', '168', 'mnuReports_Stat_InOut', N'กราฟแท่งสรุปสินค้าเข้า-ออก', N'In-Out Summary Bar Chart'),
('0010000000169', '169', 'mnuReports_Stat_LocationInUseByCustomer', N'กราฟวงกลมแสดงสัดส่วนการใช้พื้นที่ตามลูกค้า', N'Space Use by Customer Pie Chart'),
('0010000000170', '170', 'mnuReports_Stat_LocationInUseByProduct', N'กราฟวงกลมแสดงสัดส่วนการใช้พื้นที่ตามประเภทสินค้า', N'Space Use by Product Type Pie Chart'),
('0010000000171', '171', 'mnuReports_Stat_LocationInUseByWareHouse', N'กราฟแท่งแสดงสัดส่วนการใช้พื้นที่แยกตามคลัง', N'Space Use by Warehouse Bar Chart'),
('0010000000172', '172', 'mnuReports_Stat_LocationInUseByZone', N'กราฟแท่งแสดงสัดส่วนการใช้พื้นที่แยก Zone', N'Space Use by Zone Bar Chart'),
('0010000000173', '173', 'mnuReports_Master', N'รายงานทะเบียน / ข้อมูลพื้นฐาน', N'Registration / Basic Data Reports'),
('0010000000174', '174', 'mnuReports_Audit', N'รายการเข้าใช้งานระบบ', N'System Access Log'),
('0010000000175', '175', 'mnuReports_3PL', N'รายงานบัญชี 3PL', N'3PL Accounting Reports'),
('0010000000176', '176', 'mnuReports_3PL_SummaryStorageFee', N'รายงานสรุปค่าฝากสินค้า', N'Storage Fee Summary'),
('0010000000177', '177', 'mnuReports_3PL_SummaryHandlingFee', N'รายงานสรุปค่า Handling Fee', N'Handling Fee Summary'),
('0010000000178', '178', 'mnuReports_3PL_SummaryStuff', N'รายงานสรุปค่า Stuff / Unstuff ', N'Stuff / Unstuff Fee Summary'),
('0010000000179', '179', 'mnuReports_3PL_PriceSummary', N'รายงานมูลค่าสินค้าคงเหลือ', N'Stock Balance Value'),
('0010000000180', '180', 'mnuReports_3PL_SummaryPackingFee', N'รายงานสรุปค่าแพ็คสินค้า', N'Packing Fee Summary'),
('0010000000181', '181', 'mnuReports_3PL_SummaryServiceFee', N'รายงานสรุปค่าบริการเสริม', N'Value-Added Service Fee Summary'),
('0010000000182', '182', 'mnuReports_3PL_SummaryInvoice', N'รายงานสรุปใบแจ้งหนี้', N'Invoice Summary'),
('0010000000183', '183', 'mnuReports_3PL_SummaryPayment', N'รายงานสรุปการชำระหนี้', N'Payment Summary'),
('0010000000184', '184', 'mnuReports_3PL_SummaryAR', N'รายงานลูกหนี้ค้างชำระ', N'Outstanding Receivables'),
('0010000000185', '185', 'mnuAccount_ServiceReport', N'รายงานสรุปค่าบริการ(ทั่วไป) ', N'Service Charge Summary (General)'),
('0010000000186', '186', 'mnuAccount_ServiceReport1', N'รายงานค่าฝากสินค้า', N'Storage Fee Report'),
('0010000000187', '187', 'mnuAccount_ServiceReport2', N'รายงานค่าโหลดสินค้่า', N'Loading Fee Report'),
('0010000000188', '188', 'mnuAccount_ServiceReportSummary', N'รายงานสรุปค่าบริการ', N'Service Charge Summary'),
('0010000000189', '189', 'mnuReports_Activity', N'รายงานกิจกรรมเสริม', N'Value-Added Activity Reports'),
('0010000000190', '190', 'mnuReports_Activity_Packing', N'รายงานการประกอบสินค้า', N'Repackaging Report'),
('0010000000191', '191', 'mnuReports_Activity_Bom', N'รายงานสูตรการประกอบ', N'Bill of Materials Report'),
('0010000000192', '192', 'mnuReports_FZ_Airport', N'รายงานคลังเขตปลอดอากรสนามบิน', N'Airport Free Zone Reports'),
('0010000000193', '193', 'mnuReports_FZ_Airport1', N'รายงานกานเคลื่อนย้ายสินค้าเข้า', N'Goods Moved In'),
('0010000000194', '194', 'mnuReports_FZ_Airport2', N'รายงานการเคลื่อนย้ายสินค้าออก', N'Goods Moved Out'),
('0010000000195', '195', 'mnuReports_FZ_Airport3', N'รายงานการเคลื่อนย้ายสินค้าคงเหลือ', N'Goods Remaining'),
('0010000000196', '196', 'mnuReports_FZ_Airport4', N'รายงานคลังเขตปลอดอากรสนามบิน 4', N'Airport Free Zone Report 4'),
('0010000000197', '197', 'mnuReports_FZ_Airport5', N'รายงานคลังเขตปลอดอากรสนามบิน 5', N'Airport Free Zone Report 5'),
('0010000000198', '198', 'mnuReports_FZ_Generic', N'รายงานคลังเขตปลอดอากรทั่วไป', N'General Free Zone Reports'),
('0010000000199', '199', 'mnuReports_FZ_Generic1', N'รายงานรายการสินค้าคงเหลือ', N'Stock Balance List'),
('0010000000200', '200', 'mnuReports_FZ_Generic2', N'รายงานการเคลื่อนย้ายสินค้า เข้า', N'Goods Moved In'),
('0010000000201', '201', 'mnuReports_FZ_Generic3', N'รายงานการเคลื่อนย้ายสินค้า ออก', N'Goods Moved Out'),
('0010000000202', '202', 'mnuReports_FZ_Generic4', N'รายงานคลังเขตปลอดอากรทั่วไป 4', N'General Free Zone Report 4'),
('0010000000203', '203', 'mnuReports_FZ_Generic5', N'รายงานคลังเขตปลอดอากรทั่วไป 5', N'General Free Zone Report 5'),
('0010000000204', '204', 'mnuReports_Bonded', N'รายงานคลังสินค้าทัณฑ์บน', N'Bonded Warehouse Reports'),
('0010000000205', '205', 'mnuReports_Recive_Bond', N'รายงานบัญชีของนำเข้าคลังสินค้าทัณฑ์บนฯ', N'Bonded Warehouse Import Register'),
('0010000000206', '206', 'mnuReports_Bonded2', N'รายงานบัญชีของโอนย้ายนำเข้า', N'Transfer-In Register'),
('0010000000207', '207', 'mnuReports_Bonded3', N'รายงานบัญชีของขอชำระภาษี', N'Duty Payment Register'),
('0010000000208', '208', 'mnuReports_Bonded4', N'รายงานบัญชีของยกเว้นอากร', N'Duty Exemption Register'),
('0010000000209', '209', 'mnuReports_Bonded5', N'รายงานบัญชีของส่งออกนอกราชอาณาจักร', N'Export Register'),
('0010000000210', '210', 'mnuReports_Bonded6', N'รายงานบัญชีของโอนย้ายนำออก', N'Transfer-Out Register'),
('0010000000211', '211', 'mnuReports_Bonded7', N'รายงานบัญชีมูลค่าและอากรคงเหลือ', N'Value and Duty Balance Register'),
('0010000000212', '212', 'mnuReports_Bonded8', N'รายงานบัญชีแยกประเภท', N'General Ledger Register'),
('0010000000213', '213', 'mnuReports_Special_PerSite', N'รายงานพิเศษลูกค้า', N'Customer Special Reports'),
('0010000000214', '214', 'mnuReports_Special_PerSite1', N'กราฟวงกลมเปรียบเทียบสินค้าคงคลังตามช่วงอายุ', N'Stock by Age Band Pie Chart'),
('0010000000215', '215', 'mnuReports_Special_PerSite2', N'กราฟแท่งสรุปยอดสินค้าคงคลังตามช่วงอายุ', N'Stock by Age Band Bar Chart'),
('0010000000216', '216', 'mnuReports_Special_PerSite3', N'เปรียบเทียบสินค้าคงคลังตามกลุ่มสินค้า (ชิ้น)', N'Stock by Product Group (Pieces)'),
('0010000000217', '217', 'mnuReports_Special_PerSite4', N'กราฟเปรียบเทียบสินค้าคงคลังตามเกรดสินค้า (ชิ้น)', N'Stock by Product Grade Chart (Pieces)'),
('0010000000218', '218', 'mnuReports_Special_PerSite5', N'กราฟการใช้งานพื้นที่ตามกลุ่มสินค้า', N'Space Use by Product Group Chart'),
('0010000000219', '219', 'mnuReports_Special_PerSite6', N'กราฟการใช้งานพื้นที่ตามเกรดสินค้า', N'Space Use by Product Grade Chart'),
('0010000000220', '220', 'mnuReports_Special_PerSite7', N'กราฟแสดงอายุเฉลี่ยสินค้าคงคลังตามประเภท', N'Average Stock Age by Type Chart'),
('0010000000221', '221', 'mnuReports_Special_PerSite8', N'รายงานกราฟการใช้พื้นตามแถวชั้นจัดเก็บ ', N'Space Use by Row and Level Chart'),
('0010000000222', '222', 'mnuReports_Special_PerSite9', N'กราฟเปรียบเทียบการแนะนำตำแหน่งจัดเก็บตามผู้ใช้งาน', N'Suggested Locations by User Chart'),
('0010000000223', '223', 'mnuReports_Special_PerSite10', N'กราฟเปรียบเทียบการกระจายงานในการหยิบสินค้า', N'Picking Workload Distribution Chart'),
('0010000000224', '224', 'mnuReports_ManagementReport', N'Management Report ', N'Management Report'),
('0010000000225', '225', 'mnuSetting', N'จัดการระบบ', N'System'),
('0010000000226', '226', 'mnuSetting_Language', N'เลือกภาษา', N'Language'),
('0010000000227', '227', 'mnuSetting_Language_Thai', N'ไทย', N'Thai'),
('0010000000228', '228', 'mnuSetting_Language_Eng', N'อังกฤษ', N'English'),
('0010000000229', '229', 'mnuSetting_UserManagement', N'จัดการผู้ใช้', N'User Management'),
('0010000000230', '230', 'mnuSetting_User', N'ทะเบียนผู้ใช้', N'Users'),
('0010000000231', '231', 'mnuSetting_UserGroup', N'กลุ่มผู้ใช้', N'User Groups'),
('0010000000232', '232', 'mnuSetting_Permission', N'กำหนดสิทธิ์การใช้งาน', N'Permissions'),
('0010000000233', '233', 'mnuSetting_GeneralSetup', N'ตั้งค่าระบบ', N'System Settings'),
('0010000000234', '234', 'mnuSetting_GeneralSetup1', N'ค่าเริ่มต้นระบบมาตรฐาน', N'Standard System Defaults'),
('0010000000235', '235', 'mnuSetting_GeneralSetup2', N'กำหนดคะแนนตำแหน่งจัดเก็บ', N'Location Scores'),
('0010000000236', '236', 'tsmi_ShortcutMenu', N'tsmi_ShortcutMenu', N'tsmi_ShortcutMenu')
GO
-- Reports items with no report screen in any part (README names them; frmMain's Internal_Enable_Menu hides an item
-- whose se_menuItem.Visible is 0), with the four groups all of whose items are among them.
UPDATE se_menuItem SET Visible = 0 WHERE menuItem_Name IN ('mnuReports_Serial', 'mnuReports_FZ_Airport', 'mnuReports_FZ_Generic', 'mnuReports_Bonded',
'mnuReports_3PL_SummaryStorageFee', 'mnuReports_3PL_SummaryHandlingFee', 'mnuReports_3PL_SummaryStuff', 'mnuReports_3PL_SummaryPackingFee',
'mnuReports_3PL_SummaryServiceFee', 'mnuReports_Recive_Bond', 'mnuReports_Bonded2', 'mnuReports_Bonded3', 'mnuReports_Bonded4', 'mnuReports_Bonded5',
'mnuReports_Bonded6', 'mnuReports_Bonded7', 'mnuReports_Bonded8', 'mnuReports_FZ_Airport1', 'mnuReports_FZ_Airport2', 'mnuReports_FZ_Airport3',
'mnuReports_FZ_Airport4', 'mnuReports_FZ_Airport5', 'mnuReports_FZ_Generic1', 'mnuReports_FZ_Generic2', 'mnuReports_FZ_Generic3',
'mnuReports_FZ_Generic4', 'mnuReports_FZ_Generic5', 'mnuReports_Serial1', 'mnuReports_Serial2', 'mnuReports_Serial3', 'mnuReports_Serial4',
'mnuReports_Serial5', 'mnuReports_Special_PerSite5', 'mnuReports_Special_PerSite9', 'mnuReports_Special_PerSite10',
'mnuReports_Stat_LocationInUseByZone', 'mnuReports_Stock_Value3', 'mnuReports_Stock_Value4', 'mnuReports_Stock_Value5')
GO
-- Other main-menu items with no screen in any part (README names them), with the QC group both of whose items are
-- among them.
UPDATE se_menuItem SET Visible = 0 WHERE menuItem_Name IN ('mnuJob_QCProcess', 'mnuJob_QCOrder', 'mnuJob_QCCertificate',
'mnuJob_Import_Withdraw', 'mnuJob_Import_XML', 'mnuJob_SyncData', 'mnuRegister_Sync_Data', 'mnuOrdering_PurchaseOrder', 'mnuOrdering_Costing',
'mnuAccount_ServiceReport1', 'mnuAccount_ServiceReport2', 'mnuReports_InventoryQtyItemStatus')
GO
INSERT INTO se_menuItem_Setting (group_index, menuItem_index, warehouse_index, Enable, Visible, add_by, add_branch, status_id)
SELECT '0010000000000', menuItem_index, '1', 1, 1, 'admin', 1, 0 FROM se_menuItem
GO
-- Running numbers past the rows above.
INSERT INTO Sy_AutoNumber (Sys_Key, Sys_Value, Branch_ID) VALUES ('user_index', '0010000000001', 1)
GO
INSERT INTO Sy_AutoNumber (Sys_Key, Sys_Value, Branch_ID) VALUES ('menuItem_index', '0010000000236', 1)
GO
INSERT INTO Sy_AutoNumber (Sys_Key, Sys_Value, Branch_ID) VALUES ('Group_Id', '00001', 1)
GO
INSERT INTO Sy_AutoNumber (Sys_Key, Sys_Value, Branch_ID) VALUES ('Group_Index', '0010000000000', 1)
GO
