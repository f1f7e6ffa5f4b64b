CREATE TABLE [dbo].[M_NkyShiyouBank] (
    [JimushoID] varchar(10) NOT NULL,
    [NaibuID] int NOT NULL,
    [ShiyouBankID] int NOT NULL,
    [StartYmd] varchar(8) NOT NULL,
    [EndYmd] varchar(8) NULL,
    [BankCode] varchar(50) NULL,
    [BankName] nvarchar(255) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_NkyShiyouBank] PRIMARY KEY ([JimushoID], [NaibuID], [ShiyouBankID], [StartYmd])
)
GO
