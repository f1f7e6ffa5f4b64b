CREATE TABLE [dbo].[M_NkyJimushoInfo] (
    [JimushoID] varchar(10) NULL,
    [EndYmd] varchar(8) NULL,
    [KaniYoshikiKbn] varchar(10) NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    [RowVersion] timestamp NOT NULL
)
GO
