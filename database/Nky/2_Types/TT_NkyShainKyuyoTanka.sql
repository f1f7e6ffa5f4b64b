-- The rows of M_NkyShainKyuyoTanka that the statements saving a screen's data pass as the table-valued
-- parameter @NkyShainKyuyoTanka (all columns but RowVersion).
-- Scale: Tanka (hours, days, rates, unit prices, spare or unknown values) keeps its fractions; no whole-yen column here.
CREATE TYPE [dbo].[TT_NkyShainKyuyoTanka] AS TABLE (
    [JimushoID] varchar(10) NULL,
    [NaibuID] int NULL,
    [StartYmd] varchar(8) NULL,
    [EndYmd] varchar(8) NULL,
    [Tanka] decimal(18, 4) NULL,
    [KanriID] int NULL,
    [Tsuki] int NULL,
    [Kai] int NULL,
    [KoumokuID] int NULL,
    [KoumokuKbn] varchar(10) NULL,
    [KoumokuKeisanKbn] varchar(10) NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL
)
GO
