-- Scale: HoushuKagen, HoushuJyogen, HyojunHoushu hold whole yen and are decimal(18, 0).
CREATE TABLE [dbo].[M_NkyHyojunHoushuKenpo] (
    [JimushoID] varchar(10) NULL,
    [StartYmd] varchar(8) NULL,
    [EndYmd] varchar(8) NULL,
    [KenpoToukyu] int NULL,
    [HoushuKagen] decimal(18, 0) NULL,
    [HoushuJyogen] decimal(18, 0) NULL,
    [HyojunHoushu] decimal(18, 0) NULL,
    [ToukyuKyokaiKbn] int NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE())
)
GO
