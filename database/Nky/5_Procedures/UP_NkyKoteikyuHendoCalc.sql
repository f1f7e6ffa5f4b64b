-- Marks the salary statements of a client in the calculation table (T_NkyKyuyoCalc) whose fixed
-- pay has changed: KoteikyuHendouKbn '1' where the sum of the fixed payment items (items of
-- M_NkyKyuyoShikyu with KoteiHendouKbn 0 on the pay date) differs from that of the employee's
-- previous statement (the latest T_NkyKyuyoMeisai paid before), '0' otherwise or when there is
-- no previous statement. Locked statements (LockFlg) keep their mark.
CREATE PROCEDURE [dbo].[UP_NkyKoteikyuHendoCalc]
    @JimushoID varchar(10),
    @NaibuID int,
    @TekiyoYmd varchar(8) = NULL,
    @UpdateUserID varchar(80) = NULL
AS
BEGIN
    SELECT C.Tsuki, C.Kai, C.KanriID,
           ISNULL((SELECT SUM(D.KoumokuSetteichi)
                     FROM T_NkyKyuyoCalcShikyu D
                     JOIN M_NkyKyuyoShikyu I
                       ON I.JimushoID = D.JimushoID AND I.NaibuID = D.NaibuID
                      AND I.KoumokuKbn = D.KoumokuKbn AND I.KoumokuID = D.KoumokuID
                      AND CONVERT(char(8), C.Shikyubi, 112) BETWEEN I.StartYmd AND I.EndYmd
                    WHERE D.JimushoID = C.JimushoID AND D.NaibuID = C.NaibuID AND D.Tsuki = C.Tsuki
                      AND D.Kai = C.Kai AND D.KanriID = C.KanriID AND I.KoteiHendouKbn = 0), 0) AS Kotei,
           (SELECT MAX(P.Shikyubi)
              FROM T_NkyKyuyoMeisai P
             WHERE P.JimushoID = C.JimushoID AND P.NaibuID = C.NaibuID AND P.KanriID = C.KanriID
               AND P.Shikyubi < C.Shikyubi) AS ZenShikyubi
      INTO #Kotei
      FROM T_NkyKyuyoCalc C
     WHERE C.JimushoID = @JimushoID
       AND C.NaibuID = @NaibuID
       AND ISNULL(C.LockFlg, 0) = 0

    SELECT K.Tsuki, K.Kai, K.KanriID,
           ISNULL((SELECT SUM(D.KoumokuSetteichi)
                     FROM T_NkyKyuyoMeisai P
                     JOIN T_NkyKyuyoMeisaiShikyu D
                       ON D.JimushoID = P.JimushoID AND D.NaibuID = P.NaibuID AND D.Tsuki = P.Tsuki
                      AND D.Kai = P.Kai AND D.KanriID = P.KanriID
                     JOIN M_NkyKyuyoShikyu I
                       ON I.JimushoID = D.JimushoID AND I.NaibuID = D.NaibuID
                      AND I.KoumokuKbn = D.KoumokuKbn AND I.KoumokuID = D.KoumokuID
                      AND CONVERT(char(8), P.Shikyubi, 112) BETWEEN I.StartYmd AND I.EndYmd
                    WHERE P.JimushoID = @JimushoID AND P.NaibuID = @NaibuID AND P.KanriID = K.KanriID
                      AND P.Shikyubi = K.ZenShikyubi AND I.KoteiHendouKbn = 0), 0) AS ZenKotei,
           CASE WHEN K.ZenShikyubi IS NULL THEN 0 ELSE 1 END AS HasZen,
           K.Kotei
      INTO #Hendo
      FROM #Kotei K

    UPDATE T_NkyKyuyoCalc
       SET KoteikyuHendouKbn = (SELECT CASE WHEN H.HasZen = 1 AND H.Kotei <> H.ZenKotei THEN '1' ELSE '0' END
                                  FROM #Hendo H
                                 WHERE H.Tsuki = T_NkyKyuyoCalc.Tsuki AND H.Kai = T_NkyKyuyoCalc.Kai
                                   AND H.KanriID = T_NkyKyuyoCalc.KanriID),
           LastUpdateUserID = @UpdateUserID,
           LastUpdateTime = GETDATE()
     WHERE JimushoID = @JimushoID
       AND NaibuID = @NaibuID
       AND ISNULL(LockFlg, 0) = 0

    DROP TABLE #Hendo
    DROP TABLE #Kotei
END
GO
