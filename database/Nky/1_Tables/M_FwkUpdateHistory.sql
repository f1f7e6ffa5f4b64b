CREATE TABLE [dbo].[M_FwkUpdateHistory] (
    [JimushoID] varchar(10) NULL,
    [SubSystemID] varchar(50) NULL,
    [ModuleID] varchar(50) NULL,
    [ModuleName] nvarchar(255) NULL,
    [UpdateDate] datetime NULL,
    [DocumentPath] nvarchar(1000) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    [LastUpdateUserID] varchar(80) NULL,
    [RowVersion] timestamp NOT NULL
)
GO
