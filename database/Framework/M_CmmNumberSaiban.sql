-- Last NumberID given out in M_CmmNumberInfo per office (FwkMyNumberSaibanLogic).
CREATE TABLE [dbo].[M_CmmNumberSaiban] (
    [JimushoID] varchar(10) NOT NULL,
    [CurrentNumber] int NOT NULL DEFAULT (0),
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_CmmNumberSaiban] PRIMARY KEY ([JimushoID])
)
GO
