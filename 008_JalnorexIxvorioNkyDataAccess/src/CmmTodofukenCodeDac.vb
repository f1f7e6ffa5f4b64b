Option Strict On
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports System.Text
Imports System.Data
Imports System.Data.SqlClient

Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 都道府県CodeテーブルDac
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("1.0.0")> _
Public Class CmmTodofukenCodeDac
    Inherits DacBase
    Implements INkyDac

#Region "Public"

    ''' <summary>
    ''' テーブルの親テーブルをキーとして登録されているデータセット型のIDを取得する
    ''' </summary>
    ''' <value></value>
    ''' <returns>データセット型名</returns>
    ''' <remarks></remarks>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            Return "CmmTodofukenCodeData"
        End Get
    End Property

    ''' <summary>
    ''' 選択処理
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="con">今回処理に使用するコネクション</param>
    ''' <param name="trans">今回処理に使用するトランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>選択処理のデータセット</returns>
    ''' <remarks></remarks>
    Public Function SelectInfo(ByVal JimushoID As String, _
                               ByVal NaibuID As Integer, _
                               Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                               Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0 _
                               ) As DataSet Implements INkyDac.SelectInfo

        ' Stays empty, because the SELECT has no WHERE clause and the full table is returned
        ' regardless of JimushoID and NaibuID.
        Dim paramList As New DacBase.ParameterCollection
        'パラメータを格納するコレクション


        'SELECT文の取得
        Dim sql As New StringBuilder

        ' Fixed column list, including RowVersion and the audit columns; any other table column is
        ' not read.
        sql.Append("SELECT TodofukenCode ")
        sql.Append(" ,TodofukenName ")
        sql.Append(" ,RowVersion ")
        sql.Append(" ,LastUpdateUserID ")
        sql.Append(" ,LastUpdateTime ")

        sql.Append("  FROM M_CmmTodofukenCode ")

        Dim selectString As String = sql.ToString

        If con Is Nothing Then
            Return ExecSelect(selectString, _
                              paramList, _
                              AddressOf GetCmmTodofukenCode, _
                              DataVersion)
        Else
            Return ExecSelect(con, trans, selectString, _
                              paramList, _
                              AddressOf GetCmmTodofukenCode, _
                              DataVersion)
        End If

    End Function


    ''' <summary>
    ''' テーブルCmmTodofukenCodeが選択処理のデータセットを返す
    ''' </summary>
    ''' <returns>選択処理のデータセット</returns>
    ''' <remarks></remarks>
    Private Function GetCmmTodofukenCode() As DataSet

        Dim result As New CmmTodofukenCodeData
        ' Makes string comparisons in every table of CmmTodofukenCodeData case-sensitive.
        result.CaseSensitive = True

        Return result

    End Function

    ''' <summary>
    ''' 登録処理
    ''' </summary>
    ''' <param name="ds">登録するデータが格納されているデータセット</param>
    ''' <param name="con">今回処理に使用するコネクション</param>
    ''' <param name="trans">今回処理に使用するトランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>処理結果(処理結果が成功の時)：更新された件数</returns>
    ''' <remarks></remarks>
    Public Function InsertInfo(ByVal ds As DataSet, _
                                Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                Optional ByVal DataVersion As Integer = 0, _
                                Optional ByVal UserId As String = "" _
                                ) As Integer Implements INkyDac.InsertInfo


        ' Parameters are declared once without values, and the loop below assigns fresh values
        ' before each ExecInsert.
        Dim paramList As New DacBase.ParameterCollection
        'パラメータを格納するコレクション

        'SQL文の作成
        Dim insertSql As New StringBuilder()

        insertSql.Append("INSERT INTO  M_CmmTodofukenCode ")
        insertSql.Append(" ( TodofukenCode ")
        insertSql.Append(" , TodofukenName ")
        insertSql.Append(" , LastUpdateUserID ")
        insertSql.Append(" , LastUpdateTime ) ")

        insertSql.Append("     VALUES ")
        insertSql.Append(" ( @TodofukenCode ")
        insertSql.Append(" , @TodofukenName ")
        insertSql.Append(" , @LastUpdateUserID ")
        ' LastUpdateTime is filled by the server's getdate(), and RowVersion is left out of the
        ' insert.
        insertSql.Append(" , getdate()) ")

        Dim insertString As String = insertSql.ToString

        paramList.Add("@TodofukenCode")
        paramList.Add("@TodofukenName")
        paramList.Add("@LastUpdateUserID")

        Dim result As Integer = 0

        ' Inserts one row per statement. result sums each ExecInsert return; for example, 47 rows
        ' each reporting 1 give 47. An empty table yields 0, and a missing table makes .Rows throw
        ' NullReferenceException.
        For Each dr As DataRow In ds.Tables("M_CmmTodofukenCode").Rows

            paramList("@TodofukenCode").Value = dr("TodofukenCode")
            paramList("@TodofukenName").Value = dr("TodofukenName")
            ' The UserId argument is written for every row, as an empty string when omitted.
            paramList("@LastUpdateUserID").Value = UserId

            If con Is Nothing Then
                result += ExecInsert(insertString, _
                                  paramList, _
                                  DataVersion)
            Else
                result += ExecInsert(con, trans, insertString, _
                                  paramList, _
                                  DataVersion)
            End If

        Next

        Return result

    End Function

    ''' <summary>
    ''' 削除処理
    ''' </summary>
    ''' <param name="JimushoID">"事務所ID</param>
    ''' <param name="NaibuID">"内部ID</param>
    ''' <param name="con">今回処理に使用するコネクション</param>
    ''' <param name="trans">今回処理に使用するトランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <remarks></remarks>
    Public Function DeleteInfo(ByVal JimushoID As String, _
                                ByVal NaibuID As Integer, _
                                 Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                 Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                 Optional ByVal DataVersion As Integer = 0 _
                                ) As Integer Implements INkyDac.DeleteInfo

        Dim paramList As New DacBase.ParameterCollection
        'パラメータを格納するコレクション

        Dim deleteSql As New StringBuilder()

        ' Deletes every row of the table, with no key filter and no parameters.
        deleteSql.Append(" DELETE FROM M_CmmTodofukenCode ")

        Dim deleteString As String = deleteSql.ToString
        ' result starts at 0 and receives a single ExecDelete return, so it equals that value.
        Dim result As Integer = 0

        If con Is Nothing Then
            result += ExecDelete(deleteString, _
                              paramList, _
                              DataVersion)
        Else
            result += ExecDelete(con, trans, deleteString, _
                              paramList, _
                              DataVersion)
        End If

        Return result

    End Function

#End Region

End Class
