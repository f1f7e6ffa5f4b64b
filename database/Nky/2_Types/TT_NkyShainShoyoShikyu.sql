-- The rows of M_NkyShainShoyoShikyu that the statements saving a screen's data pass as the table-valued
-- parameter @NkyShainShoyoShikyu (all columns but RowVersion).
-- Scale: Shikyu holds whole yen and is decimal(18, 0).
CREATE TYPE [dbo].[TT_NkyShainShoyoShikyu] AS TABLE (
    [JimushoID] varchar(10) NULL,
    [NaibuID] int NULL,
    [StartYmd] varchar(8) NULL,
    [EndYmd] varchar(8) NULL,
    [KoumokuKeisanKbn] varchar(10) NULL,
    [Shikyu] decimal(18, 0) NULL,
    [KoumokuKbn] varchar(10) NULL,
    [KoumokuID] int NULL,
    [Tsuki] int NULL,
    [Kai] int NULL,
    [KanriID] int NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL
)
GO
