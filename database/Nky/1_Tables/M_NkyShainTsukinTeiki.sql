-- Scale: TeikiShikyu holds whole yen and is decimal(18, 0).
CREATE TABLE [dbo].[M_NkyShainTsukinTeiki] (
    [JimushoID] varchar(10) NOT NULL,
    [NaibuID] int NOT NULL,
    [KanriID] int NOT NULL,
    [TsukinTeikiID] int NOT NULL,
    [StartYmd] varchar(8) NOT NULL,
    [EndYmd] varchar(8) NULL,
    [TeikiTsukisu] int NULL,
    [TeikiShikyuTsuki] int NULL,
    [TeikiShikyu] decimal(18, 0) NULL,
    [TeikiTsukinKbn] varchar(10) NULL,
    [TeikiShikyuKbn] varchar(10) NULL,
    [Biko] nvarchar(1000) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_NkyShainTsukinTeiki] PRIMARY KEY ([JimushoID], [NaibuID], [KanriID], [TsukinTeikiID], [StartYmd])
)
GO
