-- Lock state of the My Number data of an office (FwkMyNumberUtilLogic), as
-- FwkConst.MyNumberLockStatus: 1 = no lock set, 2 = locked, 3 = unlocked. An office without a
-- row has no lock set.
CREATE TABLE [dbo].[M_CmmNumberLock] (
    [JimushoID] varchar(10) NOT NULL,
    [LockStatus] int NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_CmmNumberLock] PRIMARY KEY ([JimushoID])
)
GO
