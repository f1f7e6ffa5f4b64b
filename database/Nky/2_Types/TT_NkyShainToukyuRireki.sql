-- The rows of M_NkyShainToukyuRireki that the statements saving a screen's data pass as the table-valued
-- parameter @NkyShainToukyuRireki (all columns but RowVersion).
-- Scale: KenpoHoushu, KounenHoushu, HeikinHoushu, MikomiHoushuTsuka, MikomiHoushuGenbutsu hold whole yen and are decimal(18, 0).
CREATE TYPE [dbo].[TT_NkyShainToukyuRireki] AS TABLE (
    [JimushoID] varchar(10) NULL,
    [NaibuID] int NULL,
    [KanriID] int NULL,
    [StartYmd] varchar(8) NULL,
    [EndYmd] varchar(8) NULL,
    [KenpoHoushu] decimal(18, 0) NULL,
    [KounenHoushu] decimal(18, 0) NULL,
    [KenpoToukyu] int NULL,
    [KounenToukyu] int NULL,
    [HeikinHoushu] decimal(18, 0) NULL,
    [MikomiHoushuTsuka] decimal(18, 0) NULL,
    [MikomiHoushuGenbutsu] decimal(18, 0) NULL,
    [RirekiUpdateKbn] varchar(10) NULL,
    [Comment] nvarchar(1000) NULL,
    [ChohyoIppan] nvarchar(255) NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL
)
GO
