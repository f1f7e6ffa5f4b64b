-- The rows of T_NkyKyuyoMeisaiKintai that the statements saving a screen's data pass as the table-valued
-- parameter @NkyKyuyoMeisaiKintai (all columns but RowVersion).
-- Scale: KoumokuSetteichi is decimal(18, 3), yen and hours alike: 住民税FBデータ drops its last four characters (".000") to write whole yen.
CREATE TYPE [dbo].[TT_NkyKyuyoMeisaiKintai] AS TABLE (
    [JimushoID] varchar(10) NULL,
    [NaibuID] int NULL,
    [Tsuki] int NULL,
    [Kai] int NULL,
    [KanriID] int NULL,
    [KoumokuKbn] varchar(10) NULL,
    [KoumokuID] int NULL,
    [KoumokuSetteichi] decimal(18, 3) NULL,
    [KoyouKbnID] int NULL,
    [KoumokuLayoutID] int NULL,
    [KoumokuDisplayName] nvarchar(255) NULL,
    [KoumokuSetteichiKbn] bit NULL,
    [KoumokuZokuseiCode] varchar(50) NULL,
    [KintaiInputKbn] int NULL,
    [KagenKbn] varchar(10) NULL,
    [TitlePrintKbn] varchar(10) NULL,
    [KoumokuKeisanShiki] nvarchar(1000) NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL
)
GO
