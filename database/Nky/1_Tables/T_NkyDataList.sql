CREATE TABLE [dbo].[T_NkyDataList] (
    [JimushoID] varchar(10) NOT NULL,
    [NaibuID] int NOT NULL,
    [DataListID] int NOT NULL,
    [DataListName] nvarchar(255) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_T_NkyDataList] PRIMARY KEY ([JimushoID], [NaibuID], [DataListID])
)
GO
