-- Folders of the program by key (FwkFolderSettingLogic). A relative path lies under the ePAP
-- folder of the user's application data (%APPDATA%\JalnorexSoftware\ePAP).
CREATE TABLE [dbo].[M_FwkFolderSetting] (
    [FolderKey] varchar(50) NOT NULL,
    [FolderPath] nvarchar(260) NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_FwkFolderSetting] PRIMARY KEY ([FolderKey])
)
GO
INSERT INTO [dbo].[M_FwkFolderSetting] ([FolderKey], [FolderPath], [LastUpdateUserID]) VALUES ('ExportFolderPath', 'Export', 'Setup')
GO
