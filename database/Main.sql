-- Main database of the weighing records (client and service): the tables the TableAdapters use.
CREATE TABLE [Transactions] (
    [ID]          INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [DateTime]    DATETIME NULL,
    [Net]         REAL NULL,
    [Tare]        REAL NULL,
    [Gross]       REAL NULL,
    [Code_1]      NVARCHAR(50) NULL,
    [Code_2]      NVARCHAR(50) NULL,
    [Code_3]      NVARCHAR(50) NULL,
    [Code_4]      NVARCHAR(50) NULL,
    [Code_5]      NVARCHAR(50) NULL,
    [Code_6]      NVARCHAR(50) NULL,
    [Code_7]      NVARCHAR(50) NULL,
    [Code_8]      NVARCHAR(50) NULL,
    [Progressive] INT NULL,
    [Platform]    INT NULL,
    [Pieces]      REAL NULL,
    [Pmu]         REAL NULL,
    [Width]       REAL NULL,
    [Length]      REAL NULL,
    [Height]      REAL NULL,
    [Volume]      REAL NULL,
    [Device]      NVARCHAR(50) NULL,
    [Workstation] NVARCHAR(50) NULL,
    [Snapshot]    IMAGE NULL
);
GO
CREATE TABLE [InportSettings] (
    [ID]          INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [StartIndex]  INT NULL,
    [CurrentUser] NVARCHAR(50) NULL
);
GO
CREATE TABLE [Devices] (
    [ID]          INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Name]        NVARCHAR(50) NULL,
    [IP]          NVARCHAR(15) NULL,
    [UM]          INT NULL,
    [Status]      INT NULL,
    [Workstation] NVARCHAR(50) NULL,
    [SnapshotUrl] NVARCHAR(255) NULL
);
GO
CREATE TABLE [Connections] (
    [ID]          INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Device]      INT NULL,
    [Status]      INT NULL,
    [Workstation] NVARCHAR(50) NULL
);
GO
CREATE TABLE [UserData] (
    [ID]     INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    [Code]   NVARCHAR(32) NULL,
    [Head_1] NVARCHAR(16) NULL,
    [Head_2] NVARCHAR(16) NULL,
    [Head_3] NVARCHAR(16) NULL,
    [Head_4] NVARCHAR(16) NULL,
    [Head_5] NVARCHAR(16) NULL,
    [Head_6] NVARCHAR(16) NULL,
    [Text_1] NVARCHAR(24) NULL,
    [Text_2] NVARCHAR(24) NULL,
    [Text_3] NVARCHAR(24) NULL,
    [Text_4] NVARCHAR(24) NULL,
    [Text_5] NVARCHAR(24) NULL,
    [Text_6] NVARCHAR(24) NULL
);
GO
