CREATE TABLE [dbo].[M_NkyJigyosho] (
    [JimushoID] varchar(10) NOT NULL,
    [NaibuID] int NOT NULL,
    [JigyoshoID] int NOT NULL,
    [StartYmd] varchar(8) NOT NULL,
    [EndYmd] varchar(8) NULL,
    [JigyoshoCode] int NULL,
    [JigyoshoName] nvarchar(255) NULL,
    [JigyoshoHyojiName] nvarchar(255) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_NkyJigyosho] PRIMARY KEY ([JimushoID], [NaibuID], [JigyoshoID], [StartYmd])
)
GO
