-- The system rows of the program's own office 'Jalnorex00' that the updater (002) reads and updates:
-- the framework revision of this schema (4.15 and later keep M_FwkUpdateHistory), the setup flag
-- and the backup state (no backup running).
INSERT INTO [dbo].[T_FwkVersionControl] ([JimushoID], [SubSystemID], [Revision], [LastUpdateUserID]) VALUES ('Jalnorex00', 'Fwk', '4.15', 'Setup')
INSERT INTO [dbo].[M_FwkSystemInfo] ([JimushoID], [ePAPSetupFlg], [LastUpdateUserID]) VALUES ('Jalnorex00', 0, 'Setup')
INSERT INTO [dbo].[M_CmmBackupInfo] ([JimushoID], [ExecutionChk], [LastUpdateUserID]) VALUES ('Jalnorex00', 0, 'Setup')
GO
