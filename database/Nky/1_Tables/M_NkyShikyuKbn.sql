CREATE TABLE [dbo].[M_NkyShikyuKbn] (
    [JimushoID] varchar(10) NOT NULL,
    [NaibuID] int NOT NULL,
    [ShikyuKbnID] int NOT NULL,
    [StartYmd] varchar(8) NOT NULL,
    [EndYmd] varchar(8) NULL,
    [ShikyuKbnName] nvarchar(255) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_NkyShikyuKbn] PRIMARY KEY ([JimushoID], [NaibuID], [ShikyuKbnID], [StartYmd])
)
GO
