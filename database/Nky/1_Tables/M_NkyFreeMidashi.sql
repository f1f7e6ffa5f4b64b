CREATE TABLE [dbo].[M_NkyFreeMidashi] (
    [JimushoID] varchar(10) NOT NULL,
    [NaibuID] int NOT NULL,
    [FreeMidashiID] int NOT NULL,
    [StartYmd] varchar(8) NOT NULL,
    [EndYmd] varchar(8) NULL,
    [FreeMidashiName] nvarchar(255) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_NkyFreeMidashi] PRIMARY KEY ([JimushoID], [NaibuID], [FreeMidashiID], [StartYmd])
)
GO
