CREATE TABLE [dbo].[M_NkyShainKanyuRireki] (
    [JimushoID] varchar(10) NULL,
    [NaibuID] int NULL,
    [StartYmd] varchar(8) NULL,
    [EndYmd] varchar(8) NULL,
    [HihokenshaKbn] bit NULL DEFAULT (0),
    [KanriID] int NULL,
    [HokenShubetsu] int NULL,
    [ShikakuShutokuKbn] varchar(10) NULL,
    [RirekiUpdateKbn] varchar(10) NULL,
    [MeisaiComment] nvarchar(1000) NULL,
    [ListComment] nvarchar(1000) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE())
)
GO
