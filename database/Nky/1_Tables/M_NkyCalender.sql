-- Scale: ShoteiRoudouJikan (hours, days, rates, unit prices, spare or unknown values) keeps its fractions; no whole-yen column here.
CREATE TABLE [dbo].[M_NkyCalender] (
    [JimushoID] varchar(10) NULL,
    [NaibuID] int NULL,
    [StartYmd] varchar(8) NULL,
    [EndYmd] varchar(8) NULL,
    [Tsuki] int NULL,
    [KisanNissu] int NULL,
    [KisanNissuKbn] int NULL,
    [ShoteiRoudouNissu] int NULL,
    [ShoteiRoudouJikan] decimal(18, 4) NULL,
    [ShoteiRoudouJikanKbn] int NULL,
    [ShoteiKyujitsuNissu] int NULL,
    [Month] nvarchar(255) NULL,
    [KisanDay] int NULL,
    [ShoteiRoudouDay] int NULL,
    [ShoteiRoudouTime] nvarchar(255) NULL,
    [ShoteiKyujitsuDay] int NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE())
)
GO
