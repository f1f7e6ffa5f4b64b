' Implements INkyShainDac for M_NkyShainFreeKoumoku, narrowed to a single employee by office ID,
' internal ID and KanriID. SelectInfo fills an NkyShainFreeKoumokuData set, and DeleteInfo removes
' that employee's rows. InsertInfo stamps each row of the caller's data set with the user and the
' local time. It then passes the whole data set and table name to the base class insert. Each
' method uses the caller's connection and transaction when given.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 社員フリー項目（共通）DACクラス
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("11.0.0")> _
Public Class NkyShainFreeKoumokuShainDac
    Inherits DacBase
    Implements INkyShainDac

#Region "【プロパティ】"
    ''' <summary>
    ''' テーブル定義ID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ReadOnly Property TypeDataSetId() As String Implements INkyShainDac.TypeDataSetId
        Get
            ' This ID is the same one NkyShainFreeKoumokuDac returns, so both classes fill the
            ' same typed data set.
            TypeDataSetId = "NkyShainFreeKoumokuData"
        End Get
    End Property
#End Region

#Region "【データ取得メソッド】"
    ''' <summary>
    ''' データ検索メソッド
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectInfo( _
     ByVal JimushoID As String, _
     ByVal NaibuID As Integer, _
     ByVal KanriID As Integer, _
     Optional ByVal con As SqlClient.SqlConnection = Nothing, _
     Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
     Optional ByVal DataVersion As Integer = 0 _
     ) As DataSet Implements INkyShainDac.SelectInfo
        ' All three key values are bound as named parameters.
        Dim params As New ParameterCollection
        Dim sb As New StringBuilder

        sb.Append("SELECT JimushoID ")
        sb.Append("      ,NaibuID ")
        sb.Append("      ,KanriID ")
        sb.Append("      ,FreeMidashiID ")
        sb.Append("      ,StartYmd ")
        sb.Append("      ,EndYmd ")
        sb.Append("      ,FreeKoumokuCode ")
        sb.Append("      ,FreeKoumokuID ")
        sb.Append("      ,RowVersion ")
        sb.Append("      ,LastUpdateUserID ")
        sb.Append("      ,LastUpdateTime ")
        sb.Append("  FROM M_NkyShainFreeKoumoku ")
        sb.Append("  WHERE JimushoID = @JimushoID ")
        sb.Append("     AND NaibuID = @NaibuID ")
        ' The KanriID filter limits the result to one employee, unlike the two-key query in
        ' NkyShainFreeKoumokuDac.
        sb.Append("     AND KanriID = @KanriID ")

        Dim sql As String = sb.ToString()

        params.Add("@JimushoID", JimushoID)
        params.Add("@NaibuID", NaibuID)
        params.Add("@KanriID", KanriID)

        ' Without a connection the query runs on its own. With one, it runs on the caller's
        ' transaction.
        If con Is Nothing Then
            'コネクションの指定なし→トランザクションもない
            SelectInfo = ExecSelect(sql, params, AddressOf GetNkyShainFreeKoumoku, DataVersion)
        Else
            SelectInfo = ExecSelect(con, trans, sql, params, AddressOf GetNkyShainFreeKoumoku, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' データ検索メソッド
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectInfo( _
    ByVal jimushoID As String, _
    ByVal naibuID As Integer, _
    ByVal kanriID As String, _
    Optional ByVal con As SqlClient.SqlConnection = Nothing, _
    Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
    Optional ByVal dataVersion As Integer = 0 _
    ) As DataSet Implements INkyShainDac.SelectInfo

    End Function

#End Region

#Region "【データ更新メソッド】"
    ''' <summary>
    ''' データ挿入メソッド
    ''' </summary>
    Public Function InsertInfo( _
         ByVal ds As DataSet, _
         Optional ByVal con As SqlClient.SqlConnection = Nothing, _
         Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
         Optional ByVal DataVersion As Integer = 0, _
         Optional ByVal UserId As String = "" _
     ) As Integer Implements INkyShainDac.InsertInfo

        ' The caller's DataRows are changed in place before the insert. The same UserId and local
        ' time end up in the data set the caller keeps.
        For Each row As DataRow In ds.Tables("M_NkyShainFreeKoumoku").Rows
            row("LastUpdateUserID") = UserId
            ' Each row gets DateTime.Now at the moment the loop reaches it, from the application
            ' host's clock.
            row("LastUpdateTime") = DateTime.Now
        Next

        ' The insert of the table's rows is left to the base class, using the table named
        ' M_NkyShainFreeKoumoku in the data set.
        If con Is Nothing Then
            Return MyBase.ExecInsert(ds, "M_NkyShainFreeKoumoku", "M_NkyShainFreeKoumoku", DataVersion)
        Else
            Return MyBase.ExecInsert(ds, "M_NkyShainFreeKoumoku", "M_NkyShainFreeKoumoku", con, trans, DataVersion)
        End If
    End Function


    ''' <summary>
    ''' データ削除メソッド（引数：事業所ID，内部ID，管理ID）
    ''' </summary>
    Public Function DeleteInfo( _
        ByVal JimushoID As String, _
        ByVal NaibuID As Integer, _
        ByVal KanriID As Integer, _
        Optional ByVal con As SqlClient.SqlConnection = Nothing, _
        Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
        Optional ByVal DataVersion As Integer = 0 _
    ) As Integer Implements INkyShainDac.DeleteInfo
        Dim params As New ParameterCollection
        Dim Sql As String = ""
        Sql = Sql & "DELETE FROM M_NkyShainFreeKoumoku "
        ' The delete uses all three keys, so other employees under the same office and internal ID
        ' keep their rows.
        Sql = Sql & "WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID AND KanriID =@KanriID"
        params.Add("@JimushoID", JimushoID)
        params.Add("@NaibuID", NaibuID)
        params.Add("@KanriID", KanriID)

        ' The return value is the count from ExecDelete. Running it on the same transaction as
        ' InsertInfo keeps a replace atomic.
        If con Is Nothing Then
            DeleteInfo = ExecDelete(Sql, params, DataVersion)
        Else
            DeleteInfo = ExecDelete(con, trans, Sql, params, DataVersion)
        End If

    End Function
#End Region

#Region "プライベートメソッド"

    ''' <summary>
    ''' データソースを取得する
    ''' </summary>
    ''' <returns>データソース</returns>
    ''' <remarks></remarks>
    Private Function GetNkyShainFreeKoumoku() As DataSet
        ' The typed data set receives the rows; CaseSensitive makes string comparisons inside the
        ' DataSet case-sensitive.
        GetNkyShainFreeKoumoku = New NkyShainFreeKoumokuData
        GetNkyShainFreeKoumoku.CaseSensitive = True
    End Function

#End Region

End Class
