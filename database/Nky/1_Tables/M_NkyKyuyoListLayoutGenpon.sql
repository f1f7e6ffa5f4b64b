CREATE TABLE [dbo].[M_NkyKyuyoListLayoutGenpon] (
    [JimushoID] varchar(10) NULL,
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
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    [RowVersion] timestamp NOT NULL
)
GO
