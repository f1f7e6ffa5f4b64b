CREATE TABLE [dbo].[M_NkyUserSetteiMenu] (
    [JimushoID] varchar(10) NOT NULL,
    [MenuNumber] int NOT NULL,
    [StartYmd] varchar(8) NOT NULL,
    [EndYmd] varchar(8) NULL,
    [SelectMenuNumber] varchar(50) NULL,
    [MenuID] varchar(50) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_NkyUserSetteiMenu] PRIMARY KEY ([JimushoID], [MenuNumber], [StartYmd])
)
GO
