-- Locks of the screens (ExclusionController through FwkExclusionLogic): one row per lock,
-- held by the screen that registered it (ExclusionGuid) until it releases it.
CREATE TABLE [dbo].[T_FwkExclusion] (
    [ExclusionGuid] varchar(40) NOT NULL,
    [JimushoID] varchar(10) NOT NULL,
    [SubSystemID] varchar(10) NOT NULL,
    [DetailesFuncID] varchar(20) NOT NULL,
    [NaibuID] int NOT NULL DEFAULT (0),
    [UserID] varchar(80) NULL,
    [ExclusionLevel] int NOT NULL DEFAULT (0),
    [FromNendo] datetime NULL,
    [ToNendo] datetime NULL,
    [SystemFromNendo] datetime NULL,
    [SystemToNendo] datetime NULL,
    [RegistTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_T_FwkExclusion] PRIMARY KEY ([ExclusionGuid], [DetailesFuncID])
)
GO
