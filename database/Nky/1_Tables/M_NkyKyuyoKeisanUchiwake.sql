-- Scale: ParameterKoteichi (hours, days, rates, unit prices, spare or unknown values) keeps its fractions; no whole-yen column here.
CREATE TABLE [dbo].[M_NkyKyuyoKeisanUchiwake] (
    [JimushoID] varchar(10) NOT NULL,
    [NaibuID] int NOT NULL,
    [KoyouKbnID] int NOT NULL,
    [KoumokuKbn] varchar(10) NOT NULL,
    [KoumokuID] int NOT NULL,
    [KeisanShikiID] int NOT NULL,
    [StartYmd] varchar(8) NOT NULL,
    [EndYmd] varchar(8) NULL,
    [UchiwakeName] nvarchar(255) NULL,
    [ParameterEnzanshiKbn] varchar(10) NULL,
    [ParameterKbn] varchar(10) NULL,
    [ParameterKoteichi] decimal(18, 4) NULL,
    [ParameterKoumokuKbn] varchar(10) NULL,
    [ParameterKoumokuID] int NULL,
    [ShikyuHasuShori] nvarchar(255) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_NkyKyuyoKeisanUchiwake] PRIMARY KEY ([JimushoID], [NaibuID], [KoyouKbnID], [KoumokuKbn], [KoumokuID], [KeisanShikiID], [StartYmd])
)
GO
