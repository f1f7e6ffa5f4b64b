-- The rows of M_NkyShoyoShikyubi that the statements saving a screen's data pass as the table-valued
-- parameter @NkyShoyoShikyubi (all columns but RowVersion).
CREATE TYPE [dbo].[TT_NkyShoyoShikyubi] AS TABLE (
    [JimushoID] varchar(10) NULL,
    [NaibuID] int NULL,
    [StartYmd] varchar(8) NULL,
    [EndYmd] varchar(8) NULL,
    [Shikyubi] datetime NULL,
    [Tsuki] int NULL,
    [Kai] int NULL,
    [ShikyuKbnID] int NULL,
    [ShoyoName] nvarchar(255) NULL,
    [InputFlg] bit NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL
)
GO
