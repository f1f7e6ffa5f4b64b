CREATE TABLE [dbo].[M_NkyShoyoLayout] (
    [JimushoID] varchar(10) NOT NULL,
    [NaibuID] int NOT NULL,
    [KoyouKbnID] int NOT NULL,
    [KoumokuLayoutID] int NOT NULL,
    [StartYmd] varchar(8) NOT NULL,
    [EndYmd] varchar(8) NULL,
    [KoumokuKbn] varchar(10) NULL,
    [KoumokuID] int NULL,
    [KoumokuDisplayName] nvarchar(255) NULL,
    [KoumokuHyojiNameKbn] bit NULL DEFAULT (0),
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_NkyShoyoLayout] PRIMARY KEY ([JimushoID], [NaibuID], [KoyouKbnID], [KoumokuLayoutID], [StartYmd])
)
GO
