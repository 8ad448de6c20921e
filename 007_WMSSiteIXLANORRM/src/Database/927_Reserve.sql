-- Part 027 (reservation screens frmReserveView, frmReserve): the views of 028's tb_Reserve, tb_ReserveLocation
-- and ReserveTransaction, and the field settings frmReserve reads (config_Reserve: header fields,
-- config_ReserveItem: grid columns; a row with IsUse = 0 hides its control). The views come after every
-- CREATE TABLE script. A reservation's statuses are the ms_ProcessStatus rows of process 17 (the reserve screens).
CREATE TABLE [dbo].[config_Reserve](
	[Controls_Name] [varchar](100) NOT NULL PRIMARY KEY,
	[Description] [nvarchar](200) NULL,
	[IsUse] [bit] NULL
)
GO
CREATE TABLE [dbo].[config_ReserveItem](
	[Controls_Name] [varchar](100) NOT NULL PRIMARY KEY,
	[Description] [nvarchar](200) NULL,
	[IsUse] [bit] NULL
)
GO
-- One row per reservation: its header, customer, consignee, status (DesPro) and document type (DesDoc).
CREATE VIEW [dbo].[VIEW_ReserveHeader] AS
SELECT R.*, C.Customer_Id, C.Customer_Name, CS.Company_Name, PS.Description AS DesPro, DT.Description AS DesDoc
FROM tb_Reserve R
     LEFT JOIN ms_Customer C ON C.Customer_Index = R.Customer_Index
     LEFT JOIN ms_Customer_Shipping CS ON CS.Customer_Shipping_Index = R.Customer_Shipping_Index
     LEFT JOIN ms_ProcessStatus PS ON PS.Process_Id = 17 AND PS.Status = R.Status
     LEFT JOIN ms_DocumentType DT ON DT.DocumentType_Index = R.DocumentType_Index
GO
-- A reservation as frmReserve opens it: the header with its customer, consignee (address, phone, fax) and shipper.
CREATE VIEW [dbo].[VIEW_ReserveHeader_MainLoad] AS
SELECT R.*, C.Customer_Id, C.Customer_Name, CS.Str1 AS Company_ID, CS.Company_Name, CS.Address, CS.Tel, CS.Fax,
       SP.Supplier_Id, SP.Supplier_Name
FROM tb_Reserve R
     LEFT JOIN ms_Customer C ON C.Customer_Index = R.Customer_Index
     LEFT JOIN ms_Customer_Shipping CS ON CS.Customer_Shipping_Index = R.Customer_Shipping_Index
     LEFT JOIN ms_Supplier SP ON SP.Supplier_Index = R.Supplier_Index
GO
-- The lines of a reservation as frmReserve's grid shows them.
CREATE VIEW [dbo].[VIEW_ReserveItemLocation] AS
SELECT RL.ReserveLocation_Index, RL.Reserve_Index, RL.Sku_Index, RL.Order_Index, RL.OrderItem_Index, RL.Lot_No, RL.Plot AS PLot,
       RL.ItemStatus_Index, RL.Serial_No, RL.Tag_No, RL.Total_Qty, RL.Qty, RL.Weight AS WeightOut, RL.Volume AS VolumeOut,
       RL.Item_Qty AS QtyItemOut, RL.Price AS Price_Out, RL.Package_Index, RL.Item_Package_Index, RL.Ratio,
       RL.Location_Index, RL.PalletType_Index, RL.Pallet_Qty, RL.AssetLocationBalance_Index, RL.MfgDate AS Mfg_Date, RL.ExpDate AS Exp_Date,
       RL.PallNo, RL.Status, RL.Str1, RL.Str2, RL.Str3, RL.Str4, RL.Str5, RL.Flo1, RL.Flo2, RL.Flo3, RL.Flo4, RL.Flo5,
       RL.LocationBalance_Index, S.Sku_Id, S.Str1 AS Sku_Description, S.Package_Index AS Sku_Package_Index, P.Product_Name_en AS Product_Name_eng,
       PK.Description, PK.Description AS Sku_PackageDescription, L.Location_Alias, I.Description AS ItemStatus_Description,
       I.Description AS ItemStatusDes
FROM tb_ReserveLocation RL
     LEFT JOIN ms_SKU S ON S.Sku_Index = RL.Sku_Index
     LEFT JOIN ms_Product P ON P.Product_Index = S.Product_Index
     LEFT JOIN ms_Package PK ON PK.Package_Index = S.Package_Index
     LEFT JOIN ms_Location L ON L.Location_Index = RL.Location_Index
     LEFT JOIN ms_ItemStatus I ON I.ItemStatus_Index = RL.ItemStatus_Index
GO
-- The lines of a reservation with what they hold of their balances (ReserveTransaction.Cancel_Reserve gives it back).
CREATE VIEW [dbo].[VIEW_ReserveSave] AS
SELECT R.Reserve_Index, R.Reserve_No, R.Customer_Index, RL.ReserveLocation_Index, RL.LocationBalance_Index, RL.AssetLocationBalance_Index,
       RL.Sku_Index, RL.ItemStatus_Index, RL.Plot AS PLot, RL.Tag_No, RL.Total_Qty, RL.Qty, RL.Item_Qty, RL.Price, RL.Weight, RL.Volume
FROM tb_Reserve R
     INNER JOIN tb_ReserveLocation RL ON RL.Reserve_Index = R.Reserve_Index
GO
