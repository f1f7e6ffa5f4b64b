CREATE TABLE [dbo].[M_NkyMenuControl] (
    [JimushoID] varchar(10) NOT NULL,
    [MenuID] varchar(50) NOT NULL,
    [StartYmd] varchar(8) NOT NULL,
    [EndYmd] varchar(8) NULL,
    [MenuName] nvarchar(255) NULL,
    [FuncID] varchar(50) NULL,
    [MethodName] nvarchar(255) NULL,
    [FormID] varchar(50) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_NkyMenuControl] PRIMARY KEY ([JimushoID], [MenuID], [StartYmd])
)
GO
