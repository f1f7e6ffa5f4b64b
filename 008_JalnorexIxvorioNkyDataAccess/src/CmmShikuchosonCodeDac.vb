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
''' 市区町村CodeテーブルDac
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("1.0.0")> _
Public Class CmmShikuchosonCodeDac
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
            Return "CmmShikuchosonCodeData"
        End Get
    End Property

    ''' <summary>
    ''' 選択処理
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="con">今回処理に使用するコネクション</param>
    ''' <param name="trans">今回処理に使用するトランザクション</param>
    ''' <param name="dataVersion">データバージョン</param>
    ''' <returns>選択処理のデータセット</returns>
    ''' <remarks></remarks>
    Public Function SelectInfo(ByVal JimushoID As String, _
                               ByVal NaibuID As Integer, _
                               Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                               Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0 _
                               ) As DataSet Implements INkyDac.SelectInfo

        ' The collection stays empty. JimushoID and NaibuID are ignored and the statement has no
        ' WHERE clause, so the whole table is returned.
        Dim paramList As New DacBase.ParameterCollection
        'パラメータを格納するコレクション


        'SELECT文の取得
        Dim sql As New StringBuilder

        ' The column list is fixed here rather than generated. A column added to the table is not
        ' read by this method until it is appended here; ShikuchosonKbn, for one, is not in this
        ' list.
        sql.Append("SELECT Todofuken ")
        sql.Append(",ShikuchosonName ")
        sql.Append(",ShikuchosonCode ")
        sql.Append(",RowVersion ")
        sql.Append(",LastUpdateUserID ")
        sql.Append(",LastUpdateTime ")

        sql.Append(" FROM M_CmmShikuchosonCode ")

        Dim selectString As String = sql.ToString

        If con Is Nothing Then
            Return ExecSelect(selectString, _
                              paramList, _
                              AddressOf GetCmmShikuchosonCode, _
                              DataVersion)
        Else
            Return ExecSelect(con, trans, selectString, _
                              paramList, _
                              AddressOf GetCmmShikuchosonCode, _
                              DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 選択処理(市区町村区分 = 2以外)
    ''' </summary>
    ''' <param name="con">今回処理に使用するコネクション</param>
    ''' <param name="trans">今回処理に使用するトランザクション</param>
    ''' <param name="dataVersion">データバージョン</param>
    ''' <returns>選択処理のデータセット</returns>
    ''' <remarks></remarks>
    Public Function SelectInfoExcludeGyoseiku(Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                      Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                      Optional ByVal dataVersion As Integer = 0) As DataSet
        Dim paramList As New DacBase.ParameterCollection
        'パラメータを格納するコレクション
        Dim selectString As String = GetSelectSQL(New CmmShikuchosonCodeData, paramList, "M_CmmShikuchosonCode")
        ' The filter is appended as plain text after the generated statement, with no parameters,
        ' and compares against the string '2'. Rows whose ShikuchosonKbn is NULL also drop out,
        ' because NULL <> '2' does not evaluate to true in SQL.
        selectString += " WHERE ShikuchosonKbn <> '2' "

        If con Is Nothing Then
            Return ExecSelect(selectString, paramList, AddressOf GetCmmShikuchosonCode, dataVersion)
        Else
            Return ExecSelect(con, trans, selectString, paramList, AddressOf GetCmmShikuchosonCode, dataVersion)
        End If

    End Function

    ''' <summary>
    ''' テーブルCmmShikuchosonCodeが選択処理のデータセットを返す
    ''' </summary>
    ''' <returns>選択処理のデータセット</returns>
    ''' <remarks></remarks>
    Private Function GetCmmShikuchosonCode() As DataSet

        ' Whole-DataSet case sensitivity applies to every table in CmmShikuchosonCodeData.
        Dim result As New CmmShikuchosonCodeData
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
                                Optional ByVal UserID As String = "" _
                                ) As Integer Implements INkyDac.InsertInfo

        ' The four parameters are created once without values and refilled for each row. The same
        ' collection and statement text are reused throughout the loop.
        Dim paramList As New DacBase.ParameterCollection
        'パラメータを格納するコレクション

        Dim sql As New StringBuilder()

        sql.Append("INSERT INTO  M_CmmShikuchosonCode ")
        sql.Append(" ( Todofuken ")
        sql.Append(" , ShikuchosonName ")
        sql.Append(" , ShikuchosonCode ")
        sql.Append(" , LastUpdateUserID ")
        sql.Append(" , LastUpdateTime ) ")

        sql.Append("     VALUES ")
        sql.Append(" ( @Todofuken ")
        sql.Append(" , @ShikuchosonName ")
        sql.Append(" , @ShikuchosonCode ")
        sql.Append(" , @LastUpdateUserID ")
        ' LastUpdateTime is filled by the server clock. RowVersion is not in the column list, so
        ' no version value is taken from the DataSet.
        sql.Append(" , getDate() ) ")


        Dim insertString As String = sql.ToString


        paramList.Add("@Todofuken")
        paramList.Add("@ShikuchosonName")
        paramList.Add("@ShikuchosonCode")
        paramList.Add("@LastUpdateUserID")

        Dim result As Integer = 0

        ' Inserts one statement per row. result sums what each ExecInsert returns; for example,
        ' three rows each reporting 1 give 3. An empty table returns 0, and a missing table makes
        ' ds.Tables return Nothing so .Rows throws.
        For Each dr As DataRow In ds.Tables("M_CmmShikuchosonCode").Rows

            paramList("@Todofuken").Value = dr("Todofuken")
            paramList("@ShikuchosonName").Value = dr("ShikuchosonName")
            paramList("@ShikuchosonCode").Value = dr("ShikuchosonCode")
            ' Every row gets the same UserID argument; the row's own LastUpdateUserID value is
            ' never read.
            paramList("@LastUpdateUserID").Value = UserID

            ' When con and trans are supplied, every row's insert runs in the caller's
            ' transaction, so the caller can commit or roll back the whole batch together.
            If con Is Nothing Then
                result += ExecInsert(insertString, paramList, DataVersion)

            Else
                result += ExecInsert(con, trans, insertString, paramList, DataVersion)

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

        'SQL文の構築
        Dim sql As New StringBuilder()

        ' There is no WHERE clause, so every row of M_CmmShikuchosonCode is deleted whatever
        ' JimushoID and NaibuID are. The parameter collection stays empty.
        sql.Append("DELETE FROM M_CmmShikuchosonCode ")

        Dim deleteString As String = sql.ToString

        If con Is Nothing Then
            Return ExecDelete(deleteString, _
                              paramList, _
                              DataVersion)
        Else
            Return ExecDelete(con, trans, deleteString, _
                              paramList, _
                              DataVersion)
        End If

    End Function

#End Region

End Class
