-- Scale: Shikyu holds whole yen and is decimal(18, 0).
CREATE TABLE [dbo].[M_NkyShainKyuyoShikyu] (
    [JimushoID] varchar(10) NULL,
    [NaibuID] int NULL,
    [StartYmd] varchar(8) NULL,
    [EndYmd] varchar(8) NULL,
    [Shikyu] decimal(18, 0) NULL,
    [KoumokuID] int NULL,
    [KoumokuKbn] varchar(10) NULL,
    [KanriID] int NULL,
    [Tsuki] int NULL,
    [Kai] int NULL,
    [KoumokuKeisanKbn] varchar(10) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE())
)
GO
