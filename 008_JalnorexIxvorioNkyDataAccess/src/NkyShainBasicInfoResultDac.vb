' Covers two lookups for the employee basic info screen. SelectData merges the postal code rows
' for one zip code into a new CmmZipCodeData. GetTaishokuAfterMeisaiCount counts the employee's
' pay detail rows in T_NkyKyuyoMeisai paid after a retirement date. The count uses the caller's
' connection and transaction when given.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' NKY入力処理結果DAC
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("1.5.0")> _
Public Class NkyShainBasicInfoResultDac
    Inherits DacBase

#Region "【データ取得】"

    '--------------------------------------------------
    ' 1.データ取得
    ' 
    ' 　[機能]
    '   データ取得
    ' 　 
    ' 　[戻り値]
    '   データセット
    '--------------------------------------------------
    Public Function SelectData( _
        ByVal userContext As NkyUserContextData, _
        ByVal zipCode As String _
        ) As CmmZipCodeData

        Try
            ' The zip code rows are merged into a new typed set, so the caller gets an object
            ' owned by this call.
            Dim resultData As New CmmZipCodeData

            ' Only the zip code and the sub-system version are passed. The two skipped optional
            ' arguments keep their defaults.
            Dim dac As New CmmZipCodeDac
            '	郵便番号データ
            resultData.Merge(dac.SelectInfo( _
                zipCode, , , _
                userContext.SubSystemVersion))
            Return resultData

        Catch ex As Exception
            Throw ex
        End Try

    End Function
#End Region

#Region "【退社後支給明細件数】"

    ''' <summary>
    ''' 退社後支給明細件数を取得する
    ''' </summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <param name="taishokuYMD">退職年月日</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <returns>退社後支給明細件数</returns>
    ''' <remarks>データがない場合は0が返る</remarks>
    Public Function GetTaishokuAfterMeisaiCount( _
    ByVal jimushoID As String, _
    ByVal naibuID As Integer, _
    ByVal kanriID As Integer, _
    ByVal taishokuYmd As Date, _
    Optional ByVal con As SqlClient.SqlConnection = Nothing, _
    Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
    Optional ByVal DataVersion As Integer = 0 _
    ) As Integer

        Dim params As ParameterCollection
        Dim sb As StringBuilder
        Dim sql As String

        Try

            '検索条件のセットアップ
            params = New ParameterCollection

            sb = New StringBuilder
            ' 支払履歴よりコピー

            '共通SELECT文
            '条件
            sb.Append("SELECT COUNT(*) ")
            ' COUNT(*) always returns one row, giving 0 when nothing matches. That is why the
            ' result is 0 for an employee with no later payments.
            sb.Append("FROM T_NkyKyuyoMeisai ")
            sb.Append("WHERE JimushoID = @JimushoID ")
            sb.Append("AND NaibuID = @NaibuID ")
            sb.Append("AND KanriID = @KanriID ")
            ' The comparison is strict: a payment dated on the retirement day itself is not
            ' counted.
            sb.Append("AND Shikyubi > @TaishokuYMD ")
            sql = sb.ToString

            params.Add("@JimushoID", jimushoID)
            params.Add("@NaibuID", naibuID)
            params.Add("@KanriID", kanriID)
            ' The retirement date is bound as a Date value rather than a formatted string.
            params.Add("@TaishokuYMD", taishokuYmd)

            ' With no connection, the base class runs the count on its own. With a connection, it
            ' runs inside the caller's transaction.
            If con Is Nothing Then
                'コネクションの指定なし→トランザクションもない
                GetTaishokuAfterMeisaiCount = ExecScalar(sql, params, DataVersion)
            Else
                'コネクションの指定あり→トランザクションもある
                GetTaishokuAfterMeisaiCount = ExecScalar(con, trans, sql, params, DataVersion)
            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Function

#End Region

End Class
