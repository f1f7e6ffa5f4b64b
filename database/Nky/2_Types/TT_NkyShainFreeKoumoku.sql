-- The rows of M_NkyShainFreeKoumoku that the statements saving a screen's data pass as the table-valued
-- parameter @NkyShainFreeKoumoku (all columns but RowVersion).
CREATE TYPE [dbo].[TT_NkyShainFreeKoumoku] AS TABLE (
    [JimushoID] varchar(10) NULL,
    [NaibuID] int NULL,
    [KanriID] int NULL,
    [FreeMidashiID] int NULL,
    [StartYmd] varchar(8) NULL,
    [EndYmd] varchar(8) NULL,
    [FreeKoumokuCode] int NULL,
    [FreeKoumokuID] int NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL
)
GO
