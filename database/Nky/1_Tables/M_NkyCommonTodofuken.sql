-- Scale: ZentaiRyoritsu, Ryoritsu (hours, days, rates, unit prices, spare or unknown values) keep their fractions; no whole-yen column here.
CREATE TABLE [dbo].[M_NkyCommonTodofuken] (
    [JimushoID] varchar(10) NOT NULL,
    [HokenShubetsu] int NOT NULL,
    [TodofukenID] int NOT NULL,
    [StartYmd] varchar(8) NOT NULL,
    [EndYmd] varchar(8) NULL,
    [TodofukenName] nvarchar(255) NULL,
    [ZentaiRyoritsu] decimal(18, 6) NULL,
    [Ryoritsu] decimal(18, 6) NULL,
    [GetFileVersion] nvarchar(255) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_NkyCommonTodofuken] PRIMARY KEY ([JimushoID], [HokenShubetsu], [TodofukenID], [StartYmd])
)
GO
