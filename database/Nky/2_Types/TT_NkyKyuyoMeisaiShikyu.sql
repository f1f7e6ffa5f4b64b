-- The rows of T_NkyKyuyoMeisaiShikyu that the statements saving a screen's data pass as the table-valued
-- parameter @NkyKyuyoMeisaiShikyu (all columns but RowVersion).
-- Scale: KoumokuSetteichi is decimal(18, 3), yen and hours alike: 住民税FBデータ drops its last four characters (".000") to write whole yen. KazeiTaisho and HikazeiTaisho hold whole yen and are decimal(18, 0).
CREATE TYPE [dbo].[TT_NkyKyuyoMeisaiShikyu] AS TABLE (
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
    [KoumokuKeisanKbn] varchar(10) NULL,
    [KoumokuKeisanShiki] nvarchar(1000) NULL,
    [ShikyuHasuShori] nvarchar(255) NULL,
    [TitlePrintKbn] varchar(10) NULL,
    [KazeiTaisho] decimal(18, 0) NULL,
    [HikazeiTaisho] decimal(18, 0) NULL,
    [ChinginShukeiKbn] varchar(10) NULL,
    [HoushuShukeiKbn] varchar(10) NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL
)
GO
