-- Scale: NichiShoteiRoudouJikan, TsukiShoteiRoudouNissu, TsukiShoteiRoudouJikan (hours, days, rates, unit prices, spare or unknown values) keep their fractions; no whole-yen column here.
CREATE TABLE [dbo].[M_NkyKoyouKbn] (
    [JimushoID] varchar(10) NOT NULL,
    [NaibuID] int NOT NULL,
    [KoyouKbnID] int NOT NULL,
    [StartYmd] varchar(8) NOT NULL,
    [EndYmd] varchar(8) NULL,
    [KoyouKbnName] nvarchar(255) NULL,
    [NichiShoteiRoudouJikan] decimal(18, 4) NULL,
    [ShoteiRoudouInputKbn] varchar(10) NULL,
    [TsukiShoteiRoudouNissu] decimal(18, 4) NULL,
    [TsukiShoteiRoudouNissuKbn] bit NULL DEFAULT (0),
    [TsukiShoteiRoudouJikan] decimal(18, 4) NULL,
    [TsukiShoteiRoudouJikanKbn] bit NULL DEFAULT (0),
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_NkyKoyouKbn] PRIMARY KEY ([JimushoID], [NaibuID], [KoyouKbnID], [StartYmd])
)
GO
