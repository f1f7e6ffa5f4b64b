-- The rows of T_NkyKyuyoMeisaiSonota that the statements saving a screen's data pass as the table-valued
-- parameter @NkyKyuyoMeisaiSonota (all columns but RowVersion).
-- Scale: KoumokuSetteichi is decimal(18, 3), yen and hours alike: 住民税FBデータ drops its last four characters (".000") to write whole yen.
CREATE TYPE [dbo].[TT_NkyKyuyoMeisaiSonota] AS TABLE (
    [JimushoID] varchar(10) NULL,
    [NaibuID] int NULL,
    [Tsuki] int NULL,
    [Kai] int NULL,
    [KanriID] int NULL,
    [KoumokuKbn] varchar(10) NULL,
    [KoumokuID] int NULL,
    [KoyouKbnID] int NULL,
    [KoumokuLayoutID] int NULL,
    [KoumokuDisplayName] nvarchar(255) NULL,
    [KoumokuSetteichi] decimal(18, 3) NULL,
    [KoumokuSetteichiKbn] bit NULL,
    [KoumokuZokuseiCode] varchar(50) NULL,
    [TitlePrintKbn] varchar(10) NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL
)
GO
