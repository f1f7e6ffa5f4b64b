-- The rows of M_NkyShainTsukinTeiki that the statements saving a screen's data pass as the table-valued
-- parameter @NkyShainTsukinTeiki (all columns but RowVersion).
-- Scale: TeikiShikyu holds whole yen and is decimal(18, 0).
CREATE TYPE [dbo].[TT_NkyShainTsukinTeiki] AS TABLE (
    [JimushoID] varchar(10) NULL,
    [NaibuID] int NULL,
    [KanriID] int NULL,
    [TsukinTeikiID] int NULL,
    [StartYmd] varchar(8) NULL,
    [EndYmd] varchar(8) NULL,
    [TeikiTsukisu] int NULL,
    [TeikiShikyuTsuki] int NULL,
    [TeikiShikyu] decimal(18, 0) NULL,
    [TeikiTsukinKbn] varchar(10) NULL,
    [TeikiShikyuKbn] varchar(10) NULL,
    [Biko] nvarchar(1000) NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL
)
GO
