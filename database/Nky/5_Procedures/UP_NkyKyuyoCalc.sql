-- After the salary calculation of a client has been saved in the calculation tables (T_NkyKyuyoCalc*):
-- works out the totals of each calculated statement that is not locked from its item rows
-- (TotalShikyu, KazeiTaisho and HikazeiTaisho from the payment items; ShahoKei from the social
-- insurance deductions 1 to 6; KojoGokei from all deductions; KojoSokei = KojoGokei + Chosei;
-- SashihikiShikyu = TotalShikyu - KojoSokei), then writes the calculated statements with their
-- items over the statements (T_NkyKyuyoMeisai*) of the same month, round and employee, except
-- statements that are locked (LockFlg).
CREATE PROCEDURE [dbo].[UP_NkyKyuyoCalc]
    @JimushoID varchar(10),
    @NaibuID int,
    @TekiyoYmd varchar(8) = NULL,
    @UpdateUserID varchar(80) = NULL
AS
BEGIN
    UPDATE T_NkyKyuyoCalc
       SET TotalShikyu = ISNULL((SELECT SUM(D.KoumokuSetteichi) FROM T_NkyKyuyoCalcShikyu D WHERE D.JimushoID = T_NkyKyuyoCalc.JimushoID AND D.NaibuID = T_NkyKyuyoCalc.NaibuID AND D.Tsuki = T_NkyKyuyoCalc.Tsuki AND D.Kai = T_NkyKyuyoCalc.Kai AND D.KanriID = T_NkyKyuyoCalc.KanriID), 0),
           KazeiTaisho = ISNULL((SELECT SUM(D.KazeiTaisho) FROM T_NkyKyuyoCalcShikyu D WHERE D.JimushoID = T_NkyKyuyoCalc.JimushoID AND D.NaibuID = T_NkyKyuyoCalc.NaibuID AND D.Tsuki = T_NkyKyuyoCalc.Tsuki AND D.Kai = T_NkyKyuyoCalc.Kai AND D.KanriID = T_NkyKyuyoCalc.KanriID), 0),
           HikazeiTaisho = ISNULL((SELECT SUM(D.HikazeiTaisho) FROM T_NkyKyuyoCalcShikyu D WHERE D.JimushoID = T_NkyKyuyoCalc.JimushoID AND D.NaibuID = T_NkyKyuyoCalc.NaibuID AND D.Tsuki = T_NkyKyuyoCalc.Tsuki AND D.Kai = T_NkyKyuyoCalc.Kai AND D.KanriID = T_NkyKyuyoCalc.KanriID), 0),
           ShahoKei = ISNULL((SELECT SUM(D.KoumokuSetteichi) FROM T_NkyKyuyoCalcKojo D WHERE D.JimushoID = T_NkyKyuyoCalc.JimushoID AND D.NaibuID = T_NkyKyuyoCalc.NaibuID AND D.Tsuki = T_NkyKyuyoCalc.Tsuki AND D.Kai = T_NkyKyuyoCalc.Kai AND D.KanriID = T_NkyKyuyoCalc.KanriID AND D.KoumokuID BETWEEN 1 AND 6), 0),
           KojoGokei = ISNULL((SELECT SUM(D.KoumokuSetteichi) FROM T_NkyKyuyoCalcKojo D WHERE D.JimushoID = T_NkyKyuyoCalc.JimushoID AND D.NaibuID = T_NkyKyuyoCalc.NaibuID AND D.Tsuki = T_NkyKyuyoCalc.Tsuki AND D.Kai = T_NkyKyuyoCalc.Kai AND D.KanriID = T_NkyKyuyoCalc.KanriID), 0),
           LastUpdateUserID = @UpdateUserID,
           LastUpdateTime = GETDATE()
     WHERE T_NkyKyuyoCalc.JimushoID = @JimushoID AND T_NkyKyuyoCalc.NaibuID = @NaibuID AND ISNULL(T_NkyKyuyoCalc.LockFlg, 0) = 0

    UPDATE T_NkyKyuyoCalc
       SET KojoSokei = ISNULL(KojoGokei, 0) + ISNULL(Chosei, 0),
           SashihikiShikyu = ISNULL(TotalShikyu, 0) - ISNULL(KojoGokei, 0) - ISNULL(Chosei, 0)
     WHERE T_NkyKyuyoCalc.JimushoID = @JimushoID AND T_NkyKyuyoCalc.NaibuID = @NaibuID AND ISNULL(T_NkyKyuyoCalc.LockFlg, 0) = 0

    DELETE FROM T_NkyKyuyoMeisai
     WHERE EXISTS (SELECT * FROM T_NkyKyuyoCalc C
                    WHERE C.JimushoID = @JimushoID AND C.NaibuID = @NaibuID AND T_NkyKyuyoMeisai.JimushoID = C.JimushoID AND T_NkyKyuyoMeisai.NaibuID = C.NaibuID AND T_NkyKyuyoMeisai.Tsuki = C.Tsuki AND T_NkyKyuyoMeisai.Kai = C.Kai AND T_NkyKyuyoMeisai.KanriID = C.KanriID
                      AND NOT EXISTS (SELECT * FROM T_NkyKyuyoMeisai L
                        WHERE L.JimushoID = C.JimushoID AND L.NaibuID = C.NaibuID AND L.Tsuki = C.Tsuki
                          AND L.Kai = C.Kai AND L.KanriID = C.KanriID AND L.LockFlg = 1))

    DELETE FROM T_NkyKyuyoMeisaiKintai
     WHERE EXISTS (SELECT * FROM T_NkyKyuyoCalc C
                    WHERE C.JimushoID = @JimushoID AND C.NaibuID = @NaibuID AND T_NkyKyuyoMeisaiKintai.JimushoID = C.JimushoID AND T_NkyKyuyoMeisaiKintai.NaibuID = C.NaibuID AND T_NkyKyuyoMeisaiKintai.Tsuki = C.Tsuki AND T_NkyKyuyoMeisaiKintai.Kai = C.Kai AND T_NkyKyuyoMeisaiKintai.KanriID = C.KanriID
                      AND NOT EXISTS (SELECT * FROM T_NkyKyuyoMeisai L
                        WHERE L.JimushoID = C.JimushoID AND L.NaibuID = C.NaibuID AND L.Tsuki = C.Tsuki
                          AND L.Kai = C.Kai AND L.KanriID = C.KanriID AND L.LockFlg = 1))

    DELETE FROM T_NkyKyuyoMeisaiTanka
     WHERE EXISTS (SELECT * FROM T_NkyKyuyoCalc C
                    WHERE C.JimushoID = @JimushoID AND C.NaibuID = @NaibuID AND T_NkyKyuyoMeisaiTanka.JimushoID = C.JimushoID AND T_NkyKyuyoMeisaiTanka.NaibuID = C.NaibuID AND T_NkyKyuyoMeisaiTanka.Tsuki = C.Tsuki AND T_NkyKyuyoMeisaiTanka.Kai = C.Kai AND T_NkyKyuyoMeisaiTanka.KanriID = C.KanriID
                      AND NOT EXISTS (SELECT * FROM T_NkyKyuyoMeisai L
                        WHERE L.JimushoID = C.JimushoID AND L.NaibuID = C.NaibuID AND L.Tsuki = C.Tsuki
                          AND L.Kai = C.Kai AND L.KanriID = C.KanriID AND L.LockFlg = 1))

    DELETE FROM T_NkyKyuyoMeisaiShikyu
     WHERE EXISTS (SELECT * FROM T_NkyKyuyoCalc C
                    WHERE C.JimushoID = @JimushoID AND C.NaibuID = @NaibuID AND T_NkyKyuyoMeisaiShikyu.JimushoID = C.JimushoID AND T_NkyKyuyoMeisaiShikyu.NaibuID = C.NaibuID AND T_NkyKyuyoMeisaiShikyu.Tsuki = C.Tsuki AND T_NkyKyuyoMeisaiShikyu.Kai = C.Kai AND T_NkyKyuyoMeisaiShikyu.KanriID = C.KanriID
                      AND NOT EXISTS (SELECT * FROM T_NkyKyuyoMeisai L
                        WHERE L.JimushoID = C.JimushoID AND L.NaibuID = C.NaibuID AND L.Tsuki = C.Tsuki
                          AND L.Kai = C.Kai AND L.KanriID = C.KanriID AND L.LockFlg = 1))

    DELETE FROM T_NkyKyuyoMeisaiKojo
     WHERE EXISTS (SELECT * FROM T_NkyKyuyoCalc C
                    WHERE C.JimushoID = @JimushoID AND C.NaibuID = @NaibuID AND T_NkyKyuyoMeisaiKojo.JimushoID = C.JimushoID AND T_NkyKyuyoMeisaiKojo.NaibuID = C.NaibuID AND T_NkyKyuyoMeisaiKojo.Tsuki = C.Tsuki AND T_NkyKyuyoMeisaiKojo.Kai = C.Kai AND T_NkyKyuyoMeisaiKojo.KanriID = C.KanriID
                      AND NOT EXISTS (SELECT * FROM T_NkyKyuyoMeisai L
                        WHERE L.JimushoID = C.JimushoID AND L.NaibuID = C.NaibuID AND L.Tsuki = C.Tsuki
                          AND L.Kai = C.Kai AND L.KanriID = C.KanriID AND L.LockFlg = 1))

    DELETE FROM T_NkyKyuyoMeisaiSonota
     WHERE EXISTS (SELECT * FROM T_NkyKyuyoCalc C
                    WHERE C.JimushoID = @JimushoID AND C.NaibuID = @NaibuID AND T_NkyKyuyoMeisaiSonota.JimushoID = C.JimushoID AND T_NkyKyuyoMeisaiSonota.NaibuID = C.NaibuID AND T_NkyKyuyoMeisaiSonota.Tsuki = C.Tsuki AND T_NkyKyuyoMeisaiSonota.Kai = C.Kai AND T_NkyKyuyoMeisaiSonota.KanriID = C.KanriID
                      AND NOT EXISTS (SELECT * FROM T_NkyKyuyoMeisai L
                        WHERE L.JimushoID = C.JimushoID AND L.NaibuID = C.NaibuID AND L.Tsuki = C.Tsuki
                          AND L.Kai = C.Kai AND L.KanriID = C.KanriID AND L.LockFlg = 1))

    INSERT INTO T_NkyKyuyoMeisai (JimushoID, NaibuID, Tsuki, Kai, KanriID, Fuyosu, FuyosuChoseiKbn, ChoseiMaeFuyosu, FuyosuChoseiNeedKbn, ShahoKei, KojoGokei, Chosei, KojoSokei, SashihikiShikyu, NenTotalShikyu, KinsenShiharai, GenbutsuShiharai, KoteikyuHendouKbn, ShoteiRoudouJikan, ShoteiRoudouNissu, TsukiShoteiRoudouJikan, TsukiShoteiRoudouNissu, JikanTanka, ZenZenWarimashiRitsu, ZenWarimashiRitsu1, WarimashiRitsu, JikanKbn, ShainName, ShainNameFurigana, KoyouKbnID, KoyouKbnName, BukaCode, BukaName, YakushokuID, YakushokuName, JigyoshoCode, JigyoshoName, Shikyubi, Birthday, HokenChoshuKbn, ShiharaiKbn, KoyoHokenKbn, RodoHokenKbn, RosaiHokenKbn, TotalShikyu, KazeiTaisho, HikazeiTaisho, TsukinIkkatsuShikyu, ChinginShukeiTaisho, HoushuShukeiTaisho, FurikaeTanniKbn, ZenYuukyuFurikaeZanJikan, YuukyuFurikaeZanJikan, Comment, JidoTaishogaiFlg, LockFlg, MeisaiMakingKbn, KaniYoshikiKbn, KyuyoMeisaiYobiFieldBit, KyuyoMeisaiYobiFieldInt, KyuyoMeisaiYobiFieldDecimal, KyuyoMeisaiYobiFieldChar, KyuyoMeisaiYobiFieldVachar, KyuyoMeisaiYobiFieldDatetime, GetsujiGenzeimaeRuikei, GetsujiGenzeimaeKojoZan, GetsujiGenzeimaeShotokuzei, GetsujiGenzeiGaku, GetsujiGenzeiZan, ShainCode, LastUpdateUserID, LastUpdateTime)
    SELECT S.JimushoID, S.NaibuID, S.Tsuki, S.Kai, S.KanriID, S.Fuyosu, S.FuyosuChoseiKbn, S.ChoseiMaeFuyosu, S.FuyosuChoseiNeedKbn, S.ShahoKei, S.KojoGokei, S.Chosei, S.KojoSokei, S.SashihikiShikyu, S.NenTotalShikyu, S.KinsenShiharai, S.GenbutsuShiharai, S.KoteikyuHendouKbn, S.ShoteiRoudouJikan, S.ShoteiRoudouNissu, S.TsukiShoteiRoudouJikan, S.TsukiShoteiRoudouNissu, S.JikanTanka, S.ZenZenWarimashiRitsu, S.ZenWarimashiRitsu1, S.WarimashiRitsu, S.JikanKbn, S.ShainName, S.ShainNameFurigana, S.KoyouKbnID, S.KoyouKbnName, S.BukaCode, S.BukaName, S.YakushokuID, S.YakushokuName, S.JigyoshoCode, S.JigyoshoName, S.Shikyubi, S.Birthday, S.HokenChoshuKbn, S.ShiharaiKbn, S.KoyoHokenKbn, S.RodoHokenKbn, S.RosaiHokenKbn, S.TotalShikyu, S.KazeiTaisho, S.HikazeiTaisho, S.TsukinIkkatsuShikyu, S.ChinginShukeiTaisho, S.HoushuShukeiTaisho, S.FurikaeTanniKbn, S.ZenYuukyuFurikaeZanJikan, S.YuukyuFurikaeZanJikan, S.Comment, S.JidoTaishogaiFlg, S.LockFlg, S.MeisaiMakingKbn, S.KaniYoshikiKbn, S.KyuyoMeisaiYobiFieldBit, S.KyuyoMeisaiYobiFieldInt, S.KyuyoMeisaiYobiFieldDecimal, S.KyuyoMeisaiYobiFieldChar, S.KyuyoMeisaiYobiFieldVachar, S.KyuyoMeisaiYobiFieldDatetime, S.GetsujiGenzeimaeRuikei, S.GetsujiGenzeimaeKojoZan, S.GetsujiGenzeimaeShotokuzei, S.GetsujiGenzeiGaku, S.GetsujiGenzeiZan, S.ShainCode, S.LastUpdateUserID, S.LastUpdateTime
      FROM T_NkyKyuyoCalc S
      JOIN T_NkyKyuyoCalc C
        ON C.JimushoID = S.JimushoID AND C.NaibuID = S.NaibuID AND C.Tsuki = S.Tsuki AND C.Kai = S.Kai AND C.KanriID = S.KanriID
     WHERE S.JimushoID = @JimushoID AND S.NaibuID = @NaibuID
       AND NOT EXISTS (SELECT * FROM T_NkyKyuyoMeisai L
                        WHERE L.JimushoID = C.JimushoID AND L.NaibuID = C.NaibuID AND L.Tsuki = C.Tsuki
                          AND L.Kai = C.Kai AND L.KanriID = C.KanriID AND L.LockFlg = 1)

    INSERT INTO T_NkyKyuyoMeisaiKintai (JimushoID, NaibuID, Tsuki, Kai, KanriID, KoumokuKbn, KoumokuID, KoumokuSetteichi, KoumokuDisplayName, KoyouKbnID, KoumokuLayoutID, KoumokuZokuseiCode, KoumokuSetteichiKbn, KintaiInputKbn, KagenKbn, TitlePrintKbn, KoumokuKeisanShiki, LastUpdateUserID, LastUpdateTime)
    SELECT S.JimushoID, S.NaibuID, S.Tsuki, S.Kai, S.KanriID, S.KoumokuKbn, S.KoumokuID, S.KoumokuSetteichi, S.KoumokuDisplayName, S.KoyouKbnID, S.KoumokuLayoutID, S.KoumokuZokuseiCode, S.KoumokuSetteichiKbn, S.KintaiInputKbn, S.KagenKbn, S.TitlePrintKbn, S.KoumokuKeisanShiki, S.LastUpdateUserID, S.LastUpdateTime
      FROM T_NkyKyuyoCalcKintai S
      JOIN T_NkyKyuyoCalc C
        ON C.JimushoID = S.JimushoID AND C.NaibuID = S.NaibuID AND C.Tsuki = S.Tsuki AND C.Kai = S.Kai AND C.KanriID = S.KanriID
     WHERE S.JimushoID = @JimushoID AND S.NaibuID = @NaibuID
       AND NOT EXISTS (SELECT * FROM T_NkyKyuyoMeisai L
                        WHERE L.JimushoID = C.JimushoID AND L.NaibuID = C.NaibuID AND L.Tsuki = C.Tsuki
                          AND L.Kai = C.Kai AND L.KanriID = C.KanriID AND L.LockFlg = 1)

    INSERT INTO T_NkyKyuyoMeisaiTanka (JimushoID, NaibuID, Tsuki, Kai, KanriID, KoumokuKbn, KoumokuID, KoyouKbnID, KoumokuLayoutID, KoumokuDisplayName, KoumokuSetteichi, KoumokuSetteichiKbn, KoumokuZokuseiCode, KoumokuKeisanKbn, KoumokuKeisanShiki, TankaHasuShoriTanni, TankaHasuShoriKbn, TitlePrintKbn, Hikazei, LastUpdateUserID, LastUpdateTime)
    SELECT S.JimushoID, S.NaibuID, S.Tsuki, S.Kai, S.KanriID, S.KoumokuKbn, S.KoumokuID, S.KoyouKbnID, S.KoumokuLayoutID, S.KoumokuDisplayName, S.KoumokuSetteichi, S.KoumokuSetteichiKbn, S.KoumokuZokuseiCode, S.KoumokuKeisanKbn, S.KoumokuKeisanShiki, S.TankaHasuShoriTanni, S.TankaHasuShoriKbn, S.TitlePrintKbn, S.Hikazei, S.LastUpdateUserID, S.LastUpdateTime
      FROM T_NkyKyuyoCalcTanka S
      JOIN T_NkyKyuyoCalc C
        ON C.JimushoID = S.JimushoID AND C.NaibuID = S.NaibuID AND C.Tsuki = S.Tsuki AND C.Kai = S.Kai AND C.KanriID = S.KanriID
     WHERE S.JimushoID = @JimushoID AND S.NaibuID = @NaibuID
       AND NOT EXISTS (SELECT * FROM T_NkyKyuyoMeisai L
                        WHERE L.JimushoID = C.JimushoID AND L.NaibuID = C.NaibuID AND L.Tsuki = C.Tsuki
                          AND L.Kai = C.Kai AND L.KanriID = C.KanriID AND L.LockFlg = 1)

    INSERT INTO T_NkyKyuyoMeisaiShikyu (JimushoID, NaibuID, Tsuki, Kai, KanriID, KoumokuKbn, KoumokuID, KoumokuSetteichi, KoumokuZokuseiCode, KoumokuDisplayName, KoumokuLayoutID, KoyouKbnID, KoumokuSetteichiKbn, KoumokuKeisanKbn, KoumokuKeisanShiki, ShikyuHasuShori, TitlePrintKbn, KazeiTaisho, HikazeiTaisho, ChinginShukeiKbn, HoushuShukeiKbn, LastUpdateUserID, LastUpdateTime)
    SELECT S.JimushoID, S.NaibuID, S.Tsuki, S.Kai, S.KanriID, S.KoumokuKbn, S.KoumokuID, S.KoumokuSetteichi, S.KoumokuZokuseiCode, S.KoumokuDisplayName, S.KoumokuLayoutID, S.KoyouKbnID, S.KoumokuSetteichiKbn, S.KoumokuKeisanKbn, S.KoumokuKeisanShiki, S.ShikyuHasuShori, S.TitlePrintKbn, S.KazeiTaisho, S.HikazeiTaisho, S.ChinginShukeiKbn, S.HoushuShukeiKbn, S.LastUpdateUserID, S.LastUpdateTime
      FROM T_NkyKyuyoCalcShikyu S
      JOIN T_NkyKyuyoCalc C
        ON C.JimushoID = S.JimushoID AND C.NaibuID = S.NaibuID AND C.Tsuki = S.Tsuki AND C.Kai = S.Kai AND C.KanriID = S.KanriID
     WHERE S.JimushoID = @JimushoID AND S.NaibuID = @NaibuID
       AND NOT EXISTS (SELECT * FROM T_NkyKyuyoMeisai L
                        WHERE L.JimushoID = C.JimushoID AND L.NaibuID = C.NaibuID AND L.Tsuki = C.Tsuki
                          AND L.Kai = C.Kai AND L.KanriID = C.KanriID AND L.LockFlg = 1)

    INSERT INTO T_NkyKyuyoMeisaiKojo (JimushoID, NaibuID, Tsuki, Kai, KanriID, KoumokuKbn, KoumokuID, KoumokuSetteichi, KoumokuZokuseiCode, KoumokuLayoutID, KoyouKbnID, KoumokuDisplayName, KoumokuSetteichiKbn, KoumokuKeisanKbn, KoumokuKeisanShiki, KojoHasuShori, TitlePrintKbn, LastUpdateUserID, LastUpdateTime)
    SELECT S.JimushoID, S.NaibuID, S.Tsuki, S.Kai, S.KanriID, S.KoumokuKbn, S.KoumokuID, S.KoumokuSetteichi, S.KoumokuZokuseiCode, S.KoumokuLayoutID, S.KoyouKbnID, S.KoumokuDisplayName, S.KoumokuSetteichiKbn, S.KoumokuKeisanKbn, S.KoumokuKeisanShiki, S.KojoHasuShori, S.TitlePrintKbn, S.LastUpdateUserID, S.LastUpdateTime
      FROM T_NkyKyuyoCalcKojo S
      JOIN T_NkyKyuyoCalc C
        ON C.JimushoID = S.JimushoID AND C.NaibuID = S.NaibuID AND C.Tsuki = S.Tsuki AND C.Kai = S.Kai AND C.KanriID = S.KanriID
     WHERE S.JimushoID = @JimushoID AND S.NaibuID = @NaibuID
       AND NOT EXISTS (SELECT * FROM T_NkyKyuyoMeisai L
                        WHERE L.JimushoID = C.JimushoID AND L.NaibuID = C.NaibuID AND L.Tsuki = C.Tsuki
                          AND L.Kai = C.Kai AND L.KanriID = C.KanriID AND L.LockFlg = 1)

    INSERT INTO T_NkyKyuyoMeisaiSonota (JimushoID, NaibuID, Tsuki, Kai, KanriID, KoumokuKbn, KoumokuID, KoyouKbnID, KoumokuLayoutID, KoumokuDisplayName, KoumokuSetteichi, KoumokuSetteichiKbn, KoumokuZokuseiCode, TitlePrintKbn, LastUpdateUserID, LastUpdateTime)
    SELECT S.JimushoID, S.NaibuID, S.Tsuki, S.Kai, S.KanriID, S.KoumokuKbn, S.KoumokuID, S.KoyouKbnID, S.KoumokuLayoutID, S.KoumokuDisplayName, S.KoumokuSetteichi, S.KoumokuSetteichiKbn, S.KoumokuZokuseiCode, S.TitlePrintKbn, S.LastUpdateUserID, S.LastUpdateTime
      FROM T_NkyKyuyoCalcSonota S
      JOIN T_NkyKyuyoCalc C
        ON C.JimushoID = S.JimushoID AND C.NaibuID = S.NaibuID AND C.Tsuki = S.Tsuki AND C.Kai = S.Kai AND C.KanriID = S.KanriID
     WHERE S.JimushoID = @JimushoID AND S.NaibuID = @NaibuID
       AND NOT EXISTS (SELECT * FROM T_NkyKyuyoMeisai L
                        WHERE L.JimushoID = C.JimushoID AND L.NaibuID = C.NaibuID AND L.Tsuki = C.Tsuki
                          AND L.Kai = C.Kai AND L.KanriID = C.KanriID AND L.LockFlg = 1)

END
GO
