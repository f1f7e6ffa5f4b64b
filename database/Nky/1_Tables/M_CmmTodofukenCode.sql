CREATE TABLE [dbo].[M_CmmTodofukenCode] (
    [TodofukenCode] varchar(50) NULL,
    [TodofukenName] nvarchar(255) NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    [RowVersion] timestamp NOT NULL
)
GO
