' Builds and runs one SQL query that totals KoumokuZokuseiCode '008' deduction amounts per
' ShichosonCode for a given JimushoID and NaibuID. The query reads Kai '1' payroll rows whose
' employee resident-tax record has JyuminzeiChoshuKbn '1'. SelectJuminzeiFBDataInfo adds the month
' and code-range filters to the SQL text and to the parameter set only when they are supplied. It
' then passes the text, the parameters and the GetJuminzeiFBDataDataSet factory to the inherited
' ExecSelect, using the caller's own connection and transaction when one is given.
Imports System.Text

Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>住民税FBデータファイルDAC</summary>
<ClassVersion("1.0.0")> _
Public Class NkyJuminzeiFBDataDac
    Inherits DacBase

    ''' <summary>住民税FBデータファイル抽出</summary>
    Public Function SelectJuminzeiFBDataInfo(ByVal jimushoID As String, _
                                     ByVal naibuID As Integer, _
                                     ByVal gyomuDate As String, _
                                     ByVal tsuki As String, _
                                     ByVal hurikomibi As String, _
                                     ByVal tekiyobi As String, _
                                     ByVal shichosonCodeFrom As String, _
                                     ByVal shichosonCodeTo As String, _
                                     Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                     Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                     Optional ByVal dataVersion As Integer = 0) As System.Data.DataSet

        '住民税FBデータファイル sql文作成
        Dim p As New ParameterCollection
        ' Each result row is one D.ShichosonCode/ShichosonNameFurigana/ShiteiCode group, where
        ' SyainNum counts the qualifying B rows and KoumokuSetteichi sums them. For example, three
        ' rows of 10000, 12000 and 8000 under one code give SyainNum 3 and KoumokuSetteichi 30000.
        Dim sql As New StringBuilder
        sql.Append(" SELECT ")
        sql.Append("     D.ShichosonCode AS ShichosonCode, ")
        sql.Append("     D.ShichosonNameFurigana AS ShichosonNameFurigana, ")
        sql.Append("     D.ShiteiCode AS ShiteiCode, ")
        sql.Append("     COUNT(B.NaibuID) AS SyainNum, ")
        sql.Append("     SUM(B.KoumokuSetteichi) AS KoumokuSetteichi ")
        sql.Append(" FROM ")
        sql.Append("   T_NkyKyuyoMeisai A ")
        sql.Append("   INNER JOIN T_NkyKyuyoMeisaiKojo B ")
        sql.Append("     ON A.JimushoID = B.JimushoID ")
        sql.Append("     AND A.NaibuID = B.NaibuID ")
        sql.Append("     AND A.Tsuki = B.Tsuki ")
        sql.Append("     AND A.Kai = B.Kai ")
        sql.Append("     AND A.KanriID = B.KanriID ")
        ' C and D each join only on the row whose StartYmd–EndYmd span contains tekiyobi, with
        ' both ends inclusive, and every join is inner. A payroll row with no resident-tax or
        ' Shichoson record valid on that day therefore drops out of the totals.
        sql.Append("  INNER JOIN M_NkyShainJyuminzei C ")
        sql.Append("     ON A.JimushoID = C.JimushoID ")
        sql.Append("     AND A.NaibuID = C.NaibuID ")
        sql.Append("     AND A.KanriID = C.KanriID ")
        sql.Append("     AND @TekiyobiC BETWEEN C.StartYmd AND C.EndYmd ")
        sql.Append("  INNER JOIN M_NkyShichoson D ")
        sql.Append("     ON C.JimushoID = D.JimushoID ")
        sql.Append("     AND C.NaibuID = D.NaibuID ")
        sql.Append("     AND C.ShichosonCode = D.ShichosonCode ")
        sql.Append("     AND @TekiyobiD BETWEEN D.StartYmd AND D.EndYmd ")
        sql.Append(" WHERE ")
        sql.Append("     A.JimushoID = @JimushoID ")
        sql.Append("     AND A.NaibuID = @NaibuID ")
        ' A null or blank tsuki means no month filter, so all months' Kai '1' rows are summed
        ' together. This test must match the one guarding @Tsuki below, or the statement would
        ' name a parameter that was never added.
        If Not (tsuki Is Nothing OrElse String.Empty.Equals(tsuki.Trim)) Then
            sql.Append("     AND A.Tsuki = @Tsuki ")
        End If
        sql.Append("     AND A.Kai = '1' ")
        sql.Append("     AND C.JyuminzeiChoshuKbn = '1' ")
        sql.Append("     AND B.KoumokuZokuseiCode = '008' ")
        ' Zero or negative amounts are removed before grouping, so they change neither SyainNum
        ' nor the sum.
        sql.Append("     AND B.KoumokuSetteichi > 0 ")
        ' Each bound is optional and inclusive, and either may be given alone.
        If Not (shichosonCodeFrom Is Nothing OrElse String.Empty.Equals(shichosonCodeFrom.Trim)) Then
            sql.Append("     AND D.ShichosonCode >= @ShichosonCodeFrom ")
        End If
        If Not (shichosonCodeTo Is Nothing OrElse String.Empty.Equals(shichosonCodeTo.Trim)) Then
            sql.Append("     AND D.ShichosonCode <= @ShichosonCodeTo ")
        End If
        sql.Append(" GROUP BY ")
        sql.Append("     D.ShichosonCode, ")
        sql.Append("     D.ShichosonNameFurigana, ")
        sql.Append("     D.ShiteiCode ")
        sql.Append(" ORDER BY ")
        sql.Append("     D.ShichosonCode ")

        'sql文格納
        Dim selectSql As String = sql.ToString

        ' The same tekiyobi value is bound under two names, one for each BETWEEN test, so C and D
        ' are both read as of the same day.
        p.Add("@TekiyobiC", tekiyobi)
        p.Add("@TekiyobiD", tekiyobi)
        p.Add("@JimushoID", jimushoID)
        p.Add("@NaibuID", naibuID)
        If Not (tsuki Is Nothing OrElse String.Empty.Equals(tsuki.Trim)) Then
            p.Add("@Tsuki", tsuki)
        End If
        If Not (hurikomibi Is Nothing OrElse String.Empty.Equals(hurikomibi.Trim)) Then
            p.Add("@hurikomibi", hurikomibi)
        End If
        If Not (shichosonCodeFrom Is Nothing OrElse String.Empty.Equals(shichosonCodeFrom.Trim)) Then
            p.Add("@ShichosonCodeFrom", shichosonCodeFrom)
        End If
        If Not (shichosonCodeTo Is Nothing OrElse String.Empty.Equals(shichosonCodeTo.Trim)) Then
            p.Add("@ShichosonCodeTo", shichosonCodeTo)
        End If

        'sql実行！
        If con Is Nothing Then
            ' With no connection the overload without con/trans is used; otherwise the given
            ' connection and transaction are passed on so the read runs inside the caller's
            ' transaction.
            Return MyBase.ExecSelect(selectSql, _
                                     p, _
                                     AddressOf GetJuminzeiFBDataDataSet, _
                                     dataVersion)
        Else
            Return MyBase.ExecSelect(con, _
                                     trans, _
                                     selectSql, _
                                     p, _
                                     AddressOf GetJuminzeiFBDataDataSet, _
                                     dataVersion)
        End If
    End Function

    ''' <summary>
    ''' テーブル定義返し
    ''' </summary>
    Private Function GetJuminzeiFBDataDataSet() As System.Data.DataSet
        ' The method returns one empty table named JuminzeiFBDataTbl. Because DataSet.Merge
        ' matches tables by name, renaming it changes which table the caller's merge into
        ' NkyJuminzeiFBData fills.
        Dim ds As New System.Data.DataSet
        ds.Tables.Add("JuminzeiFBDataTbl")

        Return ds
    End Function

End Class
