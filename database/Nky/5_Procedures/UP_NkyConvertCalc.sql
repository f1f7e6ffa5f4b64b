-- Works out again the totals of the statements whose items a conversion has changed (see
-- UP_NkyKyuyoCalc for the totals), for the statements that are not locked:
--   @UpdateKbn '1' (text file conversion of the employee @KanriID): @SubUpdateKbn '30' the salary
--     statements of the months @KyuyoMonthFrom to @KyuyoMonthTo, '40' the bonus statements of the
--     rounds @ShoyoKaiFrom to @ShoyoKaiTo, '02' and '03' (employee and salary masters) all his
--     salary and bonus statements;
--   @UpdateKbn '2' (new business year) and '3' (year-end adjustment results): all salary and bonus
--     statements of the client (of @KanriID when it is not 0).
CREATE PROCEDURE [dbo].[UP_NkyConvertCalc]
    @JimushoID varchar(10),
    @NaibuID int,
    @TekiyoYmd varchar(10) = NULL,
    @UpdateKbn varchar(2) = '1',
    @SubUpdateKbn varchar(2) = NULL,
    @KanriID int = 0,
    @UpdateUserID varchar(80) = NULL,
    @KyuyoMonthFrom int = NULL,
    @KyuyoMonthTo int = NULL,
    @ShoyoKaiFrom int = NULL,
    @ShoyoKaiTo int = NULL,
    @DataListID int = NULL
AS
BEGIN
    DECLARE @Kyuyo int
    DECLARE @Shoyo int
    SET @Kyuyo = 0
    SET @Shoyo = 0
    IF @UpdateKbn <> '1' OR @SubUpdateKbn IN ('02', '03')
    BEGIN
        SET @Kyuyo = 1
        SET @Shoyo = 1
        SET @KyuyoMonthFrom = NULL
        SET @KyuyoMonthTo = NULL
        SET @ShoyoKaiFrom = NULL
        SET @ShoyoKaiTo = NULL
    END
    IF @UpdateKbn = '1' AND @SubUpdateKbn LIKE '3%'
        SET @Kyuyo = 1
    IF @UpdateKbn = '1' AND @SubUpdateKbn LIKE '4%'
        SET @Shoyo = 1

    IF @Kyuyo = 1
    BEGIN
    UPDATE T_NkyKyuyoMeisai
       SET TotalShikyu = ISNULL((SELECT SUM(D.KoumokuSetteichi) FROM T_NkyKyuyoMeisaiShikyu D WHERE D.JimushoID = T_NkyKyuyoMeisai.JimushoID AND D.NaibuID = T_NkyKyuyoMeisai.NaibuID AND D.Tsuki = T_NkyKyuyoMeisai.Tsuki AND D.Kai = T_NkyKyuyoMeisai.Kai AND D.KanriID = T_NkyKyuyoMeisai.KanriID), 0),
           KazeiTaisho = ISNULL((SELECT SUM(D.KazeiTaisho) FROM T_NkyKyuyoMeisaiShikyu D WHERE D.JimushoID = T_NkyKyuyoMeisai.JimushoID AND D.NaibuID = T_NkyKyuyoMeisai.NaibuID AND D.Tsuki = T_NkyKyuyoMeisai.Tsuki AND D.Kai = T_NkyKyuyoMeisai.Kai AND D.KanriID = T_NkyKyuyoMeisai.KanriID), 0),
           HikazeiTaisho = ISNULL((SELECT SUM(D.HikazeiTaisho) FROM T_NkyKyuyoMeisaiShikyu D WHERE D.JimushoID = T_NkyKyuyoMeisai.JimushoID AND D.NaibuID = T_NkyKyuyoMeisai.NaibuID AND D.Tsuki = T_NkyKyuyoMeisai.Tsuki AND D.Kai = T_NkyKyuyoMeisai.Kai AND D.KanriID = T_NkyKyuyoMeisai.KanriID), 0),
           ShahoKei = ISNULL((SELECT SUM(D.KoumokuSetteichi) FROM T_NkyKyuyoMeisaiKojo D WHERE D.JimushoID = T_NkyKyuyoMeisai.JimushoID AND D.NaibuID = T_NkyKyuyoMeisai.NaibuID AND D.Tsuki = T_NkyKyuyoMeisai.Tsuki AND D.Kai = T_NkyKyuyoMeisai.Kai AND D.KanriID = T_NkyKyuyoMeisai.KanriID AND D.KoumokuID BETWEEN 1 AND 6), 0),
           KojoGokei = ISNULL((SELECT SUM(D.KoumokuSetteichi) FROM T_NkyKyuyoMeisaiKojo D WHERE D.JimushoID = T_NkyKyuyoMeisai.JimushoID AND D.NaibuID = T_NkyKyuyoMeisai.NaibuID AND D.Tsuki = T_NkyKyuyoMeisai.Tsuki AND D.Kai = T_NkyKyuyoMeisai.Kai AND D.KanriID = T_NkyKyuyoMeisai.KanriID), 0),
           LastUpdateUserID = @UpdateUserID,
           LastUpdateTime = GETDATE()
     WHERE T_NkyKyuyoMeisai.JimushoID = @JimushoID AND T_NkyKyuyoMeisai.NaibuID = @NaibuID AND ISNULL(T_NkyKyuyoMeisai.LockFlg, 0) = 0
       AND (@KanriID IS NULL OR @KanriID = 0 OR T_NkyKyuyoMeisai.KanriID = @KanriID)
       AND (@KyuyoMonthFrom IS NULL OR T_NkyKyuyoMeisai.Tsuki >= @KyuyoMonthFrom)
       AND (@KyuyoMonthTo IS NULL OR T_NkyKyuyoMeisai.Tsuki <= @KyuyoMonthTo)

    UPDATE T_NkyKyuyoMeisai
       SET KojoSokei = ISNULL(KojoGokei, 0) + ISNULL(Chosei, 0),
           SashihikiShikyu = ISNULL(TotalShikyu, 0) - ISNULL(KojoGokei, 0) - ISNULL(Chosei, 0)
     WHERE T_NkyKyuyoMeisai.JimushoID = @JimushoID AND T_NkyKyuyoMeisai.NaibuID = @NaibuID AND ISNULL(T_NkyKyuyoMeisai.LockFlg, 0) = 0
       AND (@KanriID IS NULL OR @KanriID = 0 OR T_NkyKyuyoMeisai.KanriID = @KanriID)
       AND (@KyuyoMonthFrom IS NULL OR T_NkyKyuyoMeisai.Tsuki >= @KyuyoMonthFrom)
       AND (@KyuyoMonthTo IS NULL OR T_NkyKyuyoMeisai.Tsuki <= @KyuyoMonthTo)

    END
    IF @Shoyo = 1
    BEGIN
    UPDATE T_NkyShoyoMeisai
       SET TotalShikyu = ISNULL((SELECT SUM(D.KoumokuSetteichi) FROM T_NkyShoyoMeisaiShikyu D WHERE D.JimushoID = T_NkyShoyoMeisai.JimushoID AND D.NaibuID = T_NkyShoyoMeisai.NaibuID AND D.Tsuki = T_NkyShoyoMeisai.Tsuki AND D.Kai = T_NkyShoyoMeisai.Kai AND D.KanriID = T_NkyShoyoMeisai.KanriID), 0),
           KazeiTaisho = ISNULL((SELECT SUM(D.KazeiTaisho) FROM T_NkyShoyoMeisaiShikyu D WHERE D.JimushoID = T_NkyShoyoMeisai.JimushoID AND D.NaibuID = T_NkyShoyoMeisai.NaibuID AND D.Tsuki = T_NkyShoyoMeisai.Tsuki AND D.Kai = T_NkyShoyoMeisai.Kai AND D.KanriID = T_NkyShoyoMeisai.KanriID), 0),
           HikazeiTaisho = ISNULL((SELECT SUM(D.HikazeiTaisho) FROM T_NkyShoyoMeisaiShikyu D WHERE D.JimushoID = T_NkyShoyoMeisai.JimushoID AND D.NaibuID = T_NkyShoyoMeisai.NaibuID AND D.Tsuki = T_NkyShoyoMeisai.Tsuki AND D.Kai = T_NkyShoyoMeisai.Kai AND D.KanriID = T_NkyShoyoMeisai.KanriID), 0),
           ShahoKei = ISNULL((SELECT SUM(D.KoumokuSetteichi) FROM T_NkyShoyoMeisaiKojo D WHERE D.JimushoID = T_NkyShoyoMeisai.JimushoID AND D.NaibuID = T_NkyShoyoMeisai.NaibuID AND D.Tsuki = T_NkyShoyoMeisai.Tsuki AND D.Kai = T_NkyShoyoMeisai.Kai AND D.KanriID = T_NkyShoyoMeisai.KanriID AND D.KoumokuID BETWEEN 1 AND 6), 0),
           KojoGokei = ISNULL((SELECT SUM(D.KoumokuSetteichi) FROM T_NkyShoyoMeisaiKojo D WHERE D.JimushoID = T_NkyShoyoMeisai.JimushoID AND D.NaibuID = T_NkyShoyoMeisai.NaibuID AND D.Tsuki = T_NkyShoyoMeisai.Tsuki AND D.Kai = T_NkyShoyoMeisai.Kai AND D.KanriID = T_NkyShoyoMeisai.KanriID), 0),
           LastUpdateUserID = @UpdateUserID,
           LastUpdateTime = GETDATE()
     WHERE T_NkyShoyoMeisai.JimushoID = @JimushoID AND T_NkyShoyoMeisai.NaibuID = @NaibuID AND ISNULL(T_NkyShoyoMeisai.LockFlg, 0) = 0
       AND (@KanriID IS NULL OR @KanriID = 0 OR T_NkyShoyoMeisai.KanriID = @KanriID)
       AND (@ShoyoKaiFrom IS NULL OR T_NkyShoyoMeisai.Kai >= @ShoyoKaiFrom)
       AND (@ShoyoKaiTo IS NULL OR T_NkyShoyoMeisai.Kai <= @ShoyoKaiTo)

    UPDATE T_NkyShoyoMeisai
       SET KojoSokei = ISNULL(KojoGokei, 0) + ISNULL(Chosei, 0),
           SashihikiShikyu = ISNULL(TotalShikyu, 0) - ISNULL(KojoGokei, 0) - ISNULL(Chosei, 0)
     WHERE T_NkyShoyoMeisai.JimushoID = @JimushoID AND T_NkyShoyoMeisai.NaibuID = @NaibuID AND ISNULL(T_NkyShoyoMeisai.LockFlg, 0) = 0
       AND (@KanriID IS NULL OR @KanriID = 0 OR T_NkyShoyoMeisai.KanriID = @KanriID)
       AND (@ShoyoKaiFrom IS NULL OR T_NkyShoyoMeisai.Kai >= @ShoyoKaiFrom)
       AND (@ShoyoKaiTo IS NULL OR T_NkyShoyoMeisai.Kai <= @ShoyoKaiTo)

    END
END
GO
