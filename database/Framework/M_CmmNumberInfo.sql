-- My Numbers of a client's people (FwkMyNumberUtilLogic). DataKubun: 0 = employee,
-- 1 = spouse, 2 = dependant; JugyoinNumberID is the NumberID of the employee a spouse or
-- dependant belongs to.
CREATE TABLE [dbo].[M_CmmNumberInfo] (
    [JimushoID] varchar(10) NOT NULL,
    [KomonsakiID] varchar(10) NOT NULL,
    [NumberID] int NOT NULL,
    [JugyoinNumberID] int NULL,
    [DataKubun] int NOT NULL DEFAULT (0),
    [Name] nvarchar(255) NULL,
    [MyNumber] varchar(12) NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_CmmNumberInfo] PRIMARY KEY ([JimushoID], [KomonsakiID], [NumberID])
)
GO
