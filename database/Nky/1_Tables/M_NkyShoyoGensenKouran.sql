-- Scale: GensenZeiRitsu (hours, days, rates, unit prices, spare or unknown values) keeps its fractions; no whole-yen column here.
CREATE TABLE [dbo].[M_NkyShoyoGensenKouran] (
    [JimushoID] varchar(10) NOT NULL,
    [GyoID] int NOT NULL,
    [StartYmd] varchar(8) NOT NULL,
    [EndYmd] varchar(8) NULL,
    [GensenZeiRitsu] decimal(18, 6) NULL,
    [ShahoKojoFuyo0] nvarchar(255) NULL,
    [ShahoKojoFuyo1] nvarchar(255) NULL,
    [ShahoKojoFuyo2] nvarchar(255) NULL,
    [ShahoKojoFuyo3] nvarchar(255) NULL,
    [ShahoKojoFuyo4] nvarchar(255) NULL,
    [ShahoKojoFuyo5] nvarchar(255) NULL,
    [ShahoKojoFuyo6] nvarchar(255) NULL,
    [ShahoKojoFuyo7] nvarchar(255) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_NkyShoyoGensenKouran] PRIMARY KEY ([JimushoID], [GyoID], [StartYmd])
)
GO
