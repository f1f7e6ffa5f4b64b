-- The rows of M_NkyShainFurikomiKoza that the statements saving a screen's data pass as the table-valued
-- parameter @NkyShainFurikomiKoza (all columns but RowVersion).
CREATE TYPE [dbo].[TT_NkyShainFurikomiKoza] AS TABLE (
    [JimushoID] varchar(10) NULL,
    [NaibuID] int NULL,
    [StartYmd] varchar(8) NULL,
    [EndYmd] varchar(8) NULL,
    [BankCode] varchar(50) NULL,
    [FurikomiBankID] int NULL,
    [FurikomiKozaID] varchar(50) NULL,
    [BankName] nvarchar(255) NULL,
    [ShitenCode] varchar(50) NULL,
    [ShitenName] nvarchar(255) NULL,
    [KozaShubetsu] int NULL,
    [KozaCode] varchar(50) NULL,
    [ShitenNameFurigana] nvarchar(255) NULL,
    [KozaName] nvarchar(255) NULL,
    [KozaNameFurigana] nvarchar(255) NULL,
    [Furikomi] nvarchar(255) NULL,
    [KanriID] int NULL,
    [KyuyoShoyoKbn] varchar(10) NULL,
    [BankNameKbn] int NULL,
    [BankNameFurigana] nvarchar(255) NULL,
    [BankNameFuriganaKbn] int NULL,
    [ShitenCodeKbn] int NULL,
    [ShitenNameKbn] int NULL,
    [ShitenNameFuriganaKbn] int NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL
)
GO
