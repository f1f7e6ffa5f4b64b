CREATE TABLE [dbo].[M_CmmKomonsakiBank] (
    [JimushoID] varchar(10) NOT NULL,
    [NaibuID] int NOT NULL,
    [BankID] int NOT NULL,
    [BankName] nvarchar(255) NULL,
    [ShitenName] nvarchar(255) NULL,
    [YokinShubetsu] nvarchar(255) NULL,
    [KozaCode] varchar(50) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_CmmKomonsakiBank] PRIMARY KEY ([JimushoID], [NaibuID], [BankID])
)
GO
