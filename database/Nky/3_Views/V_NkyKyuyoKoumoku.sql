-- Every salary item of a client on one list: the item masters of the six item kinds
-- (KoumokuKbn 1 attendance, 2 unit price, 3 payment, 4 deduction, 5 other, 6 paid leave), valid for
-- every employment kind (KoyouKbnID 0) and not a breakdown (UchiwakeKoumokuKbn 0), and the
-- breakdown lines of M_NkyKyuyoKeisanUchiwake, which name an item under one employment kind with
-- the kind of the item they break down in UchiwakeKoumokuKbn.
CREATE VIEW [dbo].[V_NkyKyuyoKoumoku]
AS
SELECT JimushoID, NaibuID, 0 AS KoyouKbnID, KoumokuKbn, KoumokuID, '0' AS UchiwakeKoumokuKbn,
       StartYmd, EndYmd, KoumokuName, KoumokuZokuseiCode, HyojiJunjo
  FROM M_NkyKyuyoKintai
UNION ALL
SELECT JimushoID, NaibuID, 0, KoumokuKbn, KoumokuID, '0', StartYmd, EndYmd, KoumokuName, KoumokuZokuseiCode, HyojiJunjo
  FROM M_NkyKyuyoTanka
UNION ALL
SELECT JimushoID, NaibuID, 0, KoumokuKbn, KoumokuID, '0', StartYmd, EndYmd, KoumokuName, KoumokuZokuseiCode, HyojiJunjo
  FROM M_NkyKyuyoShikyu
UNION ALL
SELECT JimushoID, NaibuID, 0, KoumokuKbn, KoumokuID, '0', StartYmd, EndYmd, KoumokuName, KoumokuZokuseiCode, HyojiJunjo
  FROM M_NkyKyuyoKojo
UNION ALL
SELECT JimushoID, NaibuID, 0, KoumokuKbn, KoumokuID, '0', StartYmd, EndYmd, KoumokuName, KoumokuZokuseiCode, HyojiJunjo
  FROM M_NkyKyuyoSonota
UNION ALL
SELECT JimushoID, NaibuID, 0, KoumokuKbn, KoumokuID, '0', StartYmd, EndYmd, KoumokuName, KoumokuZokuseiCode, NULL
  FROM M_NkyKyuyoYuukyu
UNION ALL
SELECT JimushoID, NaibuID, KoyouKbnID, KoumokuKbn, KoumokuID, KoumokuKbn, StartYmd, EndYmd, UchiwakeName, NULL, KeisanShikiID
  FROM M_NkyKyuyoKeisanUchiwake
GO
