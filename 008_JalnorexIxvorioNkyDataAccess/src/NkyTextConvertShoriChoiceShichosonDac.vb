' Counts the M_NkyShichoson rows for an office and internal ID whose municipality code equals the
' given code and whose validity range covers the business date. A result of zero means no such row
' exists. The SQL text is complete before its four parameters are added; order does not matter, as
' long as every name in the text is added before ExecScalar is called. The inherited ExecScalar
' uses the caller's connection and transaction when one is given.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports System.Text

''' <summary>
''' テキスト変換処理：処理選択２、３、７、１２のDataAccessクラス
''' </summary>
''' <remarks>市町村選択</remarks>
<ClassVersionAttribute("1.0.0")> _
Public Class NkyTextConvertShoriChoiceShichosonDac
    Inherits DacBase

    ''' <summary>
    ''' 市町村情報を取得する
    ''' </summary>
    ''' <param name="JimushoID">事務所コード</param>
    ''' <param name="NaibuID">業務内部ID</param>
    ''' <param name="GyomuYmd">業務年月日</param>
    ''' <param name="ShichosonCode">市町村コード</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>市町村取得結果</returns>
    Public Function ScalarInfo( _
        ByVal JimushoID As String, _
        ByVal NaibuID As Integer, _
        ByVal GyomuYmd As String, _
        ByVal ShichosonCode As String, _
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
            sb.Append("from M_NkyShichoson ")

            sb.Append("where JimushoID=@JimushoID ")
            sb.Append("and NaibuID=@NaibuID ")
            ' Inclusive on both ends, so a business date equal to StartYmd or EndYmd still counts
            ' the row.
            sb.Append("and @GyomuYmd between StartYmd AND EndYmd ")

            sb.Append("and ShichosonCode=@ShichosonCode ")

            sql = sb.ToString()

            ' パラメータにセット
            params.Add("@JimushoID", JimushoID)
            params.Add("@NaibuID", NaibuID)
            params.Add("@GyomuYmd", GyomuYmd)
            params.Add("@ShichosonCode", ShichosonCode)

            ' 実行
            If con Is Nothing Then
                ' With no connection, the overload without connection and transaction runs the
                ' count.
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
