-- The salary statement laid out by the client's list layout (M_NkyKyuyoListLayout, one row per
-- output row number 1 to 70), for the pay list, the layout preview and the wage ledger.
--   @GetKbn '1': the title rows of the layout valid on the last pay date asked for (or today):
--     OutputRowNumber, TitleName, KoumokuKbn, KoumokuID, SpecialShoriKbn (1 where the value is a
--     time in minutes to print as hours: attendance items entered as time, and paid-leave items,
--     when the client counts time sexagesimally, JikanKbn '1'), NamePosisionKbn, DataPosisionKbn,
--     AmiKbn and PreviewValue (a sample of the item's form for the layout preview).
--   otherwise: the salary statements (T_NkyKyuyoMeisai) of the month @Tsuki and/or pay dates
--     @ShikyubiFrom to @ShikyubiTo (yyyyMMdd), within the office, department and employee code
--     ranges, of the employees listed in @x_KanriID ('10,20,30') and of those not retired on or
--     before @TaishokuYmd; OutputValue<n> is the value of the item on output row n.
--     @DataKbn '2' (company total): one row per month and pay date, with the sums of the values
--     and the number of employees in JigyoshoCode. '1' (each employee's ledger): one row per
--     statement, the statements of each employee together, employees in the order of the
--     employee list (office, department and employee code of their latest master row). Any other
--     value: one row per statement, in the order of @SortKey (0 employee, 1 department, 2 office,
--     3 employment kind, 4 employment kind and department).
CREATE PROCEDURE [dbo].[UP_NkySelectLayout]
    @JimushoID varchar(10),
    @NaibuID int,
    @ShikyubiFrom varchar(8) = NULL,
    @ShikyubiTo varchar(8) = NULL,
    @Tsuki int = NULL,
    @GetKbn varchar(1) = NULL,
    @DataKbn varchar(1) = NULL,
    @SortKey int = NULL,
    @JigyoshoCodeFrom varchar(20) = NULL,
    @JigyoshoCodeTo varchar(20) = NULL,
    @BukaCodeFrom varchar(50) = NULL,
    @BukaCodeTo varchar(50) = NULL,
    @ShainFrom varchar(50) = NULL,
    @ShainTo varchar(50) = NULL,
    @TaishokuYmd datetime = NULL,
    @x_KanriID varchar(8000) = NULL
AS
BEGIN
    SET NOCOUNT ON

    DECLARE @LayoutYmd varchar(8)
    SET @LayoutYmd = COALESCE(@ShikyubiTo, @ShikyubiFrom, CONVERT(char(8), GETDATE(), 112))

    IF @GetKbn = '1'
    BEGIN
        SELECT L.OutputRowNumber,
               L.TitleName,
               L.KoumokuKbn,
               L.KoumokuID,
               L.ConnectionKbn,
               CASE WHEN B.JikanKbn = '1'
                         AND ((L.KoumokuKbn = '1' AND K.KintaiInputKbn = 2) OR L.KoumokuKbn = '6')
                    THEN 1 ELSE 0 END AS SpecialShoriKbn,
               L.NamePosisionKbn,
               L.DataPosisionKbn,
               L.AmiKbn,
               CASE WHEN L.KoumokuID IS NULL OR L.KoumokuID = 0 THEN ''
                    WHEN L.KoumokuKbn IN ('1', '6') THEN '99.99'
                    WHEN L.KoumokuKbn = '2' THEN '9999'
                    ELSE '999999' END AS PreviewValue
          FROM M_NkyKyuyoListLayout L
          LEFT JOIN M_NkyBasicInfo B
            ON B.JimushoID = L.JimushoID AND B.NaibuID = L.NaibuID
           AND @LayoutYmd BETWEEN B.StartYmd AND B.EndYmd
          LEFT JOIN M_NkyKyuyoKintai K
            ON K.JimushoID = L.JimushoID AND K.NaibuID = L.NaibuID
           AND K.KoumokuKbn = L.KoumokuKbn AND K.KoumokuID = L.KoumokuID
           AND @LayoutYmd BETWEEN K.StartYmd AND K.EndYmd
         WHERE L.JimushoID = @JimushoID
           AND L.NaibuID = @NaibuID
           AND @LayoutYmd BETWEEN L.StartYmd AND L.EndYmd
         ORDER BY L.OutputRowNumber
        RETURN
    END

    SELECT M.JimushoID, M.NaibuID, M.KanriID, M.Tsuki, M.Kai, M.Shikyubi,
           M.BukaCode, M.BukaName, M.YakushokuName, M.JigyoshoCode, M.JigyoshoName,
           M.KoyouKbnID, M.KoyouKbnName, M.ShainCode, M.ShainName,
           (SELECT TOP 1 S.JigyoshoCode FROM M_NkyShainInfo S WHERE S.JimushoID = M.JimushoID AND S.NaibuID = M.NaibuID AND S.KanriID = M.KanriID ORDER BY S.StartYmd DESC) AS SortJigyosho,
           (SELECT TOP 1 S.BukaCode FROM M_NkyShainInfo S WHERE S.JimushoID = M.JimushoID AND S.NaibuID = M.NaibuID AND S.KanriID = M.KanriID ORDER BY S.StartYmd DESC) AS SortBuka,
           (SELECT TOP 1 S.ShainCode FROM M_NkyShainInfo S WHERE S.JimushoID = M.JimushoID AND S.NaibuID = M.NaibuID AND S.KanriID = M.KanriID ORDER BY S.StartYmd DESC) AS SortShain,
           MAX(CASE WHEN L.OutputRowNumber = 1 THEN V.KoumokuSetteichi END) AS OutputValue1,
           MAX(CASE WHEN L.OutputRowNumber = 2 THEN V.KoumokuSetteichi END) AS OutputValue2,
           MAX(CASE WHEN L.OutputRowNumber = 3 THEN V.KoumokuSetteichi END) AS OutputValue3,
           MAX(CASE WHEN L.OutputRowNumber = 4 THEN V.KoumokuSetteichi END) AS OutputValue4,
           MAX(CASE WHEN L.OutputRowNumber = 5 THEN V.KoumokuSetteichi END) AS OutputValue5,
           MAX(CASE WHEN L.OutputRowNumber = 6 THEN V.KoumokuSetteichi END) AS OutputValue6,
           MAX(CASE WHEN L.OutputRowNumber = 7 THEN V.KoumokuSetteichi END) AS OutputValue7,
           MAX(CASE WHEN L.OutputRowNumber = 8 THEN V.KoumokuSetteichi END) AS OutputValue8,
           MAX(CASE WHEN L.OutputRowNumber = 9 THEN V.KoumokuSetteichi END) AS OutputValue9,
           MAX(CASE WHEN L.OutputRowNumber = 10 THEN V.KoumokuSetteichi END) AS OutputValue10,
           MAX(CASE WHEN L.OutputRowNumber = 11 THEN V.KoumokuSetteichi END) AS OutputValue11,
           MAX(CASE WHEN L.OutputRowNumber = 12 THEN V.KoumokuSetteichi END) AS OutputValue12,
           MAX(CASE WHEN L.OutputRowNumber = 13 THEN V.KoumokuSetteichi END) AS OutputValue13,
           MAX(CASE WHEN L.OutputRowNumber = 14 THEN V.KoumokuSetteichi END) AS OutputValue14,
           MAX(CASE WHEN L.OutputRowNumber = 15 THEN V.KoumokuSetteichi END) AS OutputValue15,
           MAX(CASE WHEN L.OutputRowNumber = 16 THEN V.KoumokuSetteichi END) AS OutputValue16,
           MAX(CASE WHEN L.OutputRowNumber = 17 THEN V.KoumokuSetteichi END) AS OutputValue17,
           MAX(CASE WHEN L.OutputRowNumber = 18 THEN V.KoumokuSetteichi END) AS OutputValue18,
           MAX(CASE WHEN L.OutputRowNumber = 19 THEN V.KoumokuSetteichi END) AS OutputValue19,
           MAX(CASE WHEN L.OutputRowNumber = 20 THEN V.KoumokuSetteichi END) AS OutputValue20,
           MAX(CASE WHEN L.OutputRowNumber = 21 THEN V.KoumokuSetteichi END) AS OutputValue21,
           MAX(CASE WHEN L.OutputRowNumber = 22 THEN V.KoumokuSetteichi END) AS OutputValue22,
           MAX(CASE WHEN L.OutputRowNumber = 23 THEN V.KoumokuSetteichi END) AS OutputValue23,
           MAX(CASE WHEN L.OutputRowNumber = 24 THEN V.KoumokuSetteichi END) AS OutputValue24,
           MAX(CASE WHEN L.OutputRowNumber = 25 THEN V.KoumokuSetteichi END) AS OutputValue25,
           MAX(CASE WHEN L.OutputRowNumber = 26 THEN V.KoumokuSetteichi END) AS OutputValue26,
           MAX(CASE WHEN L.OutputRowNumber = 27 THEN V.KoumokuSetteichi END) AS OutputValue27,
           MAX(CASE WHEN L.OutputRowNumber = 28 THEN V.KoumokuSetteichi END) AS OutputValue28,
           MAX(CASE WHEN L.OutputRowNumber = 29 THEN V.KoumokuSetteichi END) AS OutputValue29,
           MAX(CASE WHEN L.OutputRowNumber = 30 THEN V.KoumokuSetteichi END) AS OutputValue30,
           MAX(CASE WHEN L.OutputRowNumber = 31 THEN V.KoumokuSetteichi END) AS OutputValue31,
           MAX(CASE WHEN L.OutputRowNumber = 32 THEN V.KoumokuSetteichi END) AS OutputValue32,
           MAX(CASE WHEN L.OutputRowNumber = 33 THEN V.KoumokuSetteichi END) AS OutputValue33,
           MAX(CASE WHEN L.OutputRowNumber = 34 THEN V.KoumokuSetteichi END) AS OutputValue34,
           MAX(CASE WHEN L.OutputRowNumber = 35 THEN V.KoumokuSetteichi END) AS OutputValue35,
           MAX(CASE WHEN L.OutputRowNumber = 36 THEN V.KoumokuSetteichi END) AS OutputValue36,
           MAX(CASE WHEN L.OutputRowNumber = 37 THEN V.KoumokuSetteichi END) AS OutputValue37,
           MAX(CASE WHEN L.OutputRowNumber = 38 THEN V.KoumokuSetteichi END) AS OutputValue38,
           MAX(CASE WHEN L.OutputRowNumber = 39 THEN V.KoumokuSetteichi END) AS OutputValue39,
           MAX(CASE WHEN L.OutputRowNumber = 40 THEN V.KoumokuSetteichi END) AS OutputValue40,
           MAX(CASE WHEN L.OutputRowNumber = 41 THEN V.KoumokuSetteichi END) AS OutputValue41,
           MAX(CASE WHEN L.OutputRowNumber = 42 THEN V.KoumokuSetteichi END) AS OutputValue42,
           MAX(CASE WHEN L.OutputRowNumber = 43 THEN V.KoumokuSetteichi END) AS OutputValue43,
           MAX(CASE WHEN L.OutputRowNumber = 44 THEN V.KoumokuSetteichi END) AS OutputValue44,
           MAX(CASE WHEN L.OutputRowNumber = 45 THEN V.KoumokuSetteichi END) AS OutputValue45,
           MAX(CASE WHEN L.OutputRowNumber = 46 THEN V.KoumokuSetteichi END) AS OutputValue46,
           MAX(CASE WHEN L.OutputRowNumber = 47 THEN V.KoumokuSetteichi END) AS OutputValue47,
           MAX(CASE WHEN L.OutputRowNumber = 48 THEN V.KoumokuSetteichi END) AS OutputValue48,
           MAX(CASE WHEN L.OutputRowNumber = 49 THEN V.KoumokuSetteichi END) AS OutputValue49,
           MAX(CASE WHEN L.OutputRowNumber = 50 THEN V.KoumokuSetteichi END) AS OutputValue50,
           MAX(CASE WHEN L.OutputRowNumber = 51 THEN V.KoumokuSetteichi END) AS OutputValue51,
           MAX(CASE WHEN L.OutputRowNumber = 52 THEN V.KoumokuSetteichi END) AS OutputValue52,
           MAX(CASE WHEN L.OutputRowNumber = 53 THEN V.KoumokuSetteichi END) AS OutputValue53,
           MAX(CASE WHEN L.OutputRowNumber = 54 THEN V.KoumokuSetteichi END) AS OutputValue54,
           MAX(CASE WHEN L.OutputRowNumber = 55 THEN V.KoumokuSetteichi END) AS OutputValue55,
           MAX(CASE WHEN L.OutputRowNumber = 56 THEN V.KoumokuSetteichi END) AS OutputValue56,
           MAX(CASE WHEN L.OutputRowNumber = 57 THEN V.KoumokuSetteichi END) AS OutputValue57,
           MAX(CASE WHEN L.OutputRowNumber = 58 THEN V.KoumokuSetteichi END) AS OutputValue58,
           MAX(CASE WHEN L.OutputRowNumber = 59 THEN V.KoumokuSetteichi END) AS OutputValue59,
           MAX(CASE WHEN L.OutputRowNumber = 60 THEN V.KoumokuSetteichi END) AS OutputValue60,
           MAX(CASE WHEN L.OutputRowNumber = 61 THEN V.KoumokuSetteichi END) AS OutputValue61,
           MAX(CASE WHEN L.OutputRowNumber = 62 THEN V.KoumokuSetteichi END) AS OutputValue62,
           MAX(CASE WHEN L.OutputRowNumber = 63 THEN V.KoumokuSetteichi END) AS OutputValue63,
           MAX(CASE WHEN L.OutputRowNumber = 64 THEN V.KoumokuSetteichi END) AS OutputValue64,
           MAX(CASE WHEN L.OutputRowNumber = 65 THEN V.KoumokuSetteichi END) AS OutputValue65,
           MAX(CASE WHEN L.OutputRowNumber = 66 THEN V.KoumokuSetteichi END) AS OutputValue66,
           MAX(CASE WHEN L.OutputRowNumber = 67 THEN V.KoumokuSetteichi END) AS OutputValue67,
           MAX(CASE WHEN L.OutputRowNumber = 68 THEN V.KoumokuSetteichi END) AS OutputValue68,
           MAX(CASE WHEN L.OutputRowNumber = 69 THEN V.KoumokuSetteichi END) AS OutputValue69,
           MAX(CASE WHEN L.OutputRowNumber = 70 THEN V.KoumokuSetteichi END) AS OutputValue70
      INTO #Data
      FROM T_NkyKyuyoMeisai M
      LEFT JOIN M_NkyKyuyoListLayout L
        ON L.JimushoID = M.JimushoID AND L.NaibuID = M.NaibuID
       AND CONVERT(char(8), M.Shikyubi, 112) BETWEEN L.StartYmd AND L.EndYmd
      LEFT JOIN (
            SELECT JimushoID, NaibuID, Tsuki, Kai, KanriID, KoumokuKbn, KoumokuID, KoumokuSetteichi FROM T_NkyKyuyoMeisaiKintai
            UNION ALL
            SELECT JimushoID, NaibuID, Tsuki, Kai, KanriID, KoumokuKbn, KoumokuID, KoumokuSetteichi FROM T_NkyKyuyoMeisaiTanka
            UNION ALL
            SELECT JimushoID, NaibuID, Tsuki, Kai, KanriID, KoumokuKbn, KoumokuID, KoumokuSetteichi FROM T_NkyKyuyoMeisaiShikyu
            UNION ALL
            SELECT JimushoID, NaibuID, Tsuki, Kai, KanriID, KoumokuKbn, KoumokuID, KoumokuSetteichi FROM T_NkyKyuyoMeisaiKojo
            UNION ALL
            SELECT JimushoID, NaibuID, Tsuki, Kai, KanriID, KoumokuKbn, KoumokuID, KoumokuSetteichi FROM T_NkyKyuyoMeisaiSonota
           ) V
        ON V.JimushoID = M.JimushoID AND V.NaibuID = M.NaibuID AND V.Tsuki = M.Tsuki AND V.Kai = M.Kai
       AND V.KanriID = M.KanriID AND V.KoumokuKbn = L.KoumokuKbn AND V.KoumokuID = L.KoumokuID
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
       AND (@TaishokuYmd IS NULL OR NOT EXISTS (
            SELECT * FROM M_NkyShainInfo S
             WHERE S.JimushoID = M.JimushoID AND S.NaibuID = M.NaibuID AND S.KanriID = M.KanriID
               AND S.TaishokuYmd <= @TaishokuYmd))
     GROUP BY M.JimushoID, M.NaibuID, M.KanriID, M.Tsuki, M.Kai, M.Shikyubi,
              M.BukaCode, M.BukaName, M.YakushokuName, M.JigyoshoCode, M.JigyoshoName,
              M.KoyouKbnID, M.KoyouKbnName, M.ShainCode, M.ShainName

    IF @DataKbn = '2'
    BEGIN
        SELECT D.Tsuki, D.Shikyubi, COUNT(DISTINCT D.KanriID) AS JigyoshoCode,
           SUM(D.OutputValue1) AS OutputValue1,
           SUM(D.OutputValue2) AS OutputValue2,
           SUM(D.OutputValue3) AS OutputValue3,
           SUM(D.OutputValue4) AS OutputValue4,
           SUM(D.OutputValue5) AS OutputValue5,
           SUM(D.OutputValue6) AS OutputValue6,
           SUM(D.OutputValue7) AS OutputValue7,
           SUM(D.OutputValue8) AS OutputValue8,
           SUM(D.OutputValue9) AS OutputValue9,
           SUM(D.OutputValue10) AS OutputValue10,
           SUM(D.OutputValue11) AS OutputValue11,
           SUM(D.OutputValue12) AS OutputValue12,
           SUM(D.OutputValue13) AS OutputValue13,
           SUM(D.OutputValue14) AS OutputValue14,
           SUM(D.OutputValue15) AS OutputValue15,
           SUM(D.OutputValue16) AS OutputValue16,
           SUM(D.OutputValue17) AS OutputValue17,
           SUM(D.OutputValue18) AS OutputValue18,
           SUM(D.OutputValue19) AS OutputValue19,
           SUM(D.OutputValue20) AS OutputValue20,
           SUM(D.OutputValue21) AS OutputValue21,
           SUM(D.OutputValue22) AS OutputValue22,
           SUM(D.OutputValue23) AS OutputValue23,
           SUM(D.OutputValue24) AS OutputValue24,
           SUM(D.OutputValue25) AS OutputValue25,
           SUM(D.OutputValue26) AS OutputValue26,
           SUM(D.OutputValue27) AS OutputValue27,
           SUM(D.OutputValue28) AS OutputValue28,
           SUM(D.OutputValue29) AS OutputValue29,
           SUM(D.OutputValue30) AS OutputValue30,
           SUM(D.OutputValue31) AS OutputValue31,
           SUM(D.OutputValue32) AS OutputValue32,
           SUM(D.OutputValue33) AS OutputValue33,
           SUM(D.OutputValue34) AS OutputValue34,
           SUM(D.OutputValue35) AS OutputValue35,
           SUM(D.OutputValue36) AS OutputValue36,
           SUM(D.OutputValue37) AS OutputValue37,
           SUM(D.OutputValue38) AS OutputValue38,
           SUM(D.OutputValue39) AS OutputValue39,
           SUM(D.OutputValue40) AS OutputValue40,
           SUM(D.OutputValue41) AS OutputValue41,
           SUM(D.OutputValue42) AS OutputValue42,
           SUM(D.OutputValue43) AS OutputValue43,
           SUM(D.OutputValue44) AS OutputValue44,
           SUM(D.OutputValue45) AS OutputValue45,
           SUM(D.OutputValue46) AS OutputValue46,
           SUM(D.OutputValue47) AS OutputValue47,
           SUM(D.OutputValue48) AS OutputValue48,
           SUM(D.OutputValue49) AS OutputValue49,
           SUM(D.OutputValue50) AS OutputValue50,
           SUM(D.OutputValue51) AS OutputValue51,
           SUM(D.OutputValue52) AS OutputValue52,
           SUM(D.OutputValue53) AS OutputValue53,
           SUM(D.OutputValue54) AS OutputValue54,
           SUM(D.OutputValue55) AS OutputValue55,
           SUM(D.OutputValue56) AS OutputValue56,
           SUM(D.OutputValue57) AS OutputValue57,
           SUM(D.OutputValue58) AS OutputValue58,
           SUM(D.OutputValue59) AS OutputValue59,
           SUM(D.OutputValue60) AS OutputValue60,
           SUM(D.OutputValue61) AS OutputValue61,
           SUM(D.OutputValue62) AS OutputValue62,
           SUM(D.OutputValue63) AS OutputValue63,
           SUM(D.OutputValue64) AS OutputValue64,
           SUM(D.OutputValue65) AS OutputValue65,
           SUM(D.OutputValue66) AS OutputValue66,
           SUM(D.OutputValue67) AS OutputValue67,
           SUM(D.OutputValue68) AS OutputValue68,
           SUM(D.OutputValue69) AS OutputValue69,
           SUM(D.OutputValue70) AS OutputValue70
          FROM #Data D
         GROUP BY D.Tsuki, D.Shikyubi
         ORDER BY D.Shikyubi, D.Tsuki
    END
    ELSE
    BEGIN
        SELECT D.KanriID, D.Tsuki, D.Kai, D.Shikyubi, D.BukaCode, D.BukaName, D.YakushokuName,
               D.JigyoshoCode, D.JigyoshoName, D.KoyouKbnID, D.KoyouKbnName, D.ShainCode, D.ShainName,
           D.OutputValue1,
           D.OutputValue2,
           D.OutputValue3,
           D.OutputValue4,
           D.OutputValue5,
           D.OutputValue6,
           D.OutputValue7,
           D.OutputValue8,
           D.OutputValue9,
           D.OutputValue10,
           D.OutputValue11,
           D.OutputValue12,
           D.OutputValue13,
           D.OutputValue14,
           D.OutputValue15,
           D.OutputValue16,
           D.OutputValue17,
           D.OutputValue18,
           D.OutputValue19,
           D.OutputValue20,
           D.OutputValue21,
           D.OutputValue22,
           D.OutputValue23,
           D.OutputValue24,
           D.OutputValue25,
           D.OutputValue26,
           D.OutputValue27,
           D.OutputValue28,
           D.OutputValue29,
           D.OutputValue30,
           D.OutputValue31,
           D.OutputValue32,
           D.OutputValue33,
           D.OutputValue34,
           D.OutputValue35,
           D.OutputValue36,
           D.OutputValue37,
           D.OutputValue38,
           D.OutputValue39,
           D.OutputValue40,
           D.OutputValue41,
           D.OutputValue42,
           D.OutputValue43,
           D.OutputValue44,
           D.OutputValue45,
           D.OutputValue46,
           D.OutputValue47,
           D.OutputValue48,
           D.OutputValue49,
           D.OutputValue50,
           D.OutputValue51,
           D.OutputValue52,
           D.OutputValue53,
           D.OutputValue54,
           D.OutputValue55,
           D.OutputValue56,
           D.OutputValue57,
           D.OutputValue58,
           D.OutputValue59,
           D.OutputValue60,
           D.OutputValue61,
           D.OutputValue62,
           D.OutputValue63,
           D.OutputValue64,
           D.OutputValue65,
           D.OutputValue66,
           D.OutputValue67,
           D.OutputValue68,
           D.OutputValue69,
           D.OutputValue70
          FROM #Data D
         ORDER BY CASE WHEN @DataKbn = '1' THEN D.SortJigyosho END,
                  CASE WHEN @DataKbn = '1' THEN D.SortBuka END,
                  CASE WHEN @DataKbn = '1' THEN D.SortShain END,
                  CASE WHEN @DataKbn = '1' THEN D.KanriID END,
                  CASE WHEN @SortKey IN (3, 4) THEN D.KoyouKbnID END,
                  CASE WHEN @SortKey IN (1, 4) THEN D.BukaCode END,
                  CASE WHEN @SortKey = 2 THEN D.JigyoshoCode END,
                  D.ShainCode, D.KanriID, D.Shikyubi, D.Kai
    END

    DROP TABLE #Data
END
GO
