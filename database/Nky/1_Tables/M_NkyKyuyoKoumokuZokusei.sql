CREATE TABLE [dbo].[M_NkyKyuyoKoumokuZokusei] (
    [JimushoID] varchar(10) NULL,
    [NaibuID] int NULL,
    [StartYmd] varchar(8) NULL,
    [EndYmd] varchar(8) NULL,
    [KoumokuKbn] varchar(10) NULL,
    [KoumokuZokuseiCode] varchar(50) NULL,
    [KoumokuZokuseiName] nvarchar(255) NULL,
    [Comment] nvarchar(1000) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE())
)
GO
