-- Message texts of the program by message ID (FwkMessageInfoLogic). A named place in a text is
-- written {Name} and is filled with the value the caller passes under that name.
CREATE TABLE [dbo].[M_FwkMessageInfo] (
    [MessageID] varchar(100) NOT NULL,
    [MessageLevel] int NOT NULL DEFAULT (3),
    [MessageTitle] nvarchar(255) NULL,
    [MessageContents] nvarchar(4000) NULL,
    [MessageIsHTML] bit NOT NULL DEFAULT (0),
    [CustomBottomText1] nvarchar(50) NULL,
    [CustomBottomText2] nvarchar(50) NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_FwkMessageInfo] PRIMARY KEY ([MessageID])
)
GO
