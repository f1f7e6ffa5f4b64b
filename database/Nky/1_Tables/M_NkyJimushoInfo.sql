CREATE TABLE [dbo].[M_NkyJimushoInfo] (
    [JimushoID] varchar(10) NULL,
    [StartYmd] varchar(8) NULL,
    [EndYmd] varchar(8) NULL,
    [KaniYoshikiKbn] varchar(10) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE())
)
GO
