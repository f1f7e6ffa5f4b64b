CREATE TABLE [dbo].[M_NkyShainFreeKoumoku] (
    [JimushoID] varchar(10) NOT NULL,
    [NaibuID] int NOT NULL,
    [KanriID] int NOT NULL,
    [FreeMidashiID] int NOT NULL,
    [StartYmd] varchar(8) NOT NULL,
    [EndYmd] varchar(8) NULL,
    [FreeKoumokuCode] int NULL,
    [FreeKoumokuID] int NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_NkyShainFreeKoumoku] PRIMARY KEY ([JimushoID], [NaibuID], [KanriID], [FreeMidashiID], [StartYmd])
)
GO
