' Works on M_NkyCommonRyoritsu through the INkyHistoryDac interface, limiting reads and deletes to
' rows whose StartYmd to EndYmd range contains a given GyomuYmd. SelectInfo returns a typed
' NkyCommonRyoritsuData built by GetNkyCommonRyoritsu and filled through DacBase.ExecSelect.
' InsertInfo works differently from NkyCommonRyoritsuDac: it stamps the update columns on the
' caller's rows and hands the whole DataSet to a DacBase.ExecInsert overload by table name,
' instead of issuing one INSERT per row. As in the other classes, a Nothing connection selects the
' base overload that takes no connection, otherwise the caller's connection and transaction are
' used.
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>共通瘝率履歴テーブルアクセスクラス</summary>
<ClassVersionAttribute("11.0.0")> _
Public Class NkyCommonRyoritsuHistoryDac
    Inherits DacBase
    Implements INkyHistoryDac

    ''' <summary>データセットの名称プロパティ</summary>
    ReadOnly Property TypeDataSetId() As String Implements INkyHistoryDac.TypeDataSetId
        Get
            ' Matches the identifier returned by NkyCommonRyoritsuDac, so both classes report the
            ' same data set type.
            Return "NkyCommonRyoritsuData"
        End Get
    End Property

    ''' <summary>
    ''' 共通瘝率髭が欄廚笋亠瓧ンをされられる
    ''' </summary>
    ''' <param name="JimushoID">帝亊所ID</param>
    ''' <param name="NaibuID">カ部ID</param>
    ''' <param name="GyomuYmd">業屎あ(召在稜との膨彭)</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">廛議バージョニング</param>
    ''' <returns>データセット  共通瘝率履歴</returns>
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal GyomuYmd As String, _
                                Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, _
                                Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyHistoryDac.SelectInfo

        ' SQL分はStringBuilderを分って指厄良貉っ隠靴する
        Dim strSql As New Text.StringBuilder
        Dim paramList As New ParameterCollection

        ' データの函鹿
        strSql.Append(" SELECT JimushoID ")
        strSql.Append("      ,HokenShubetsu ")
        strSql.Append("      ,StartYmd ")
        strSql.Append("      ,EndYmd ")
        strSql.Append("      ,ZentaiRyoritsu ")
        strSql.Append("      ,Ryoritsu ")
        strSql.Append("      ,ShoyoJyogen ")
        strSql.Append("      ,RowVersion ")
        strSql.Append("      ,LastUpdateUserID ")
        strSql.Append("      ,LastUpdateTime ")
        strSql.Append("  FROM M_NkyCommonRyoritsu ")
        ' BETWEEN includes both ends, so a row whose StartYmd or EndYmd equals GyomuYmd matches;
        ' if ranges overlap, every matching row is returned.
        strSql.Append("  WHERE JimushoID = @JimushoID AND (@GyomuYmd  BETWEEN StartYmd AND EndYmd) ")

        ' パラメータの設定
        paramList.Add("@JimushoID", JimushoID)
        ' GyomuYmd is passed as a string, so its comparison with StartYmd and EndYmd depends on
        ' the column types in the database.
        paramList.Add("@GyomuYmd", GyomuYmd)

        If con Is Nothing Then
            Return ExecSelect(strSql.ToString, paramList, AddressOf GetNkyCommonRyoritsu, DataVersion)
        Else
            Return ExecSelect(con, trans, strSql.ToString, paramList, AddressOf GetNkyCommonRyoritsu, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' The factory returns the typed data set instead of a plain DataSet, so callers get its typed
    ''' tables.
    ''' </summary>
    Private Function GetNkyCommonRyoritsu() As DataSet

        Dim ds As New NkyCommonRyoritsuData
        ' Makes string comparisons inside the DataSet, such as Select filters and constraints,
        ' distinguish upper and lower case.
        ds.CaseSensitive = True
        Return ds

    End Function
    ''' <summary>
    ''' 共通瘝率履歴テーブルのインサートを行う
    ''' </summary>
    ''' <param name="ds">データセット</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="dataVersion">行バージョニング</param>
    ''' <param name="userId">ユーザーID</param>
    ''' <returns>登録したデータ件数</returns>
    Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlConnection = Nothing, _
      Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0, _
      Optional ByVal userId As String = "") As Integer Implements INkyHistoryDac.InsertInfo

        ' 押駐堂に曜屎あ珊主に纏欺された髭廊を欺れるため
        ' 触僕で蒲芦.
        For Each dr As DataRow In ds.Tables("M_NkyCommonRyoritsu").Rows
            ' Writes into the caller's own rows, so these values remain in ds after the method
            ' returns.
            dr("LastUpdateUserID") = userId
            ' The timestamp comes from the application's clock, while
            ' NkyCommonRyoritsuDac.InsertInfo uses the database's GETDATE().
            dr("LastUpdateTime") = Date.Now
        Next


        If con Is Nothing Then
            ' The table name is passed twice to the base ExecInsert, which performs the insert
            ' from the DataSet, and its return value is passed back to the caller unchanged.
            Return MyBase.ExecInsert(ds, "M_NkyCommonRyoritsu", "M_NkyCommonRyoritsu", dataVersion)
        Else
            Return MyBase.ExecInsert(ds, "M_NkyCommonRyoritsu", "M_NkyCommonRyoritsu", con, trans, dataVersion)
        End If

    End Function

    ''' <summary>
    ''' 共通瘝率履歴テーブルの己リートを行う
    ''' </summary>
    ''' <param name="JimushoID">帝亊所ID</param>
    ''' <param name="NaibuID">カ部ID</param>
    ''' <param name="GyomuYmd">業屎あ(召在稜との膨彭)</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">廛議バージョニング</param>
    ''' <returns>削労したデータ沁方</returns>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
                                 ByVal GyomuYmd As String, Optional ByVal con As SqlConnection = Nothing, _
                                 Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0 _
                                 ) As Integer Implements INkyHistoryDac.DeleteInfo

        ' SQL分はStringBuilderを分って指厄良貉っ隠靴する
        Dim strSql As String = ""
        Dim paramList As New ParameterCollection

        ' デリート分
        strSql += "DELETE FROM M_NkyCommonRyoritsu "
        ' Deletes only rows whose date range contains GyomuYmd; rows of the same JimushoID in
        ' other periods remain.
        strSql += "  WHERE (JimushoID = @JimushoID) AND (@GyomuYmd  BETWEEN StartYmd AND EndYmd) "


        ' パラメータの設定
        paramList.Add("@JimushoID", JimushoID)
        paramList.Add("@GyomuYmd", GyomuYmd)

        ' デリート販污
        If con Is Nothing Then
            ' Returns the count reported by ExecDelete directly, with no other processing.
            Return ExecDelete(strSql, paramList, DataVersion)
        Else
            Return ExecDelete(con, trans, strSql, paramList, DataVersion)
        End If

    End Function


End Class
