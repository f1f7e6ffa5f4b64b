' Reads employee master rows from M_NkyShainInfo in two forms. One SelectInfo overload fetches one
' employee's full record valid on a business date into NkyShainInfoData. The other builds a
' filtered, ordered list of key columns into NkyShainInfoPKData from the screen's selection
' parameters. Both pass the SQL, a parameter collection and a private factory for the empty typed
' DataSet to the inherited ExecSelect. Both use the caller's connection and transaction when one
' is given.
Imports System
Imports System.Collections.Generic
Imports System.Text

Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' テキスト変換処理：処理選択１のDataAccessクラス
''' </summary>
<ClassVersionAttribute("10.1.0")> _
Public Class NkyTextConvertShoriChoiceShainInfoDac
    Inherits DacBase

    ''' <summary>
    ''' このクラスが扱うデータセットタイプのID
    ''' </summary>
    Public ReadOnly Property TypeDataSetId() As String
        Get
            ' Matches the name of the typed DataSet that GetNkyShainInfoData creates for the
            ' single-employee query.
            Return "NkyShainInfoData"
        End Get
    End Property

    ''' <summary>
    ''' 社員情報を取得する
    ''' </summary>
    ''' <param name="JimushoID">事務所コード</param>
    ''' <param name="NaibuID">業務内部ID</param>
    ''' <param name="GyomuYmd">業務年月日</param>
    ''' <param name="ShainCode">社員コード</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>社員情報取得結果</returns>
    Public Function SelectInfo( _
            ByVal JimushoID As String, _
            ByVal NaibuID As Integer, _
            ByVal GyomuYmd As String, _
            ByVal ShainCode As String, _
            Optional ByVal con As SqlClient.SqlConnection = Nothing, _
            Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
            Optional ByVal DataVersion As Integer = 0 _
            ) As DataSet
        Dim sql As String
        Dim sb As StringBuilder
        Dim params As DacBase.ParameterCollection
        ' 参照テーブル：M_NkyShainInfo

        Try

            ' パラメータ
            params = New DacBase.ParameterCollection

            ' パラメータにセット
            params.Add("@JimushoID", JimushoID)
            params.Add("@NaibuID", NaibuID)
            params.Add("@ShainCode", ShainCode)

            ' SQL文
            sb = New StringBuilder

            ' The appended condition begins with 'and', so it only forms valid SQL if the text
            ' from GetSelectSQL ends inside a where clause. The three parameters added so far are
            ' the only ones GetSelectSQL receives, because @GyomuYmd is added afterwards.
            sb.Append(GetSelectSQL(New NkyShainInfoData(), params, "M_NkyShainInfo"))
            ' Both ends of the range are inclusive, so a business date equal to StartYmd or EndYmd
            ' still selects the row.
            sb.Append("and @GyomuYmd between StartYmd AND EndYmd ")

            sql = sb.ToString()

            ' パラメータにセット
            params.Add("@GyomuYmd", GyomuYmd)

            ' 実行
            If con Is Nothing Then
                ' With no connection, the overload without connection and transaction is used.
                ' GetNkyShainInfoData is passed as a delegate so ExecSelect can obtain a new
                ' NkyShainInfoData to fill.
                Return ExecSelect(sql, params, AddressOf GetNkyShainInfoData, DataVersion)
            Else
                Return ExecSelect(con, trans, sql, params, AddressOf GetNkyShainInfoData, DataVersion)
            End If

        Finally
            ' The return value is already computed before Finally runs, so clearing these locals
            ' does not change it.
            sql = Nothing
            sb = Nothing
            params = Nothing
        End Try

    End Function

    ''' <summary>
    ''' 該当データの社員情報を取得する
    ''' </summary>
    ''' <param name="JimushoID">事務所コード</param>
    ''' <param name="NaibuID">業務内部ID</param>
    ''' <param name="GyomuYmd">業務年月日</param>
    ''' <param name="params">画面選択パラメーター</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>社員取得結果</returns>
    Public Function SelectInfo( _
            ByVal JimushoID As String, _
            ByVal NaibuID As Integer, _
            ByVal GyomuYmd As String, _
            ByVal params As NkyTextConvertShoriChoiceParamData, _
            Optional ByVal con As SqlClient.SqlConnection = Nothing, _
            Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
            Optional ByVal DataVersion As Integer = 0 _
            ) As DataSet
        Dim sql As String
        Dim sb As StringBuilder
        Dim dbParams As DacBase.ParameterCollection

        ' 参照テーブル：M_NkyShainInfo

        Try

            ' SQL構築
            dbParams = New DacBase.ParameterCollection

            sb = New StringBuilder
            sb.Append("select ")
            sb.Append("A.JimushoID,")
            sb.Append("A.NaibuID,")
            sb.Append("A.KanriID,")
            sb.Append("A.StartYmd ")

            sb.Append("from M_NkyShainInfo AS A ")

            ' 振込日を取得
            sb.Append("  LEFT JOIN M_NkyKyuyoShikyubi AS C ")
            ' C takes the payment-day rows with ShikyuKbnID 0, Kai 1 and InputFlg '1' that are
            ' valid on the business date, limited to the largest Tsuki among such rows. Because it
            ' is a left join, employees keep their row even when nothing matches.
            sb.Append(vbTab & "ON A.JimushoID = C.JimushoID ")
            sb.Append("        AND A.NaibuID = C.NaibuID ")
            sb.Append("        AND @GyomuYmd BETWEEN C.StartYmd AND C.EndYmd ")
            sb.Append("       AND C.ShikyuKbnID = 0 ")
            ' The subquery uses @JimushoID and @NaibuID rather than A's columns, so it yields one
            ' month value for the whole result; rows with Tsuki 3 and 12 give 12.
            sb.Append("       AND C.Tsuki = (SELECT MAX(Tsuki) FROM M_NkyKyuyoShikyubi ")
            sb.Append("                      WHERE JimushoID = @JimushoID ")
            sb.Append("                      AND NaibuID = @NaibuID ")
            sb.Append("                      AND ShikyuKbnID = 0 ")
            sb.Append("                      AND Kai = 1 ")
            sb.Append("                      AND InputFlg = '1' ")
            sb.Append("                      AND @GyomuYmd BETWEEN StartYmd AND EndYmd) ")
            sb.Append("       AND C.Kai = 1 ")
            sb.Append("       AND C.InputFlg = '1' ")

            sb.Append("  LEFT JOIN M_NkyShainKyuyoShikyubi AS D ")
            ' D adds the employee's own payment-day row for the same Tsuki. When C found no row,
            ' C.Tsuki is NULL and the equality fails, so D.Shikyubi is NULL.
            sb.Append(vbTab & "ON A.JimushoID = D.JimushoID ")
            sb.Append("        AND A.NaibuID = D.NaibuID ")
            sb.Append("        AND A.KanriID = D.KanriID ")
            sb.Append("        AND C.Tsuki = D.Tsuki ")
            sb.Append("        AND @GyomuYmd BETWEEN D.StartYmd AND D.EndYmd ")
            sb.Append("        AND D.Kai = 1 ")

            ' 事務所コード
            dbParams.Add("@JimushoID", JimushoID)
            sb.Append("where A.JimushoID=@JimushoID ")

            ' 内部ID
            dbParams.Add("@NaibuID", NaibuID)
            sb.Append("and A.NaibuID=@NaibuID ")

            ' 管理ID(複数)
            If Not params.KanriIDs.Count = 0 Then
                ' Each ID gets its own numbered parameter, so three IDs yield 'and A.KanriID in
                ' (@KanriID0,@KanriID1,@KanriID2)'. An empty list adds no KanriID filter at all.
                Dim kanriIDs As String() = CType(params.KanriIDs.ToArray(GetType(String)), String())
                Dim kanriParamNames As New List(Of String)
                For idx As Integer = 0 To kanriIDs.Length - 1
                    dbParams.Add("@KanriID" & idx.ToString(), kanriIDs(idx))
                    kanriParamNames.Add("@KanriID" & idx.ToString())
                Next
                sb.AppendFormat("and A.KanriID in ({0}) ", String.Join(",", kanriParamNames.ToArray()))
            End If

            ' 業務年月日
            dbParams.Add("@GyomuYmd", GyomuYmd)
            sb.Append("and @GyomuYmd between A.StartYmd and A.EndYmd ")

            ' 事業所コード(From)
            If params.JigyoshoCodeFrom <> 0 Then
                ' Zero means no lower bound. Bounds are inclusive, so From 10 and To 20 keep codes
                ' 10 through 20.
                dbParams.Add("@JigyoshoCodeFrom", params.JigyoshoCodeFrom)
                sb.Append("and A.JigyoshoCode>=@JigyoshoCodeFrom ")
            End If

            ' 事業所コード(To)
            If params.JigyoshoCodeTo <> 0 Then
                dbParams.Add("@JigyoshoCodeTo", params.JigyoshoCodeTo)
                sb.Append("and A.JigyoshoCode<=@JigyoshoCodeTo ")
            End If

            ' 部課コード(From)
            If params.BukaCodeFrom IsNot Nothing Then
                ' Nothing means no bound. Any other value, even an empty string, adds an inclusive
                ' condition, and the same holds for the code ranges below.
                dbParams.Add("@BukaCodeFrom", params.BukaCodeFrom)
                sb.Append("and A.BukaCode>=@BukaCodeFrom ")
            End If

            ' 部課コード(To)
            If params.BukaCodeTo IsNot Nothing Then
                dbParams.Add("@BukaCodeTo", params.BukaCodeTo)
                sb.Append("and A.BukaCode<=@BukaCodeTo ")
            End If

            ' 社員コード(From)
            If params.ShainCodeFrom IsNot Nothing Then
                dbParams.Add("@ShainCodeFrom", params.ShainCodeFrom)
                sb.Append("and A.ShainCode>=@ShainCodeFrom ")
            End If

            ' 社員コード(To)
            If params.ShainCodeTo IsNot Nothing Then
                dbParams.Add("@ShainCodeTo", params.ShainCodeTo)
                sb.Append("and A.ShainCode<=@ShainCodeTo ")
            End If

            ' 出力順区分
            Select Case True
                ' Select Case True runs the first case whose test is true. ShainHyojiJunKbn must
                ' not be Nothing, because Equals is called on it. Any value other than '0' to '3'
                ' orders the same way as '0'.
                Case params.ShainHyojiJunKbn.Equals("0")
                    ' 部課順社員コード昇順
                    sb.Append("  ORDER BY A.BukaCode ASC, A.ShainCode ASC")
                Case params.ShainHyojiJunKbn.Equals("1")
                    ' 社員コード昇順
                    sb.Append("  ORDER BY A.ShainCode ASC")
                ' Employees with no D row have a NULL Shikyubi, which SQL Server places first in
                ' ascending order.
                Case params.ShainHyojiJunKbn.Equals("2")
                    ' 振込日順部課順社員コード昇順
                    sb.Append("  ORDER BY D.Shikyubi ASC, A.BukaCode ASC, A.ShainCode ASC")
                Case params.ShainHyojiJunKbn.Equals("3")
                    ' 振込日順社員コード昇順
                    sb.Append("  ORDER BY D.Shikyubi ASC, A.ShainCode ASC")
                Case Else
                    ' 部課順社員コード昇順
                    sb.Append("  ORDER BY A.BukaCode ASC, A.ShainCode ASC")
            End Select

            sql = sb.ToString()

            ' 実行
            If con Is Nothing Then
                ' GetNkyShainInfoPKData supplies an empty NkyShainInfoPKData to receive the four
                ' selected columns.
                Return ExecSelect(sql, dbParams, AddressOf GetNkyShainInfoPKData, DataVersion)
            Else
                Return ExecSelect(con, trans, sql, dbParams, AddressOf GetNkyShainInfoPKData, DataVersion)
            End If

        Finally
            sql = Nothing
            sb = Nothing
            dbParams = Nothing
        End Try

    End Function

    ''' <summary>
    ''' 社員情報データセットを取得する
    ''' </summary>
    ''' <returns>社員情報データ</returns>
    Private Function GetNkyShainInfoData() As DataSet

        Dim ds As DataSet = New NkyShainInfoData()
        ' CaseSensitive makes string comparisons inside the returned DataSet, such as sorting,
        ' searching and filtering, distinguish case.
        ds.CaseSensitive = True
        Return ds

    End Function

    ''' <summary>
    ''' 社員情報データセットを取得する
    ''' </summary>
    ''' <returns>社員情報データ</returns>
    Private Function GetNkyShainInfoPKData() As DataSet

        Dim ds As DataSet = New NkyShainInfoPKData()
        ds.CaseSensitive = True
        Return ds

    End Function

End Class
