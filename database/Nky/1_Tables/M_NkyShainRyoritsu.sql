-- Scale: SanteiHokenryo, Hokenryo, KaishaHokenryo hold whole yen and are decimal(18, 0); ZentaiRyoritsu, Ryoritsu (hours, days, rates, unit prices, spare or unknown values) keep their fractions.
CREATE TABLE [dbo].[M_NkyShainRyoritsu] (
    [JimushoID] varchar(10) NULL,
    [NaibuID] int NULL,
    [StartYmd] varchar(8) NULL,
    [EndYmd] varchar(8) NULL,
    [KanriID] int NULL,
    [HokenShubetsu] int NULL,
    [ZentaiRyoritsu] decimal(18, 6) NULL,
    [Ryoritsu] decimal(18, 6) NULL,
    [SanteiHokenryo] decimal(18, 0) NULL,
    [Hokenryo] decimal(18, 0) NULL,
    [HokenryoKbn] bit NULL DEFAULT (0),
    [KaishaHokenryo] decimal(18, 0) NULL,
    [KaishaHokenryoKbn] bit NULL DEFAULT (0),
    [Comment] nvarchar(1000) NULL,
    [Chohyo] nvarchar(255) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE())
)
GO
