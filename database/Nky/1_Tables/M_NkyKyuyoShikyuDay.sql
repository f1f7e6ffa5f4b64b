CREATE TABLE [dbo].[M_NkyKyuyoShikyuDay] (
    [JimushoID] varchar(10) NULL,
    [NaibuID] int NULL,
    [StartYmd] varchar(8) NULL,
    [EndYmd] varchar(8) NULL,
    [KyuyoMonth] int NULL,
    [ShikyuDay] int NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE())
)
GO
