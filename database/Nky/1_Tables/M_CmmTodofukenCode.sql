CREATE TABLE [dbo].[M_CmmTodofukenCode] (
    [TodofukenCode] varchar(50) NULL,
    [TodofukenName] nvarchar(255) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE())
)
GO
