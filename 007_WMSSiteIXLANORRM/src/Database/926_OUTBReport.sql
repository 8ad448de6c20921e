-- Part 026 (WMS_STD_OUTB_Report): the reservation printout (rptReserve, dsReserveHeader). frmReserve and
-- frmReserveView list the config_Report rows of process 17 in their print box and load the chosen one through
-- Loading_Report with "And Reserve_Index = ...". A view and a row of tables others create, so this file runs
-- after every CREATE TABLE script.
-- One row per reservation with its customer, consignee, shipper, document type and status.
CREATE VIEW [dbo].[VIEW_RPT_ReserveHeader] AS
SELECT R.*, C.Customer_Id, C.Customer_Name, C.Address, C.tel AS Tel, C.fax AS Fax,
       CS.Str1 AS Company_ID, CS.Company_Name, CS.Address AS Address_Shipping_Location, CS.Tel AS Tel_Shipping_Location,
       CS.Fax AS Fax_Shipping_Location, SP.Supplier_Id AS SupId, SP.Supplier_Name AS SupName, SP.address AS Supplier_Address,
       SP.tel AS Supplier_Tel, SP.fax AS Supplier_Fax, SP.mobile AS Supplier_Mobile, SP.email AS Supplier_Email,
       DT.Description AS DesDoc, PS.Description AS DesPro
FROM tb_Reserve R
     LEFT JOIN ms_Customer C ON C.Customer_Index = R.Customer_Index
     LEFT JOIN ms_Customer_Shipping CS ON CS.Customer_Shipping_Index = R.Customer_Shipping_Index
     LEFT JOIN ms_Supplier SP ON SP.Supplier_Index = R.Supplier_Index
     LEFT JOIN ms_DocumentType DT ON DT.DocumentType_Index = R.DocumentType_Index
     LEFT JOIN ms_ProcessStatus PS ON PS.Process_Id = 17 AND PS.Status = R.Status
GO
INSERT INTO config_Report (Report_Name, Report_Group, Seq, DataSet_Name, DataTable_Name, View_Name, Report_Path, Description, Process_Id, IsVisible) VALUES
('RESERVE_PRINTOUT', 'WMS_STD_OUTB_Report', 1, 'dsReserveHeader', 'VIEW_RPT_ReserveHeader', 'VIEW_RPT_ReserveHeader', 'rptReserve.rpt', N'ใบจอง', 17, 1)
GO
