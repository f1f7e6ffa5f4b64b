CREATE TABLE [dbo].[M_NkyBuka] (
    [JimushoID] varchar(10) NOT NULL,
    [NaibuID] int NOT NULL,
    [BukaID] int NOT NULL,
    [StartYmd] varchar(8) NOT NULL,
    [EndYmd] varchar(8) NULL,
    [BukaCode] varchar(50) NULL,
    [BukaName] nvarchar(255) NULL,
    [KomonsakiBumonCode] varchar(50) NULL,
    [ZaiBumonNaibuID] int NULL,
    [BukaBunrui] nvarchar(255) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_NkyBuka] PRIMARY KEY ([JimushoID], [NaibuID], [BukaID], [StartYmd])
)
GO
