-- Scale: ShahoKojo holds whole yen and is decimal(18, 0); GensenZeiRitsu (hours, days, rates, unit prices, spare or unknown values) keeps its fractions.
CREATE TABLE [dbo].[M_NkyShoyoGensenOtsuran] (
    [JimushoID] varchar(10) NOT NULL,
    [GyoID] int NOT NULL,
    [StartYmd] varchar(8) NOT NULL,
    [EndYmd] varchar(8) NULL,
    [ShahoKojo] decimal(18, 0) NULL,
    [GensenZeiRitsu] decimal(18, 6) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_NkyShoyoGensenOtsuran] PRIMARY KEY ([JimushoID], [GyoID], [StartYmd])
)
GO
