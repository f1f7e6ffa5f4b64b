-- Settings kept per user of an office (FwkUserInfoLogic). NkyUserSetteiMenuKbn: "1" = the user
-- menu of page 00 is kept per user, "0" = per office. GroupKbn: the group of the user, as a login
-- hands it in the user context ("1" = a partner user of the cloud installation; "0" by default).
CREATE TABLE [dbo].[M_FwkUserInfo] (
    [JimushoID] varchar(10) NOT NULL,
    [UserID] varchar(80) NOT NULL,
    [NkyUserSetteiMenuKbn] varchar(1) NULL,
    [GroupKbn] varchar(1) NOT NULL DEFAULT ('0'),
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_FwkUserInfo] PRIMARY KEY ([JimushoID], [UserID])
)
GO
