-- Fixed guide text shown at the top of a screen, by form ID (FwkFixGuideLogic).
CREATE TABLE [dbo].[M_FwkFixGuide] (
    [FormID] varchar(100) NOT NULL,
    [GuideText] nvarchar(1000) NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_FwkFixGuide] PRIMARY KEY ([FormID])
)
GO
