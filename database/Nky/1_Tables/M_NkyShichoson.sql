CREATE TABLE [dbo].[M_NkyShichoson] (
    [JimushoID] varchar(10) NOT NULL,
    [NaibuID] int NOT NULL,
    [ShichosonID] int NOT NULL,
    [StartYmd] varchar(8) NOT NULL,
    [EndYmd] varchar(8) NULL,
    [ShichosonCode] varchar(50) NULL,
    [ShichosonName] nvarchar(255) NULL,
    [ShichosonNameFurigana] nvarchar(255) NULL,
    [KozaCode] varchar(50) NULL,
    [ShiteiCode] varchar(50) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_NkyShichoson] PRIMARY KEY ([JimushoID], [NaibuID], [ShichosonID], [StartYmd])
)
GO
