CREATE TABLE [dbo].[M_NkyKyuyoAmanoList] (
    [JimushoID] varchar(10) NULL,
    [AmanoKoumokuID] int NULL,
    [AmanoFileColumn] int NULL,
    [AmanoListName] nvarchar(255) NULL,
    [AmanoListKoyoKbn] varchar(10) NULL,
    [AmanoKoumokuNumber] int NULL,
    [NENDO] int NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE())
)
GO
