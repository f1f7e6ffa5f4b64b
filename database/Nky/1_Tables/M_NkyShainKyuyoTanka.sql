-- Scale: Tanka (hours, days, rates, unit prices, spare or unknown values) keeps its fractions; no whole-yen column here.
CREATE TABLE [dbo].[M_NkyShainKyuyoTanka] (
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
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE())
)
GO
