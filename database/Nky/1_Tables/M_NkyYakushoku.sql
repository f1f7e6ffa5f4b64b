CREATE TABLE [dbo].[M_NkyYakushoku] (
    [JimushoID] varchar(10) NOT NULL,
    [NaibuID] int NOT NULL,
    [YakushokuID] int NOT NULL,
    [StartYmd] varchar(8) NOT NULL,
    [EndYmd] varchar(8) NULL,
    [YakushokuName] nvarchar(255) NULL,
    [YakushokuKbn] varchar(10) NULL,
    [YakushokuCode] varchar(50) NULL,
    [ZangyouKeisanFlg] bit NULL DEFAULT (0),
    [FushurouKeisanFlg] bit NULL DEFAULT (0),
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_NkyYakushoku] PRIMARY KEY ([JimushoID], [NaibuID], [YakushokuID], [StartYmd])
)
GO
