-- Scale: Shikyu holds whole yen and is decimal(18, 0).
CREATE TABLE [dbo].[M_NkyShainShoyoShikyu] (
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
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE())
)
GO
