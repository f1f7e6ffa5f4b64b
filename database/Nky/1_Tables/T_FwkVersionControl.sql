CREATE TABLE [dbo].[T_FwkVersionControl] (
    [JimushoID] varchar(10) NULL,
    [Revision] nvarchar(255) NULL,
    [SubSystemID] varchar(50) NULL,
    [DataVersion] int NULL,
    [DisplayVersion] nvarchar(255) NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    [RowVersion] timestamp NOT NULL
)
GO
