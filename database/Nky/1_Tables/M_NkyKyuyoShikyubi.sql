CREATE TABLE [dbo].[M_NkyKyuyoShikyubi] (
    [JimushoID] varchar(10) NULL,
    [NaibuID] int NULL,
    [StartYmd] varchar(8) NULL,
    [EndYmd] varchar(8) NULL,
    [Shikyubi] datetime NULL,
    [Tsuki] int NULL,
    [Kai] int NULL,
    [ShikyuKbnID] int NULL,
    [InputFlg] bit NULL DEFAULT (0),
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    [RowVersion] timestamp NOT NULL
)
GO
