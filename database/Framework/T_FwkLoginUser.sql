-- Users logged in to the program; the updater (002 LoginUserDac) does not update while one is.
CREATE TABLE [dbo].[T_FwkLoginUser] (
    [JimushoID] varchar(10) NULL,
    [UserID] varchar(80) NULL,
    [LoginTime] datetime NULL
)
GO
