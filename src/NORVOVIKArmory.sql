-- Schema of the NORVOVIKArmory database: run it into both the source and the destination database.

CREATE TABLE [dbo].[Assets] (
    [_ID]                INT IDENTITY(1,1) PRIMARY KEY,
    [AssetType]          NVARCHAR(50)  NOT NULL,
    [TagID]              NVARCHAR(50)  NOT NULL,
    [SerialNumber]       NVARCHAR(50)  NULL,
    [Disposition]        NVARCHAR(50)  NULL,
    [LastUser]           NVARCHAR(50)  NULL,
    [DateIn]             DATETIME      NULL,
    [DateOut]            DATETIME      NULL,
    [CurrentUser]        NVARCHAR(50)  NULL,
    [Make]               NVARCHAR(50)  NULL,
    [Model]              NVARCHAR(50)  NULL,
    [InspectionDate1]    DATETIME      NULL,
    [InspectionDate2]    DATETIME      NULL,
    [Misc]               NVARCHAR(255) NULL,
    [CheckedOutFor]      NVARCHAR(50)  NULL,
    [CurrentUserID]      INT           NULL,
    [InspectionDate3]    DATETIME      NULL,
    [UseDates]           TINYINT       NULL,
    [Shift]              NVARCHAR(50)  NULL,
    [CheckedOutLocation] NVARCHAR(50)  NULL,
    [AuthorizedBy]       NVARCHAR(50)  NULL,
    [RowTransferred]     TINYINT       NULL,
    [OutOfService]       TINYINT       NULL,
    [InServiceDate]      DATETIME      NULL
);

CREATE TABLE [dbo].[AssetTypes] (
    [_ID]            INT IDENTITY(1,1) PRIMARY KEY,
    [AssetType]      NVARCHAR(50) NULL,
    [RowTransferred] TINYINT      NULL
);

CREATE TABLE [dbo].[Employees] (
    [_ID]            INT IDENTITY(1,1) PRIMARY KEY,
    [FirstName]      NVARCHAR(50) NULL,
    [LastName]       NVARCHAR(50) NULL,
    [RowTransferred] TINYINT      NULL
);

CREATE TABLE [dbo].[Locations] (
    [_ID]            INT IDENTITY(1,1) PRIMARY KEY,
    [Location]       NVARCHAR(50) NULL,
    [RowTransferred] TINYINT      NULL
);

CREATE TABLE [dbo].[Users] (
    [_ID]                      INT IDENTITY(1,1) PRIMARY KEY,
    [UserID]                   NVARCHAR(50)  NOT NULL,
    [PWHash]                   NVARCHAR(255) NULL,
    [LastSuccessfulLogin]      DATETIME      NULL,
    [Locked]                   TINYINT       NULL,
    [Attempts]                 INT           NULL,
    [PWCreateDate]             DATETIME      NULL,
    [PWExpireDays]             INT           NULL,
    [InactivityTimeOutMinutes] INT           NULL,
    [LoggedIn]                 TINYINT       NULL,
    [PWLength]                 INT           NULL,
    [SecurityLevel]            INT           NULL,
    [FirstName]                NVARCHAR(50)  NULL,
    [LastName]                 NVARCHAR(50)  NULL,
    [IsAdmin]                  TINYINT       NULL,
    [RowTransferred]           TINYINT       NULL
);
