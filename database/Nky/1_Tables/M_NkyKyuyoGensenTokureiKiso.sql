-- Scale: ShahoKojo, Kojo hold whole yen and are decimal(18, 0).
CREATE TABLE [dbo].[M_NkyKyuyoGensenTokureiKiso] (
    [JimushoID] varchar(10) NOT NULL,
    [GyoID] int NOT NULL,
    [StartYmd] varchar(8) NOT NULL,
    [EndYmd] varchar(8) NULL,
    [ShahoKojo] decimal(18, 0) NULL,
    [Kojo] decimal(18, 0) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_NkyKyuyoGensenTokureiKiso] PRIMARY KEY ([JimushoID], [GyoID], [StartYmd])
)
GO
