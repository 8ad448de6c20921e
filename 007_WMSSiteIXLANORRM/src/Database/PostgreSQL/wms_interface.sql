-- The interface database (PostgreSQL, wms_interface) read by clsPostgreSQL and InventoryFR.
-- Loaded by .ci/postgres; kept out of Database/*.sql, which the SQL Server stand-in reads.

-- Finished-goods receipts (InventoryFR, TableName_InventoryFR; quoted names as InventoryFR.vb writes them).
CREATE TABLE IF NOT EXISTS "InventoryFR" (
    "FR_No" varchar(50) NOT NULL,
    "FR_Date" timestamp,
    "Line_No" integer NOT NULL,
    "SO_No" varchar(50),
    "ProductType_ID" varchar(50),
    "ProductType_Name" varchar(200),
    "SKU_ID" varchar(50),
    "SKU_Name" varchar(200),
    "Lot_No" varchar(50),
    "MFG_Date" timestamp,
    "EXP_Date" timestamp,
    "Qty" numeric(18, 4),
    "Unit" varchar(50),
    "FR_Status" varchar(50),
    PRIMARY KEY ("FR_No", "Line_No")
);

-- Returns, read by frmPrintPalletSlip_Barcode_V2.SalesOrderAndWeights.vb when a reference is not a receipt.
CREATE TABLE IF NOT EXISTS "InventoryRT" (LIKE "InventoryFR" INCLUDING ALL);

-- Invoices of sales orders, read by frmImportInvoice (interface_SOTrasaction).
CREATE TABLE IF NOT EXISTS interface_so (
    Document_Type_ID varchar(50),
    Owner_ID varchar(50),
    Invoice_No varchar(50) NOT NULL,
    Sales_Order_No varchar(50),
    Sales_Order_Date timestamp,
    dateinvoiced timestamp,
    Seq_Item integer NOT NULL,
    Delivery_Date timestamp,
    Sold_To_ID varchar(50),
    Sold_To_Name varchar(200),
    Ship_To_ID varchar(50),
    Ship_To_Name varchar(200),
    Ship_To_Address varchar(500),
    Remark varchar(500),
    SKU_ID varchar(50),
    Qty numeric(18, 4),
    Lot varchar(50),
    Creator_By varchar(50),
    PRIMARY KEY (Invoice_No, Seq_Item)
);

CREATE OR REPLACE VIEW interface_fr_view AS SELECT * FROM "InventoryFR";
CREATE OR REPLACE VIEW interface_rt_view AS SELECT * FROM "InventoryRT";
CREATE OR REPLACE VIEW interface_so_view AS SELECT * FROM interface_so;
