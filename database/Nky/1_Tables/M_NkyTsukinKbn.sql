-- Scale: Hikazei holds whole yen and is decimal(18, 0).
CREATE TABLE [dbo].[M_NkyTsukinKbn] (
    [JimushoID] varchar(10) NOT NULL,
    [TsukinKbnID] int NOT NULL,
    [StartYmd] varchar(8) NOT NULL,
    [EndYmd] varchar(8) NULL,
    [TsukinKbnName] nvarchar(255) NULL,
    [TsukinKyoriKagen] int NULL,
    [TsukinKyoriJyogen] int NULL,
    [Hikazei] decimal(18, 0) NULL,
    [HyojiJunjo] int NULL,
    [TsukinKbnOldID] int NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_NkyTsukinKbn] PRIMARY KEY ([JimushoID], [TsukinKbnID], [StartYmd])
)
GO
