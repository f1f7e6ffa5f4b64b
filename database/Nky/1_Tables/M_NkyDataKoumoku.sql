CREATE TABLE [dbo].[M_NkyDataKoumoku] (
    [JimushoID] varchar(10) NOT NULL,
    [NaibuID] int NOT NULL,
    [DataKoumokuKbn] varchar(10) NOT NULL,
    [DataKoumokuID] int NOT NULL,
    [DataSubKoumokuID] int NOT NULL,
    [StartYmd] varchar(8) NOT NULL,
    [EndYmd] varchar(8) NULL,
    [DataKoumokuTable] nvarchar(255) NULL,
    [DataKoumokuColumn] nvarchar(255) NULL,
    [DataKoumokuUpdateFlg] bit NULL DEFAULT (0),
    [DataKoumokuName] nvarchar(255) NULL,
    [HyojiJunjo] int NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_NkyDataKoumoku] PRIMARY KEY ([JimushoID], [NaibuID], [DataKoumokuKbn], [DataKoumokuID], [DataSubKoumokuID], [StartYmd])
)
GO
