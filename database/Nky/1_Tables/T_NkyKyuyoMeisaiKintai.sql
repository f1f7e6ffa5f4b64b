-- Scale: KoumokuSetteichi is decimal(18, 3), yen and hours alike: 住民税FBデータ drops its last four characters (".000") to write whole yen.
CREATE TABLE [dbo].[T_NkyKyuyoMeisaiKintai] (
    [JimushoID] varchar(10) NOT NULL,
    [NaibuID] int NOT NULL,
    [Tsuki] int NOT NULL,
    [Kai] int NOT NULL,
    [KanriID] int NOT NULL,
    [KoumokuKbn] varchar(10) NOT NULL,
    [KoumokuID] int NOT NULL,
    [KoumokuSetteichi] decimal(18, 3) NULL,
    [KoyouKbnID] int NULL,
    [KoumokuLayoutID] int NULL,
    [KoumokuDisplayName] nvarchar(255) NULL,
    [KoumokuSetteichiKbn] bit NULL DEFAULT (0),
    [KoumokuZokuseiCode] varchar(50) NULL,
    [KintaiInputKbn] int NULL,
    [KagenKbn] varchar(10) NULL,
    [TitlePrintKbn] varchar(10) NULL,
    [KoumokuKeisanShiki] nvarchar(1000) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_T_NkyKyuyoMeisaiKintai] PRIMARY KEY ([JimushoID], [NaibuID], [Tsuki], [Kai], [KanriID], [KoumokuKbn], [KoumokuID])
)
GO
