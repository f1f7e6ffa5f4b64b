CREATE TABLE [dbo].[M_NkyBankShiten] (
    [JimushoID] varchar(10) NOT NULL,
    [NaibuID] int NOT NULL,
    [BankShitenID] int NOT NULL,
    [StartYmd] varchar(8) NOT NULL,
    [EndYmd] varchar(8) NULL,
    [BankCode] varchar(50) NULL,
    [BankName] nvarchar(255) NULL,
    [BankNameFurigana] nvarchar(255) NULL,
    [ShitenCode] varchar(50) NULL,
    [ShitenName] nvarchar(255) NULL,
    [ShitenNameFurigana] nvarchar(255) NULL,
    [HyojiJunjo] int NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_NkyBankShiten] PRIMARY KEY ([JimushoID], [NaibuID], [BankShitenID], [StartYmd])
)
GO
