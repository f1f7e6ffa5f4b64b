-- Scale: Kinshu holds whole yen and is decimal(18, 0).
CREATE TABLE [dbo].[M_NkyKinshu] (
    [JimushoID] varchar(10) NOT NULL,
    [NaibuID] int NOT NULL,
    [KinshuID] int NOT NULL,
    [StartYmd] varchar(8) NOT NULL,
    [EndYmd] varchar(8) NULL,
    [Kinshu] decimal(18, 0) NULL,
    [KinshuUseFlg] bit NULL DEFAULT (0),
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_NkyKinshu] PRIMARY KEY ([JimushoID], [NaibuID], [KinshuID], [StartYmd])
)
GO
