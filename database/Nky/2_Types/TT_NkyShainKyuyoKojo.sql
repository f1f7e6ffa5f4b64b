-- The rows of M_NkyShainKyuyoKojo that the statements saving a screen's data pass as the table-valued
-- parameter @NkyShainKyuyoKojo (all columns but RowVersion).
-- Scale: Kojo holds whole yen and is decimal(18, 0).
CREATE TYPE [dbo].[TT_NkyShainKyuyoKojo] AS TABLE (
    [JimushoID] varchar(10) NULL,
    [NaibuID] int NULL,
    [StartYmd] varchar(8) NULL,
    [EndYmd] varchar(8) NULL,
    [Kojo] decimal(18, 0) NULL,
    [KoumokuID] int NULL,
    [KoumokuKbn] varchar(10) NULL,
    [KanriID] int NULL,
    [Tsuki] int NULL,
    [Kai] int NULL,
    [KoumokuKeisanKbn] varchar(10) NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL
)
GO
