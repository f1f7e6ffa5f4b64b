-- Social insurance calculation of a client (of the employee @KanriID when it is not 0).
--   @RirekiUpdateKbn '1' (standard remuneration determination) and '9' (after a data import): in
--     T_NkyShahoSantei, the pay of each of the three base months (cash + in kind), the total and
--     the average (whole yen, rounded down) over the months with at least 17 base days, and the
--     health and pension grades and standard remunerations decided from the average (the
--     corrected average ShuseiHeikin where one is given) by the grade tables
--     (M_NkyHyojunHoushuKenpo / -Kounen) valid in the month the new remuneration applies from
--     (TekiyoKaishiYm), with the difference from the grades before. With '1' the decided grades
--     also become the employee's grade history (M_NkyShainToukyuRireki) from that month on: the
--     period before ends the day before, and a period already starting that day is replaced.
--   @RirekiUpdateKbn '2' and '3' (premiums after a change of application or of rates): the
--     premiums of M_NkyShainRyoritsu valid on @TekiyoYmd for health (1), care (2), pension (3) and
--     pension fund (4): the rates valid then (M_NkyRyoritsu of the client, ShahoToukyu 0), the
--     employee's premium SanteiHokenryo = standard remuneration (health for 1 and 2, pension for
--     3 and 4) x rate / 1000 with a fraction of 0.5 or less dropped and more rounded up, and the
--     company's share = remuneration x total rate / 1000 (rounded down) - employee's premium;
--     Hokenryo and KaishaHokenryo take these unless they are set by hand (HokenryoKbn,
--     KaishaHokenryoKbn).
CREATE PROCEDURE [dbo].[UP_NkyShahoCalc]
    @JimushoID varchar(10),
    @NaibuID int,
    @TekiyoYmd varchar(8) = NULL,
    @RirekiUpdateKbn varchar(2) = '1',
    @KanriID int = 0,
    @UpdateUserID varchar(80) = NULL
AS
BEGIN
    DECLARE @Ymd varchar(8)
    SET @Ymd = ISNULL(NULLIF(@TekiyoYmd, ''), CONVERT(char(8), GETDATE(), 112))
    IF @KanriID IS NULL
        SET @KanriID = 0

    IF @RirekiUpdateKbn IN ('1', '9')
    BEGIN
        UPDATE T_NkyShahoSantei
           SET ShiharaiGakuKei1 = ISNULL(KinsenShiharai1, 0) + ISNULL(GenbutsuShiharai1, 0),
               ShiharaiGakuKei2 = ISNULL(KinsenShiharai2, 0) + ISNULL(GenbutsuShiharai2, 0),
               ShiharaiGakuKei3 = ISNULL(KinsenShiharai3, 0) + ISNULL(GenbutsuShiharai3, 0)
         WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID AND (@KanriID = 0 OR KanriID = @KanriID)

        UPDATE T_NkyShahoSantei
           SET ShikyuGoukei = CASE WHEN ISNULL(ShiharaiKisoNissu1, 0) >= 17 THEN ShiharaiGakuKei1 ELSE 0 END
                            + CASE WHEN ISNULL(ShiharaiKisoNissu2, 0) >= 17 THEN ShiharaiGakuKei2 ELSE 0 END
                            + CASE WHEN ISNULL(ShiharaiKisoNissu3, 0) >= 17 THEN ShiharaiGakuKei3 ELSE 0 END
         WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID AND (@KanriID = 0 OR KanriID = @KanriID)

        UPDATE T_NkyShahoSantei
           SET ShikyuHeikin = CASE WHEN ISNULL(ShiharaiKisoNissu1, 0) >= 17 OR ISNULL(ShiharaiKisoNissu2, 0) >= 17
                                        OR ISNULL(ShiharaiKisoNissu3, 0) >= 17
                                   THEN FLOOR(ShikyuGoukei
                                              / (CASE WHEN ISNULL(ShiharaiKisoNissu1, 0) >= 17 THEN 1 ELSE 0 END
                                               + CASE WHEN ISNULL(ShiharaiKisoNissu2, 0) >= 17 THEN 1 ELSE 0 END
                                               + CASE WHEN ISNULL(ShiharaiKisoNissu3, 0) >= 17 THEN 1 ELSE 0 END))
                                   ELSE 0 END
         WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID AND (@KanriID = 0 OR KanriID = @KanriID)

        UPDATE T_NkyShahoSantei
           SET KetteiKenpoToukyu = (SELECT MAX(H.KenpoToukyu) FROM M_NkyHyojunHoushuKenpo H
                                     WHERE H.JimushoID = T_NkyShahoSantei.JimushoID
                                       AND T_NkyShahoSantei.TekiyoKaishiYm + '01' BETWEEN H.StartYmd AND H.EndYmd
                                       AND H.HoushuKagen <= ISNULL(T_NkyShahoSantei.ShuseiHeikin, T_NkyShahoSantei.ShikyuHeikin)
                                       AND (ISNULL(H.HoushuJyogen, 0) = 0
                                            OR ISNULL(T_NkyShahoSantei.ShuseiHeikin, T_NkyShahoSantei.ShikyuHeikin) < H.HoushuJyogen)),
               KetteiKounenToukyu = (SELECT MAX(H.KounenToukyu) FROM M_NkyHyojunHoushuKounen H
                                      WHERE H.JimushoID = T_NkyShahoSantei.JimushoID
                                        AND T_NkyShahoSantei.TekiyoKaishiYm + '01' BETWEEN H.StartYmd AND H.EndYmd
                                        AND H.HoushuKagen <= ISNULL(T_NkyShahoSantei.ShuseiHeikin, T_NkyShahoSantei.ShikyuHeikin)
                                        AND (ISNULL(H.HoushuJyogen, 0) = 0
                                             OR ISNULL(T_NkyShahoSantei.ShuseiHeikin, T_NkyShahoSantei.ShikyuHeikin) < H.HoushuJyogen))
         WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID AND (@KanriID = 0 OR KanriID = @KanriID)

        UPDATE T_NkyShahoSantei
           SET KetteiKenpoHoushu = (SELECT MAX(H.HyojunHoushu) FROM M_NkyHyojunHoushuKenpo H
                                     WHERE H.JimushoID = T_NkyShahoSantei.JimushoID
                                       AND T_NkyShahoSantei.TekiyoKaishiYm + '01' BETWEEN H.StartYmd AND H.EndYmd
                                       AND H.KenpoToukyu = T_NkyShahoSantei.KetteiKenpoToukyu),
               KetteiKounenHoushu = (SELECT MAX(H.HyojunHoushu) FROM M_NkyHyojunHoushuKounen H
                                      WHERE H.JimushoID = T_NkyShahoSantei.JimushoID
                                        AND T_NkyShahoSantei.TekiyoKaishiYm + '01' BETWEEN H.StartYmd AND H.EndYmd
                                        AND H.KounenToukyu = T_NkyShahoSantei.KetteiKounenToukyu),
               KenpoToukyuSa = KetteiKenpoToukyu - JyuzenKenpoToukyu,
               KounenToukyuSa = KetteiKounenToukyu - JyuzenKounenToukyu,
               LastUpdateUserID = @UpdateUserID,
               LastUpdateTime = GETDATE()
         WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID AND (@KanriID = 0 OR KanriID = @KanriID)
    END

    IF @RirekiUpdateKbn = '1'
    BEGIN
        SELECT KanriID,
               TekiyoKaishiYm + '01' AS StartYmd,
               CONVERT(char(8), DATEADD(day, -1, CONVERT(datetime, TekiyoKaishiYm + '01')), 112) AS PrevEndYmd,
               KetteiKenpoHoushu, KetteiKounenHoushu, KetteiKenpoToukyu, KetteiKounenToukyu,
               ISNULL(ShuseiHeikin, ShikyuHeikin) AS HeikinHoushu
          INTO #Toukyu
          FROM T_NkyShahoSantei
         WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID AND (@KanriID = 0 OR KanriID = @KanriID)
           AND LEN(TekiyoKaishiYm) = 6
           AND (KetteiKenpoToukyu IS NOT NULL OR KetteiKounenToukyu IS NOT NULL)

        DELETE FROM M_NkyShainToukyuRireki
         WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID
           AND EXISTS (SELECT * FROM #Toukyu T
                        WHERE T.KanriID = M_NkyShainToukyuRireki.KanriID AND T.StartYmd = M_NkyShainToukyuRireki.StartYmd)

        UPDATE M_NkyShainToukyuRireki
           SET EndYmd = (SELECT MAX(T.PrevEndYmd) FROM #Toukyu T WHERE T.KanriID = M_NkyShainToukyuRireki.KanriID),
               LastUpdateUserID = @UpdateUserID,
               LastUpdateTime = GETDATE()
         WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID
           AND EXISTS (SELECT * FROM #Toukyu T
                        WHERE T.KanriID = M_NkyShainToukyuRireki.KanriID
                          AND M_NkyShainToukyuRireki.StartYmd < T.StartYmd
                          AND M_NkyShainToukyuRireki.EndYmd >= T.StartYmd)

        INSERT INTO M_NkyShainToukyuRireki (JimushoID, NaibuID, KanriID, StartYmd, EndYmd, KenpoHoushu, KounenHoushu,
                                            KenpoToukyu, KounenToukyu, HeikinHoushu, RirekiUpdateKbn, LastUpdateUserID, LastUpdateTime)
        SELECT @JimushoID, @NaibuID, T.KanriID, T.StartYmd, '99999999', T.KetteiKenpoHoushu, T.KetteiKounenHoushu,
               T.KetteiKenpoToukyu, T.KetteiKounenToukyu, T.HeikinHoushu, @RirekiUpdateKbn, @UpdateUserID, GETDATE()
          FROM #Toukyu T

        DROP TABLE #Toukyu
    END

    IF @RirekiUpdateKbn IN ('2', '3')
    BEGIN
        SELECT R.KanriID, R.HokenShubetsu, R.StartYmd,
               ISNULL((SELECT MAX(C.ZentaiRyoritsu) FROM M_NkyRyoritsu C
                        WHERE C.JimushoID = R.JimushoID AND C.NaibuID = R.NaibuID AND C.HokenShubetsu = R.HokenShubetsu
                          AND ISNULL(C.JigyoshoID, 0) = 0 AND ISNULL(C.ShahoToukyu, 0) = 0
                          AND @Ymd BETWEEN C.StartYmd AND C.EndYmd), R.ZentaiRyoritsu) AS ZentaiRyoritsu,
               ISNULL((SELECT MAX(C.Ryoritsu) FROM M_NkyRyoritsu C
                        WHERE C.JimushoID = R.JimushoID AND C.NaibuID = R.NaibuID AND C.HokenShubetsu = R.HokenShubetsu
                          AND ISNULL(C.JigyoshoID, 0) = 0 AND ISNULL(C.ShahoToukyu, 0) = 0
                          AND @Ymd BETWEEN C.StartYmd AND C.EndYmd), R.Ryoritsu) AS Ryoritsu,
               ISNULL((SELECT MAX(CASE WHEN R.HokenShubetsu IN (1, 2) THEN T.KenpoHoushu ELSE T.KounenHoushu END)
                         FROM M_NkyShainToukyuRireki T
                        WHERE T.JimushoID = R.JimushoID AND T.NaibuID = R.NaibuID AND T.KanriID = R.KanriID
                          AND @Ymd BETWEEN T.StartYmd AND T.EndYmd), 0) AS Houshu
          INTO #Ryoritsu
          FROM M_NkyShainRyoritsu R
         WHERE R.JimushoID = @JimushoID AND R.NaibuID = @NaibuID AND (@KanriID = 0 OR R.KanriID = @KanriID)
           AND R.HokenShubetsu BETWEEN 1 AND 4
           AND @Ymd BETWEEN R.StartYmd AND R.EndYmd

        SELECT KanriID, HokenShubetsu, StartYmd, ZentaiRyoritsu, Ryoritsu,
               FLOOR(Houshu * Ryoritsu / 1000)
                 + CASE WHEN Houshu * Ryoritsu / 1000 - FLOOR(Houshu * Ryoritsu / 1000) > 0.5 THEN 1 ELSE 0 END AS SanteiHokenryo,
               FLOOR(Houshu * ZentaiRyoritsu / 1000) AS ZentaiHokenryo
          INTO #Hokenryo
          FROM #Ryoritsu

        UPDATE M_NkyShainRyoritsu
           SET ZentaiRyoritsu = (SELECT H.ZentaiRyoritsu FROM #Hokenryo H
                                  WHERE H.KanriID = M_NkyShainRyoritsu.KanriID AND H.HokenShubetsu = M_NkyShainRyoritsu.HokenShubetsu
                                    AND H.StartYmd = M_NkyShainRyoritsu.StartYmd),
               Ryoritsu = (SELECT H.Ryoritsu FROM #Hokenryo H
                            WHERE H.KanriID = M_NkyShainRyoritsu.KanriID AND H.HokenShubetsu = M_NkyShainRyoritsu.HokenShubetsu
                              AND H.StartYmd = M_NkyShainRyoritsu.StartYmd),
               SanteiHokenryo = (SELECT H.SanteiHokenryo FROM #Hokenryo H
                                  WHERE H.KanriID = M_NkyShainRyoritsu.KanriID AND H.HokenShubetsu = M_NkyShainRyoritsu.HokenShubetsu
                                    AND H.StartYmd = M_NkyShainRyoritsu.StartYmd),
               LastUpdateUserID = @UpdateUserID,
               LastUpdateTime = GETDATE()
         WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID
           AND EXISTS (SELECT * FROM #Hokenryo H
                        WHERE H.KanriID = M_NkyShainRyoritsu.KanriID AND H.HokenShubetsu = M_NkyShainRyoritsu.HokenShubetsu
                          AND H.StartYmd = M_NkyShainRyoritsu.StartYmd)

        UPDATE M_NkyShainRyoritsu
           SET Hokenryo = SanteiHokenryo
         WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID AND ISNULL(HokenryoKbn, 0) = 0
           AND EXISTS (SELECT * FROM #Hokenryo H
                        WHERE H.KanriID = M_NkyShainRyoritsu.KanriID AND H.HokenShubetsu = M_NkyShainRyoritsu.HokenShubetsu
                          AND H.StartYmd = M_NkyShainRyoritsu.StartYmd)

        UPDATE M_NkyShainRyoritsu
           SET KaishaHokenryo = (SELECT H.ZentaiHokenryo - H.SanteiHokenryo FROM #Hokenryo H
                                  WHERE H.KanriID = M_NkyShainRyoritsu.KanriID AND H.HokenShubetsu = M_NkyShainRyoritsu.HokenShubetsu
                                    AND H.StartYmd = M_NkyShainRyoritsu.StartYmd)
         WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID AND ISNULL(KaishaHokenryoKbn, 0) = 0
           AND EXISTS (SELECT * FROM #Hokenryo H
                        WHERE H.KanriID = M_NkyShainRyoritsu.KanriID AND H.HokenShubetsu = M_NkyShainRyoritsu.HokenShubetsu
                          AND H.StartYmd = M_NkyShainRyoritsu.StartYmd)

        DROP TABLE #Hokenryo
        DROP TABLE #Ryoritsu
    END
END
GO
