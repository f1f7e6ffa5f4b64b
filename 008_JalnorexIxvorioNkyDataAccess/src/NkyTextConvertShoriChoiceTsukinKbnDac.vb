' Counts the M_NkyTsukinKbn rows for an office with the given commute-class ID that are valid on
' the business date. Unlike the other counts here, no internal ID is taken or filtered on. A
' result of zero means no row matched. The SQL text is complete before its three parameters are
' added.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports System.Text

''' <summary>
''' テキスト変換処理：処理選択９のDataAccessクラス
''' </summary>
''' <remarks>通勤区分選択</remarks>
<ClassVersionAttribute("1.0.0")> _
Public Class NkyTextConvertShoriChoiceTsukinKbnDac
    Inherits DacBase

    ''' <summary>
    ''' 通勤区分マスタの存在チェック
    ''' </summary>
    ''' <param name="JimushoID">事務所コード</param>
    ''' <param name="TsukinKbnID">通勤区分ID</param>
    ''' <param name="GyomuYmd">業務年月日</param>
    Public Function ScalarInfo( _
        ByVal JimushoID As String, _
        ByVal TsukinKbnID As String, _
        ByVal GyomuYmd As String, _
        Optional ByVal con As SqlClient.SqlConnection = Nothing, _
        Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
        Optional ByVal DataVersion As Integer = 0 _
    ) As Integer
        Dim sql As String
        Dim sb As StringBuilder
        Dim params As DacBase.ParameterCollection

        Try

            ' パラメータ
            params = New DacBase.ParameterCollection

            ' SQL構築

            sb = New StringBuilder

            sb.Append("select ")
            sb.Append("count(*) ")
            sb.Append("from M_NkyTsukinKbn ")

            sb.Append("where JimushoID=@JimushoID ")
            sb.Append("and TsukinKbnID=@TsukinKbnID ")
            ' Between is inclusive, so a date equal to StartYmd or EndYmd still counts the row.
            sb.Append("and @GyomuYmd between StartYmd AND EndYmd ")

            sql = sb.ToString()

            ' パラメータにセット
            params.Add("@JimushoID", JimushoID)
            params.Add("@TsukinKbnID", TsukinKbnID)
            params.Add("@GyomuYmd", GyomuYmd)

            ' 実行
            If con Is Nothing Then
                ' With no connection given, the overload without connection and transaction runs
                ' the count.
                Return ExecScalar(sql, params, DataVersion)
            Else
                Return ExecScalar(con, trans, sql, params, DataVersion)
            End If

        Finally
            sql = Nothing
            sb = Nothing
            params = Nothing
        End Try
    End Function

End Class
