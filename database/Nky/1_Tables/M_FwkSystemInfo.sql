CREATE TABLE [dbo].[M_FwkSystemInfo] (
    [JimushoID] varchar(10) NULL,
    [ePAPSetupFlg] bit NULL DEFAULT (0),
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    [RowVersion] timestamp NOT NULL
)
GO
