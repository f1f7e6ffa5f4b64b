' Checks whether a staff position ID is registered in M_NkyYakushoku for a given JimushoID and
' NaibuID on the given business date. ScalarInfo builds a parameterized count query and runs it
' either without a connection argument or on the caller's connection and transaction, then returns
' the count.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.DataAccess

''' <summary>
''' ファイル出力 計算処理【運用】
''' </summary>
<ClassVersion("1.0.0")> _
Public Class NkyTextConvertShoriChoiceYakushokuDac
    Inherits DacBase

    ''' <summary>
    ''' 処理データの職員役職に対して有効日単位にマスタ登録判定
    ''' </summary>
    ''' <param name="JimushoID">事業所ID</param>
    ''' <param name="NaibuID">内部者ID</param>
    ''' <param name="GyomuYmd">システム日付</param>
    ''' <param name="YakushokuID">登録判定を行う職員役職ID</param>
    ''' <param name="con">SQLコネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    Public Function ScalarInfo(ByVal JimushoID As String _
                                , ByVal NaibuID As Integer _
                                , ByVal GyomuYmd As String _
                                , ByVal YakushokuID As String _
                                , Optional ByVal con As SqlClient.SqlConnection = Nothing _
                                , Optional ByVal trans As SqlClient.SqlTransaction = Nothing _
                                , Optional ByVal DataVersion As Integer = 0 _
                                ) As Integer

        Dim param As DacBase.ParameterCollection
        Dim sb As System.Text.StringBuilder
        Dim cnt As Integer
        Dim sql As String

        Try
            param = New ParameterCollection()

            sb = New System.Text.StringBuilder()
            sb.Append("select ")

            sb.Append("count(*) ")

            sb.Append("from M_NkyYakushoku ")
            sb.Append("where JimushoID=@JimushoID ")
            sb.Append("and NaibuID=@NaibuID ")
            ' BETWEEN is inclusive, so a record whose StartYmd or EndYmd equals GyomuYmd still
            ' counts.
            sb.Append("and @GyomuYmd between StartYmd AND EndYmd ")
            sb.Append("and YakushokuID=@YakushokuID ")

            sql = sb.ToString()

            ' All inputs go in as parameters and are never joined into the sql text.
            param.Add("@JimushoID", JimushoID)
            param.Add("@NaibuID", NaibuID)
            param.Add("@GyomuYmd", GyomuYmd)
            param.Add("@YakushokuID", YakushokuID)

            ' With con, the query runs inside trans, so it sees changes already made in that
            ' transaction.
            If con Is Nothing Then
                cnt = ExecScalar(sql, param, DataVersion)
            Else
                cnt = ExecScalar(con, trans, sql, param, DataVersion)
            End If


        Finally

            sql = Nothing
            sb = Nothing
            param = Nothing

        End Try

        ' 0 means no registration is valid on GyomuYmd. There is no Catch, so a failed query
        ' propagates after Finally clears the locals.
        Return cnt

    End Function


End Class
