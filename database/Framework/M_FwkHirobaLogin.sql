-- Cloud portal login of a user (FwkHirobaLogic). HirobaMember: 0 = no setting, 1 = not a
-- member, 2 = member (FwkConst.HirobaMember).
CREATE TABLE [dbo].[M_FwkHirobaLogin] (
    [JimushoID] varchar(10) NOT NULL,
    [UserID] varchar(80) NOT NULL,
    [HirobaUserID] nvarchar(100) NULL,
    [HirobaPassword] nvarchar(100) NULL,
    [HirobaMember] int NOT NULL DEFAULT (0),
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_FwkHirobaLogin] PRIMARY KEY ([JimushoID], [UserID])
)
GO
