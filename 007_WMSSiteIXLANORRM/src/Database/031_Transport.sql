-- Part 031 (WMS_STD_OUTB_Transport) and its data layer 032: transport settings, delivery statuses,
-- fuel prices, service (charge) and payment rates, shipping costs, manifest drivers and costs, and
-- the views the truck-load, manifest and delivery screens read. Columns as the INSERT/UPDATE/SELECT
-- statements of 031/032 name them. tb_TransportManifest(Item), tb_SalesOrderTrip: 032_Transport.sql.
CREATE TABLE [dbo].[config_Transport](
	[Field_Name] varchar(100) NOT NULL,
	[Description] nvarchar(255) NULL,
	[IsUse] bit NULL,
 CONSTRAINT [PK_config_Transport] PRIMARY KEY ([Field_Name])
)
GO
INSERT INTO config_Transport (Field_Name, Description, IsUse) VALUES ('USE_VOLUME_TRANSPORT', 'Volume', 1)
GO
INSERT INTO config_Transport (Field_Name, Description, IsUse) VALUES ('USE_WEIGHT_TRANSPORT', 'Weight', 1)
GO
INSERT INTO config_Transport (Field_Name, Description, IsUse) VALUES ('USE_TRANSPORT_DATETIME', 'Transport date and time', 1)
GO
INSERT INTO config_Transport (Field_Name, Description, IsUse) VALUES ('USE_CUSTOMER_SHIPPING_LOCATION', 'Shipping location', 1)
GO
CREATE TABLE [dbo].[config_TransportDespatchStatus](
	[Status] int NOT NULL,
	[Description] nvarchar(255) NULL,
	[Despatch_Status] int NULL,
	[DespatchDc_Status] int NULL,
	[DeliveryResult_Status] int NULL,
 CONSTRAINT [PK_config_TransportDespatchStatus] PRIMARY KEY ([Status])
)
GO
INSERT INTO config_TransportDespatchStatus (Status, Description, Despatch_Status, DespatchDc_Status, DeliveryResult_Status) VALUES (1, 'Waiting for truck', 1, 1, 0)
GO
INSERT INTO config_TransportDespatchStatus (Status, Description, Despatch_Status, DespatchDc_Status, DeliveryResult_Status) VALUES (2, 'Waiting for redelivery', 1, 1, 0)
GO
INSERT INTO config_TransportDespatchStatus (Status, Description, Despatch_Status, DespatchDc_Status, DeliveryResult_Status) VALUES (3, 'Loaded, loading not confirmed', 0, 0, 0)
GO
INSERT INTO config_TransportDespatchStatus (Status, Description, Despatch_Status, DespatchDc_Status, DeliveryResult_Status) VALUES (4, 'Not delivered', 0, 0, 1)
GO
INSERT INTO config_TransportDespatchStatus (Status, Description, Despatch_Status, DespatchDc_Status, DeliveryResult_Status) VALUES (5, 'Delivered', 0, 0, 1)
GO
INSERT INTO config_TransportDespatchStatus (Status, Description, Despatch_Status, DespatchDc_Status, DeliveryResult_Status) VALUES (6, 'On the truck', 0, 0, 1)
GO
INSERT INTO config_TransportDespatchStatus (Status, Description, Despatch_Status, DespatchDc_Status, DeliveryResult_Status) VALUES (7, 'Returned, waiting for a truck', 1, 1, 0)
GO
-- A sales order's transport statuses (process 24, Status_Manifest as above): the transport summary's status filter and
-- the status text of the sales-order views.
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (24, 1, 'Waiting for truck', 1, 0)
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (24, 2, 'Waiting for redelivery', 2, 0)
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (24, 3, 'Loaded, loading not confirmed', 3, 0)
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (24, 4, 'Not delivered', 4, 0)
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (24, 5, 'Delivered', 5, 0)
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (24, 6, 'On the truck', 6, 0)
INSERT INTO ms_ProcessStatus (Process_Id, Status, Description, Seq, Status_id) VALUES (24, 7, 'Returned, waiting for a truck', 7, 0)
GO
-- The truck-load form takes a new manifest's index from this key.
INSERT INTO Sy_Temp_AutoNumber (Sys_Key, Sys_Value) VALUES ('TransportManifest_Index', 'T000000000000')
GO
CREATE TABLE [dbo].[svms_TransportFuelPriceCalendar](
	[TransportFuelPriceCalendar_Index] varchar(13) NOT NULL,
	[Setup_Year] int NULL,
	[Start_Date] datetime NULL,
	[End_Date] datetime NULL,
	[Fuel_Price] float NULL,
	[add_by] varchar(50) NULL,
	[add_date] datetime NULL DEFAULT (getdate()),
	[add_branch] int NULL,
	[update_by] varchar(50) NULL,
	[update_date] datetime NULL,
	[update_branch] int NULL,
	[status_id] int NULL,
 CONSTRAINT [PK_svms_TransportFuelPriceCalendar] PRIMARY KEY ([TransportFuelPriceCalendar_Index])
)
GO
CREATE TABLE [dbo].[svms_TransportFuelPriceGap](
	[TransportFuelPriceGap_Index] varchar(13) NOT NULL,
	[Price_Start] float NULL,
	[Price_End] float NULL,
	[add_by] varchar(50) NULL,
	[add_date] datetime NULL DEFAULT (getdate()),
	[add_branch] int NULL,
	[update_by] varchar(50) NULL,
	[update_date] datetime NULL,
	[update_branch] int NULL,
	[status_id] int NULL,
 CONSTRAINT [PK_svms_TransportFuelPriceGap] PRIMARY KEY ([TransportFuelPriceGap_Index])
)
GO
CREATE TABLE [dbo].[svar_TransportCharge](
	[TransportCharge_Index] varchar(13) NOT NULL,
	[TransportChargeGroup_Id] varchar(50) NULL,
	[Description] nvarchar(255) NULL,
	[Customer_Index] varchar(13) NULL,
	[TransportJobType_Index] varchar(13) NULL,
	[TransportRegion_Index] varchar(13) NULL,
	[Currency_Index] varchar(13) NULL,
	[RateTransportPerTrip] float NULL,
	[Minimum_Drop] float NULL,
	[Minimum_Rate] float NULL,
	[Percent_TransportChargeTopUp] float NULL,
	[Str1] nvarchar(255) NULL, [Str2] nvarchar(255) NULL, [Str3] nvarchar(255) NULL, [Str4] nvarchar(255) NULL, [Str5] nvarchar(255) NULL,
	[Flo1] float NULL, [Flo2] float NULL, [Flo3] float NULL, [Flo4] float NULL, [Flo5] float NULL,
	[add_by] varchar(50) NULL,
	[add_date] datetime NULL DEFAULT (getdate()),
	[add_branch] int NULL,
	[update_by] varchar(50) NULL,
	[update_date] datetime NULL,
	[update_branch] int NULL,
	[status_id] int NULL,
 CONSTRAINT [PK_svar_TransportCharge] PRIMARY KEY ([TransportCharge_Index])
)
GO
CREATE TABLE [dbo].[svar_TransportChargePerDropItem](
	[TransportChargePerDropItem_Index] varchar(13) NOT NULL,
	[TransportCharge_Index] varchar(13) NULL,
	[QtyDropStart] float NULL,
	[QtyDropEnd] float NULL,
	[QtyDropMax] float NULL,
	[RateTransportPerDrop] float NULL,
	[isOverflow] bit NULL,
	[OverflowPerDrop] float NULL,
	[OverflowPerDropUnit] varchar(50) NULL,
	[OverflowRate] float NULL,
	[Str1] nvarchar(255) NULL, [Str2] nvarchar(255) NULL, [Str3] nvarchar(255) NULL, [Str4] nvarchar(255) NULL, [Str5] nvarchar(255) NULL,
	[Flo1] float NULL, [Flo2] float NULL, [Flo3] float NULL, [Flo4] float NULL, [Flo5] float NULL,
	[add_by] varchar(50) NULL,
	[add_date] datetime NULL DEFAULT (getdate()),
	[add_branch] int NULL,
	[update_by] varchar(50) NULL,
	[update_date] datetime NULL,
	[update_branch] int NULL,
	[status_id] int NULL,
 CONSTRAINT [PK_svar_TransportChargePerDropItem] PRIMARY KEY ([TransportChargePerDropItem_Index])
)
GO
CREATE TABLE [dbo].[svar_TransportChargeFuel](
	[TransportChargeFuel_Index] varchar(13) NOT NULL,
	[TransportChargeFuelGroup_Id] varchar(50) NULL,
	[TransportChargeGroup_Id] varchar(50) NULL,
	[Description] nvarchar(255) NULL,
	[Customer_Index] varchar(13) NULL,
	[TransportJobType_Index] varchar(13) NULL,
	[VehicleType_Index] varchar(13) NULL,
	[Currency_Index] varchar(13) NULL,
	[RateTransportPerTrip] float NULL,
	[Minimum_Drop] float NULL,
	[Minimum_Rate] float NULL,
	[Percent_TransportChargeTopUp] float NULL,
	[Percent_TransportChargeFuelTopUp] float NULL,
	[Str1] nvarchar(255) NULL, [Str2] nvarchar(255) NULL, [Str3] nvarchar(255) NULL, [Str4] nvarchar(255) NULL, [Str5] nvarchar(255) NULL,
	[Flo1] float NULL, [Flo2] float NULL, [Flo3] float NULL, [Flo4] float NULL, [Flo5] float NULL,
	[add_by] varchar(50) NULL,
	[add_date] datetime NULL DEFAULT (getdate()),
	[add_branch] int NULL,
	[update_by] varchar(50) NULL,
	[update_date] datetime NULL,
	[update_branch] int NULL,
	[status_id] int NULL,
 CONSTRAINT [PK_svar_TransportChargeFuel] PRIMARY KEY ([TransportChargeFuel_Index])
)
GO
-- spTransportCharge: the service-rate list of a customer (svar_TransportCharge.GetTransportCharge, grid of
-- frmMainServiceRateTransport): one row per transport job type and region, with the customer's rate header for it;
-- Status "1" where a header is set (not cancelled), "0" where none is set yet, and TransportCharge_Index '' then.
CREATE PROCEDURE [dbo].[spTransportCharge]
	@Customer_Index varchar(13)
AS
SELECT cu.Customer_Id, cu.Customer_Name, j.Description AS TransportJobType_desc, r.Description AS TransportRegion_desc,
	ISNULL(cur.Description, '') AS Currency_desc, ISNULL(c.Description, '') AS Description,
	ISNULL(c.TransportCharge_Index, '') AS TransportCharge_Index, j.TransportJobType_Index, r.TransportRegion_Index,
	@Customer_Index AS Customer_Index, ISNULL(c.Currency_Index, '') AS Currency_Index,
	CASE WHEN c.TransportCharge_Index IS NULL THEN '0' ELSE '1' END AS Status
FROM ms_TransportJobType j
CROSS JOIN ms_TransportRegion r
LEFT JOIN ms_Customer cu ON cu.Customer_Index = @Customer_Index
LEFT JOIN svar_TransportCharge c ON c.TransportJobType_Index = j.TransportJobType_Index
	AND c.TransportRegion_Index = r.TransportRegion_Index AND c.Customer_Index = @Customer_Index AND c.status_id <> -1
LEFT JOIN svms_Currency cur ON cur.Currency_Index = c.Currency_Index
WHERE ISNULL(j.status_id, 0) <> -1 AND ISNULL(r.status_id, 0) <> -1
ORDER BY j.TransportJobType_Id, r.TransportRegion_Id
GO
-- spTransportChargeFuel: the fuel-rate list of a customer for one transport job type
-- (svar_TransportChargeFuel.GetTransportChargeFuel): one row per vehicle type, with the customer's fuel-rate header
-- for it, in the columns of GetTransportChargeFuel_2; Trans_Header_Status_Id 1 where a header is set up, 0 where it
-- is not (or none exists yet, TransportChargeFuel_Index '' then).
CREATE PROCEDURE [dbo].[spTransportChargeFuel]
	@Customer_Index varchar(13),
	@TransportJobType_Index varchar(13)
AS
SELECT ISNULL(f.TransportChargeFuel_Index, '') AS TransportChargeFuel_Index, @Customer_Index AS Customer_Index,
	v.VehicleType_Index, @TransportJobType_Index AS TransportJobType_Index, f.Minimum_Drop,
	ISNULL(f.status_id, 0) AS Trans_Header_Status_Id, v.Description AS VehicleType_Desc, cu.Customer_Id, cu.Customer_Name,
	j.Description AS TransportJobType_Desc, ISNULL(f.status_id, 0) AS status_id,
	CASE ISNULL(f.status_id, 0) WHEN 1 THEN N'ตั้งค่าเรียบร้อย' ELSE N'ยังไม่ได้ตั้งค่า' END AS Tran_status_id,
	CASE f.TransportChargeGroup_Id WHEN '1' THEN N'คิดตามปริมาตร' WHEN '2' THEN N'คิดเหมาเที่ยว' END AS TransportChargeGroup_Id,
	ISNULL(f.Currency_Index, '') AS Currency_Index, ISNULL(cur.Description, '') AS Currency_Desc
FROM ms_VehicleType v
LEFT JOIN ms_Customer cu ON cu.Customer_Index = @Customer_Index
LEFT JOIN ms_TransportJobType j ON j.TransportJobType_Index = @TransportJobType_Index
LEFT JOIN svar_TransportChargeFuel f ON f.VehicleType_Index = v.VehicleType_Index AND f.Customer_Index = @Customer_Index
	AND f.TransportJobType_Index = @TransportJobType_Index AND f.status_id <> -1
LEFT JOIN svms_Currency cur ON cur.Currency_Index = f.Currency_Index
WHERE ISNULL(v.status_id, 0) <> -1
ORDER BY v.VehicleType_ID
GO
CREATE TABLE [dbo].[svar_TransportChargePerFuelPriceItem](
	[TransportChargePerFuelPriceItem_Index] varchar(13) NOT NULL,
	[TransportChargeFuel_Index] varchar(13) NULL,
	[TransportFuelPriceGap_Index] varchar(13) NULL,
	[Province_Index] varchar(13) NULL,
	[RatePerUnit] float NULL,
	[add_by] varchar(50) NULL,
	[add_date] datetime NULL DEFAULT (getdate()),
	[add_branch] int NULL,
	[update_by] varchar(50) NULL,
	[update_date] datetime NULL,
	[update_branch] int NULL,
	[status_id] int NULL,
 CONSTRAINT [PK_svar_TransportChargePerFuelPriceItem] PRIMARY KEY ([TransportChargePerFuelPriceItem_Index])
)
GO
CREATE TABLE [dbo].[svar_TransportPayment](
	[TransportPayment_Index] varchar(13) NOT NULL,
	[TransportPaymentGroup_Id] varchar(50) NULL,
	[Description] nvarchar(255) NULL,
	[Customer_Index] varchar(13) NULL,
	[Carrier_Index] varchar(13) NULL,
	[TransportJobType_Index] varchar(13) NULL,
	[TransportRegion_Index] varchar(13) NULL,
	[Currency_Index] varchar(13) NULL,
	[RateTransportPerTrip] float NULL,
	[Minimum_Drop] float NULL,
	[Minimum_Rate] float NULL,
	[Str1] nvarchar(255) NULL, [Str2] nvarchar(255) NULL, [Str3] nvarchar(255) NULL, [Str4] nvarchar(255) NULL, [Str5] nvarchar(255) NULL,
	[Flo1] float NULL, [Flo2] float NULL, [Flo3] float NULL, [Flo4] float NULL, [Flo5] float NULL,
	[add_by] varchar(50) NULL,
	[add_date] datetime NULL DEFAULT (getdate()),
	[add_branch] int NULL,
	[update_by] varchar(50) NULL,
	[update_date] datetime NULL,
	[update_branch] int NULL,
	[status_id] int NULL,
 CONSTRAINT [PK_svar_TransportPayment] PRIMARY KEY ([TransportPayment_Index])
)
GO
CREATE TABLE [dbo].[svar_TransportPaymentPerDropItem](
	[TransportPaymentPerDropItem_Index] varchar(13) NOT NULL,
	[TransportPayment_Index] varchar(13) NULL,
	[QtyDropStart] float NULL,
	[QtyDropEnd] float NULL,
	[QtyDropMax] float NULL,
	[RateTransportPerDrop] float NULL,
	[isOverflow] bit NULL,
	[OverflowPerDrop] float NULL,
	[OverflowPerDropUnit] varchar(50) NULL,
	[OverflowRate] float NULL,
	[Str1] nvarchar(255) NULL, [Str2] nvarchar(255) NULL, [Str3] nvarchar(255) NULL, [Str4] nvarchar(255) NULL, [Str5] nvarchar(255) NULL,
	[Flo1] float NULL, [Flo2] float NULL, [Flo3] float NULL, [Flo4] float NULL, [Flo5] float NULL,
	[add_by] varchar(50) NULL,
	[add_date] datetime NULL DEFAULT (getdate()),
	[add_branch] int NULL,
	[update_by] varchar(50) NULL,
	[update_date] datetime NULL,
	[update_branch] int NULL,
	[status_id] int NULL,
 CONSTRAINT [PK_svar_TransportPaymentPerDropItem] PRIMARY KEY ([TransportPaymentPerDropItem_Index])
)
GO
CREATE TABLE [dbo].[ms_ShippingCosts](
	[ShippingCosts_Index] varchar(13) NOT NULL,
	[ShippingCosts_ID] varchar(50) NULL,
	[ShippingCosts_Name] nvarchar(255) NULL,
	[Price] float NULL,
	[add_by] varchar(50) NULL,
	[add_date] datetime NULL DEFAULT (getdate()),
	[add_branch] int NULL,
	[update_by] varchar(50) NULL,
	[update_date] datetime NULL,
	[update_branch] int NULL,
	[status] int NULL,
 CONSTRAINT [PK_ms_ShippingCosts] PRIMARY KEY ([ShippingCosts_Index])
)
GO
CREATE TABLE [dbo].[tb_TransportManifestCosts](
	[TransportManifestCosts_Index] varchar(13) NOT NULL,
	[TransportManifest_Index] varchar(13) NULL,
	[ShippingCosts_Index] varchar(13) NULL,
	[Qty] float NULL,
	[Price] float NULL,
	[add_by] varchar(50) NULL,
	[add_date] datetime NULL DEFAULT (getdate()),
	[add_branch] int NULL,
	[update_by] varchar(50) NULL,
	[update_date] datetime NULL,
	[update_branch] int NULL,
	[status] int NULL,
 CONSTRAINT [PK_tb_TransportManifestCosts] PRIMARY KEY ([TransportManifestCosts_Index])
)
GO
CREATE TABLE [dbo].[tb_TransportManifestOilCosts](
	[TransportManifestOilCosts_Index] varchar(13) NOT NULL,
	[TransportManifest_Index] varchar(13) NULL,
	[TimeFillOil] datetime NULL,
	[MileFill] float NULL,
	[QtyOil] float NULL,
	[PricePerUnit] float NULL,
	[TotalPriceOil] float NULL,
 CONSTRAINT [PK_tb_TransportManifestOilCosts] PRIMARY KEY ([TransportManifestOilCosts_Index])
)
GO
CREATE TABLE [dbo].[x_TransportManifest_Driver](
	[x_TransportManifest_Driver_Index] varchar(13) NOT NULL,
	[TransportManifest_Index] varchar(13) NULL,
	[Driver_Index] varchar(13) NULL,
	[isSubDriver] int NULL,
	[Seq] int NULL,
	[Status] int NULL DEFAULT (0),
	[status_id] int NULL DEFAULT (0),
	[Str1] nvarchar(255) NULL, [Str2] nvarchar(255) NULL, [Str3] nvarchar(255) NULL,
	[add_by] varchar(50) NULL,
	[add_date] datetime NULL DEFAULT (getdate()),
	[add_branch] int NULL,
	[update_by] varchar(50) NULL,
	[update_date] datetime NULL,
	[update_branch] int NULL,
 CONSTRAINT [PK_x_TransportManifest_Driver] PRIMARY KEY ([x_TransportManifest_Driver_Index])
)
GO
CREATE TABLE [dbo].[tb_KPI_TranportManifest](
	[SalesOrder_Index] varchar(13) NULL,
	[TransportManifest_Index] varchar(13) NULL
)
GO
-- Sales orders waiting for a truck, one row each, with the customer, consignee, shipping location
-- and carrier names and the weight, volume and quantity of their live lines.
CREATE VIEW [dbo].[VIEW_SO_TruckLoad] AS
SELECT SO.SalesOrder_Index, SO.SalesOrder_No, SO.SalesOrder_Date, SO.Expected_Delivery_Date, SO.Process_Id, SO.Status, SO.Status_Manifest,
       SO.Route_Index, SO.SubRoute_Index, SO.DistributionCenter_Index, SO.Department_Index, SO.Remark, SO.Str1, SO.Amount,
       SO.Customer_Index, C.Customer_Id, C.Customer_Name,
       SO.Customer_Shipping_Index, SO.Customer_Shipping_Index AS Customer_Shipping_Id, CS.Company_Name,
       SO.Customer_Shipping_Location_Index, CSL.Customer_Shipping_Location_Id, CSL.Shipping_Location_Name,
       SO.Carrier_Index, CR.Carrier_Id, CR.Description AS CarrierDES,
       NULL AS Customer_Receive_Location_Index, NULL AS Time_ExpectedDeliveryToDestination_Remark,
       0 AS IsTransportCharged, 0 AS IsTransportPaid, 0 AS worker,
       (SELECT SUM(I.Weight) FROM tb_SalesOrderItem I WHERE I.SalesOrder_Index = SO.SalesOrder_Index AND ISNULL(I.status, 0) <> -1) AS Weight,
       (SELECT SUM(I.Volume) FROM tb_SalesOrderItem I WHERE I.SalesOrder_Index = SO.SalesOrder_Index AND ISNULL(I.status, 0) <> -1) AS Volume,
       (SELECT SUM(I.Total_Qty) FROM tb_SalesOrderItem I WHERE I.SalesOrder_Index = SO.SalesOrder_Index AND ISNULL(I.status, 0) <> -1) AS Qty
FROM tb_SalesOrder SO
LEFT JOIN ms_Customer C ON C.Customer_Index = SO.Customer_Index
LEFT JOIN ms_Customer_Shipping CS ON CS.Customer_Shipping_Index = SO.Customer_Shipping_Index
LEFT JOIN ms_Customer_Shipping_Location CSL ON CSL.Customer_Shipping_Location_Index = SO.Customer_Shipping_Location_Index
LEFT JOIN ms_Carrier CR ON CR.Carrier_Index = SO.Carrier_Index
GO
-- The truck-load board (frmBillLoad_View): per sales order its volume and how many of its
-- withdrawals are being picked (status 1), handed over (4) or complete (2).
CREATE VIEW [dbo].[VIEW_SO_BillLoad] AS
SELECT T.SalesOrder_Index, T.SalesOrder_No, T.SalesOrder_Date, T.Expected_Delivery_Date, T.Customer_Name, T.Route_Index, T.SubRoute_Index,
       T.Process_Id, T.Status, T.Status_Manifest, ISNULL(T.Volume, 0) AS sum_Volume,
       (SELECT COUNT(*) FROM tb_Withdraw W WHERE W.Status = 1 AND W.Withdraw_Index IN (SELECT WI.Withdraw_Index FROM tb_WithdrawItem WI WHERE WI.DocumentPlan_Index = T.SalesOrder_Index)) AS Count_Withdraw_Pick,
       (SELECT COUNT(*) FROM tb_Withdraw W WHERE W.Status = 4 AND W.Withdraw_Index IN (SELECT WI.Withdraw_Index FROM tb_WithdrawItem WI WHERE WI.DocumentPlan_Index = T.SalesOrder_Index)) AS Count_Withdraw_Handover,
       (SELECT COUNT(*) FROM tb_Withdraw W WHERE W.Status = 2 AND W.Withdraw_Index IN (SELECT WI.Withdraw_Index FROM tb_WithdrawItem WI WHERE WI.DocumentPlan_Index = T.SalesOrder_Index)) AS Count_Withdraw_Comple
FROM VIEW_SO_TruckLoad T
GO
-- Manifests (trips) with their status as Status_Id, the header as the truck-load form loads it back, its
-- vehicle, customer, first driver and truck staff (x_TransportManifest_Driver), and the number, weight and
-- volume of its live items. tb_TransportManifest stores no sub-manifest flag and no worker count (its Insert
-- writes neither), so every trip is a main manifest here and Worker is 0, as VIEW_SO_TruckLoad gives it.
CREATE VIEW [dbo].[VIEW_TransportManifest_Summary] AS
SELECT TM.TransportManifest_Index, TM.TransportManifest_No, TM.TransportManifest_Date, TM.Vehicle_Index, V.Vehicle_ID AS Vehicle_Id,
       TM.Vehicle_License_No, TM.VehicleType_Index, TM.Tail_License_No, TM.Trip_Sequence, TM.Trip_Description,
       TM.Route_Index, TM.SubRoute_Index, TM.DistributionCenter_Index, TM.TransportJobType_Index, TM.HandlingType_Index,
       TM.IsMultiDrop, TM.Has_PickupReturnItem, TM.IsContainerHaulage, TM.Has_Backhaul,
       TM.Container_No1, TM.Container_Size_Index1, TM.ContainerSeal_No1, TM.Container_No2, TM.Container_Size_Index2, TM.ContainerSeal_No2,
       TM.Booking_No, TM.Comment, TM.Customer_Index, C.Customer_Id, C.Customer_Name, TM.Transport_From, TM.Transport_To,
       (SELECT TOP 1 D.Driver_Index FROM x_TransportManifest_Driver D WHERE D.TransportManifest_Index = TM.TransportManifest_Index AND ISNULL(D.isSubDriver, 0) = 0 ORDER BY D.Seq) AS Driver_Index,
       (SELECT TOP 1 D.Driver_Index FROM x_TransportManifest_Driver D WHERE D.TransportManifest_Index = TM.TransportManifest_Index AND D.isSubDriver = 1 ORDER BY D.Seq) AS TruckStaff_Index,
       0 AS Worker, 0 AS IsSubmanifest, TM.Status AS Status_Id,
       ISNULL(I.Bill_Sum, 0) AS Bill_Sum, ISNULL(I.Weight, 0) AS Weight, ISNULL(I.Volume, 0) AS Volume
FROM tb_TransportManifest TM
LEFT JOIN (SELECT TransportManifest_Index, COUNT(*) AS Bill_Sum, SUM(Weight_Shipped) AS Weight, SUM(Volume_Shipped) AS Volume
           FROM tb_TransportManifestItem WHERE ISNULL(Status, 0) <> -1 GROUP BY TransportManifest_Index) I ON I.TransportManifest_Index = TM.TransportManifest_Index
LEFT JOIN ms_Vehicle V ON V.Vehicle_Index = TM.Vehicle_Index
LEFT JOIN ms_Customer C ON C.Customer_Index = TM.Customer_Index
GO
-- Sales orders with their delivery status text (the delivery-result screens).
CREATE VIEW [dbo].[VIEW_SalesOrder_DeliveryResult] AS
SELECT T.*, SO.Time_ExpectedDocPickup, SO.Status AS Status_So, SO.add_by AS Add_by, DS.Description AS Status_Manifest_Desc
FROM VIEW_SO_TruckLoad T
LEFT JOIN tb_SalesOrder SO ON SO.SalesOrder_Index = T.SalesOrder_Index
LEFT JOIN config_TransportDespatchStatus DS ON DS.Status = T.Status_Manifest
GO
-- Manifest items on their truck: the item, its trip, its sales order and the delivery status text.
-- Every trip is a main manifest (see VIEW_TransportManifest_Summary).
CREATE VIEW [dbo].[VIEW_TransportManifest_OnTruck] AS
SELECT I.TransportManifest_Index, I.TransportManifestItem_Index, I.SalesOrder_Index, I.Process_Id, I.Status AS Status_Id_Item,
       I.Qty_Shipped, I.Weight_Shipped, I.Volume_Shipped, I.Mile_AtDestination, I.chk_Problem, I.Comment AS Comment_ManifestItem,
       I.Time_DeliveryToDestination, I.Time_DocReturnedToDC, I.Time_DocReturnedToSource, I.Time_DocReturnedToOwner, I.Time_DocConfirmedByOwner,
       I.Customer_Index, I.Customer_Shipping_Index, I.Customer_Shipping_Location_Index,
       1 AS chkItemOnTruck, 0 AS IsSubmanifest,
       TM.TransportManifest_No, TM.TransportManifest_Date, TM.Trip_Sequence, TM.Vehicle_Index, TM.Vehicle_License_No, TM.Vehicle_License_No AS Vehicle_No,
       TM.Status AS Status_Id,
       SO.SalesOrder_No, SO.SalesOrder_Date, SO.Status_Manifest, DS.Description AS Status_Manifest_Desc,
       C.Customer_Name, CS.Company_Name AS Customer_Shipping, CSL.Shipping_Location_Name
FROM tb_TransportManifestItem I
INNER JOIN tb_TransportManifest TM ON TM.TransportManifest_Index = I.TransportManifest_Index
LEFT JOIN tb_SalesOrder SO ON SO.SalesOrder_Index = I.SalesOrder_Index
LEFT JOIN config_TransportDespatchStatus DS ON DS.Status = SO.Status_Manifest
LEFT JOIN ms_Customer C ON C.Customer_Index = I.Customer_Index
LEFT JOIN ms_Customer_Shipping CS ON CS.Customer_Shipping_Index = I.Customer_Shipping_Index
LEFT JOIN ms_Customer_Shipping_Location CSL ON CSL.Customer_Shipping_Location_Index = I.Customer_Shipping_Location_Index
GO
