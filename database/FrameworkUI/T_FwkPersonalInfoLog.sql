-- The log of the output of personal information (FormBase.RegistPersonalInfoLog through
-- FwkPersonalInfoLogLogic). LogKbn: FwkConst.PersonalInfoLogKbn (1 output, 2 print, 3 list,
-- 4 export, 5 output to the cloud).
CREATE TABLE [dbo].[T_FwkPersonalInfoLog] (
    [LogID] int IDENTITY(1,1) NOT NULL,
    [JimushoID] varchar(10) NULL,
    [UserID] varchar(80) NULL,
    [SubSystemID] varchar(10) NULL,
    [NaibuID] int NULL,
    [FormID] varchar(100) NULL,
    [LogKbn] int NOT NULL,
    [TargetCount] int NOT NULL DEFAULT (0),
    [Memo1] nvarchar(255) NULL,
    [Memo2] nvarchar(255) NULL,
    [LogTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_T_FwkPersonalInfoLog] PRIMARY KEY ([LogID])
)
GO
