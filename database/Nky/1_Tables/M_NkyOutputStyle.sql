CREATE TABLE [dbo].[M_NkyOutputStyle] (
    [JimushoID] varchar(10) NULL,
    [NaibuID] int NULL,
    [StartYmd] varchar(8) NULL,
    [EndYmd] varchar(8) NULL,
    [OutputStyleType] nvarchar(255) NULL,
    [OutputStyleCode] varchar(50) NULL,
    [OutputStyleName] nvarchar(255) NULL,
    [OutputStyleKbn] varchar(10) NULL,
    [OutputStyleValue] nvarchar(255) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE())
)
GO
