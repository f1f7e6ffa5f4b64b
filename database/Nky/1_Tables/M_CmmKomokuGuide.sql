CREATE TABLE [dbo].[M_CmmKomokuGuide] (
    [JimushoID] varchar(10) NULL,
    [KomokuGuideNumber] int NULL,
    [GuideNumber] int NULL,
    [KomokuGuideName] nvarchar(255) NULL,
    [GuideItem] nvarchar(255) NULL,
    [RowVersion] timestamp NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE())
)
GO
