CREATE TABLE [dbo].[M_NkyKyuyoAmanoLayout] (
    [JimushoID] varchar(10) NOT NULL,
    [NaibuID] int NOT NULL,
    [KoyouKbnID] int NOT NULL,
    [KoumokuKbn] varchar(10) NOT NULL,
    [KoumokuID] int NOT NULL,
    [StartYmd] varchar(8) NOT NULL,
    [EndYmd] varchar(8) NULL,
    [AmanoKoumokuID1] int NULL,
    [AmanoKoumokuID2] int NULL,
    [AmanoKoumokuID3] int NULL,
    [AmanoKoumokuID4] int NULL,
    [AmanoKoumokuID5] int NULL,
    [NENDO] int NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_NkyKyuyoAmanoLayout] PRIMARY KEY ([JimushoID], [NaibuID], [KoyouKbnID], [KoumokuKbn], [KoumokuID], [StartYmd])
)
GO
