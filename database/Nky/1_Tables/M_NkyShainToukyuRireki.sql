-- Scale: KenpoHoushu, KounenHoushu, HeikinHoushu, MikomiHoushuTsuka, MikomiHoushuGenbutsu hold whole yen and are decimal(18, 0).
CREATE TABLE [dbo].[M_NkyShainToukyuRireki] (
    [JimushoID] varchar(10) NOT NULL,
    [NaibuID] int NOT NULL,
    [KanriID] int NOT NULL,
    [StartYmd] varchar(8) NOT NULL,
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
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_NkyShainToukyuRireki] PRIMARY KEY ([JimushoID], [NaibuID], [KanriID], [StartYmd])
)
GO
