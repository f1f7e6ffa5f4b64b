-- The rows of M_NkyKyuyoShikyubi that the statements saving a screen's data pass as the table-valued
-- parameter @NkyKyuyoShikyubi (all columns but RowVersion).
CREATE TYPE [dbo].[TT_NkyKyuyoShikyubi] AS TABLE (
    [JimushoID] varchar(10) NULL,
    [NaibuID] int NULL,
    [StartYmd] varchar(8) NULL,
    [EndYmd] varchar(8) NULL,
    [ShikyuKbnID] int NULL,
    [Tsuki] int NULL,
    [Kai] int NULL,
    [Shikyubi] datetime NULL,
    [InputFlg] bit NULL,
    [NengetsuSe] nvarchar(255) NULL,
    [BANGOU] varchar(2) NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL
)
GO
