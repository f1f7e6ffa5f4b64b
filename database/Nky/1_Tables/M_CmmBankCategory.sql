CREATE TABLE [dbo].[M_CmmBankCategory] (
    [BankCategory] nvarchar(255) NULL,
    [BankKyodoCodeFrom] nvarchar(255) NULL,
    [BankKyodoCodeTo] nvarchar(255) NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    [RowVersion] timestamp NOT NULL
)
GO
