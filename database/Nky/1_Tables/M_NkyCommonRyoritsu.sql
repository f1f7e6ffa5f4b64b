-- Scale: ShoyoJyogen holds whole yen and is decimal(18, 0); ZentaiRyoritsu, Ryoritsu (hours, days, rates, unit prices, spare or unknown values) keep their fractions.
CREATE TABLE [dbo].[M_NkyCommonRyoritsu] (
    [JimushoID] varchar(10) NULL,
    [StartYmd] varchar(8) NULL,
    [EndYmd] varchar(8) NULL,
    [HokenShubetsu] int NULL,
    [ZentaiRyoritsu] decimal(18, 6) NULL,
    [Ryoritsu] decimal(18, 6) NULL,
    [ShoyoJyogen] decimal(18, 0) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE())
)
GO
