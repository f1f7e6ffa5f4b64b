-- Scale: ShoyoJyogen holds whole yen and is decimal(18, 0); ZentaiRyoritsu, Ryoritsu (hours, days, rates, unit prices, spare or unknown values) keep their fractions.
CREATE TABLE [dbo].[M_NkyRyoritsu] (
    [JimushoID] varchar(10) NOT NULL,
    [NaibuID] int NOT NULL,
    [HokenShubetsu] int NOT NULL,
    [JigyoshoID] int NOT NULL,
    [ShahoToukyu] int NOT NULL,
    [StartYmd] varchar(8) NOT NULL,
    [EndYmd] varchar(8) NULL,
    [ZentaiRyoritsu] decimal(18, 6) NULL,
    [Ryoritsu] decimal(18, 6) NULL,
    [ShoyoJyogen] decimal(18, 0) NULL,
    [Comment] nvarchar(1000) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_NkyRyoritsu] PRIMARY KEY ([JimushoID], [NaibuID], [HokenShubetsu], [JigyoshoID], [ShahoToukyu], [StartYmd])
)
GO
