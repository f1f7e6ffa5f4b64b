' Totals the positive '008' deduction lines per ShichosonCode and ShiteiCode for the
' M_CmmKomonsakiInfo rows that match jimushoID and komonsakiID. The CTE first picks payday records
' whose Shikyubi falls in a window set by JyuminzeiChoshuStartKbn: either the given shikyubi range
' or that range moved one month later. The outer query then joins those runs to payroll rows,
' deduction lines, employee resident-tax records and Shichoson rows. Every StartYmd–EndYmd test
' uses shikyubiTo as the effective day, and the rows go into the single table built by
' GetJuminzeiTokubetsuChoshuDataSet.
Imports System.Text

Imports Jalnorex.Ixvorio.Framework.DataAccess

''' <summary>特別徴収事務所コードマスターDAC</summary>
Public Class NkyJuminzeiTokubetsuChoshuDac
    Inherits DacBase

    ''' <summary>住民税特別徴収データを取得する</summary>
    Public Function SelectJuminzeiTokubetsuChoshu( _
                                    ByVal jimushoID As String, _
                                    ByVal komonsakiID As String, _
                                    ByVal shikyubiFrom As Date, _
                                    ByVal shikyubiTo As Date, _
                                    Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                    Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                    Optional ByVal dataVersion As Integer = 0) As System.Data.DataSet

        ' The SQL text is built as one fixed statement with no optional clauses, so the parameters
        ' added below are always the same set.
        Dim sql As New StringBuilder

        sql.Append(" WITH target AS ( ")
        sql.Append("   SELECT ")
        sql.Append("     kmnsaki.JimushoID, ")
        sql.Append("     kmnsaki.NaibuID, ")
        sql.Append("     skbi.Tsuki, ")
        sql.Append("     skbi.Kai ")
        sql.Append("   FROM ")
        sql.Append("     ( SELECT ")
        sql.Append("         nbi.JimushoID, ")
        sql.Append("         nbi.NaibuID, ")
        ' When JyuminzeiChoshuStartKbn is '1', the next-month window is used; otherwise the given
        ' range is used. The choice is made per M_NkyBasicInfo row.
        sql.Append("         CASE WHEN nbi.JyuminzeiChoshuStartKbn = '1' ")
        sql.Append("              THEN @YokugetsuFrom ")
        sql.Append("              ELSE @TougetsuFrom ")
        sql.Append("         END AS ShikyubiFrom, ")
        sql.Append("         CASE WHEN nbi.JyuminzeiChoshuStartKbn = '1' ")
        sql.Append("              THEN @YokugetsuTo ")
        sql.Append("              ELSE @TougetsuTo ")
        sql.Append("         END AS ShikyubiTo ")
        sql.Append("       FROM ")
        sql.Append("         M_CmmKomonsakiInfo AS cki ")
        sql.Append("         INNER JOIN M_NkyBasicInfo AS nbi ")
        sql.Append("            ON nbi.JimushoID   = cki.JimushoID ")
        sql.Append("           AND nbi.NaibuID     = cki.NaibuID ")
        ' Only the M_NkyBasicInfo row valid on @Tekiyobi is used. If no such row exists, the CTE
        ' is empty and the call returns no rows.
        sql.Append("           AND @Tekiyobi BETWEEN nbi.StartYmd ")
        sql.Append("                             AND nbi.EndYmd ")
        sql.Append("       WHERE cki.JimushoID   = @JimushoID ")
        sql.Append("         AND cki.KomonsakiID = @KomonsakiID ")
        sql.Append("     ) AS kmnsaki ")
        ' A payday row qualifies only if ShikyuKbnID is 0, kai is 1 and InputFlg is 1, it is valid
        ' on @Tekiyobi, and its Shikyubi lies inside the chosen window. Each qualifying row
        ' becomes one target row.
        sql.Append("     INNER JOIN M_NkyKyuyoShikyubi AS skbi ")
        sql.Append("        ON skbi.JimushoID   = kmnsaki.JimushoID ")
        sql.Append("       AND skbi.NaibuID     = kmnsaki.NaibuID ")
        sql.Append("       AND skbi.ShikyuKbnID = 0 ")
        sql.Append("       AND skbi.kai         = 1 ")
        sql.Append("       AND @Tekiyobi BETWEEN skbi.StartYmd ")
        sql.Append("                         AND skbi.EndYmd ")
        sql.Append("       AND skbi.InputFlg    = 1")
        sql.Append("       AND skbi.Shikyubi BETWEEN kmnsaki.ShikyubiFrom ")
        sql.Append("                             AND kmnsaki.ShikyubiTo ")
        sql.Append(" ) ")
        sql.Append(" SELECT ")
        sql.Append("     shi.ShichosonCode, ")
        sql.Append("     shi.ShiteiCode, ")
        ' NoufuNen and NoufuTsuki are always the year and month of shikyubiTo, even when the
        ' next-month window selected the runs.
        sql.Append("     YEAR(@TougetsuTo)          AS NoufuNen, ")
        sql.Append("     MONTH(@TougetsuTo)         AS NoufuTsuki, ")
        ' COUNT(*) counts every joined deduction line in the group, so one person with two
        ' qualifying lines is counted twice.
        sql.Append("     COUNT(*)                   AS JuminzeiCount, ")
        sql.Append("     SUM(kojo.KoumokuSetteichi) AS JuminzeiKingaku ")
        sql.Append(" FROM ")
        sql.Append("   target ")
        sql.Append("   INNER JOIN T_NkyKyuyoMeisai AS kyuyo ")
        sql.Append("      ON kyuyo.JimushoID = target.JimushoID ")
        sql.Append("     AND kyuyo.NaibuID   = target.NaibuID ")
        sql.Append("     AND kyuyo.Tsuki     = target.Tsuki ")
        sql.Append("     AND kyuyo.Kai       = target.Kai ")
        sql.Append("   INNER JOIN T_NkyKyuyoMeisaiKojo AS kojo ")
        sql.Append("      ON kojo.JimushoID          = kyuyo.JimushoID ")
        sql.Append("     AND kojo.NaibuID            = kyuyo.NaibuID ")
        sql.Append("     AND kojo.Tsuki              = kyuyo.Tsuki ")
        sql.Append("     AND kojo.Kai                = kyuyo.Kai ")
        sql.Append("     AND kojo.KanriID            = kyuyo.KanriID ")
        ' These filters sit in the join conditions; because the joins are inner, the effect is the
        ' same as in a WHERE clause.
        sql.Append("     AND kojo.KoumokuZokuseiCode = '008' ")
        sql.Append("     AND kojo.KoumokuSetteichi   > 0 ")
        sql.Append("   INNER JOIN M_NkyShainJyuminzei AS Jyumin ")
        sql.Append("      ON Jyumin.JimushoID = kyuyo.JimushoID ")
        sql.Append("     AND Jyumin.NaibuID   = kyuyo.NaibuID ")
        sql.Append("     AND Jyumin.KanriID   = kyuyo.KanriID ")
        sql.Append("     AND @Tekiyobi BETWEEN Jyumin.StartYmd ")
        sql.Append("                       AND Jyumin.EndYmd ")
        ' Only employees whose resident-tax record valid on the effective day has
        ' JyuminzeiChoshuKbn '1' contribute.
        sql.Append("     AND Jyumin.JyuminzeiChoshuKbn = '1' ")
        sql.Append("   INNER JOIN M_NkyShichoson AS shi ")
        sql.Append("      ON shi.JimushoID          = Jyumin.JimushoID ")
        sql.Append("     AND shi.NaibuID            = Jyumin.NaibuID ")
        sql.Append("     AND shi.ShichosonCode      = Jyumin.ShichosonCode ")
        sql.Append("     AND @Tekiyobi BETWEEN shi.StartYmd ")
        sql.Append("                       AND shi.EndYmd ")
        ' This inner join drops any ShichosonCode that is absent from M_CmmShikuchosonCode. It
        ' also needs at most one row per code there, because extra matches would repeat lines and
        ' inflate both the count and the sum.
        sql.Append("   INNER JOIN M_CmmShikuchosonCode AS shicd ")
        sql.Append("      ON shicd.ShikuchosonCode = shi.ShichosonCode ")
        sql.Append(" GROUP BY ")
        sql.Append("     shi.ShichosonCode, ")
        sql.Append("     shi.ShiteiCode ")
        sql.Append(" ORDER BY ")
        sql.Append("     shi.ShichosonCode ")

        Dim param As New DacBase.ParameterCollection
        param.Add("@JimushoID", jimushoID)
        param.Add("@KomonsakiID", komonsakiID)
        ' @Tekiyobi is shikyubiTo as a yyyyMMdd string and is reused for every validity test in
        ' the statement.
        param.Add("@Tekiyobi", shikyubiTo.ToString("yyyyMMdd"))
        param.Add("@TougetsuFrom", shikyubiFrom)
        param.Add("@TougetsuTo", shikyubiTo)
        ' Only the month is shifted, so a From on the 1st becomes the 1st of the next month.
        param.Add("@YokugetsuFrom", shikyubiFrom.AddMonths(1))
        ' Adding a day before shifting the month keeps month ends aligned. For example, a To on
        ' the 30th of a 30-day month becomes the 1st of the next month, then the 1st of the month
        ' after, then the last day of the next month, the 31st. AddMonths(1) alone would stop at
        ' the 30th; a mid-month To such as the 15th gives the 15th either way.
        param.Add("@YokugetsuTo", shikyubiTo.AddDays(1).AddMonths(1).AddDays(-1))
        ' With no connection the overload without con/trans runs; otherwise the caller's
        ' connection and transaction are used.
        If con Is Nothing Then
            Return ExecSelect(sql.ToString, param, _
                            AddressOf GetJuminzeiTokubetsuChoshuDataSet, dataVersion)
        Else
            Return ExecSelect(con, trans, sql.ToString, param, _
                            AddressOf GetJuminzeiTokubetsuChoshuDataSet, dataVersion)
        End If
    End Function

    ''' <summary>住民税特別徴収データセット取得</summary>
    Private Function GetJuminzeiTokubetsuChoshuDataSet() As System.Data.DataSet
        ' Supplies one empty table named JuminzeiTokubetsuChoshu to receive the grouped rows.
        Dim ds As New System.Data.DataSet
        ds.Tables.Add("JuminzeiTokubetsuChoshu")
        Return ds
    End Function

End Class
