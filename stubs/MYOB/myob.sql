-- MYOB stand-in: stands in for the MYOB accounting program's company file as its ODBC driver shows it.
-- PostgreSQL tables with the columns clsMYOB reads (cards, addresses, locations, items) and writes
-- (Import_Item_Purchases). Names are unquoted, so they match the program's SQL in any letter case.
CREATE TABLE Locations (LocationID integer PRIMARY KEY, LocationName varchar(50) NOT NULL DEFAULT '');
CREATE TABLE Customers (CardRecordID integer PRIMARY KEY, CardIdentification varchar(16), Name varchar(52),
    ABN varchar(14), IsInactive char(1) NOT NULL DEFAULT 'N', Notes varchar(255));
CREATE TABLE Suppliers (CardRecordID integer PRIMARY KEY, CardIdentification varchar(16), Name varchar(52),
    ABN varchar(14), IsInactive char(1) NOT NULL DEFAULT 'N', Notes varchar(255));
CREATE TABLE Employees (CardRecordID integer PRIMARY KEY, CardIdentification varchar(16), FirstName varchar(20),
    LastName varchar(30), Notes varchar(255), IsInactive char(1) NOT NULL DEFAULT 'N',
    IsIndividual char(1) NOT NULL DEFAULT 'Y', Gender char(1) NOT NULL DEFAULT 'M');
CREATE TABLE Address (AddressID serial PRIMARY KEY, CardRecordID integer NOT NULL, Location integer NOT NULL,
    Phone1 varchar(21), Phone2 varchar(21), Fax varchar(21), Email varchar(255), WWW varchar(255),
    Salutation varchar(15));
CREATE TABLE Items (ItemID integer PRIMARY KEY, ItemNumber varchar(30) NOT NULL, ItemName varchar(30) NOT NULL,
    ItemDescription varchar(255) NOT NULL DEFAULT '', IsInactive char(1) NOT NULL DEFAULT 'N',
    TaxExclusiveLastPurchasePrice double precision NOT NULL DEFAULT 0, QuantityOnHand double precision NOT NULL DEFAULT 0,
    CustomField1 varchar(30) NOT NULL DEFAULT '', CustomField2 varchar(30) NOT NULL DEFAULT '',
    CustomField3 varchar(30) NOT NULL DEFAULT '');
CREATE TABLE Import_Item_Purchases (CoLastName varchar(52), PurchaseNumber varchar(8), ShipVia varchar(20),
    ItemNumber varchar(30), Quantity double precision, ExTaxTotal numeric(15,2), IncTaxTotal numeric(15,2),
    Discount numeric(15,2), TaxCode varchar(3), PaymentIsDue integer, PurchaseStatus char(1), Job varchar(15),
    Comment varchar(255), Memo varchar(255), Category varchar(15), DiscountDays integer, BalanceDueDays integer);
INSERT INTO Locations (LocationID, LocationName) VALUES (1, 'Address 1'), (2, 'Address 2'), (3, 'Address 3'),
    (4, 'Address 4'), (5, 'Address 5');
