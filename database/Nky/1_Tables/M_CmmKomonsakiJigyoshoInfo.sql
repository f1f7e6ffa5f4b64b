-- Scale: Kankei (hours, days, rates, unit prices, spare or unknown values) keeps its fractions; no whole-yen column here.
CREATE TABLE [dbo].[M_CmmKomonsakiJigyoshoInfo] (
    [JimushoID] varchar(10) NULL,
    [NaibuID] int NULL,
    [JigyoshoCode] int NULL,
    [JigyoshoName] nvarchar(255) NULL,
    [Todofuken] nvarchar(255) NULL,
    [ShikuchosonCode] varchar(50) NULL,
    [Address1] nvarchar(255) NULL,
    [Address2] nvarchar(255) NULL,
    [Tel] nvarchar(255) NULL,
    [JigyoNaiyo] nvarchar(1000) NULL,
    [SekininshaName] nvarchar(255) NULL,
    [Kankei] decimal(18, 4) NULL,
    [TodofukenZeiJimushoCode] varchar(50) NULL,
    [TodofukenZeiJimushoName] nvarchar(255) NULL,
    [ShikuchosonYakubaCode] varchar(50) NULL,
    [ShikuchosonYakubaname] nvarchar(255) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE())
)
GO
