-- Scale: ParameterKoteichi (hours, days, rates, unit prices, spare or unknown values) keeps its fractions; no whole-yen column here.
CREATE TABLE [dbo].[M_NkyKyuyoKeisanShiki] (
    [JimushoID] varchar(10) NULL,
    [NaibuID] int NULL,
    [StartYmd] varchar(8) NULL,
    [EndYmd] varchar(8) NULL,
    [ParameterEnzanshiKbn] varchar(10) NULL,
    [ParameterKbn] varchar(10) NULL,
    [ParameterKoteichi] decimal(18, 4) NULL,
    [ParameterKoumokuKbn] varchar(10) NULL,
    [ParameterKoumokuID] int NULL,
    [KoumokuKbn] varchar(10) NULL,
    [KoumokuID] int NULL,
    [KeisanShikiID] int NULL,
    [KoyouKbnID] int NULL,
    [KeisanShikiUseFlg] bit NULL DEFAULT (0),
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE())
)
GO
