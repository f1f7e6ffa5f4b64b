' Produces two print datasets: a summary per ShichosonCode and a breakdown per employee. Both come
' from the same join of payroll rows, deduction lines, employee resident-tax records and Shichoson
' master rows. Each public method builds its SQL text and parameter collection under identical
' optional-filter tests and runs them through the inherited ExecSelect with its own DataSet
' factory. The fixed filters and joins match those in NkyJuminzeiFBDataDac, but ShichosonName is
' selected instead of the furigana column. The two factories use different table names so that
' both results can be merged into one dataset.
Imports System.Text

Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>住民税データDAC</summary>
<ClassVersion("1.0.0")> _
Public Class NkyJuminzeiOutputDac
    Inherits DacBase

    ''' <summary>住民税データ抽出</summary>
    Public Function SelectPrintNkyJuminzeiData( _
                    ByVal JimushoID As String, _
                    ByVal NaibuID As Integer, _
                    ByVal Tsuki As String, _
                    ByVal Tekiyobi As String, _
                    ByVal ShichosonCodeFrom As String, _
                    ByVal ShichosonCodeTo As String, _
                    Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                    Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                    Optional ByVal DataVersion As Integer = 0 _
                    ) As System.Data.DataSet

        '住民税データ抽出 sql文作成
        Dim p As New ParameterCollection
        ' Summary rows are grouped by ShichosonCode, ShichosonName and ShiteiCode. For example,
        ' two qualifying deduction lines of 15000 and 9000 under one code give SyainNum 2 and
        ' KoumokuSetteichi 24000.
        Dim sql As New StringBuilder
        sql.Append(" SELECT ")
        sql.Append("     D.ShichosonCode AS ShichosonCode, ")
        sql.Append("     D.ShichosonName AS ShichosonName, ")
        sql.Append("     D.ShiteiCode AS ShiteiCode, ")
        sql.Append("     COUNT(B.NaibuID) AS SyainNum, ")
        sql.Append("     SUM(B.KoumokuSetteichi) AS KoumokuSetteichi ")
        ' A and B match on all five key columns, C shares JimushoID, NaibuID and KanriID with A,
        ' and D is reached through C's ShichosonCode. Every join is inner, so a missing link
        ' removes the row.
        sql.Append(" FROM ")
        sql.Append("   T_NkyKyuyoMeisai A ")
        sql.Append("   INNER JOIN T_NkyKyuyoMeisaiKojo B ")
        sql.Append("     ON A.JimushoID = B.JimushoID ")
        sql.Append("     AND A.NaibuID = B.NaibuID ")
        sql.Append("     AND A.Tsuki = B.Tsuki ")
        sql.Append("     AND A.Kai = B.Kai ")
        sql.Append("     AND A.KanriID = B.KanriID ")
        sql.Append("  INNER JOIN M_NkyShainJyuminzei C ")
        sql.Append("     ON A.JimushoID = C.JimushoID ")
        sql.Append("     AND A.NaibuID = C.NaibuID ")
        sql.Append("     AND A.KanriID = C.KanriID ")
        ' C and D both take the row valid on Tekiyobi, inclusive at both ends. The same value is
        ' bound twice, as @TekiyobiC and @TekiyobiD.
        sql.Append("     AND @TekiyobiC BETWEEN C.StartYmd AND C.EndYmd ")
        sql.Append("  INNER JOIN M_NkyShichoson D ")
        sql.Append("     ON C.JimushoID = D.JimushoID ")
        sql.Append("     AND C.NaibuID = D.NaibuID ")
        sql.Append("     AND C.ShichosonCode = D.ShichosonCode ")
        sql.Append("     AND @TekiyobiD BETWEEN D.StartYmd AND D.EndYmd ")
        sql.Append(" WHERE ")
        sql.Append("     A.JimushoID = @JimushoID ")
        sql.Append("     AND A.NaibuID = @NaibuID ")
        ' The month filter is added only for a non-null Tsuki that is not blank after trimming;
        ' otherwise every month's Kai '1' rows are included.
        If Not (Tsuki Is Nothing OrElse String.Empty.Equals(Tsuki.Trim)) Then
            sql.Append("     AND A.Tsuki = @Tsuki ")
        End If
        ' Keep these fixed filters identical to those in SelectPrintNkyJuminzeiUchiwakeData so the
        ' summary totals agree with the detail lines.
        sql.Append("     AND A.Kai = '1' ")
        sql.Append("     AND C.JyuminzeiChoshuKbn = '1' ")
        sql.Append("     AND B.KoumokuZokuseiCode = '008' ")
        ' Both code bounds are optional and inclusive, and either may be given alone.
        If Not (ShichosonCodeFrom Is Nothing OrElse String.Empty.Equals(ShichosonCodeFrom.Trim)) Then
            sql.Append("     AND D.ShichosonCode >= @ShichosonCodeFrom ")
        End If
        If Not (ShichosonCodeTo Is Nothing OrElse String.Empty.Equals(ShichosonCodeTo.Trim)) Then
            sql.Append("     AND D.ShichosonCode <= @ShichosonCodeTo ")
        End If
        ' The column name here is unqualified. A WHERE clause cannot see SELECT aliases, so it
        ' binds to a column of the joined tables and needs a name that is unique among them.
        sql.Append("     AND KoumokuSetteichi > 0 ")
        sql.Append(" GROUP BY ")
        sql.Append("     D.ShichosonCode, ")
        sql.Append("     D.ShichosonName, ")
        sql.Append("     D.ShiteiCode ")
        sql.Append(" ORDER BY ")
        sql.Append("     D.ShichosonCode ")

        'sql文格納
        Dim SelectSql As String = sql.ToString

        ' Parameters are added under the same tests as the SQL clauses, so every placeholder in
        ' the text gets exactly one value.
        p.Add("@TekiyobiC", Tekiyobi)
        p.Add("@TekiyobiD", Tekiyobi)
        p.Add("@JimushoID", JimushoID)
        p.Add("@NaibuID", NaibuID)
        If Not (Tsuki Is Nothing OrElse String.Empty.Equals(Tsuki.Trim)) Then
            p.Add("@Tsuki", Tsuki)
        End If
        If Not (ShichosonCodeFrom Is Nothing OrElse String.Empty.Equals(ShichosonCodeFrom.Trim)) Then
            p.Add("@ShichosonCodeFrom", ShichosonCodeFrom)
        End If
        If Not (ShichosonCodeTo Is Nothing OrElse String.Empty.Equals(ShichosonCodeTo.Trim)) Then
            p.Add("@ShichosonCodeTo", ShichosonCodeTo)
        End If

        'sql実行！
        If con Is Nothing Then
            ' With a null con the base overload without a connection runs; otherwise con and trans
            ' are passed on so the read takes part in the caller's transaction.
            Return MyBase.ExecSelect(SelectSql, _
                                     p, _
                                     AddressOf GetPrintNkyJuminzeiDataSet, _
                                     DataVersion)
        Else
            Return MyBase.ExecSelect(con, _
                                     trans, _
                                     SelectSql, _
                                     p, _
                                     AddressOf GetPrintNkyJuminzeiDataSet, _
                                     DataVersion)
        End If
    End Function

    ''' <summary>住民税・内訳データSQL</summary>
    Public Function SelectPrintNkyJuminzeiUchiwakeData( _
                   ByVal JimushoID As String, _
                   ByVal NaibuID As Integer, _
                   ByVal Tsuki As String, _
                   ByVal Tekiyobi As String, _
                   ByVal ShichosonCodeFrom As String, _
                   ByVal ShichosonCodeTo As String, _
                   Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                   Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                   Optional ByVal DataVersion As Integer = 0 _
                   ) As System.Data.DataSet

        '住民税データ抽出 sql文作成
        Dim p As New ParameterCollection
        ' Detail rows are not grouped; each qualifying deduction line becomes one row carrying
        ' ShainCode, ShainName and JyuminzeiKojinCode. With the same arguments, summing
        ' KoumokuSetteichi over one code's rows gives the summary query's total for that code.
        Dim sql As New StringBuilder
        sql.Append(" SELECT ")
        sql.Append("     D.ShichosonCode AS ShichosonCode, ")
        sql.Append("     D.ShichosonName AS ShichosonName, ")
        sql.Append("     D.ShiteiCode AS ShiteiCode, ")
        sql.Append("     A.ShainCode AS ShainCode, ")
        sql.Append("     A.ShainName AS ShainName, ")
        sql.Append("     C.JyuminzeiKojinCode AS JyuminzeiKojinCode, ")
        sql.Append("     B.KoumokuSetteichi AS KoumokuSetteichi ")
        sql.Append(" FROM ")
        sql.Append("   T_NkyKyuyoMeisai A ")
        sql.Append("   INNER JOIN T_NkyKyuyoMeisaiKojo B ")
        sql.Append("     ON A.JimushoID = B.JimushoID ")
        sql.Append("     AND A.NaibuID = B.NaibuID ")
        sql.Append("     AND A.Tsuki = B.Tsuki ")
        sql.Append("     AND A.Kai = B.Kai ")
        sql.Append("     AND A.KanriID = B.KanriID ")
        sql.Append("  INNER JOIN M_NkyShainJyuminzei C ")
        sql.Append("     ON A.JimushoID = C.JimushoID ")
        sql.Append("     AND A.NaibuID = C.NaibuID ")
        sql.Append("     AND A.KanriID = C.KanriID ")
        ' The validity rule for C and D is the same as in the summary query, with Tekiyobi bound
        ' twice.
        sql.Append("     AND @TekiyobiC BETWEEN C.StartYmd AND C.EndYmd ")
        sql.Append("  INNER JOIN M_NkyShichoson D ")
        sql.Append("     ON C.JimushoID = D.JimushoID ")
        sql.Append("     AND C.NaibuID = D.NaibuID ")
        sql.Append("     AND C.ShichosonCode = D.ShichosonCode ")
        sql.Append("     AND @TekiyobiD BETWEEN D.StartYmd AND D.EndYmd ")
        sql.Append(" WHERE ")
        sql.Append("     A.JimushoID = @JimushoID ")
        sql.Append("     AND A.NaibuID = @NaibuID ")
        ' The month filter follows the same null-or-blank rule as the summary query.
        If Not (Tsuki Is Nothing OrElse String.Empty.Equals(Tsuki.Trim)) Then
            sql.Append("     AND A.Tsuki = @Tsuki ")
        End If
        sql.Append("     AND A.Kai = '1' ")
        sql.Append("     AND C.JyuminzeiChoshuKbn = '1' ")
        sql.Append("     AND B.KoumokuZokuseiCode = '008' ")
        If Not (ShichosonCodeFrom Is Nothing OrElse String.Empty.Equals(ShichosonCodeFrom.Trim)) Then
            sql.Append("     AND D.ShichosonCode >= @ShichosonCodeFrom ")
        End If
        If Not (ShichosonCodeTo Is Nothing OrElse String.Empty.Equals(ShichosonCodeTo.Trim)) Then
            sql.Append("     AND D.ShichosonCode <= @ShichosonCodeTo ")
        End If
        ' The same unqualified column name is used here, and it resolves the same way as in the
        ' summary query.
        sql.Append("     AND KoumokuSetteichi > 0 ")
        ' Ordering by ShichosonCode, then ShainCode, keeps each code's employees together in code
        ' order.
        sql.Append(" ORDER BY ")
        sql.Append("     D.ShichosonCode, ")
        sql.Append("     A.ShainCode ")

        'sql文格納
        Dim SelectSql As String = sql.ToString

        ' Binding follows the same conditions as the summary query, which keeps the text and the
        ' parameters in step.
        p.Add("@TekiyobiC", Tekiyobi)
        p.Add("@TekiyobiD", Tekiyobi)
        p.Add("@JimushoID", JimushoID)
        p.Add("@NaibuID", NaibuID)
        If Not (Tsuki Is Nothing OrElse String.Empty.Equals(Tsuki.Trim)) Then
            p.Add("@Tsuki", Tsuki)
        End If
        If Not (ShichosonCodeFrom Is Nothing OrElse String.Empty.Equals(ShichosonCodeFrom.Trim)) Then
            p.Add("@ShichosonCodeFrom", ShichosonCodeFrom)
        End If
        If Not (ShichosonCodeTo Is Nothing OrElse String.Empty.Equals(ShichosonCodeTo.Trim)) Then
            p.Add("@ShichosonCodeTo", ShichosonCodeTo)
        End If

        'sql実行！
        If con Is Nothing Then
            ' Dispatches on the connection the same way as the summary method.
            Return MyBase.ExecSelect(SelectSql, _
                                     p, _
                                     AddressOf GetPrintNkyJuminzeiUchiwakeDataSet, _
                                     DataVersion)
        Else
            Return MyBase.ExecSelect(con, _
                                     trans, _
                                     SelectSql, _
                                     p, _
                                     AddressOf GetPrintNkyJuminzeiUchiwakeDataSet, _
                                     DataVersion)
        End If
    End Function

    ''' <summary>
    ''' テーブル定義返し
    ''' </summary>
    Private Function GetPrintNkyJuminzeiDataSet() As System.Data.DataSet
        ' Supplies one empty table named PrintDataNkyJuminzeiTbl, which is the table the summary
        ' rows are merged into by the caller.
        Dim ds As New System.Data.DataSet
        ds.Tables.Add("PrintDataNkyJuminzeiTbl")

        Return ds
    End Function

    ''' <summary>
    ''' テーブル定義返し
    ''' </summary>
    Private Function GetPrintNkyJuminzeiUchiwakeDataSet() As System.Data.DataSet
        ' The table name PrintDataNkyJuminzeiUchiwakeTbl must differ from the summary's because
        ' both results are merged into the same KyuyoInfoDataForPrintDsValue.
        Dim ds As New System.Data.DataSet
        ds.Tables.Add("PrintDataNkyJuminzeiUchiwakeTbl")

        Return ds
    End Function

End Class
