CREATE TABLE [dbo].[M_CmmZipCode] (
    [Renban] int NULL,
    [ZipCode] varchar(50) NULL,
    [Todofuken] nvarchar(255) NULL,
    [AddressCode] varchar(50) NULL,
    [Address] nvarchar(255) NULL,
    [FuriganaAddress] nvarchar(255) NULL,
    [Tel] nvarchar(255) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE())
)
GO
