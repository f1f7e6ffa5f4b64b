CREATE TABLE [dbo].[M_NkyKyuyoSonota] (
    [JimushoID] varchar(10) NOT NULL,
    [NaibuID] int NOT NULL,
    [KoumokuKbn] varchar(10) NOT NULL,
    [KoumokuID] int NOT NULL,
    [StartYmd] varchar(8) NOT NULL,
    [EndYmd] varchar(8) NULL,
    [KoumokuZokuseiCode] varchar(50) NULL,
    [TitlePrintKbn] varchar(10) NULL,
    [KoumokuName] nvarchar(255) NULL,
    [KoumokuUseFlg] bit NULL DEFAULT (0),
    [HyojiJunjo] int NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    [RowVersion] timestamp NOT NULL,
    CONSTRAINT [PK_M_NkyKyuyoSonota] PRIMARY KEY ([JimushoID], [NaibuID], [KoumokuKbn], [KoumokuID], [StartYmd])
)
GO
