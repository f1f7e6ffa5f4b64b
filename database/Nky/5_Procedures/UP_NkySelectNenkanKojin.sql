-- The annual wage ledger of each employee (user-defined form): one row per salary statement
-- (T_NkyKyuyoMeisai) paid from @ShikyubiFrom to @ShikyubiTo, the statements of each employee
-- together in pay-date order and the employees in the order of the employee list (office,
-- department and employee code of their latest master row), for the employees within the
-- office, department and employee code ranges, listed in @x_KanriID ('10,20,30') and not
-- retired on or before @TaishokuYmd.
-- The item columns follow the item masters valid on @GyomuDate (yyyyMMdd or yyyy/MM/dd; else
-- today), as the form's titles do: ShikyuMonth<nn> the payment item shown at position nn
-- (HyojiJunjo 1 to 8), Kintai<nn> the attendance item nn, Yukyu<nn> the paid-leave items in the
-- form's order (1, 3, 5, 2, 4, then 6 to 12), Sonota<n>Month the other items 1 and 2; KihonKyuMonth
-- and TsukinHi the payment items 1 (base pay) and 2 (commuting); the statutory deductions the
-- deduction items 1 health, 2 care, 3 pension, 4 pension fund, 5 social insurance adjustment,
-- 6 employment insurance, 7 income tax and 8 resident tax.
CREATE PROCEDURE [dbo].[UP_NkySelectNenkanKojin]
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
    @TaishokuYmd datetime = NULL,
    @x_KanriID varchar(8000) = NULL
AS
BEGIN
    SET NOCOUNT ON

    DECLARE @Ymd varchar(8)
    SET @Ymd = COALESCE(NULLIF(REPLACE(@GyomuDate, '/', ''), ''), CONVERT(char(8), GETDATE(), 112))

    SELECT M.KanriID, M.Tsuki, M.Kai, M.Shikyubi, M.ShainCode,
           (SELECT TOP 1 E.JigyoshoCode FROM M_NkyShainInfo E WHERE E.JimushoID = M.JimushoID AND E.NaibuID = M.NaibuID AND E.KanriID = M.KanriID ORDER BY E.StartYmd DESC) AS SortJigyosho,
           (SELECT TOP 1 E.BukaCode FROM M_NkyShainInfo E WHERE E.JimushoID = M.JimushoID AND E.NaibuID = M.NaibuID AND E.KanriID = M.KanriID ORDER BY E.StartYmd DESC) AS SortBuka,
           (SELECT TOP 1 E.ShainCode FROM M_NkyShainInfo E WHERE E.JimushoID = M.JimushoID AND E.NaibuID = M.NaibuID AND E.KanriID = M.KanriID ORDER BY E.StartYmd DESC) AS SortShain,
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
       AND (@TaishokuYmd IS NULL OR NOT EXISTS (
            SELECT * FROM M_NkyShainInfo S
             WHERE S.JimushoID = M.JimushoID AND S.NaibuID = M.NaibuID AND S.KanriID = M.KanriID
               AND S.TaishokuYmd <= @TaishokuYmd))
     GROUP BY M.JimushoID, M.NaibuID, M.Tsuki, M.Kai, M.KanriID, M.Shikyubi, M.ShainCode

    SELECT D.KanriID, D.Tsuki, D.Kai, D.ShainCode,
           D.Tsuki AS ShikyuMonth,
           D.Shikyubi AS ShikyuBiMonth,
           D.KihonKyuMonth,
           D.TsukinHi,
           D.ShikyuMonth01,
           D.ShikyuMonth02,
           D.ShikyuMonth03,
           D.ShikyuMonth04,
           D.ShikyuMonth05,
           D.ShikyuMonth06,
           D.ShikyuMonth07,
           D.ShikyuMonth08,
           D.Kintai01,
           D.Kintai02,
           D.Kintai03,
           D.Kintai04,
           D.Kintai05,
           D.Kintai06,
           D.Kintai07,
           D.Kintai08,
           D.Kintai09,
           D.Kintai10,
           D.Yukyu01,
           D.Yukyu02,
           D.Yukyu03,
           D.Yukyu04,
           D.Yukyu05,
           D.Yukyu06,
           D.Yukyu07,
           D.Yukyu08,
           D.Yukyu09,
           D.Yukyu10,
           D.Yukyu11,
           D.Yukyu12,
           D.SonotaShikyuKei,
           D.TsukinHiMonth,
           D.HikazeiTaisho,
           D.TotalKazeiTaisho,
           D.TotalShikyu,
           D.KenkoHoken,
           D.KaigoHoken,
           D.KoseiNenkin,
           D.NenkinKikin,
           D.KoyoHoken,
           D.ShahoChosei,
           D.HoteiKojokei,
           D.Shutokuzei,
           D.JuminZei,
           D.SonotaKoJoKei,
           D.KojoGokei,
           D.Chosei,
           D.KojoSokei,
           D.SashihikiShikyu,
           D.Fuyosu,
           D.Sonota1Month,
           D.Sonota2Month,
           1 AS ShainCount
      FROM #Data D
     ORDER BY D.SortJigyosho, D.SortBuka, D.SortShain, D.KanriID, D.Shikyubi, D.Kai

    DROP TABLE #Data
END
GO
