-- The rows of M_NkyShainShoyoKojo that the statements saving a screen's data pass as the table-valued
-- parameter @NkyShainShoyoKojo (all columns but RowVersion).
-- Scale: Kojo holds whole yen and is decimal(18, 0).
CREATE TYPE [dbo].[TT_NkyShainShoyoKojo] AS TABLE (
    [JimushoID] varchar(10) NULL,
    [NaibuID] int NULL,
    [StartYmd] varchar(8) NULL,
    [EndYmd] varchar(8) NULL,
    [KoumokuKeisanKbn] varchar(10) NULL,
    [Kojo] decimal(18, 0) NULL,
    [KoumokuKbn] varchar(10) NULL,
    [KoumokuID] int NULL,
    [Tsuki] int NULL,
    [Kai] int NULL,
    [KanriID] int NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL
)
GO
