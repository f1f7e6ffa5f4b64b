' Reads and updates the office-info rows of one office (JimushoID) that are valid on a business
' date. SelectInfo has the framework's GetSelectSQL build the base query for M_NkyJimushoInfo from
' the typed NkyJimushoInfoData and the parameter collection, then appends the date condition.
' UpdateKaniYoshikiKbn changes one column, plus the update stamps, in the rows valid on the
' context's business date.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
<ClassVersion("1.0.0")> _
Public Class NkyJimushoInfoDac
    Inherits DacBase

    ''' <summary>
    ''' 事務所マスタを検索します。
    ''' </summary>
    ''' <param name="JimushoID">事業所ID</param>
    ''' <param name="GyomuYmd">業務日付</param>
    ''' <param name="con">外部トランザクションのSqlConnection（省略可）</param>
    ''' <param name="trans">外部トランザクションのSqlTransaction（省略可）</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overloads Function SelectInfo( _
        ByVal JimushoID As String, _
        ByVal GyomuYmd As String, _
        Optional ByVal con As SqlClient.SqlConnection = Nothing, _
        Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
        Optional ByVal DataVersion As Integer = 0 _
        ) As DataSet

        ' パラメータ設定
        Dim prmCol As New DacBase.ParameterCollection

        ' パラメータの作成
        prmCol.Add("@JimushoID", JimushoID)

        Dim sql As New StringBuilder

        ' @JimushoID is added before this call and @GyomuYmd only after it, so only the former can
        ' feed GetSelectSQL. The appended text starts with AND, so it extends a condition list
        ' that the built SQL must already have.
        sql.Append(MyBase.GetSelectSQL(New NkyJimushoInfoData, prmCol, "M_NkyJimushoInfo"))

        '業務日付
        prmCol.Add("@GyomuYmd", GyomuYmd)
        ' The leading space keeps this clause apart from whatever GetSelectSQL produced.
        sql.Append(" AND @GyomuYmd BETWEEN  StartYmd AND EndYmd")

        Dim strSQL As String = sql.ToString
        ' SELECT文の実行
        If con Is Nothing Then
            ' 単一トランザクションのSELECT文
            Return Me.ExecSelect(strSQL, prmCol, AddressOf GetDBTableInfo, DataVersion)
        Else
            ' 外部トランザクションのSELECT文
            Return Me.ExecSelect(con, trans, strSQL, prmCol, AddressOf GetDBTableInfo, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 簡易様式区分を更新します。
    ''' </summary>
    ''' <param name="userContext">ユーザー情報コレクション</param>
    ''' <param name="kaniYoshikiKbn">簡易様式区分</param>
    ''' <param name="con">外部トランザクションのSqlConnection(省略可)</param>
    ''' <param name="trans">外部トランザクションのSqlTransaction(省略可)</param>
    ''' <returns>更新件数</returns>
    ''' <remarks></remarks>
    Public Function UpdateKaniYoshikiKbn( _
        ByVal userContext As NkyUserContextData, _
        ByVal kaniYoshikiKbn As String, _
        Optional ByVal con As SqlClient.SqlConnection = Nothing, _
        Optional ByVal trans As SqlClient.SqlTransaction = Nothing) As Integer

        Dim sql As New StringBuilder
        sql.Append("UPDATE M_NkyJimushoInfo ")
        sql.Append("   SET KaniYoshikiKbn = @KaniYoshikiKbn, ")
        sql.Append("       LastUpdateUserID = @UserID, ")
        sql.Append("       LastUpdateTime = GETDATE() ")
        sql.Append(" WHERE JimushoID = @JimushoID ")
        ' Every row of the office whose period covers the date is updated. When no period covers
        ' it, nothing changes and the count is 0.
        sql.Append("   AND @GyomuYmd BETWEEN StartYmd AND EndYmd ")

        Dim prmCol As New DacBase.ParameterCollection ' パラメータ設定

        prmCol.Add("@JimushoID", userContext.JimushoID)
        ' Format with "yyyyMMdd" gives the same eight-digit string that the result Dacs build with
        ' STR_FORMATYMD.
        prmCol.Add("@GyomuYmd", Format(userContext.GyomuDate, "yyyyMMdd"))
        prmCol.Add("@UserID", userContext.User.UserID)
        prmCol.Add("@KaniYoshikiKbn", kaniYoshikiKbn)

        ' SubSystemVersion is passed as the data version, as the result Dacs do for their reads
        ' and writes.
        If con Is Nothing Then
            Return ExecUpdate(sql.ToString, prmCol, userContext.SubSystemVersion)
        Else
            Return ExecUpdate(con, trans, sql.ToString, prmCol, userContext.SubSystemVersion)
        End If
    End Function

    ''' <summary>
    ''' Supplies the typed NkyJimushoInfoData for ExecSelect to fill, with case-sensitive string
    ''' comparisons inside the dataset.
    ''' </summary>
    Private Function GetDBTableInfo() As DataSet

        Dim ds As New NkyJimushoInfoData
        ds.CaseSensitive = True
        Return ds

    End Function

End Class
