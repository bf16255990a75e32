-- Stand-in for a MYOB company file, which can't be had here: a SQLite file (make it with
-- "sqlite3 company.myo < myob.sql") with the tables MYOB.vb writes (the Import_ tables) and reads
-- (Customers, Suppliers, Sales), the read ones showing what was imported.
CREATE TABLE Import_Customer_Cards (CoLastName TEXT, Address1AddressLine1 TEXT, Address1City TEXT, Address1State TEXT, Address1PostCode TEXT);
CREATE TABLE Import_Supplier_Cards (CoLastName TEXT, Address1AddressLine1 TEXT, Address1City TEXT, Address1State TEXT, Address1PostCode TEXT);
CREATE TABLE Import_Service_Sales (SaleDate TEXT, CoLastName TEXT, AddressLine1 TEXT, AddressLine2 TEXT, AddressLine3 TEXT,
    AddressLine4 TEXT, InvoiceNumber TEXT, Description TEXT, AccountNumber TEXT, ExTaxAmount REAL, IncTaxAmount REAL,
    GSTAmount REAL, TaxCode TEXT, PaymentIsDue INTEGER, DeliveryStatus TEXT, CustomersNumber TEXT, Memo TEXT);
CREATE TABLE Import_Spend_Money (ChequeAccount TEXT, ChequeNumber TEXT, PaymentDate TEXT, Inclusive TEXT, RecordID TEXT,
    Memo TEXT, StatementText TEXT, PayeeLine1 TEXT, PayeeLine2 TEXT, PayeeLine3 TEXT, AllocationMemo TEXT,
    AllocationAccount TEXT, ExTaxAmount REAL, IncTaxAmount REAL, GSTAmount REAL, TaxCode TEXT, DeliveryStatus TEXT);
CREATE VIEW Customers AS SELECT rowid AS CardRecordID, CoLastName AS Name, Address1AddressLine1 AS Street,
    Address1City AS City, Address1State AS State, Address1PostCode AS Postcode FROM Import_Customer_Cards;
CREATE VIEW Suppliers AS SELECT rowid AS CardRecordID, CoLastName AS Name FROM Import_Supplier_Cards;
CREATE VIEW Sales AS SELECT rowid AS SaleID, InvoiceNumber, SaleDate, CoLastName AS CardName, AccountNumber,
    ExTaxAmount, GSTAmount, IncTaxAmount AS TotalAmount, CustomersNumber FROM Import_Service_Sales;
