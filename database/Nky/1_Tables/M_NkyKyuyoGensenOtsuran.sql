-- Scale: ShahoKojo, Kasan hold whole yen and are decimal(18, 0); Ritsu (hours, days, rates, unit prices, spare or unknown values) keeps its fractions.
CREATE TABLE [dbo].[M_NkyKyuyoGensenOtsuran] (
    [JimushoID] varchar(10) NOT NULL,
    [GyoID] int NOT NULL,
    [StartYmd] varchar(8) NOT NULL,
    [EndYmd] varchar(8) NULL,
    [ShahoKojo] decimal(18, 0) NULL,
    [Ritsu] decimal(18, 6) NULL,
    [Kasan] decimal(18, 0) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_NkyKyuyoGensenOtsuran] PRIMARY KEY ([JimushoID], [GyoID], [StartYmd])
)
GO
