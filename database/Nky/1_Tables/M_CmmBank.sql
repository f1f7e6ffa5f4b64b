CREATE TABLE [dbo].[M_CmmBank] (
    [BankName] nvarchar(255) NULL,
    [BankKyodoCode] varchar(50) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE())
)
GO
