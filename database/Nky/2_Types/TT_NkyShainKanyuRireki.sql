-- The rows of M_NkyShainKanyuRireki that the statements saving a screen's data pass as the table-valued
-- parameter @NkyShainKanyuRireki (all columns but RowVersion).
CREATE TYPE [dbo].[TT_NkyShainKanyuRireki] AS TABLE (
    [JimushoID] varchar(10) NULL,
    [NaibuID] int NULL,
    [StartYmd] varchar(8) NULL,
    [EndYmd] varchar(8) NULL,
    [HihokenshaKbn] bit NULL,
    [KanriID] int NULL,
    [HokenShubetsu] int NULL,
    [ShikakuShutokuKbn] varchar(10) NULL,
    [RirekiUpdateKbn] varchar(10) NULL,
    [MeisaiComment] nvarchar(1000) NULL,
    [ListComment] nvarchar(1000) NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL
)
GO
