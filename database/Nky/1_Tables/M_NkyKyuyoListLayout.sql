CREATE TABLE [dbo].[M_NkyKyuyoListLayout] (
    [JimushoID] varchar(10) NULL,
    [NaibuID] int NULL,
    [StartYmd] varchar(8) NULL,
    [EndYmd] varchar(8) NULL,
    [ListLayoutID] int NULL,
    [KoumokuKbn] varchar(10) NULL,
    [KoumokuID] int NULL,
    [ConnectionKbn] int NULL,
    [OutputRowNumber] int NULL,
    [TitleName] nvarchar(255) NULL,
    [NamePosisionKbn] int NULL,
    [DataPosisionKbn] int NULL,
    [AmiKbn] int NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE())
)
GO
