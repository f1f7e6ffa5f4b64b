CREATE TABLE [dbo].[M_CmmKomonsakiBumonInfo] (
    [JimushoID] varchar(10) NULL,
    [NaibuID] int NULL,
    [BumonCode] varchar(50) NULL,
    [BumonName] nvarchar(255) NULL,
    [BumonLevel] int NULL,
    [CommonhiBumon] nvarchar(255) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE())
)
GO
