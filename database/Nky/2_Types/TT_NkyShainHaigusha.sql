-- The rows of M_NkyShainHaigusha that the statements saving a screen's data pass as the table-valued
-- parameter @NkyShainHaigusha (all columns but RowVersion).
CREATE TYPE [dbo].[TT_NkyShainHaigusha] AS TABLE (
    [JimushoID] varchar(10) NULL,
    [NaibuID] int NULL,
    [KanriID] int NULL,
    [StartYmd] varchar(8) NULL,
    [EndYmd] varchar(8) NULL,
    [HaiKbn] bit NULL,
    [HaiName] nvarchar(255) NULL,
    [HaiNameFurigana] nvarchar(255) NULL,
    [HaiMyNumberID] int NULL,
    [HaiBirthday] datetime NULL,
    [HaiKojoKbn] varchar(10) NULL,
    [HaiRojinKbn] varchar(10) NULL,
    [HaiRojinResultKbn] varchar(10) NULL,
    [HaiShogaiKbn] varchar(10) NULL,
    [HaiKokugaiFuyoKbn] bit NULL,
    [HaiDoitsuSeikeiKbn] bit NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL
)
GO
