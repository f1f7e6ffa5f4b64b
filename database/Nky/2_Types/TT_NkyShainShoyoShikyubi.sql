-- The rows of M_NkyShainShoyoShikyubi that the statements saving a screen's data pass as the table-valued
-- parameter @NkyShainShoyoShikyubi (all columns but RowVersion).
-- Scale: Genzeigaku, Zengetsuzangaku hold whole yen and are decimal(18, 0).
CREATE TYPE [dbo].[TT_NkyShainShoyoShikyubi] AS TABLE (
    [JimushoID] varchar(10) NULL,
    [NaibuID] int NULL,
    [KanriID] int NULL,
    [Tsuki] int NULL,
    [Kai] int NULL,
    [StartYmd] varchar(8) NULL,
    [EndYmd] varchar(8) NULL,
    [Shikyubi] datetime NULL,
    [ShikyubiKbn] bit NULL,
    [InputFlg] bit NULL,
    [Genzeigaku] decimal(18, 0) NULL,
    [Zengetsuzangaku] decimal(18, 0) NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL
)
GO
