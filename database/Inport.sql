-- Import source database: the package records that the client's import reads.
CREATE TABLE [PackageRecord] (
    [Id]                    NVARCHAR(50) NOT NULL PRIMARY KEY,
    [Timestamp]             DATETIME2 NULL,
    [PrintedNetWeightValue] FLOAT NULL,
    [PrintedNetWeightUnit]  NVARCHAR(10) NULL,
    [BatchNumber]           NVARCHAR(50) NULL,
    [DeviceName]            NVARCHAR(50) NULL,
    [TareValue]             FLOAT NULL,
    [TareUnit]              NVARCHAR(10) NULL,
    [ArticleName]           NVARCHAR(100) NULL,
    [CreationDate]          DATETIME2 NULL
);
GO
