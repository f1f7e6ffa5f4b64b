-- Scale: Kojo holds whole yen and is decimal(18, 0).
CREATE TABLE [dbo].[M_NkyKyuyoGensenTokurei2] (
    [JimushoID] varchar(10) NOT NULL,
    [GyoID] int NOT NULL,
    [StartYmd] varchar(8) NOT NULL,
    [EndYmd] varchar(8) NULL,
    [Kojo] decimal(18, 0) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_NkyKyuyoGensenTokurei2] PRIMARY KEY ([JimushoID], [GyoID], [StartYmd])
)
GO
