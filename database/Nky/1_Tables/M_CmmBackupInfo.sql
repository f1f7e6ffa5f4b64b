CREATE TABLE [dbo].[M_CmmBackupInfo] (
    [JimushoID] varchar(10) NULL,
    [ExecutionChk] bit NULL DEFAULT (0),
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    [RowVersion] timestamp NOT NULL
)
GO
