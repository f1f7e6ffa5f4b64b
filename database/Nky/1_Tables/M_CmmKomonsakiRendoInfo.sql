CREATE TABLE [dbo].[M_CmmKomonsakiRendoInfo] (
    [JimushoID] varchar(10) NULL,
    [NaibuID] int NULL,
    [NkyNenchoAutoRendoKbn] bit NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE())
)
GO
