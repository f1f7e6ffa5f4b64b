CREATE TABLE [dbo].[M_NkyFreeKoumoku] (
    [JimushoID] varchar(10) NOT NULL,
    [NaibuID] int NOT NULL,
    [FreeMidashiID] int NOT NULL,
    [FreeKoumokuID] int NOT NULL,
    [StartYmd] varchar(8) NOT NULL,
    [EndYmd] varchar(8) NULL,
    [FreeKoumokuCode] int NULL,
    [FreeKoumokuName] nvarchar(255) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_NkyFreeKoumoku] PRIMARY KEY ([JimushoID], [NaibuID], [FreeMidashiID], [FreeKoumokuID], [StartYmd])
)
GO
