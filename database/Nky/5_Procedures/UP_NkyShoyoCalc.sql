-- After the bonus calculation of a client has been saved in the calculation tables (T_NkyShoyoCalc*):
-- works out the totals of each calculated statement that is not locked from its item rows
-- (TotalShikyu, KazeiTaisho and HikazeiTaisho from the payment items; ShahoKei from the social
-- insurance deductions 1 to 6; KojoGokei from all deductions; KojoSokei = KojoGokei + Chosei;
-- SashihikiShikyu = TotalShikyu - KojoSokei), then writes the calculated statements with their
-- items over the statements (T_NkyShoyoMeisai*) of the same month, round and employee, except
-- statements that are locked (LockFlg).
CREATE PROCEDURE [dbo].[UP_NkyShoyoCalc]
    @JimushoID varchar(10),
    @NaibuID int,
    @TekiyoYmd varchar(8) = NULL,
    @UpdateUserID varchar(80) = NULL
AS
BEGIN
    UPDATE T_NkyShoyoCalc
       SET TotalShikyu = ISNULL((SELECT SUM(D.KoumokuSetteichi) FROM T_NkyShoyoCalcShikyu D WHERE D.JimushoID = T_NkyShoyoCalc.JimushoID AND D.NaibuID = T_NkyShoyoCalc.NaibuID AND D.Tsuki = T_NkyShoyoCalc.Tsuki AND D.Kai = T_NkyShoyoCalc.Kai AND D.KanriID = T_NkyShoyoCalc.KanriID), 0),
           KazeiTaisho = ISNULL((SELECT SUM(D.KazeiTaisho) FROM T_NkyShoyoCalcShikyu D WHERE D.JimushoID = T_NkyShoyoCalc.JimushoID AND D.NaibuID = T_NkyShoyoCalc.NaibuID AND D.Tsuki = T_NkyShoyoCalc.Tsuki AND D.Kai = T_NkyShoyoCalc.Kai AND D.KanriID = T_NkyShoyoCalc.KanriID), 0),
           HikazeiTaisho = ISNULL((SELECT SUM(D.HikazeiTaisho) FROM T_NkyShoyoCalcShikyu D WHERE D.JimushoID = T_NkyShoyoCalc.JimushoID AND D.NaibuID = T_NkyShoyoCalc.NaibuID AND D.Tsuki = T_NkyShoyoCalc.Tsuki AND D.Kai = T_NkyShoyoCalc.Kai AND D.KanriID = T_NkyShoyoCalc.KanriID), 0),
           ShahoKei = ISNULL((SELECT SUM(D.KoumokuSetteichi) FROM T_NkyShoyoCalcKojo D WHERE D.JimushoID = T_NkyShoyoCalc.JimushoID AND D.NaibuID = T_NkyShoyoCalc.NaibuID AND D.Tsuki = T_NkyShoyoCalc.Tsuki AND D.Kai = T_NkyShoyoCalc.Kai AND D.KanriID = T_NkyShoyoCalc.KanriID AND D.KoumokuID BETWEEN 1 AND 6), 0),
           KojoGokei = ISNULL((SELECT SUM(D.KoumokuSetteichi) FROM T_NkyShoyoCalcKojo D WHERE D.JimushoID = T_NkyShoyoCalc.JimushoID AND D.NaibuID = T_NkyShoyoCalc.NaibuID AND D.Tsuki = T_NkyShoyoCalc.Tsuki AND D.Kai = T_NkyShoyoCalc.Kai AND D.KanriID = T_NkyShoyoCalc.KanriID), 0),
           LastUpdateUserID = @UpdateUserID,
           LastUpdateTime = GETDATE()
     WHERE T_NkyShoyoCalc.JimushoID = @JimushoID AND T_NkyShoyoCalc.NaibuID = @NaibuID AND ISNULL(T_NkyShoyoCalc.LockFlg, 0) = 0

    UPDATE T_NkyShoyoCalc
       SET KojoSokei = ISNULL(KojoGokei, 0) + ISNULL(Chosei, 0),
           SashihikiShikyu = ISNULL(TotalShikyu, 0) - ISNULL(KojoGokei, 0) - ISNULL(Chosei, 0)
     WHERE T_NkyShoyoCalc.JimushoID = @JimushoID AND T_NkyShoyoCalc.NaibuID = @NaibuID AND ISNULL(T_NkyShoyoCalc.LockFlg, 0) = 0

    DELETE FROM T_NkyShoyoMeisai
     WHERE EXISTS (SELECT * FROM T_NkyShoyoCalc C
                    WHERE C.JimushoID = @JimushoID AND C.NaibuID = @NaibuID AND T_NkyShoyoMeisai.JimushoID = C.JimushoID AND T_NkyShoyoMeisai.NaibuID = C.NaibuID AND T_NkyShoyoMeisai.Tsuki = C.Tsuki AND T_NkyShoyoMeisai.Kai = C.Kai AND T_NkyShoyoMeisai.KanriID = C.KanriID
                      AND NOT EXISTS (SELECT * FROM T_NkyShoyoMeisai L
                        WHERE L.JimushoID = C.JimushoID AND L.NaibuID = C.NaibuID AND L.Tsuki = C.Tsuki
                          AND L.Kai = C.Kai AND L.KanriID = C.KanriID AND L.LockFlg = 1))

    DELETE FROM T_NkyShoyoMeisaiShikyu
     WHERE EXISTS (SELECT * FROM T_NkyShoyoCalc C
                    WHERE C.JimushoID = @JimushoID AND C.NaibuID = @NaibuID AND T_NkyShoyoMeisaiShikyu.JimushoID = C.JimushoID AND T_NkyShoyoMeisaiShikyu.NaibuID = C.NaibuID AND T_NkyShoyoMeisaiShikyu.Tsuki = C.Tsuki AND T_NkyShoyoMeisaiShikyu.Kai = C.Kai AND T_NkyShoyoMeisaiShikyu.KanriID = C.KanriID
                      AND NOT EXISTS (SELECT * FROM T_NkyShoyoMeisai L
                        WHERE L.JimushoID = C.JimushoID AND L.NaibuID = C.NaibuID AND L.Tsuki = C.Tsuki
                          AND L.Kai = C.Kai AND L.KanriID = C.KanriID AND L.LockFlg = 1))

    DELETE FROM T_NkyShoyoMeisaiKojo
     WHERE EXISTS (SELECT * FROM T_NkyShoyoCalc C
                    WHERE C.JimushoID = @JimushoID AND C.NaibuID = @NaibuID AND T_NkyShoyoMeisaiKojo.JimushoID = C.JimushoID AND T_NkyShoyoMeisaiKojo.NaibuID = C.NaibuID AND T_NkyShoyoMeisaiKojo.Tsuki = C.Tsuki AND T_NkyShoyoMeisaiKojo.Kai = C.Kai AND T_NkyShoyoMeisaiKojo.KanriID = C.KanriID
                      AND NOT EXISTS (SELECT * FROM T_NkyShoyoMeisai L
                        WHERE L.JimushoID = C.JimushoID AND L.NaibuID = C.NaibuID AND L.Tsuki = C.Tsuki
                          AND L.Kai = C.Kai AND L.KanriID = C.KanriID AND L.LockFlg = 1))

    DELETE FROM T_NkyShoyoMeisaiSonota
     WHERE EXISTS (SELECT * FROM T_NkyShoyoCalc C
                    WHERE C.JimushoID = @JimushoID AND C.NaibuID = @NaibuID AND T_NkyShoyoMeisaiSonota.JimushoID = C.JimushoID AND T_NkyShoyoMeisaiSonota.NaibuID = C.NaibuID AND T_NkyShoyoMeisaiSonota.Tsuki = C.Tsuki AND T_NkyShoyoMeisaiSonota.Kai = C.Kai AND T_NkyShoyoMeisaiSonota.KanriID = C.KanriID
                      AND NOT EXISTS (SELECT * FROM T_NkyShoyoMeisai L
                        WHERE L.JimushoID = C.JimushoID AND L.NaibuID = C.NaibuID AND L.Tsuki = C.Tsuki
                          AND L.Kai = C.Kai AND L.KanriID = C.KanriID AND L.LockFlg = 1))

    INSERT INTO T_NkyShoyoMeisai (JimushoID, NaibuID, Tsuki, Kai, KanriID, ShainCode, ShainName, ShainNameFurigana, KoyouKbnID, KoyouKbnName, BukaCode, BukaName, YakushokuID, YakushokuName, JigyoshoCode, JigyoshoName, Shikyubi, ShoyoName, Birthday, ShiharaiKbn, KoyoHokenKbn, RodoHokenKbn, RosaiHokenKbn, TotalShikyu, KazeiTaisho, HikazeiTaisho, ChinginShukeiTaisho, HoushuShukeiTaisho, Fuyosu, FuyosuChoseiKbn, ChoseiMaeFuyosu, FuyosuChoseiNeedKbn, ShahoKei, KojoGokei, Chosei, KojoSokei, SashihikiShikyu, NenTotalShikyu, NenTotalKazei, ShotokuSanshutsuKbn, ShotokuZeiRitsu, Kojo, Comment, JidoTaishogaiFlg, LockFlg, MeisaiMakingKbn, ShoyoMeisaiYobiFieldBit, ShoyoMeisaiYobiFieldInt, ShoyoMeisaiYobiFieldDecimal, ShoyoMeisaiYobiFieldChar, ShoyoMeisaiYobiFieldVachar, ShoyoMeisaiYobiFieldDatetime, GetsujiGenzeimaeRuikei, GetsujiGenzeimaeKojoZan, GetsujiGenzeimaeShotokuzei, GetsujiGenzeiGaku, GetsujiGenzeiZan, LastUpdateUserID, LastUpdateTime)
    SELECT S.JimushoID, S.NaibuID, S.Tsuki, S.Kai, S.KanriID, S.ShainCode, S.ShainName, S.ShainNameFurigana, S.KoyouKbnID, S.KoyouKbnName, S.BukaCode, S.BukaName, S.YakushokuID, S.YakushokuName, S.JigyoshoCode, S.JigyoshoName, S.Shikyubi, S.ShoyoName, S.Birthday, S.ShiharaiKbn, S.KoyoHokenKbn, S.RodoHokenKbn, S.RosaiHokenKbn, S.TotalShikyu, S.KazeiTaisho, S.HikazeiTaisho, S.ChinginShukeiTaisho, S.HoushuShukeiTaisho, S.Fuyosu, S.FuyosuChoseiKbn, S.ChoseiMaeFuyosu, S.FuyosuChoseiNeedKbn, S.ShahoKei, S.KojoGokei, S.Chosei, S.KojoSokei, S.SashihikiShikyu, S.NenTotalShikyu, S.NenTotalKazei, S.ShotokuSanshutsuKbn, S.ShotokuZeiRitsu, S.Kojo, S.Comment, S.JidoTaishogaiFlg, S.LockFlg, S.MeisaiMakingKbn, S.ShoyoMeisaiYobiFieldBit, S.ShoyoMeisaiYobiFieldInt, S.ShoyoMeisaiYobiFieldDecimal, S.ShoyoMeisaiYobiFieldChar, S.ShoyoMeisaiYobiFieldVachar, S.ShoyoMeisaiYobiFieldDatetime, S.GetsujiGenzeimaeRuikei, S.GetsujiGenzeimaeKojoZan, S.GetsujiGenzeimaeShotokuzei, S.GetsujiGenzeiGaku, S.GetsujiGenzeiZan, S.LastUpdateUserID, S.LastUpdateTime
      FROM T_NkyShoyoCalc S
      JOIN T_NkyShoyoCalc C
        ON C.JimushoID = S.JimushoID AND C.NaibuID = S.NaibuID AND C.Tsuki = S.Tsuki AND C.Kai = S.Kai AND C.KanriID = S.KanriID
     WHERE S.JimushoID = @JimushoID AND S.NaibuID = @NaibuID
       AND NOT EXISTS (SELECT * FROM T_NkyShoyoMeisai L
                        WHERE L.JimushoID = C.JimushoID AND L.NaibuID = C.NaibuID AND L.Tsuki = C.Tsuki
                          AND L.Kai = C.Kai AND L.KanriID = C.KanriID AND L.LockFlg = 1)

    INSERT INTO T_NkyShoyoMeisaiShikyu (JimushoID, NaibuID, Tsuki, Kai, KanriID, KoumokuKbn, KoumokuID, KoumokuSetteichiKbn, KazeiTaisho, HikazeiTaisho, KoumokuSetteichi, KoyouKbnID, KoumokuLayoutID, KoumokuDisplayName, KoumokuZokuseiCode, KoumokuKeisanKbn, KoumokuKeisanShiki, ShikyuHasuShori, TitlePrintKbn, ChinginShukeiKbn, HoushuShukeiKbn, LastUpdateUserID, LastUpdateTime)
    SELECT S.JimushoID, S.NaibuID, S.Tsuki, S.Kai, S.KanriID, S.KoumokuKbn, S.KoumokuID, S.KoumokuSetteichiKbn, S.KazeiTaisho, S.HikazeiTaisho, S.KoumokuSetteichi, S.KoyouKbnID, S.KoumokuLayoutID, S.KoumokuDisplayName, S.KoumokuZokuseiCode, S.KoumokuKeisanKbn, S.KoumokuKeisanShiki, S.ShikyuHasuShori, S.TitlePrintKbn, S.ChinginShukeiKbn, S.HoushuShukeiKbn, S.LastUpdateUserID, S.LastUpdateTime
      FROM T_NkyShoyoCalcShikyu S
      JOIN T_NkyShoyoCalc C
        ON C.JimushoID = S.JimushoID AND C.NaibuID = S.NaibuID AND C.Tsuki = S.Tsuki AND C.Kai = S.Kai AND C.KanriID = S.KanriID
     WHERE S.JimushoID = @JimushoID AND S.NaibuID = @NaibuID
       AND NOT EXISTS (SELECT * FROM T_NkyShoyoMeisai L
                        WHERE L.JimushoID = C.JimushoID AND L.NaibuID = C.NaibuID AND L.Tsuki = C.Tsuki
                          AND L.Kai = C.Kai AND L.KanriID = C.KanriID AND L.LockFlg = 1)

    INSERT INTO T_NkyShoyoMeisaiKojo (JimushoID, NaibuID, Tsuki, Kai, KanriID, KoumokuKbn, KoumokuID, KoumokuSetteichi, KoyouKbnID, KoumokuZokuseiCode, KoumokuLayoutID, KoumokuDisplayName, KoumokuSetteichiKbn, KoumokuKeisanKbn, KoumokuKeisanShiki, KojoHasuShori, TitlePrintKbn, LastUpdateUserID, LastUpdateTime)
    SELECT S.JimushoID, S.NaibuID, S.Tsuki, S.Kai, S.KanriID, S.KoumokuKbn, S.KoumokuID, S.KoumokuSetteichi, S.KoyouKbnID, S.KoumokuZokuseiCode, S.KoumokuLayoutID, S.KoumokuDisplayName, S.KoumokuSetteichiKbn, S.KoumokuKeisanKbn, S.KoumokuKeisanShiki, S.KojoHasuShori, S.TitlePrintKbn, S.LastUpdateUserID, S.LastUpdateTime
      FROM T_NkyShoyoCalcKojo S
      JOIN T_NkyShoyoCalc C
        ON C.JimushoID = S.JimushoID AND C.NaibuID = S.NaibuID AND C.Tsuki = S.Tsuki AND C.Kai = S.Kai AND C.KanriID = S.KanriID
     WHERE S.JimushoID = @JimushoID AND S.NaibuID = @NaibuID
       AND NOT EXISTS (SELECT * FROM T_NkyShoyoMeisai L
                        WHERE L.JimushoID = C.JimushoID AND L.NaibuID = C.NaibuID AND L.Tsuki = C.Tsuki
                          AND L.Kai = C.Kai AND L.KanriID = C.KanriID AND L.LockFlg = 1)

    INSERT INTO T_NkyShoyoMeisaiSonota (JimushoID, NaibuID, Tsuki, Kai, KanriID, KoumokuKbn, KoumokuID, KoyouKbnID, KoumokuLayoutID, KoumokuDisplayName, KoumokuSetteichi, KoumokuSetteichiKbn, KoumokuZokuseiCode, TitlePrintKbn, LastUpdateUserID, LastUpdateTime)
    SELECT S.JimushoID, S.NaibuID, S.Tsuki, S.Kai, S.KanriID, S.KoumokuKbn, S.KoumokuID, S.KoyouKbnID, S.KoumokuLayoutID, S.KoumokuDisplayName, S.KoumokuSetteichi, S.KoumokuSetteichiKbn, S.KoumokuZokuseiCode, S.TitlePrintKbn, S.LastUpdateUserID, S.LastUpdateTime
      FROM T_NkyShoyoCalcSonota S
      JOIN T_NkyShoyoCalc C
        ON C.JimushoID = S.JimushoID AND C.NaibuID = S.NaibuID AND C.Tsuki = S.Tsuki AND C.Kai = S.Kai AND C.KanriID = S.KanriID
     WHERE S.JimushoID = @JimushoID AND S.NaibuID = @NaibuID
       AND NOT EXISTS (SELECT * FROM T_NkyShoyoMeisai L
                        WHERE L.JimushoID = C.JimushoID AND L.NaibuID = C.NaibuID AND L.Tsuki = C.Tsuki
                          AND L.Kai = C.Kai AND L.KanriID = C.KanriID AND L.LockFlg = 1)

END
GO
