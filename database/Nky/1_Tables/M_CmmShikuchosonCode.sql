CREATE TABLE [dbo].[M_CmmShikuchosonCode] (
    [Todofuken] nvarchar(255) NULL,
    [ShikuchosonName] nvarchar(255) NULL,
    [ShikuchosonCode] varchar(50) NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    [RowVersion] timestamp NOT NULL
)
GO
