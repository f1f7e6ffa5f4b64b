-- Clients whose data a user has taken out to work on elsewhere; the updater (002
-- MobileControlDac) does not update while there is one.
CREATE TABLE [dbo].[T_FwkMobileControl] (
    [JimushoID] varchar(10) NULL,
    [UserID] varchar(80) NULL,
    [KomonsakiID] varchar(10) NULL,
    [StartTime] datetime NULL
)
GO
