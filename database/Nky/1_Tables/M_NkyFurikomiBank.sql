CREATE TABLE [dbo].[M_NkyFurikomiBank] (
    [JimushoID] varchar(10) NOT NULL,
    [NaibuID] int NOT NULL,
    [FurikomiBankID] int NOT NULL,
    [StartYmd] varchar(8) NOT NULL,
    [EndYmd] varchar(8) NULL,
    [BankCode] varchar(50) NULL,
    [BankName] nvarchar(255) NULL,
    [ShitenName] nvarchar(255) NULL,
    [KozaShubetsu] int NULL,
    [KozaCode] varchar(50) NULL,
    [KomonsakiName] nvarchar(255) NULL,
    [KomonsakiNameFurigana] nvarchar(255) NULL,
    [BankNameFurigana] nvarchar(255) NULL,
    [ShitenCode] varchar(50) NULL,
    [ShitenNameFurigana] nvarchar(255) NULL,
    [FBCode] varchar(50) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_NkyFurikomiBank] PRIMARY KEY ([JimushoID], [NaibuID], [FurikomiBankID], [StartYmd])
)
GO
