-- The annual wage ledger of the company (user-defined form): one row per salary month paid from
-- @ShikyubiFrom to @ShikyubiTo with the sums over the employees within the office, department and
-- employee code ranges and listed in @x_KanriID ('10,20,30'), and their number in ShainCount.
-- The item columns follow the item masters valid on @GyomuDate (yyyyMMdd or yyyy/MM/dd; else
-- today), as the form's titles do: ShikyuMonth<nn> the payment item shown at position nn
-- (HyojiJunjo 1 to 8), Kintai<nn> the attendance item nn, Yukyu<nn> the paid-leave items in the
-- form's order (1, 3, 5, 2, 4, then 6 to 12), Sonota<n>Month the other items 1 and 2; KihonKyuMonth
-- and TsukinHi the payment items 1 (base pay) and 2 (commuting); the statutory deductions the
-- deduction items 1 health, 2 care, 3 pension, 4 pension fund, 5 social insurance adjustment,
-- 6 employment insurance, 7 income tax and 8 resident tax.
CREATE PROCEDURE [dbo].[UP_NkySelectNenkanKaisya]
    @JimushoID varchar(10),
    @NaibuID int,
    @GyomuDate varchar(10) = NULL,
    @ShikyubiFrom datetime = NULL,
    @ShikyubiTo datetime = NULL,
    @JigyoshoCodeFrom varchar(20) = NULL,
    @JigyoshoCodeTo varchar(20) = NULL,
    @BukaCodeFrom varchar(50) = NULL,
    @BukaCodeTo varchar(50) = NULL,
    @ShainCodeFrom varchar(50) = NULL,
    @ShainCodeTo varchar(50) = NULL,
    @x_KanriID varchar(8000) = NULL
AS
BEGIN
    SET NOCOUNT ON

    DECLARE @Ymd varchar(8)
    SET @Ymd = COALESCE(NULLIF(REPLACE(@GyomuDate, '/', ''), ''), CONVERT(char(8), GETDATE(), 112))

    SELECT M.KanriID, M.Tsuki, M.Kai, M.Shikyubi, M.ShainCode,
           SUM(CASE WHEN V.KoumokuKbn = '3' AND V.KoumokuID = 1 THEN V.KoumokuSetteichi END) AS KihonKyuMonth,
           SUM(CASE WHEN V.KoumokuKbn = '3' AND V.KoumokuID = 2 THEN V.KoumokuSetteichi END) AS TsukinHi,
           SUM(CASE WHEN V.KoumokuKbn = '3' AND V.HyojiJunjo = 1 THEN V.KoumokuSetteichi END) AS ShikyuMonth01,
           SUM(CASE WHEN V.KoumokuKbn = '3' AND V.HyojiJunjo = 2 THEN V.KoumokuSetteichi END) AS ShikyuMonth02,
           SUM(CASE WHEN V.KoumokuKbn = '3' AND V.HyojiJunjo = 3 THEN V.KoumokuSetteichi END) AS ShikyuMonth03,
           SUM(CASE WHEN V.KoumokuKbn = '3' AND V.HyojiJunjo = 4 THEN V.KoumokuSetteichi END) AS ShikyuMonth04,
           SUM(CASE WHEN V.KoumokuKbn = '3' AND V.HyojiJunjo = 5 THEN V.KoumokuSetteichi END) AS ShikyuMonth05,
           SUM(CASE WHEN V.KoumokuKbn = '3' AND V.HyojiJunjo = 6 THEN V.KoumokuSetteichi END) AS ShikyuMonth06,
           SUM(CASE WHEN V.KoumokuKbn = '3' AND V.HyojiJunjo = 7 THEN V.KoumokuSetteichi END) AS ShikyuMonth07,
           SUM(CASE WHEN V.KoumokuKbn = '3' AND V.HyojiJunjo = 8 THEN V.KoumokuSetteichi END) AS ShikyuMonth08,
           SUM(CASE WHEN V.KoumokuKbn = '1' AND V.KoumokuID = 1 THEN V.KoumokuSetteichi END) AS Kintai01,
           SUM(CASE WHEN V.KoumokuKbn = '1' AND V.KoumokuID = 2 THEN V.KoumokuSetteichi END) AS Kintai02,
           SUM(CASE WHEN V.KoumokuKbn = '1' AND V.KoumokuID = 3 THEN V.KoumokuSetteichi END) AS Kintai03,
           SUM(CASE WHEN V.KoumokuKbn = '1' AND V.KoumokuID = 4 THEN V.KoumokuSetteichi END) AS Kintai04,
           SUM(CASE WHEN V.KoumokuKbn = '1' AND V.KoumokuID = 5 THEN V.KoumokuSetteichi END) AS Kintai05,
           SUM(CASE WHEN V.KoumokuKbn = '1' AND V.KoumokuID = 6 THEN V.KoumokuSetteichi END) AS Kintai06,
           SUM(CASE WHEN V.KoumokuKbn = '1' AND V.KoumokuID = 7 THEN V.KoumokuSetteichi END) AS Kintai07,
           SUM(CASE WHEN V.KoumokuKbn = '1' AND V.KoumokuID = 8 THEN V.KoumokuSetteichi END) AS Kintai08,
           SUM(CASE WHEN V.KoumokuKbn = '1' AND V.KoumokuID = 9 THEN V.KoumokuSetteichi END) AS Kintai09,
           SUM(CASE WHEN V.KoumokuKbn = '1' AND V.KoumokuID = 10 THEN V.KoumokuSetteichi END) AS Kintai10,
           SUM(CASE WHEN V.KoumokuKbn = '6' AND V.KoumokuID = 1 THEN V.KoumokuSetteichi END) AS Yukyu01,
           SUM(CASE WHEN V.KoumokuKbn = '6' AND V.KoumokuID = 3 THEN V.KoumokuSetteichi END) AS Yukyu02,
           SUM(CASE WHEN V.KoumokuKbn = '6' AND V.KoumokuID = 5 THEN V.KoumokuSetteichi END) AS Yukyu03,
           SUM(CASE WHEN V.KoumokuKbn = '6' AND V.KoumokuID = 2 THEN V.KoumokuSetteichi END) AS Yukyu04,
           SUM(CASE WHEN V.KoumokuKbn = '6' AND V.KoumokuID = 4 THEN V.KoumokuSetteichi END) AS Yukyu05,
           SUM(CASE WHEN V.KoumokuKbn = '6' AND V.KoumokuID = 6 THEN V.KoumokuSetteichi END) AS Yukyu06,
           SUM(CASE WHEN V.KoumokuKbn = '6' AND V.KoumokuID = 7 THEN V.KoumokuSetteichi END) AS Yukyu07,
           SUM(CASE WHEN V.KoumokuKbn = '6' AND V.KoumokuID = 8 THEN V.KoumokuSetteichi END) AS Yukyu08,
           SUM(CASE WHEN V.KoumokuKbn = '6' AND V.KoumokuID = 9 THEN V.KoumokuSetteichi END) AS Yukyu09,
           SUM(CASE WHEN V.KoumokuKbn = '6' AND V.KoumokuID = 10 THEN V.KoumokuSetteichi END) AS Yukyu10,
           SUM(CASE WHEN V.KoumokuKbn = '6' AND V.KoumokuID = 11 THEN V.KoumokuSetteichi END) AS Yukyu11,
           SUM(CASE WHEN V.KoumokuKbn = '6' AND V.KoumokuID = 12 THEN V.KoumokuSetteichi END) AS Yukyu12,
           SUM(CASE WHEN V.KoumokuKbn = '3' AND V.KoumokuID NOT IN (1, 2) AND (V.HyojiJunjo IS NULL OR V.HyojiJunjo NOT BETWEEN 1 AND 8) THEN V.KoumokuSetteichi END) AS SonotaShikyuKei,
           MAX(M.TsukinIkkatsuShikyu) AS TsukinHiMonth,
           MAX(M.HikazeiTaisho) AS HikazeiTaisho,
           MAX(M.KazeiTaisho) AS TotalKazeiTaisho,
           MAX(M.TotalShikyu) AS TotalShikyu,
           SUM(CASE WHEN V.KoumokuKbn = '4' AND V.KoumokuID = 1 THEN V.KoumokuSetteichi END) AS KenkoHoken,
           SUM(CASE WHEN V.KoumokuKbn = '4' AND V.KoumokuID = 2 THEN V.KoumokuSetteichi END) AS KaigoHoken,
           SUM(CASE WHEN V.KoumokuKbn = '4' AND V.KoumokuID = 3 THEN V.KoumokuSetteichi END) AS KoseiNenkin,
           SUM(CASE WHEN V.KoumokuKbn = '4' AND V.KoumokuID = 4 THEN V.KoumokuSetteichi END) AS NenkinKikin,
           SUM(CASE WHEN V.KoumokuKbn = '4' AND V.KoumokuID = 6 THEN V.KoumokuSetteichi END) AS KoyoHoken,
           SUM(CASE WHEN V.KoumokuKbn = '4' AND V.KoumokuID = 5 THEN V.KoumokuSetteichi END) AS ShahoChosei,
           SUM(CASE WHEN V.KoumokuKbn = '4' AND V.KoumokuID BETWEEN 1 AND 8 THEN V.KoumokuSetteichi END) AS HoteiKojokei,
           SUM(CASE WHEN V.KoumokuKbn = '4' AND V.KoumokuID = 7 THEN V.KoumokuSetteichi END) AS Shutokuzei,
           SUM(CASE WHEN V.KoumokuKbn = '4' AND V.KoumokuID = 8 THEN V.KoumokuSetteichi END) AS JuminZei,
           SUM(CASE WHEN V.KoumokuKbn = '4' AND V.KoumokuID > 8 THEN V.KoumokuSetteichi END) AS SonotaKoJoKei,
           MAX(M.KojoGokei) AS KojoGokei,
           MAX(M.Chosei) AS Chosei,
           MAX(M.KojoSokei) AS KojoSokei,
           MAX(M.SashihikiShikyu) AS SashihikiShikyu,
           MAX(M.Fuyosu) AS Fuyosu,
           SUM(CASE WHEN V.KoumokuKbn = '5' AND V.KoumokuID = 1 THEN V.KoumokuSetteichi END) AS Sonota1Month,
           SUM(CASE WHEN V.KoumokuKbn = '5' AND V.KoumokuID = 2 THEN V.KoumokuSetteichi END) AS Sonota2Month
      INTO #Data
      FROM T_NkyKyuyoMeisai M
      LEFT JOIN (
            SELECT D.JimushoID, D.NaibuID, D.Tsuki, D.Kai, D.KanriID, D.KoumokuKbn, D.KoumokuID, D.KoumokuSetteichi,
                   I.HyojiJunjo
              FROM (
                    SELECT JimushoID, NaibuID, Tsuki, Kai, KanriID, KoumokuKbn, KoumokuID, KoumokuSetteichi FROM T_NkyKyuyoMeisaiKintai
                    UNION ALL
                    SELECT JimushoID, NaibuID, Tsuki, Kai, KanriID, KoumokuKbn, KoumokuID, KoumokuSetteichi FROM T_NkyKyuyoMeisaiTanka
                    UNION ALL
                    SELECT JimushoID, NaibuID, Tsuki, Kai, KanriID, KoumokuKbn, KoumokuID, KoumokuSetteichi FROM T_NkyKyuyoMeisaiShikyu
                    UNION ALL
                    SELECT JimushoID, NaibuID, Tsuki, Kai, KanriID, KoumokuKbn, KoumokuID, KoumokuSetteichi FROM T_NkyKyuyoMeisaiKojo
                    UNION ALL
                    SELECT JimushoID, NaibuID, Tsuki, Kai, KanriID, KoumokuKbn, KoumokuID, KoumokuSetteichi FROM T_NkyKyuyoMeisaiSonota
                   ) D
              LEFT JOIN V_NkyKyuyoKoumoku I
                ON I.JimushoID = D.JimushoID AND I.NaibuID = D.NaibuID
               AND I.KoumokuKbn = D.KoumokuKbn AND I.KoumokuID = D.KoumokuID
               AND I.UchiwakeKoumokuKbn = '0'
               AND @Ymd BETWEEN I.StartYmd AND I.EndYmd
           ) V
        ON V.JimushoID = M.JimushoID AND V.NaibuID = M.NaibuID AND V.Tsuki = M.Tsuki
       AND V.Kai = M.Kai AND V.KanriID = M.KanriID
     WHERE M.JimushoID = @JimushoID
       AND M.NaibuID = @NaibuID
       AND (@ShikyubiFrom IS NULL OR M.Shikyubi >= @ShikyubiFrom)
       AND (@ShikyubiTo IS NULL OR M.Shikyubi <= @ShikyubiTo)
       AND (@JigyoshoCodeFrom IS NULL OR M.JigyoshoCode >= CONVERT(int, @JigyoshoCodeFrom))
       AND (@JigyoshoCodeTo IS NULL OR M.JigyoshoCode <= CONVERT(int, @JigyoshoCodeTo))
       AND (@BukaCodeFrom IS NULL OR M.BukaCode >= @BukaCodeFrom)
       AND (@BukaCodeTo IS NULL OR M.BukaCode <= @BukaCodeTo)
       AND (@ShainCodeFrom IS NULL OR M.ShainCode >= @ShainCodeFrom)
       AND (@ShainCodeTo IS NULL OR M.ShainCode <= @ShainCodeTo)
       AND (@x_KanriID IS NULL OR ',' + @x_KanriID + ',' LIKE '%,' + CONVERT(varchar(10), M.KanriID) + ',%')
     GROUP BY M.JimushoID, M.NaibuID, M.Tsuki, M.Kai, M.KanriID, M.Shikyubi, M.ShainCode

    SELECT D.Tsuki,
           D.Tsuki AS ShikyuMonth,
           MAX(D.Shikyubi) AS ShikyuBiMonth,
           SUM(D.KihonKyuMonth) AS KihonKyuMonth,
           SUM(D.TsukinHi) AS TsukinHi,
           SUM(D.ShikyuMonth01) AS ShikyuMonth01,
           SUM(D.ShikyuMonth02) AS ShikyuMonth02,
           SUM(D.ShikyuMonth03) AS ShikyuMonth03,
           SUM(D.ShikyuMonth04) AS ShikyuMonth04,
           SUM(D.ShikyuMonth05) AS ShikyuMonth05,
           SUM(D.ShikyuMonth06) AS ShikyuMonth06,
           SUM(D.ShikyuMonth07) AS ShikyuMonth07,
           SUM(D.ShikyuMonth08) AS ShikyuMonth08,
           SUM(D.Kintai01) AS Kintai01,
           SUM(D.Kintai02) AS Kintai02,
           SUM(D.Kintai03) AS Kintai03,
           SUM(D.Kintai04) AS Kintai04,
           SUM(D.Kintai05) AS Kintai05,
           SUM(D.Kintai06) AS Kintai06,
           SUM(D.Kintai07) AS Kintai07,
           SUM(D.Kintai08) AS Kintai08,
           SUM(D.Kintai09) AS Kintai09,
           SUM(D.Kintai10) AS Kintai10,
           SUM(D.Yukyu01) AS Yukyu01,
           SUM(D.Yukyu02) AS Yukyu02,
           SUM(D.Yukyu03) AS Yukyu03,
           SUM(D.Yukyu04) AS Yukyu04,
           SUM(D.Yukyu05) AS Yukyu05,
           SUM(D.Yukyu06) AS Yukyu06,
           SUM(D.Yukyu07) AS Yukyu07,
           SUM(D.Yukyu08) AS Yukyu08,
           SUM(D.Yukyu09) AS Yukyu09,
           SUM(D.Yukyu10) AS Yukyu10,
           SUM(D.Yukyu11) AS Yukyu11,
           SUM(D.Yukyu12) AS Yukyu12,
           SUM(D.SonotaShikyuKei) AS SonotaShikyuKei,
           SUM(D.TsukinHiMonth) AS TsukinHiMonth,
           SUM(D.HikazeiTaisho) AS HikazeiTaisho,
           SUM(D.TotalKazeiTaisho) AS TotalKazeiTaisho,
           SUM(D.TotalShikyu) AS TotalShikyu,
           SUM(D.KenkoHoken) AS KenkoHoken,
           SUM(D.KaigoHoken) AS KaigoHoken,
           SUM(D.KoseiNenkin) AS KoseiNenkin,
           SUM(D.NenkinKikin) AS NenkinKikin,
           SUM(D.KoyoHoken) AS KoyoHoken,
           SUM(D.ShahoChosei) AS ShahoChosei,
           SUM(D.HoteiKojokei) AS HoteiKojokei,
           SUM(D.Shutokuzei) AS Shutokuzei,
           SUM(D.JuminZei) AS JuminZei,
           SUM(D.SonotaKoJoKei) AS SonotaKoJoKei,
           SUM(D.KojoGokei) AS KojoGokei,
           SUM(D.Chosei) AS Chosei,
           SUM(D.KojoSokei) AS KojoSokei,
           SUM(D.SashihikiShikyu) AS SashihikiShikyu,
           SUM(D.Fuyosu) AS Fuyosu,
           SUM(D.Sonota1Month) AS Sonota1Month,
           SUM(D.Sonota2Month) AS Sonota2Month,
           COUNT(DISTINCT D.KanriID) AS ShainCount
      FROM #Data D
     GROUP BY D.Tsuki
     ORDER BY MAX(D.Shikyubi), D.Tsuki

    DROP TABLE #Data
END
GO
