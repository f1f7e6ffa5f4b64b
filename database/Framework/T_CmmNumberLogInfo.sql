-- Log of the work done on My Number data (FwkMyNumberUtilLogic.LogRegist). Biko holds the
-- remarks joined by commas.
CREATE TABLE [dbo].[T_CmmNumberLogInfo] (
    [JimushoID] varchar(10) NOT NULL,
    [UserID] varchar(80) NULL,
    [SubSystemID] varchar(50) NULL,
    [Shoribi] datetime NOT NULL,
    [KomonsakiName] nvarchar(255) NULL,
    [FromJigyoNendo] datetime NULL,
    [ToJigyoNendo] datetime NULL,
    [Shori] nvarchar(100) NULL,
    [Naiyo] nvarchar(255) NULL,
    [Biko] nvarchar(1000) NULL,
    [AccountName] nvarchar(255) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE())
)
GO
