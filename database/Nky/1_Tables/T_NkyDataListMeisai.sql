CREATE TABLE [dbo].[T_NkyDataListMeisai] (
    [JimushoID] varchar(10) NOT NULL,
    [NaibuID] int NOT NULL,
    [DataListID] int NOT NULL,
    [DataListMeisaiID] int NOT NULL,
    [DataKoumokuKbn] varchar(10) NULL,
    [DataKoumokuID] int NULL,
    [DataSubKoumokuID] int NULL,
    [DataKoumokuName] nvarchar(255) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_T_NkyDataListMeisai] PRIMARY KEY ([JimushoID], [NaibuID], [DataListID], [DataListMeisaiID])
)
GO
