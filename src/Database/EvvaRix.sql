-- Schema of the EvvaRix database (main), plain T-SQL. The SQL Server stand-in (stubs/SqlServer) creates
-- the database from this script the first time it is opened.

CREATE TABLE Contacts (
    ContactID uniqueidentifier NOT NULL PRIMARY KEY,
    Reference nvarchar(50),
    Company nvarchar(255),
    ContactName nvarchar(255),
    BusinessPhone nvarchar(50),
    FaxNumber nvarchar(50),
    Address1 nvarchar(255),
    Address2 nvarchar(255),
    City nvarchar(50),
    State nvarchar(50),
    Postal nvarchar(20)
);

CREATE TABLE Employees (
    EmployID uniqueidentifier NOT NULL PRIMARY KEY,
    Name nvarchar(255)
);

CREATE TABLE Inventory (
    UniqueID uniqueidentifier NOT NULL PRIMARY KEY,
    Reference nvarchar(50),
    Description nvarchar(255),
    Manufacturer nvarchar(255),
    PartNo nvarchar(50),
    Picture image,
    Location nvarchar(255),
    StorageLocation nvarchar(255),
    Classification nvarchar(50),
    EquipmentName nvarchar(255),
    EquipmentID uniqueidentifier,
    Uses ntext,
    Specs ntext,
    Notes ntext,
    InStockQty int,
    ItemUnit nvarchar(50),
    MaxLevel int,
    MinLevel int,
    ReorderQty int,
    OnOrder bit NOT NULL DEFAULT 0,
    Discontinue bit,
    SellPrice float,
    UnitPrice float,
    UnitType nvarchar(50),
    Account nvarchar(30),
    Vendor nvarchar(255),
    VendorID uniqueidentifier,
    Barcode image,
    BarcodeText nvarchar(50),
    LastActivity datetime,
    LastPurchase datetime,
    ActivityType nvarchar(50),
    User1 nvarchar(50),
    User2 nvarchar(50),
    User3 nvarchar(50),
    User4 nvarchar(50),
    User5 nvarchar(50),
    User6 nvarchar(50),
    User7 nvarchar(50),
    User8 nvarchar(50),
    Temp nvarchar(50)
);

CREATE TABLE Budgets (
    BudgetID uniqueidentifier NOT NULL PRIMARY KEY,
    BudCat nvarchar(255),
    BudType smallint,
    BudGroup smallint,
    BudYear smallint,
    act_JAN float,
    act_FEB float,
    act_MAR float,
    act_APR float,
    act_MAY float,
    act_JUN float,
    act_JUL float,
    act_AUG float,
    act_SEP float,
    act_OCT float,
    act_NOV float,
    act_DEC float,
    bud_JAN float,
    bud_FEB float,
    bud_MAR float,
    bud_APR float,
    bud_MAY float,
    bud_JUN float,
    bud_JUL float,
    bud_AUG float,
    bud_SEP float,
    bud_OCT float,
    bud_NOV float,
    bud_DEC float
);

CREATE TABLE Parts_Move (
    MoveID uniqueidentifier NOT NULL PRIMARY KEY,
    ParentID uniqueidentifier,
    ActivityType nvarchar(255),
    Date datetime,
    DocumentID uniqueidentifier,
    UserName nvarchar(255),
    Qty int,
    Account nvarchar(255)
);

CREATE TABLE Parts_Costs (
    CostID uniqueidentifier NOT NULL PRIMARY KEY,
    ParentID uniqueidentifier,
    Date datetime,
    Qty int,
    UnitCost float,
    VendorID uniqueidentifier,
    VendorName nvarchar(255)
);

CREATE TABLE Parts_Compare (
    CompareID uniqueidentifier NOT NULL PRIMARY KEY,
    ParentID uniqueidentifier,
    Date datetime,
    ContactID uniqueidentifier,
    ContactCo nvarchar(255),
    UnitPrice float,
    IsCompatible bit
);

CREATE TABLE EquipLog (
    LogID uniqueidentifier NOT NULL PRIMARY KEY,
    EquipID uniqueidentifier,
    ParentID uniqueidentifier,
    Date datetime,
    LogType nvarchar(50),
    Entry nvarchar(255),
    Details ntext
);

CREATE TABLE DocGroups (
    GroupID uniqueidentifier NOT NULL PRIMARY KEY,
    Description nvarchar(255),
    DocType smallint,
    RecordID uniqueidentifier
);

CREATE TABLE Documents (
    DocumentID uniqueidentifier NOT NULL PRIMARY KEY,
    Description nvarchar(255),
    GroupID uniqueidentifier,
    DocType smallint,
    DocLink ntext,
    Picture image
);

CREATE TABLE Users (
    UserID uniqueidentifier NOT NULL PRIMARY KEY,
    EmployeeID uniqueidentifier,
    SLevels ntext,
    Password nvarchar(255),
    UserName nvarchar(255),
    Level int
);

CREATE TABLE QuickAssign (
    AssignID uniqueidentifier NOT NULL PRIMARY KEY,
    QItem nvarchar(30),
    ItemType smallint
);

CREATE TABLE MainSettings (
    SettingsID uniqueidentifier NOT NULL PRIMARY KEY,
    Company nvarchar(255),
    Address1 nvarchar(255),
    Address2 nvarchar(255),
    City nvarchar(50),
    Region nvarchar(50),
    Postal nvarchar(20),
    Telephone nvarchar(50),
    Fax nvarchar(50),
    Logo image
);

-- Assets, for the asset lookup (Purchase.AssetID, EquipLog.EquipID)
CREATE TABLE Equipment (
    EquipID uniqueidentifier NOT NULL PRIMARY KEY,
    EquipName nvarchar(100),
    Description nvarchar(255)
);

-- The company row read by CompanyInformation and CompanyLogo (modPurchasing.vb)
INSERT INTO MainSettings (SettingsID, Company, Address1, Address2, City, Region, Postal, Telephone, Fax, Logo)
VALUES ('5aaaaaaa-cccc-cccc-dddd-1eeeeeeeeeee', 'Acme Plant Services', '100 Main Street', '', 'Springfield', 'IL', '62701',
        '(217) 555-0100', '(217) 555-0101',
        0x89504E470D0A1A0A0000000D494844520000006000000020080200000062A2EA03000000594944415478DAEDD7B10D00101086519398496D3A9B3280447582785FFEF2AAD75DEA5A9610000A02CAA5050E10204080000102F417509DBAFF06102040800001020408102040805E07F2AC0202040810204067800408D086067AF50A716D69D4670000000049454E44AE426082);
