-- The reports of a report group (FwkReportListLogic, read by the print dialog frmFwkPrintShijiBase
-- through GetReportList): a print screen names its group codes, and the dialog lists the rows of
-- each code in SortNo order, one row a report, with the edit class of Nky.Report that puts it out
-- and the name it is listed and put out under.
CREATE TABLE [dbo].[M_FwkReportList] (
    [GroupCode] varchar(50) NOT NULL,
    [SortNo] int NOT NULL,
    [ClassName] varchar(100) NOT NULL,
    [ReportName] nvarchar(100) NOT NULL,
    [LastUpdateUserID] varchar(80) NULL,
    [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
    CONSTRAINT [PK_M_FwkReportList] PRIMARY KEY ([GroupCode], [SortNo])
)
GO
-- The groups of the print screens of Nky.UI (their GetReportList calls and GroupCode).
INSERT INTO [dbo].[M_FwkReportList] ([GroupCode], [SortNo], [ClassName], [ReportName], [LastUpdateUserID]) VALUES ('NkyChinAgeEditControl', 1, 'NkyChinAgeEditControl', N'所得拡大・人材確保等促進税制資料', 'Setup')
INSERT INTO [dbo].[M_FwkReportList] ([GroupCode], [SortNo], [ClassName], [ReportName], [LastUpdateUserID]) VALUES ('NkyChingin', 1, 'NkyChinginEdit', N'年間賃金台帳', 'Setup')
INSERT INTO [dbo].[M_FwkReportList] ([GroupCode], [SortNo], [ClassName], [ReportName], [LastUpdateUserID]) VALUES ('NkyFurikomiIrai', 1, 'NkyFurikomiIraiEdit', N'給与振込依頼書', 'Setup')
INSERT INTO [dbo].[M_FwkReportList] ([GroupCode], [SortNo], [ClassName], [ReportName], [LastUpdateUserID]) VALUES ('NkyGensen', 1, 'NkyGensenEditControl', N'給与所得の源泉徴収票', 'Setup')
INSERT INTO [dbo].[M_FwkReportList] ([GroupCode], [SortNo], [ClassName], [ReportName], [LastUpdateUserID]) VALUES ('NkyJuminzei', 1, 'NkyJuminzeiEdit', N'徴収住民税一覧表（納付先計のみ）', 'Setup')
INSERT INTO [dbo].[M_FwkReportList] ([GroupCode], [SortNo], [ClassName], [ReportName], [LastUpdateUserID]) VALUES ('NkyJuminzeiUchiwake', 1, 'NkyJuminzeiUchiwakeEdit', N'徴収住民税一覧表（個人＋納付先計）', 'Setup')
INSERT INTO [dbo].[M_FwkReportList] ([GroupCode], [SortNo], [ClassName], [ReportName], [LastUpdateUserID]) VALUES ('NkyKinshu', 1, 'NkyKinshuEdit', N'給与金種表', 'Setup')
INSERT INTO [dbo].[M_FwkReportList] ([GroupCode], [SortNo], [ClassName], [ReportName], [LastUpdateUserID]) VALUES ('NkyKintaiMeisai', 1, 'NkyKintaiMeisaiEdit', N'勤怠明細表', 'Setup')
INSERT INTO [dbo].[M_FwkReportList] ([GroupCode], [SortNo], [ClassName], [ReportName], [LastUpdateUserID]) VALUES ('NkyKoyoMenjo', 1, 'NkyKoyoMenjoEdit', N'雇用保険徴収・免除一覧表', 'Setup')
INSERT INTO [dbo].[M_FwkReportList] ([GroupCode], [SortNo], [ClassName], [ReportName], [LastUpdateUserID]) VALUES ('NkyKoyoShutoku', 1, 'NkyKoyoShutokuEdit', N'雇用保険資格取得届', 'Setup')
INSERT INTO [dbo].[M_FwkReportList] ([GroupCode], [SortNo], [ClassName], [ReportName], [LastUpdateUserID]) VALUES ('NkyKoyoShutokuMyNumber', 1, 'NkyKoyoShutokuMyNumberEdit', N'雇用保険資格取得届', 'Setup')
INSERT INTO [dbo].[M_FwkReportList] ([GroupCode], [SortNo], [ClassName], [ReportName], [LastUpdateUserID]) VALUES ('NkyKoyoSoshitsu', 1, 'NkyKoyoSoshitsuEdit', N'雇用保険資格喪失届', 'Setup')
INSERT INTO [dbo].[M_FwkReportList] ([GroupCode], [SortNo], [ClassName], [ReportName], [LastUpdateUserID]) VALUES ('NkyKoyoSoshitsuMyNumber', 1, 'NkyKoyoSoshitsuMyNumberEdit', N'雇用保険資格喪失届', 'Setup')
INSERT INTO [dbo].[M_FwkReportList] ([GroupCode], [SortNo], [ClassName], [ReportName], [LastUpdateUserID]) VALUES ('NkyKyuyoInfo', 1, 'NkyKyuyoInfoEdit', N'給与情報一覧表', 'Setup')
INSERT INTO [dbo].[M_FwkReportList] ([GroupCode], [SortNo], [ClassName], [ReportName], [LastUpdateUserID]) VALUES ('NkyKyuyoList', 1, 'NkyKyuyoListEdit', N'給与一覧表', 'Setup')
INSERT INTO [dbo].[M_FwkReportList] ([GroupCode], [SortNo], [ClassName], [ReportName], [LastUpdateUserID]) VALUES ('NkyKyuyoMeisai', 1, 'NkyKyuyoMeisaiEdit', N'給与明細書', 'Setup')
INSERT INTO [dbo].[M_FwkReportList] ([GroupCode], [SortNo], [ClassName], [ReportName], [LastUpdateUserID]) VALUES ('NkyNofushoMaitsuki', 1, 'NkyNofushoMaitsukiEditControl', N'納付書（毎月）', 'Setup')
INSERT INTO [dbo].[M_FwkReportList] ([GroupCode], [SortNo], [ClassName], [ReportName], [LastUpdateUserID]) VALUES ('NkyNofushoTokurei', 1, 'NkyNofushoTokureiEditControl', N'納付書（納期の特例）', 'Setup')
INSERT INTO [dbo].[M_FwkReportList] ([GroupCode], [SortNo], [ClassName], [ReportName], [LastUpdateUserID]) VALUES ('NkyRishoku', 1, 'NkyRishokuEdit', N'離職証明書', 'Setup')
INSERT INTO [dbo].[M_FwkReportList] ([GroupCode], [SortNo], [ClassName], [ReportName], [LastUpdateUserID]) VALUES ('NkyRodoHoken', 1, 'NkyRodoHokenEdit', N'労働保険算定表', 'Setup')
INSERT INTO [dbo].[M_FwkReportList] ([GroupCode], [SortNo], [ClassName], [ReportName], [LastUpdateUserID]) VALUES ('NkySanteiGeppen', 1, 'NkySanteiGeppenEdit', N'算定月変一覧表', 'Setup')
INSERT INTO [dbo].[M_FwkReportList] ([GroupCode], [SortNo], [ClassName], [ReportName], [LastUpdateUserID]) VALUES ('NkySanteiGeppenKumiaiMyNumber', 1, 'NkySanteiGeppenTodokeKumiaiMyNumberEdit', N'月額変更届（健康保険組合用）', 'Setup')
INSERT INTO [dbo].[M_FwkReportList] ([GroupCode], [SortNo], [ClassName], [ReportName], [LastUpdateUserID]) VALUES ('NkySanteiGeppenTodokeMyNumber', 1, 'NkySanteiGeppenTodokeMyNumberEdit', N'月額変更届（日本年金機構用）', 'Setup')
INSERT INTO [dbo].[M_FwkReportList] ([GroupCode], [SortNo], [ClassName], [ReportName], [LastUpdateUserID]) VALUES ('NkySanteiKisoKumiaiMyNumber', 1, 'NkySanteiKisoTodokeKumiaiMyNumberEdit', N'算定基礎届（健康保険組合用）', 'Setup')
INSERT INTO [dbo].[M_FwkReportList] ([GroupCode], [SortNo], [ClassName], [ReportName], [LastUpdateUserID]) VALUES ('NkySanteiKisoTodokeMyNumber', 1, 'NkySanteiKisoTodokeMyNumberEdit', N'算定基礎届（日本年金機構用）', 'Setup')
INSERT INTO [dbo].[M_FwkReportList] ([GroupCode], [SortNo], [ClassName], [ReportName], [LastUpdateUserID]) VALUES ('NkyShahoShutokuKumiaiMyNumber', 1, 'NkyShahoShutokuKumiaiMyNumberEdit', N'資格取得届（健康保険組合用）', 'Setup')
INSERT INTO [dbo].[M_FwkReportList] ([GroupCode], [SortNo], [ClassName], [ReportName], [LastUpdateUserID]) VALUES ('NkyShahoShutokuMyNumber', 1, 'NkyShahoShutokuMyNumberEdit', N'資格取得届（日本年金機構用）', 'Setup')
INSERT INTO [dbo].[M_FwkReportList] ([GroupCode], [SortNo], [ClassName], [ReportName], [LastUpdateUserID]) VALUES ('NkyShahoSoshitsuKumiaiMyNumber', 1, 'NkyShahoSoshitsuKumiaiMyNumberEdit', N'資格喪失届（健康保険組合用）', 'Setup')
INSERT INTO [dbo].[M_FwkReportList] ([GroupCode], [SortNo], [ClassName], [ReportName], [LastUpdateUserID]) VALUES ('NkyShahoSoshitsuMyNumber', 1, 'NkyShahoSoshitsuMyNumberEdit', N'資格喪失届（日本年金機構用）', 'Setup')
INSERT INTO [dbo].[M_FwkReportList] ([GroupCode], [SortNo], [ClassName], [ReportName], [LastUpdateUserID]) VALUES ('NkyShainInfo', 1, 'NkyShainInfoEdit', N'社員情報一覧表', 'Setup')
INSERT INTO [dbo].[M_FwkReportList] ([GroupCode], [SortNo], [ClassName], [ReportName], [LastUpdateUserID]) VALUES ('NkyShoyoList', 1, 'NkyShoyoListEdit', N'賞与一覧表', 'Setup')
INSERT INTO [dbo].[M_FwkReportList] ([GroupCode], [SortNo], [ClassName], [ReportName], [LastUpdateUserID]) VALUES ('NkyShoyoMeisai', 1, 'NkyShoyoMeisaiEdit', N'賞与明細書', 'Setup')
INSERT INTO [dbo].[M_FwkReportList] ([GroupCode], [SortNo], [ClassName], [ReportName], [LastUpdateUserID]) VALUES ('NkyShoyoTodokeEditControl', 1, 'NkyShoyoTodokeEditControl', N'賞与支払届（日本年金機構用）', 'Setup')
INSERT INTO [dbo].[M_FwkReportList] ([GroupCode], [SortNo], [ClassName], [ReportName], [LastUpdateUserID]) VALUES ('NkyShoyoTodokeKumiai', 1, 'NkyShoyoTodokeKumiaiEditControl', N'賞与支払届（健康保険組合用）', 'Setup')
INSERT INTO [dbo].[M_FwkReportList] ([GroupCode], [SortNo], [ClassName], [ReportName], [LastUpdateUserID]) VALUES ('NkyTanka', 1, 'NkyTankaEdit', N'単価・手当・控除一覧表', 'Setup')
INSERT INTO [dbo].[M_FwkReportList] ([GroupCode], [SortNo], [ClassName], [ReportName], [LastUpdateUserID]) VALUES ('NkyYukyuList', 1, 'NkyYukyuListEdit', N'年次有給休暇入力シート', 'Setup')
GO
