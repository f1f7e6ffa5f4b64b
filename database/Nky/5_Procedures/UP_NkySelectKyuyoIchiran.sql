-- The salary list (list layout): one row per salary statement (T_NkyKyuyoMeisai) of the month / round and pay
-- dates asked for, within the office, department and employee code ranges and the employees listed
-- in @x_KanriID ('10,20,30'), in the order of @SortKey (0 employee, 1 department, 2 office,
-- 3 employment kind, 4 employment kind and department). The item columns follow the item masters
-- valid on the pay date @Shikyubi (yyyyMMdd or yyyy/MM/dd; else the last pay date asked for):
-- Shikyu<nn> and Kojo<nn> are the payment and deduction items shown at position nn (HyojiJunjo),
-- Sonota<nn>, Kintai<nn> and Yukyu<nn> the items of ID nn; the statutory deductions are the
-- deduction items of the fixed IDs 1 health, 2 care, 3 pension, 4 pension fund, 5 social insurance
-- adjustment, 6 employment insurance, 7 income tax, 8 resident tax; Kihonkyu and Tsukinhi the payment items 1 (base pay) and 2 (commuting).
-- Each <X>TITLEPRINT is the title print kind (TitlePrintKbn) of the item behind column <X>.
CREATE PROCEDURE [dbo].[UP_NkySelectKyuyoIchiran]
    @JimushoID varchar(10),
    @NaibuID int,
    @Shikyubi varchar(10) = NULL,
    @ShikyubiFrom varchar(8) = NULL,
    @ShikyubiTo varchar(8) = NULL,
    @Tsuki int = NULL,
    @SortKey int = NULL,
    @JigyoshoCodeFrom varchar(20) = NULL,
    @JigyoshoCodeTo varchar(20) = NULL,
    @BukaCodeFrom varchar(50) = NULL,
    @BukaCodeTo varchar(50) = NULL,
    @ShainFrom varchar(50) = NULL,
    @ShainTo varchar(50) = NULL,
    @x_KanriID varchar(8000) = NULL
AS
BEGIN
    SET NOCOUNT ON

    DECLARE @Ymd varchar(8)
    SET @Ymd = COALESCE(NULLIF(REPLACE(@Shikyubi, '/', ''), ''), @ShikyubiTo, @ShikyubiFrom, CONVERT(char(8), GETDATE(), 112))

    SELECT M.KanriID,
           M.JigyoshoCode AS Jimusho,
           MAX(M.JigyoshoName) AS JigyoshoName,
           M.BukaCode,
           MAX(M.BukaName) AS BukaName,
           M.KoyouKbnID AS KoyouKbn,
           MAX(M.KoyouKbnName) AS KoyouKbnName,
           M.ShainCode,
           MAX(M.ShainName) AS ShainMei,
           SUM(CASE WHEN V.KoumokuKbn = '3' AND V.KoumokuID = 1 THEN V.KoumokuSetteichi END) AS Kihonkyu,
           MAX(CASE WHEN V.KoumokuKbn = '3' AND V.KoumokuID = 1 THEN V.TitlePrintKbn END) AS KIHONKYUTITLEPRINT,
           SUM(CASE WHEN V.KoumokuKbn = '3' AND V.KoumokuID = 2 THEN V.KoumokuSetteichi END) AS Tsukinhi,
           MAX(CASE WHEN V.KoumokuKbn = '3' AND V.KoumokuID = 2 THEN V.TitlePrintKbn END) AS TSUKINTITLEPRINT,
           SUM(CASE WHEN V.KoumokuKbn = '3' AND V.HyojiJunjo = 1 THEN V.KoumokuSetteichi END) AS Shikyu01,
           MAX(CASE WHEN V.KoumokuKbn = '3' AND V.HyojiJunjo = 1 THEN V.TitlePrintKbn END) AS SHIKYUTITLEPRINT01,
           SUM(CASE WHEN V.KoumokuKbn = '3' AND V.HyojiJunjo = 2 THEN V.KoumokuSetteichi END) AS Shikyu02,
           MAX(CASE WHEN V.KoumokuKbn = '3' AND V.HyojiJunjo = 2 THEN V.TitlePrintKbn END) AS SHIKYUTITLEPRINT02,
           SUM(CASE WHEN V.KoumokuKbn = '3' AND V.HyojiJunjo = 3 THEN V.KoumokuSetteichi END) AS Shikyu03,
           MAX(CASE WHEN V.KoumokuKbn = '3' AND V.HyojiJunjo = 3 THEN V.TitlePrintKbn END) AS SHIKYUTITLEPRINT03,
           SUM(CASE WHEN V.KoumokuKbn = '3' AND V.HyojiJunjo = 4 THEN V.KoumokuSetteichi END) AS Shikyu04,
           MAX(CASE WHEN V.KoumokuKbn = '3' AND V.HyojiJunjo = 4 THEN V.TitlePrintKbn END) AS SHIKYUTITLEPRINT04,
           SUM(CASE WHEN V.KoumokuKbn = '3' AND V.HyojiJunjo = 5 THEN V.KoumokuSetteichi END) AS Shikyu05,
           MAX(CASE WHEN V.KoumokuKbn = '3' AND V.HyojiJunjo = 5 THEN V.TitlePrintKbn END) AS SHIKYUTITLEPRINT05,
           SUM(CASE WHEN V.KoumokuKbn = '3' AND V.HyojiJunjo = 6 THEN V.KoumokuSetteichi END) AS Shikyu06,
           MAX(CASE WHEN V.KoumokuKbn = '3' AND V.HyojiJunjo = 6 THEN V.TitlePrintKbn END) AS SHIKYUTITLEPRINT06,
           SUM(CASE WHEN V.KoumokuKbn = '3' AND V.HyojiJunjo = 7 THEN V.KoumokuSetteichi END) AS Shikyu07,
           MAX(CASE WHEN V.KoumokuKbn = '3' AND V.HyojiJunjo = 7 THEN V.TitlePrintKbn END) AS SHIKYUTITLEPRINT07,
           SUM(CASE WHEN V.KoumokuKbn = '3' AND V.HyojiJunjo = 8 THEN V.KoumokuSetteichi END) AS Shikyu08,
           MAX(CASE WHEN V.KoumokuKbn = '3' AND V.HyojiJunjo = 8 THEN V.TitlePrintKbn END) AS SHIKYUTITLEPRINT08,
           SUM(CASE WHEN V.KoumokuKbn = '3' AND V.HyojiJunjo = 9 THEN V.KoumokuSetteichi END) AS Shikyu09,
           MAX(CASE WHEN V.KoumokuKbn = '3' AND V.HyojiJunjo = 9 THEN V.TitlePrintKbn END) AS SHIKYUTITLEPRINT09,
           SUM(CASE WHEN V.KoumokuKbn = '3' AND V.HyojiJunjo = 10 THEN V.KoumokuSetteichi END) AS Shikyu10,
           MAX(CASE WHEN V.KoumokuKbn = '3' AND V.HyojiJunjo = 10 THEN V.TitlePrintKbn END) AS SHIKYUTITLEPRINT10,
           SUM(CASE WHEN V.KoumokuKbn = '3' AND V.HyojiJunjo = 11 THEN V.KoumokuSetteichi END) AS Shikyu11,
           MAX(CASE WHEN V.KoumokuKbn = '3' AND V.HyojiJunjo = 11 THEN V.TitlePrintKbn END) AS SHIKYUTITLEPRINT11,
           SUM(CASE WHEN V.KoumokuKbn = '3' AND V.HyojiJunjo = 12 THEN V.KoumokuSetteichi END) AS Shikyu12,
           MAX(CASE WHEN V.KoumokuKbn = '3' AND V.HyojiJunjo = 12 THEN V.TitlePrintKbn END) AS SHIKYUTITLEPRINT12,
           SUM(CASE WHEN V.KoumokuKbn = '3' AND V.HyojiJunjo = 13 THEN V.KoumokuSetteichi END) AS Shikyu13,
           MAX(CASE WHEN V.KoumokuKbn = '3' AND V.HyojiJunjo = 13 THEN V.TitlePrintKbn END) AS SHIKYUTITLEPRINT13,
           SUM(CASE WHEN V.KoumokuKbn = '3' AND V.KoumokuID NOT IN (1, 2) AND (V.HyojiJunjo IS NULL OR V.HyojiJunjo NOT BETWEEN 1 AND 13) THEN V.KoumokuSetteichi END) AS SonotaShikyuKei,
           MAX(M.TsukinIkkatsuShikyu) AS TsukinhiMonth,
           MAX(M.TsukinIkkatsuShikyu) AS TsukinIkkatsuShikyu,
           MAX(M.HikazeiTaisho) AS Hikazeitaisho,
           MAX(M.KazeiTaisho) AS TotalKazeiTaisho,
           MAX(M.TotalShikyu) AS TotalShikyu,
           SUM(CASE WHEN V.KoumokuKbn = '4' AND V.KoumokuID = 1 THEN V.KoumokuSetteichi END) AS KenkoHoken,
           MAX(CASE WHEN V.KoumokuKbn = '4' AND V.KoumokuID = 1 THEN V.TitlePrintKbn END) AS KENKOHOKENTITLEPRINT,
           SUM(CASE WHEN V.KoumokuKbn = '4' AND V.KoumokuID = 2 THEN V.KoumokuSetteichi END) AS KaigoHoken,
           MAX(CASE WHEN V.KoumokuKbn = '4' AND V.KoumokuID = 2 THEN V.TitlePrintKbn END) AS KAIGOHOKENTITLEPRINT,
           SUM(CASE WHEN V.KoumokuKbn = '4' AND V.KoumokuID = 3 THEN V.KoumokuSetteichi END) AS KoseiNenkin,
           MAX(CASE WHEN V.KoumokuKbn = '4' AND V.KoumokuID = 3 THEN V.TitlePrintKbn END) AS KOSEINENKINTITLEPRINT,
           SUM(CASE WHEN V.KoumokuKbn = '4' AND V.KoumokuID = 4 THEN V.KoumokuSetteichi END) AS NenkinKikin,
           MAX(CASE WHEN V.KoumokuKbn = '4' AND V.KoumokuID = 4 THEN V.TitlePrintKbn END) AS NENKINKIKINTITLEPRINT,
           SUM(CASE WHEN V.KoumokuKbn = '4' AND V.KoumokuID = 6 THEN V.KoumokuSetteichi END) AS KoyoHoken,
           MAX(CASE WHEN V.KoumokuKbn = '4' AND V.KoumokuID = 6 THEN V.TitlePrintKbn END) AS KOYOHOKENTITLEPRINT,
           SUM(CASE WHEN V.KoumokuKbn = '4' AND V.KoumokuID = 5 THEN V.KoumokuSetteichi END) AS ShahoChosei,
           MAX(CASE WHEN V.KoumokuKbn = '4' AND V.KoumokuID = 5 THEN V.TitlePrintKbn END) AS SHAHOCHOSEITITLEPRINT,
           SUM(CASE WHEN V.KoumokuKbn = '4' AND V.KoumokuID BETWEEN 1 AND 8 THEN V.KoumokuSetteichi END) AS HoteiKojokei,
           SUM(CASE WHEN V.KoumokuKbn = '4' AND V.KoumokuID = 7 THEN V.KoumokuSetteichi END) AS Shutokuzei,
           MAX(CASE WHEN V.KoumokuKbn = '4' AND V.KoumokuID = 7 THEN V.TitlePrintKbn END) AS SHUTOKUZEITITLEPRINT,
           SUM(CASE WHEN V.KoumokuKbn = '4' AND V.KoumokuID = 8 THEN V.KoumokuSetteichi END) AS JuminZei,
           MAX(CASE WHEN V.KoumokuKbn = '4' AND V.KoumokuID = 8 THEN V.TitlePrintKbn END) AS JUMINZEITITLEPRINT,
           SUM(CASE WHEN V.KoumokuKbn = '4' AND V.HyojiJunjo = 1 THEN V.KoumokuSetteichi END) AS Kojo01,
           MAX(CASE WHEN V.KoumokuKbn = '4' AND V.HyojiJunjo = 1 THEN V.TitlePrintKbn END) AS KOJOTITLEPRINT01,
           SUM(CASE WHEN V.KoumokuKbn = '4' AND V.HyojiJunjo = 2 THEN V.KoumokuSetteichi END) AS Kojo02,
           MAX(CASE WHEN V.KoumokuKbn = '4' AND V.HyojiJunjo = 2 THEN V.TitlePrintKbn END) AS KOJOTITLEPRINT02,
           SUM(CASE WHEN V.KoumokuKbn = '4' AND V.HyojiJunjo = 3 THEN V.KoumokuSetteichi END) AS Kojo03,
           MAX(CASE WHEN V.KoumokuKbn = '4' AND V.HyojiJunjo = 3 THEN V.TitlePrintKbn END) AS KOJOTITLEPRINT03,
           SUM(CASE WHEN V.KoumokuKbn = '4' AND V.HyojiJunjo = 4 THEN V.KoumokuSetteichi END) AS Kojo04,
           MAX(CASE WHEN V.KoumokuKbn = '4' AND V.HyojiJunjo = 4 THEN V.TitlePrintKbn END) AS KOJOTITLEPRINT04,
           SUM(CASE WHEN V.KoumokuKbn = '4' AND V.HyojiJunjo = 5 THEN V.KoumokuSetteichi END) AS Kojo05,
           MAX(CASE WHEN V.KoumokuKbn = '4' AND V.HyojiJunjo = 5 THEN V.TitlePrintKbn END) AS KOJOTITLEPRINT05,
           SUM(CASE WHEN V.KoumokuKbn = '4' AND V.KoumokuID > 8 AND (V.HyojiJunjo IS NULL OR V.HyojiJunjo NOT BETWEEN 1 AND 5) THEN V.KoumokuSetteichi END) AS SonotaKoJoKei,
           MAX(M.KojoGokei) AS KojoGokei,
           MAX(M.Chosei) AS Chosei,
           MAX(M.KojoSokei) AS KojoSokei,
           SUM(CASE WHEN V.KoumokuKbn = '5' AND V.KoumokuID = 1 THEN V.KoumokuSetteichi END) AS Sonota01,
           MAX(CASE WHEN V.KoumokuKbn = '5' AND V.KoumokuID = 1 THEN V.TitlePrintKbn END) AS SONOTATITLEPRINT01,
           SUM(CASE WHEN V.KoumokuKbn = '5' AND V.KoumokuID = 2 THEN V.KoumokuSetteichi END) AS Sonota02,
           MAX(CASE WHEN V.KoumokuKbn = '5' AND V.KoumokuID = 2 THEN V.TitlePrintKbn END) AS SONOTATITLEPRINT02,
           MAX(M.SashihikiShikyu) AS SashihikiShikyu,
           MAX(M.Fuyosu) AS FuyoNinzu,
           SUM(CASE WHEN V.KoumokuKbn = '1' AND V.KoumokuID = 1 THEN V.KoumokuSetteichi END) AS Kintai01,
           MAX(CASE WHEN V.KoumokuKbn = '1' AND V.KoumokuID = 1 THEN V.TitlePrintKbn END) AS KINTAITITLEPRINT01,
           SUM(CASE WHEN V.KoumokuKbn = '1' AND V.KoumokuID = 2 THEN V.KoumokuSetteichi END) AS Kintai02,
           MAX(CASE WHEN V.KoumokuKbn = '1' AND V.KoumokuID = 2 THEN V.TitlePrintKbn END) AS KINTAITITLEPRINT02,
           SUM(CASE WHEN V.KoumokuKbn = '1' AND V.KoumokuID = 3 THEN V.KoumokuSetteichi END) AS Kintai03,
           MAX(CASE WHEN V.KoumokuKbn = '1' AND V.KoumokuID = 3 THEN V.TitlePrintKbn END) AS KINTAITITLEPRINT03,
           SUM(CASE WHEN V.KoumokuKbn = '1' AND V.KoumokuID = 4 THEN V.KoumokuSetteichi END) AS Kintai04,
           MAX(CASE WHEN V.KoumokuKbn = '1' AND V.KoumokuID = 4 THEN V.TitlePrintKbn END) AS KINTAITITLEPRINT04,
           SUM(CASE WHEN V.KoumokuKbn = '1' AND V.KoumokuID = 5 THEN V.KoumokuSetteichi END) AS Kintai05,
           MAX(CASE WHEN V.KoumokuKbn = '1' AND V.KoumokuID = 5 THEN V.TitlePrintKbn END) AS KINTAITITLEPRINT05,
           SUM(CASE WHEN V.KoumokuKbn = '1' AND V.KoumokuID = 6 THEN V.KoumokuSetteichi END) AS Kintai06,
           MAX(CASE WHEN V.KoumokuKbn = '1' AND V.KoumokuID = 6 THEN V.TitlePrintKbn END) AS KINTAITITLEPRINT06,
           SUM(CASE WHEN V.KoumokuKbn = '1' AND V.KoumokuID = 7 THEN V.KoumokuSetteichi END) AS Kintai07,
           MAX(CASE WHEN V.KoumokuKbn = '1' AND V.KoumokuID = 7 THEN V.TitlePrintKbn END) AS KINTAITITLEPRINT07,
           SUM(CASE WHEN V.KoumokuKbn = '1' AND V.KoumokuID = 8 THEN V.KoumokuSetteichi END) AS Kintai08,
           MAX(CASE WHEN V.KoumokuKbn = '1' AND V.KoumokuID = 8 THEN V.TitlePrintKbn END) AS KINTAITITLEPRINT08,
           SUM(CASE WHEN V.KoumokuKbn = '1' AND V.KoumokuID = 9 THEN V.KoumokuSetteichi END) AS Kintai09,
           MAX(CASE WHEN V.KoumokuKbn = '1' AND V.KoumokuID = 9 THEN V.TitlePrintKbn END) AS KINTAITITLEPRINT09,
           SUM(CASE WHEN V.KoumokuKbn = '1' AND V.KoumokuID = 10 THEN V.KoumokuSetteichi END) AS Kintai10,
           MAX(CASE WHEN V.KoumokuKbn = '1' AND V.KoumokuID = 10 THEN V.TitlePrintKbn END) AS KINTAITITLEPRINT10,
           SUM(CASE WHEN V.KoumokuKbn = '6' AND V.KoumokuID = 1 THEN V.KoumokuSetteichi END) AS Yukyu01,
           MAX(CASE WHEN V.KoumokuKbn = '6' AND V.KoumokuID = 1 THEN V.TitlePrintKbn END) AS YUKYUTITLEPRINT01,
           SUM(CASE WHEN V.KoumokuKbn = '6' AND V.KoumokuID = 2 THEN V.KoumokuSetteichi END) AS Yukyu02,
           MAX(CASE WHEN V.KoumokuKbn = '6' AND V.KoumokuID = 2 THEN V.TitlePrintKbn END) AS YUKYUTITLEPRINT02,
           SUM(CASE WHEN V.KoumokuKbn = '6' AND V.KoumokuID = 3 THEN V.KoumokuSetteichi END) AS Yukyu03,
           MAX(CASE WHEN V.KoumokuKbn = '6' AND V.KoumokuID = 3 THEN V.TitlePrintKbn END) AS YUKYUTITLEPRINT03,
           SUM(CASE WHEN V.KoumokuKbn = '6' AND V.KoumokuID = 4 THEN V.KoumokuSetteichi END) AS Yukyu04,
           MAX(CASE WHEN V.KoumokuKbn = '6' AND V.KoumokuID = 4 THEN V.TitlePrintKbn END) AS YUKYUTITLEPRINT04,
           SUM(CASE WHEN V.KoumokuKbn = '6' AND V.KoumokuID = 5 THEN V.KoumokuSetteichi END) AS Yukyu05,
           MAX(CASE WHEN V.KoumokuKbn = '6' AND V.KoumokuID = 5 THEN V.TitlePrintKbn END) AS YUKYUTITLEPRINT05,
           SUM(CASE WHEN V.KoumokuKbn = '6' AND V.KoumokuID = 6 THEN V.KoumokuSetteichi END) AS Yukyu06,
           MAX(CASE WHEN V.KoumokuKbn = '6' AND V.KoumokuID = 6 THEN V.TitlePrintKbn END) AS YUKYUTITLEPRINT06,
           SUM(CASE WHEN V.KoumokuKbn = '6' AND V.KoumokuID = 7 THEN V.KoumokuSetteichi END) AS Yukyu07,
           MAX(CASE WHEN V.KoumokuKbn = '6' AND V.KoumokuID = 7 THEN V.TitlePrintKbn END) AS YUKYUTITLEPRINT07,
           SUM(CASE WHEN V.KoumokuKbn = '6' AND V.KoumokuID = 8 THEN V.KoumokuSetteichi END) AS Yukyu08,
           MAX(CASE WHEN V.KoumokuKbn = '6' AND V.KoumokuID = 8 THEN V.TitlePrintKbn END) AS YUKYUTITLEPRINT08,
           SUM(CASE WHEN V.KoumokuKbn = '6' AND V.KoumokuID = 9 THEN V.KoumokuSetteichi END) AS Yukyu09,
           MAX(CASE WHEN V.KoumokuKbn = '6' AND V.KoumokuID = 9 THEN V.TitlePrintKbn END) AS YUKYUTITLEPRINT09,
           SUM(CASE WHEN V.KoumokuKbn = '6' AND V.KoumokuID = 10 THEN V.KoumokuSetteichi END) AS Yukyu10,
           MAX(CASE WHEN V.KoumokuKbn = '6' AND V.KoumokuID = 10 THEN V.TitlePrintKbn END) AS YUKYUTITLEPRINT10,
           SUM(CASE WHEN V.KoumokuKbn = '6' AND V.KoumokuID = 11 THEN V.KoumokuSetteichi END) AS Yukyu11,
           MAX(CASE WHEN V.KoumokuKbn = '6' AND V.KoumokuID = 11 THEN V.TitlePrintKbn END) AS YUKYUTITLEPRINT11,
           SUM(CASE WHEN V.KoumokuKbn = '6' AND V.KoumokuID = 12 THEN V.KoumokuSetteichi END) AS Yukyu12,
           MAX(CASE WHEN V.KoumokuKbn = '6' AND V.KoumokuID = 12 THEN V.TitlePrintKbn END) AS YUKYUTITLEPRINT12,
           M.Shikyubi AS ShikyuYmd,
           MAX(M.YakushokuName) AS YakushokuName
      FROM T_NkyKyuyoMeisai M
      LEFT JOIN (
            SELECT D.JimushoID, D.NaibuID, D.Tsuki, D.Kai, D.KanriID, D.KoumokuKbn, D.KoumokuID, D.KoumokuSetteichi,
                   I.HyojiJunjo, COALESCE(D.TitlePrintKbn, I.TitlePrintKbn) AS TitlePrintKbn
              FROM (
            SELECT JimushoID, NaibuID, Tsuki, Kai, KanriID, KoumokuKbn, KoumokuID, KoumokuSetteichi, TitlePrintKbn FROM T_NkyKyuyoMeisaiKintai
            UNION ALL
            SELECT JimushoID, NaibuID, Tsuki, Kai, KanriID, KoumokuKbn, KoumokuID, KoumokuSetteichi, TitlePrintKbn FROM T_NkyKyuyoMeisaiTanka
            UNION ALL
            SELECT JimushoID, NaibuID, Tsuki, Kai, KanriID, KoumokuKbn, KoumokuID, KoumokuSetteichi, TitlePrintKbn FROM T_NkyKyuyoMeisaiShikyu
            UNION ALL
            SELECT JimushoID, NaibuID, Tsuki, Kai, KanriID, KoumokuKbn, KoumokuID, KoumokuSetteichi, TitlePrintKbn FROM T_NkyKyuyoMeisaiKojo
            UNION ALL
            SELECT JimushoID, NaibuID, Tsuki, Kai, KanriID, KoumokuKbn, KoumokuID, KoumokuSetteichi, TitlePrintKbn FROM T_NkyKyuyoMeisaiSonota
                   ) D
              LEFT JOIN (
            SELECT JimushoID, NaibuID, KoumokuKbn, KoumokuID, NULL AS HyojiJunjo, TitlePrintKbn, StartYmd, EndYmd FROM M_NkyKyuyoKintai
            UNION ALL
            SELECT JimushoID, NaibuID, KoumokuKbn, KoumokuID, HyojiJunjo AS HyojiJunjo, NULL AS TitlePrintKbn, StartYmd, EndYmd FROM M_NkyKyuyoTanka
            UNION ALL
            SELECT JimushoID, NaibuID, KoumokuKbn, KoumokuID, HyojiJunjo AS HyojiJunjo, TitlePrintKbn, StartYmd, EndYmd FROM M_NkyKyuyoShikyu
            UNION ALL
            SELECT JimushoID, NaibuID, KoumokuKbn, KoumokuID, HyojiJunjo AS HyojiJunjo, TitlePrintKbn, StartYmd, EndYmd FROM M_NkyKyuyoKojo
            UNION ALL
            SELECT JimushoID, NaibuID, KoumokuKbn, KoumokuID, HyojiJunjo AS HyojiJunjo, TitlePrintKbn, StartYmd, EndYmd FROM M_NkyKyuyoSonota
            UNION ALL
            SELECT JimushoID, NaibuID, KoumokuKbn, KoumokuID, NULL AS HyojiJunjo, TitlePrintKbn, StartYmd, EndYmd FROM M_NkyKyuyoYuukyu
                   ) I
                ON I.JimushoID = D.JimushoID AND I.NaibuID = D.NaibuID
               AND I.KoumokuKbn = D.KoumokuKbn AND I.KoumokuID = D.KoumokuID
               AND @Ymd BETWEEN I.StartYmd AND I.EndYmd
           ) V
        ON V.JimushoID = M.JimushoID AND V.NaibuID = M.NaibuID AND V.Tsuki = M.Tsuki
       AND V.Kai = M.Kai AND V.KanriID = M.KanriID
     WHERE M.JimushoID = @JimushoID
       AND M.NaibuID = @NaibuID
       AND (@Tsuki IS NULL OR M.Tsuki = @Tsuki)
       AND (@ShikyubiFrom IS NULL OR M.Shikyubi >= CONVERT(datetime, @ShikyubiFrom))
       AND (@ShikyubiTo IS NULL OR M.Shikyubi <= CONVERT(datetime, @ShikyubiTo))
       AND (@JigyoshoCodeFrom IS NULL OR M.JigyoshoCode >= CONVERT(int, @JigyoshoCodeFrom))
       AND (@JigyoshoCodeTo IS NULL OR M.JigyoshoCode <= CONVERT(int, @JigyoshoCodeTo))
       AND (@BukaCodeFrom IS NULL OR M.BukaCode >= @BukaCodeFrom)
       AND (@BukaCodeTo IS NULL OR M.BukaCode <= @BukaCodeTo)
       AND (@ShainFrom IS NULL OR M.ShainCode >= @ShainFrom)
       AND (@ShainTo IS NULL OR M.ShainCode <= @ShainTo)
       AND (@x_KanriID IS NULL OR ',' + @x_KanriID + ',' LIKE '%,' + CONVERT(varchar(10), M.KanriID) + ',%')
     GROUP BY M.JimushoID, M.NaibuID, M.Tsuki, M.Kai, M.KanriID, M.JigyoshoCode, M.BukaCode, M.KoyouKbnID, M.ShainCode, M.Shikyubi
     ORDER BY CASE WHEN @SortKey IN (3, 4) THEN M.KoyouKbnID END,
              CASE WHEN @SortKey IN (1, 4) THEN M.BukaCode END,
              CASE WHEN @SortKey = 2 THEN M.JigyoshoCode END,
              M.ShainCode, M.KanriID, M.Shikyubi
END
GO
