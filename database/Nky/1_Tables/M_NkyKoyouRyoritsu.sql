-- Scale: ZentaiRyoritsu, Ryoritsu (hours, days, rates, unit prices, spare or unknown values) keep their fractions; no whole-yen column here.
CREATE TABLE [dbo].[M_NkyKoyouRyoritsu] (
    [JimushoID] varchar(10) NULL,
    [StartYmd] varchar(8) NULL,
    [EndYmd] varchar(8) NULL,
    [JigyoshoKbn] int NULL,
    [ZentaiRyoritsu] decimal(18, 6) NULL,
    [Ryoritsu] decimal(18, 6) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE())
)
GO
