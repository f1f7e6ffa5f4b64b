-- The office, user and client that the start (018, Nky.exe) opens by default: what the host that
-- logs a user in and keeps the offices' clients would hold (the office's row, its user, the client
-- company's row and the year in which it uses the payroll subsystem "Nky"). The client's payroll
-- data itself (M_NkyBasicInfo and the rest) is created by the program (NkyCreateKomonsakiLogic)
-- when the menu is first opened for it. The office's payroll row (M_NkyJimushoInfo, its 簡易様式区分) is
-- read when a client is created and written back by 給与項目情報登録・訂正, which needs it to save.
INSERT INTO [dbo].[M_CmmJimushoInfo] ([JimushoID], [JimushoName], [ZipCode], [Address1], [Tel], [LastUpdateUserID]) VALUES ('Jalnorex00', N'サンプル会計事務所', '100-0001', N'東京都千代田区千代田1-1', '03-0000-0000', 'Setup')
INSERT INTO [dbo].[M_NkyJimushoInfo] ([JimushoID], [StartYmd], [EndYmd], [KaniYoshikiKbn], [LastUpdateUserID]) VALUES ('Jalnorex00', '00000000', '99999999', '1', 'Setup')
INSERT INTO [dbo].[M_FwkUserInfo] ([JimushoID], [UserID], [NkyUserSetteiMenuKbn], [LastUpdateUserID]) VALUES ('Jalnorex00', 'admin', '0', 'Setup')
INSERT INTO [dbo].[M_CmmKomonsakiInfo] ([JimushoID], [NaibuID], [KomonsakiID], [KomonsakiName], [HyojiName], [FromJigyoNendo], [ToJigyoNendo], [ZipCode], [Todofuken], [Address1], [Address2], [Tel1], [ShimebiMonth], [ShimebiDay], [LastUpdateUserID]) VALUES ('Jalnorex00', 1, '0001', N'株式会社サンプル商事', N'サンプル商事', '2026-01-01', '2026-12-31', '160-0023', N'東京都', N'東京都新宿区西新宿2-8-1', N'', '03-1111-2222', 12, 31, 'Setup')
INSERT INTO [dbo].[M_CmmKomonsakiShoriKbn] ([JimushoID], [NaibuID], [FromJigyoNendo], [ToJigyoNendo], [SubSystemUseFlg], [SubSystemID], [LastUpdateUserID]) VALUES ('Jalnorex00', 1, '2026-01-01', '2026-12-31', 1, 'Nky', 'Setup')
-- The office's 続柄 list: item guide 1, which 社員情報 扶養情報 offers for a dependant's 続柄.
INSERT INTO [dbo].[M_CmmKomokuGuide] ([JimushoID], [KomokuGuideNumber], [GuideNumber], [KomokuGuideName], [GuideItem], [LastUpdateUserID]) VALUES ('Jalnorex00', 1, 1, N'続柄', N'夫', 'Setup'), ('Jalnorex00', 1, 2, N'続柄', N'妻', 'Setup'), ('Jalnorex00', 1, 3, N'続柄', N'子', 'Setup'), ('Jalnorex00', 1, 4, N'続柄', N'父', 'Setup'), ('Jalnorex00', 1, 5, N'続柄', N'母', 'Setup'), ('Jalnorex00', 1, 6, N'続柄', N'兄', 'Setup'), ('Jalnorex00', 1, 7, N'続柄', N'弟', 'Setup'), ('Jalnorex00', 1, 8, N'続柄', N'姉', 'Setup'), ('Jalnorex00', 1, 9, N'続柄', N'妹', 'Setup'), ('Jalnorex00', 1, 10, N'続柄', N'祖父', 'Setup'), ('Jalnorex00', 1, 11, N'続柄', N'祖母', 'Setup'), ('Jalnorex00', 1, 12, N'続柄', N'孫', 'Setup')
GO
