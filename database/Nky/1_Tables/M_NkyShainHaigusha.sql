CREATE TABLE [dbo].[M_NkyShainHaigusha] (
    [JimushoID] varchar(10) NOT NULL,
    [NaibuID] int NOT NULL,
    [KanriID] int NOT NULL,
    [StartYmd] varchar(8) NOT NULL,
    [EndYmd] varchar(8) NULL,
    [HaiKbn] bit NULL DEFAULT (0),
    [HaiName] nvarchar(255) NULL,
    [HaiNameFurigana] nvarchar(255) NULL,
    [HaiMyNumberID] int NULL,
    [HaiBirthday] datetime NULL,
    [HaiKojoKbn] varchar(10) NULL,
    [HaiRojinKbn] varchar(10) NULL,
    [HaiRojinResultKbn] varchar(10) NULL,
    [HaiShogaiKbn] varchar(10) NULL,
    [HaiKokugaiFuyoKbn] bit NULL DEFAULT (0),
    [HaiDoitsuSeikeiKbn] bit NULL DEFAULT (0),
    [HaiKubunKanri] varchar(10) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_NkyShainHaigusha] PRIMARY KEY ([JimushoID], [NaibuID], [KanriID], [StartYmd])
)
GO
