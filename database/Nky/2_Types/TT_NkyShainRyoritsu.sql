-- The rows of M_NkyShainRyoritsu that the statements saving a screen's data pass as the table-valued
-- parameter @NkyShainRyoritsu (all columns but RowVersion).
-- Scale: SanteiHokenryo, Hokenryo, KaishaHokenryo hold whole yen and are decimal(18, 0); ZentaiRyoritsu, Ryoritsu (hours, days, rates, unit prices, spare or unknown values) keep their fractions.
CREATE TYPE [dbo].[TT_NkyShainRyoritsu] AS TABLE (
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
    [HokenryoKbn] bit NULL,
    [KaishaHokenryo] decimal(18, 0) NULL,
    [KaishaHokenryoKbn] bit NULL,
    [Comment] nvarchar(1000) NULL,
    [Chohyo] nvarchar(255) NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL
)
GO
