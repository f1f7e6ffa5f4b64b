CREATE TABLE [dbo].[M_NkyShoyoShikyubi] (
    [JimushoID] varchar(10) NULL,
    [NaibuID] int NULL,
    [StartYmd] varchar(8) NULL,
    [EndYmd] varchar(8) NULL,
    [Shikyubi] datetime NULL,
    [Tsuki] int NULL,
    [Kai] int NULL,
    [ShikyuKbnID] int NULL,
    [ShoyoName] nvarchar(255) NULL,
    [InputFlg] bit NULL DEFAULT (0),
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE())
)
GO
