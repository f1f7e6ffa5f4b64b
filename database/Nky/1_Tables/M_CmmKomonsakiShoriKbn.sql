CREATE TABLE [dbo].[M_CmmKomonsakiShoriKbn] (
    [JimushoID] varchar(10) NULL,
    [NaibuID] int NULL,
    [FromJigyoNendo] datetime NULL,
    [ToJigyoNendo] datetime NULL,
    [SubSystemUseFlg] bit NULL DEFAULT (0),
    [SubSystemID] varchar(50) NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    [RowVersion] timestamp NOT NULL
)
GO
