CREATE TABLE [dbo].[M_CmmShikuchosonCode] (
    [Todofuken] nvarchar(255) NULL,
    [ShikuchosonName] nvarchar(255) NULL,
    [ShikuchosonCode] varchar(50) NULL,
    [ShikuchosonKbn] varchar(10) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE())
)
GO
