CREATE TABLE [dbo].[M_CmmKomonsakiValue] (
    [JimushoID] varchar(10) NULL,
    [KomonsakiID] varchar(10) NULL,
    [CorporateID] varchar(50) NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    [RowVersion] timestamp NOT NULL
)
GO
