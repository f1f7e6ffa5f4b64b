CREATE TABLE [dbo].[M_CmmBank] (
    [BankName] nvarchar(255) NULL,
    [BankKyodoCode] varchar(50) NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    [RowVersion] timestamp NOT NULL
)
GO
