-- Scale: KoumokuSetteichi (hours, days, rates, unit prices, spare or unknown values) keeps its fractions; no whole-yen column here.
CREATE TABLE [dbo].[T_NkyKyuyoCalcSonota] (
    [JimushoID] varchar(10) NOT NULL,
    [NaibuID] int NOT NULL,
    [Tsuki] int NOT NULL,
    [Kai] int NOT NULL,
    [KanriID] int NOT NULL,
    [KoumokuKbn] varchar(10) NOT NULL,
    [KoumokuID] int NOT NULL,
    [KoyouKbnID] int NULL,
    [KoumokuLayoutID] int NULL,
    [KoumokuDisplayName] nvarchar(255) NULL,
    [KoumokuSetteichi] decimal(18, 4) NULL,
    [KoumokuSetteichiKbn] bit NULL DEFAULT (0),
    [KoumokuZokuseiCode] varchar(50) NULL,
    [TitlePrintKbn] varchar(10) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_T_NkyKyuyoCalcSonota] PRIMARY KEY ([JimushoID], [NaibuID], [Tsuki], [Kai], [KanriID], [KoumokuKbn], [KoumokuID])
)
GO
