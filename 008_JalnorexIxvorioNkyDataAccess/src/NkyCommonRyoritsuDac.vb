' Reads, inserts and deletes rows of M_NkyCommonRyoritsu for one JimushoID, behind the INkyDac
' interface. Each method builds parameterized SQL and then picks a DacBase overload: when con is
' Nothing the base call runs without a caller connection, otherwise it runs on the given
' connection and transaction so several calls can share one unit of work. SelectInfo and
' DeleteInfo act on every row for the JimushoID, whatever its StartYmd and EndYmd. InsertInfo
' reads rows from the caller's DataSet table of the same name and sends them one INSERT at a time.
' SelectInfo hands DacBase a factory that supplies the DataSet shape.
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>共通瘝率テーブルアクセスクラス</summary>
<ClassVersionAttribute("1.0.0")> _
Public Class NkyCommonRyoritsuDac
    Inherits DacBase
    Implements INkyDac

    ''' <summary>データセットの名称プロパティ</summary>
    ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            ' Same identifier that NkyCommonRyoritsuHistoryDac returns, so both classes report the
            ' same data set type.
            Return "NkyCommonRyoritsuData"
        End Get
    End Property

    ''' <summary>
    ''' 共通瘝率テーブルの検査を行う
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">行バージョニング@</param>
    ''' <returns>データセット　共通瘝率</returns>
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
                               Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo

        ' SQL文はStringBuilderを使って効率よく作成する
        Dim strSql As New Text.StringBuilder
        ' Collection of SQL parameters passed with the statement, so the JimushoID value is never
        ' spliced into the SQL text.
        Dim paramList As New ParameterCollection

        ' データの取得
        strSql.Append(" SELECT JimushoID ")
        strSql.Append("      ,HokenShubetsu ")
        strSql.Append("      ,StartYmd ")
        strSql.Append("      ,EndYmd ")
        strSql.Append("      ,ZentaiRyoritsu ")
        strSql.Append("      ,Ryoritsu ")
        strSql.Append("      ,ShoyoJyogen ")
        ' RowVersion is read here but is not among the columns InsertInfo writes.
        strSql.Append("      ,RowVersion ")
        strSql.Append("      ,LastUpdateUserID ")
        strSql.Append("      ,LastUpdateTime ")
        strSql.Append("  FROM M_NkyCommonRyoritsu ")
        ' Filters on JimushoID only, so every period row for that JimushoID is returned.
        strSql.Append("  WHERE JimushoID = @JimushoID ")

        ' パラメータの設定
        paramList.Add("@JimushoID", JimushoID)

        If con Is Nothing Then
            ' The AddressOf delegate lets ExecSelect obtain the DataSet it returns from
            ' GetNkyCommonRyoritsu.
            Return ExecSelect(strSql.ToString, paramList, AddressOf GetNkyCommonRyoritsu, DataVersion)
        Else
            Return ExecSelect(con, trans, strSql.ToString, paramList, AddressOf GetNkyCommonRyoritsu, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' Builds an untyped DataSet holding one empty table named M_NkyCommonRyoritsu, the same table
    ''' name that InsertInfo reads from.
    ''' </summary>
    Private Function GetNkyCommonRyoritsu() As DataSet

        Dim ds As New DataSet

        ds.Tables.Add("M_NkyCommonRyoritsu")
        Return ds

    End Function

    ''' <summary>
    ''' 共通瘝率テーブルのインサートを行う
    ''' </summary>
    ''' <param name="ds">データセット</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">行バージョニング</param>
    ''' <param name="UserId">ユーザーID</param>
    ''' <returns>登録したデータ件数</returns>
    Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, Optional ByVal UserId As String = "") As Integer Implements INkyDac.InsertInfo

        ' SQL文はStringBuilderを使って効率よく作成する
        Dim strSql As New Text.StringBuilder
        ' Parameters are declared below without values and reused; only their values change for
        ' each row.
        Dim paramList As New ParameterCollection

        ' インサート文
        strSql.Append("INSERT INTO M_NkyCommonRyoritsu ")
        strSql.Append("           (JimushoID ")
        strSql.Append("           ,HokenShubetsu ")
        strSql.Append("           ,StartYmd ")
        strSql.Append("           ,EndYmd ")
        strSql.Append("           ,ZentaiRyoritsu ")
        strSql.Append("           ,Ryoritsu ")
        strSql.Append("           ,ShoyoJyogen ")
        strSql.Append("           ,LastUpdateUserID ")
        ' LastUpdateTime has no parameter because the VALUES list fills it with the server's
        ' GETDATE() at insert time.
        strSql.Append("           ,LastUpdateTime) ")
        strSql.Append("     VALUES ")
        strSql.Append("           (@JimushoID ")
        strSql.Append("           ,@HokenShubetsu ")
        strSql.Append("           ,@StartYmd ")
        strSql.Append("           ,@EndYmd ")
        strSql.Append("           ,@ZentaiRyoritsu ")
        strSql.Append("           ,@Ryoritsu ")
        strSql.Append("           ,@ShoyoJyogen ")
        strSql.Append("           ,@LastUpdateUserID ")
        strSql.Append("           ,GETDATE()) ")


        ' パラメータの設定
        paramList.Add("@JimushoID")
        paramList.Add("@HokenShubetsu")
        paramList.Add("@StartYmd")
        paramList.Add("@EndYmd")
        paramList.Add("@ZentaiRyoritsu")
        paramList.Add("@Ryoritsu")
        paramList.Add("@ShoyoJyogen")
        paramList.Add("@LastUpdateUserID")


        ' Running total of the counts ExecInsert reports, e.g. three rows each reporting 1 give 3;
        ' an empty table runs no SQL and returns 0.
        Dim ret As Integer = 0
        ' データセット行数分ループする
        For Each dataRow As DataRow In ds.Tables("M_NkyCommonRyoritsu").Rows
            ' 値の設定
            paramList("@JimushoID").Value = dataRow("JimushoID")
            paramList("@HokenShubetsu").Value = dataRow("HokenShubetsu")
            paramList("@StartYmd").Value = dataRow("StartYmd")
            paramList("@EndYmd").Value = dataRow("EndYmd")
            paramList("@ZentaiRyoritsu").Value = dataRow("ZentaiRyoritsu")
            paramList("@Ryoritsu").Value = dataRow("Ryoritsu")
            paramList("@ShoyoJyogen").Value = dataRow("ShoyoJyogen")
            ' Every row gets the UserId argument, whatever LastUpdateUserID the row holds; when
            ' the caller omits it, the default of an empty string is stored.
            paramList("@LastUpdateUserID").Value = UserId

            ' インサート実行
            If con Is Nothing Then
                ret = ret + ExecInsert(strSql.ToString, paramList, DataVersion)
            Else
                ' With a caller connection, each row's INSERT runs inside trans, so the caller
                ' decides whether all rows are committed together.
                ret = ret + ExecInsert(con, trans, strSql.ToString, paramList, DataVersion)
            End If
        Next

        Return ret

    End Function

    ''' <summary>
    ''' 共通瘝率テーブルのデリートを行う
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">行バージョニング</param>
    ''' <returns>削除したデータ件数</returns>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
                               Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo

        ' SQL文はStringBuilderを使って効率よく作成する
        Dim strSql As String = ""
        Dim paramList As New ParameterCollection

        ' デリート文
        strSql += "DELETE FROM M_NkyCommonRyoritsu "
        ' Only JimushoID is matched, so all of that JimushoID's rows are removed regardless of
        ' date ranges.
        strSql += "  WHERE (JimushoID = @JimushoID) "

        ' パラメータの設定
        paramList.Add("@JimushoID", JimushoID)


        ' デリート実行
        If con Is Nothing Then
            ' Returns the count reported by ExecDelete directly, with no other processing.
            Return ExecDelete(strSql, paramList, DataVersion)
        Else
            Return ExecDelete(con, trans, strSql, paramList, DataVersion)
        End If

    End Function


End Class
