-- Licences of the installation (AccessController through FwkAccessControllerLogic). A licence
-- is in force while a row for its LicenceID exists whose ToKigen has not passed; JimushoID NULL
-- is a licence of the whole installation. No rows are delivered: without a row a licence is
-- not granted.
--   LicenceID: 'NkyuyoSet' (給与設定), 'MyNumber' (マイナンバー), 'CloudFree.<SubSystemID>',
--              'SubSystem.<SubSystemID>' (the subsystem may be used)
CREATE TABLE [dbo].[M_FwkLicence] (
    [LicenceID] varchar(40) NOT NULL,
    [JimushoID] varchar(10) NULL,
    [LicenceValue] varchar(20) NOT NULL DEFAULT ('1'),
    [ToKigen] datetime NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE())
)
GO
