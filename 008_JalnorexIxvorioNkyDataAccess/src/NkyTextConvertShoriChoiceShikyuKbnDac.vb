' Counts the M_NkyShikyuKbn rows for an office and internal ID with the given payment-class ID
' that are valid on the business date. A result of zero means no row matched. The SQL text is
' finished before its four parameters are added. That order is harmless, because every name it
' uses is in the collection before ExecScalar is called.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports System.Text

''' <summary>
''' テキスト変換処理：処理選択４のDataAccessクラス
''' </summary>
''' <remarks>支給区分選択</remarks>
<ClassVersionAttribute("1.0.0")> _
Public Class NkyTextConvertShoriChoiceShikyuKbnDac
    Inherits DacBase

    ''' <summary>
    ''' 支給区分情報を取得する
    ''' </summary>
    ''' <param name="JimushoID">事務所コード</param>
    ''' <param name="NaibuID">業務内部ID</param>
    ''' <param name="ShikyuKbnID">支給区分ID</param>
    ''' <param name="GyomuYmd">業務年月日</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>支給区分取得結果</returns>
    Public Function ScalarInfo( _
        ByVal JimushoID As String, _
        ByVal NaibuID As Integer, _
        ByVal ShikyuKbnID As String, _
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
            sb.Append("from M_NkyShikyuKbn ")

            sb.Append("where JimushoID=@JimushoID ")
            sb.Append("and NaibuID=@NaibuID ")

            sb.Append("and ShikyuKbnID=@ShikyuKbnID ")
            ' A date equal to StartYmd or EndYmd is inside the range, since between is inclusive.
            sb.Append("and @GyomuYmd between StartYmd AND EndYmd ")

            sql = sb.ToString()

            ' パラメータにセット
            params.Add("@JimushoID", JimushoID)
            params.Add("@NaibuID", NaibuID)
            params.Add("@ShikyuKbnID", ShikyuKbnID)
            params.Add("@GyomuYmd", GyomuYmd)

            ' 実行
            If con Is Nothing Then
                ' The caller's connection and transaction are used when a connection is given;
                ' otherwise the overload without them runs.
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
