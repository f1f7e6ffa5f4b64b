-- Scale: Genzeigaku, Zengetsuzangaku hold whole yen and are decimal(18, 0).
CREATE TABLE [dbo].[M_NkyShainShoyoShikyubi] (
    [JimushoID] varchar(10) NOT NULL,
    [NaibuID] int NOT NULL,
    [KanriID] int NOT NULL,
    [Tsuki] int NOT NULL,
    [Kai] int NOT NULL,
    [StartYmd] varchar(8) NOT NULL,
    [EndYmd] varchar(8) NULL,
    [Shikyubi] datetime NULL,
    [ShikyubiKbn] bit NULL DEFAULT (0),
    [InputFlg] bit NULL DEFAULT (0),
    [Genzeigaku] decimal(18, 0) NULL,
    [Zengetsuzangaku] decimal(18, 0) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_NkyShainShoyoShikyubi] PRIMARY KEY ([JimushoID], [NaibuID], [KanriID], [Tsuki], [Kai], [StartYmd])
)
GO
