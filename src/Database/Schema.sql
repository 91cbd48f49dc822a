-- Tables of the program's database, as the DataSet (DataSetMain) and its table adapters use them.
-- Run by DatabaseManager.InitializeDatabase at every start: each table is created only where it is missing.

IF OBJECT_ID('Products', 'U') IS NULL
CREATE TABLE [Products] (
    [ID] INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Code] NVARCHAR(50),
    [Name] NVARCHAR(50),
    [Pmu] DECIMAL(18,6),
    [Barcode] NVARCHAR(50),
    [Category] NVARCHAR(50),
    [CustomerId] INT,
    [SupplierId] INT,
    [Notes] NVARCHAR(255),
    [StockWgt] REAL,
    [StockPcs] INT,
    [Label] NVARCHAR(255),
    [Image] IMAGE,
    [Agency] NVARCHAR(50),
    [Storage] INT
);

IF OBJECT_ID('Customers', 'U') IS NULL
CREATE TABLE [Customers] (
    [ID] INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Code] NVARCHAR(50),
    [Name] NVARCHAR(50),
    [Address] NVARCHAR(50),
    [City] NVARCHAR(50),
    [Vat] NVARCHAR(50),
    [C/S] INT,
    [Agency] NVARCHAR(50)
);

IF OBJECT_ID('Packages', 'U') IS NULL
CREATE TABLE [Packages] (
    [ID] INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Code] NVARCHAR(50),
    [Name] NVARCHAR(50),
    [Tare] REAL,
    [Target] REAL,
    [TargetMode] INT,
    [ToleranceMin] REAL,
    [ToleranceMax] REAL,
    [TolerPercent] REAL,
    [ProductId] INT,
    [Agency] NVARCHAR(50),
    [Storage] INT
);

IF OBJECT_ID('Operators', 'U') IS NULL
CREATE TABLE [Operators] (
    [ID] INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Name] NVARCHAR(50),
    [Surname] NVARCHAR(50),
    [Alias] NVARCHAR(50),
    [Password] NVARCHAR(50),
    [Admin] BIT,
    [WorkStation] NVARCHAR(50)
);

IF OBJECT_ID('Transactions', 'U') IS NULL
CREATE TABLE [Transactions] (
    [ID] INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [DateTime] DATETIME,
    [Tare] REAL,
    [Weight] REAL,
    [Pmu] DECIMAL(18,6),
    [Pieces] INT,
    [S/N] NVARCHAR(50),
    [Batch] NVARCHAR(50),
    [AlibiMemory] INT,
    [Target] REAL,
    [TargetMode] INT,
    [ToleranceMin] REAL,
    [ToleranceMax] REAL,
    [TolerPercent] REAL,
    [ProductId] INT,
    [ProductName] NVARCHAR(50),
    [ProductNotes] NVARCHAR(255),
    [PackageId] INT,
    [PackageName] NVARCHAR(50),
    [PackageTare] REAL,
    [Category] NVARCHAR(50),
    [CustomerId] INT,
    [CustomerName] NVARCHAR(50),
    [SupplierId] INT,
    [SupplierName] NVARCHAR(50),
    [Job] NVARCHAR(50),
    [Ddt] NVARCHAR(50),
    [Notes] NVARCHAR(255),
    [IdScale] INT,
    [IdPlatform] INT,
    [Operator] NVARCHAR(50),
    [WorkStation] NVARCHAR(50),
    [Agency] NVARCHAR(50),
    [Storage] INT
);
