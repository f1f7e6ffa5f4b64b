-- Permissions of the users (AccessController.HasPermission and the My Number functions): a user
-- may use a subsystem or function while a row with Permission = 1 exists for it.
--   FuncID: '' for the subsystem itself, 'MyNumber' for the My Number functions
CREATE TABLE [dbo].[M_FwkUserPermission] (
    [JimushoID] varchar(10) NOT NULL,
    [UserID] varchar(80) NOT NULL,
    [SubSystemID] varchar(10) NOT NULL,
    [FuncID] varchar(40) NOT NULL DEFAULT (''),
    [Permission] bit NOT NULL DEFAULT (0),
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_FwkUserPermission] PRIMARY KEY ([JimushoID], [UserID], [SubSystemID], [FuncID])
)
GO
