CREATE TABLE [dbo].[M_NkyKyuyoAmanoList] (
    [JimushoID] varchar(10) NULL,
    [AmanoFileColumn] nvarchar(255) NULL,
    [AmanoKoumokuID] int NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    [RowVersion] timestamp NOT NULL
)
GO
