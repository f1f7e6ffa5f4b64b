CREATE TABLE [dbo].[M_NkyKyuyoSonota] (
    [JimushoID] varchar(10) NOT NULL,
    [NaibuID] int NOT NULL,
    [KoumokuKbn] varchar(10) NOT NULL,
    [KoumokuID] int NOT NULL,
    [StartYmd] varchar(8) NOT NULL,
    [EndYmd] varchar(8) NULL,
    [KoumokuName] nvarchar(255) NULL,
    [KoumokuUseFlg] bit NULL DEFAULT (0),
    [KoumokuZokuseiCode] varchar(50) NULL,
    [TitlePrintKbn] varchar(10) NULL,
    [HyojiJunjo] int NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_NkyKyuyoSonota] PRIMARY KEY ([JimushoID], [NaibuID], [KoumokuKbn], [KoumokuID], [StartYmd])
)
GO
