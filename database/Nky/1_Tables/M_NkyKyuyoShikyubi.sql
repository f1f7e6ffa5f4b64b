CREATE TABLE [dbo].[M_NkyKyuyoShikyubi] (
    [JimushoID] varchar(10) NULL,
    [NaibuID] int NULL,
    [StartYmd] varchar(8) NULL,
    [EndYmd] varchar(8) NULL,
    [ShikyuKbnID] int NULL,
    [Tsuki] int NULL,
    [Kai] int NULL,
    [Shikyubi] datetime NULL,
    [InputFlg] bit NULL DEFAULT (0),
    [NengetsuSe] nvarchar(255) NULL,
    [BANGOU] varchar(2) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE())
)
GO
