' Reads, inserts and deletes the T_NkyDataList rows of one office and internal ID through the
' INkyDac contract. SelectInfo returns the rows ordered by DataListID in a case-sensitive
' NkyDataListData. InsertInfo runs one parameterised INSERT per dataset row and adds up the
' counts. DeleteInfo clears every row of the ID pair. All three either run by themselves or share
' a caller's open connection and transaction.
Option Strict On
Option Explicit On

Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' There are no fields, so one instance can serve any number of calls.
''' </summary>
Public Class NkyDataListDac
    Inherits Framework.DataAccess.DacBase
    Implements INkyDac

    ''' <summary>使用するデータセットID</summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            ' This string names the typed dataset that SelectInfo returns and InsertInfo reads
            ' from.
            Return "NkyDataListData"
        End Get
    End Property

    ''' <summary>
    ''' パラメータの事業所IDおよび内部IDのデータを取得します。
    ''' </summary>
    Public Function SelectInfo( _
                         ByVal JimushoID As String, _
                         ByVal NaibuID As Integer, _
                         Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                         Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                         Optional ByVal DataVersion As Integer = Nothing _
                                ) As DataSet Implements INkyDac.SelectInfo

        Dim retKensu As Integer
        Dim Prm As New ParameterCollection
        Dim sb As New System.Text.StringBuilder()

        'コマンドテキストの編集
        sb.Append("SELECT  JimushoID ")
        sb.Append("      , NaibuID ")
        sb.Append("      , DataListID ")
        sb.Append("      , DataListName ")
        sb.Append("      , RowVersion ")
        sb.Append("      , LastUpdateUserID ")
        sb.Append("      , LastUpdateTime ")
        sb.Append("  FROM  T_NkyDataList ")
        ' Both keys are required, so rows of another internal ID in the same office are excluded.
        sb.Append("  WHERE JimushoID = @JimushoID ")
        sb.Append("    AND NaibuID = @NaibuID ")
        sb.Append("  ORDER BY DataListID ")
        Dim cmdText As String = sb.ToString

        Prm.Add("@JimushoID", JimushoID)
        Prm.Add("@NaibuID", NaibuID)

        retKensu = 0
        If con Is Nothing Then
            ' GetNkyDataList provides the empty typed dataset for the base select.
            Return ExecSelect(cmdText, Prm, AddressOf Me.GetNkyDataList, DataVersion)
        Else
            Return ExecSelect(con, trans, cmdText, Prm, AddressOf Me.GetNkyDataList, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 入力されたデータをすべて挿入します。
    ''' </summary>
    ''' <param name="ds">データセット</param>
    Public Function InsertInfo(ByVal ds As DataSet, _
                        Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                        Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                        Optional ByVal DataVersion As Integer = Nothing, _
                        Optional ByVal UserId As String = "" _
                            ) As Integer Implements INkyDac.InsertInfo

        Dim Prm As New ParameterCollection
        Dim sb As New System.Text.StringBuilder

        'コマンドテキストの編集
        sb.Append("INSERT INTO  T_NkyDataList ")
        sb.Append("     ( JimushoID ")
        sb.Append("      , NaibuID ")
        sb.Append("      , DataListID ")
        sb.Append("      , DataListName ")
        sb.Append("      , LastUpdateUserID ")
        sb.Append("      , LastUpdateTime) ")
        sb.Append(" VALUES ")
        sb.Append("     (@JimushoID")
        sb.Append("      ,@NaibuID ")
        sb.Append("      ,@DataListID")
        sb.Append("      ,@DataListName ")
        sb.Append("      ,@LastUpdateUserID ")
        ' The time comes from the database server's clock, not the client's, and each row gets the
        ' moment of its own INSERT. RowVersion is not written by this statement.
        sb.Append("     ,GETDATE())")
        Dim cmdText As String = sb.ToString

        'パラメータの設定 
        Prm.Add("@JimushoID")
        Prm.Add("@NaibuID")
        Prm.Add("@DataListID")
        Prm.Add("@DataListName")
        Prm.Add("@LastUpdateUserID")

        ' The count starts at zero, so an empty table returns 0 without touching the database.
        Dim retKensu As Integer = 0

        Dim rowNkyDataList As DataRow
        ' The dataset must contain a table named T_NkyDataList. Each row's key and name values are
        ' copied into the parameters, while its LastUpdateUserID and LastUpdateTime are ignored.
        For Each rowNkyDataList In ds.Tables("T_NkyDataList").Rows
            Prm.Items("@JimushoID").Value = rowNkyDataList.Item("JimushoID")
            Prm.Items("@NaibuID").Value = rowNkyDataList.Item("NaibuID")
            Prm.Items("@DataListID").Value = rowNkyDataList.Item("DataListID")
            Prm.Items("@DataListName").Value = rowNkyDataList.Item("DataListName")
            ' The same caller-supplied user, blank by default, is written for every row.
            Prm.Items("@LastUpdateUserID").Value = UserId
            If con Is Nothing Then
                ' Each row is a separate command. Without a connection, rows inserted before a
                ' failing row are not undone by this method.
                retKensu += ExecInsert(cmdText, Prm, DataVersion)
            Else
                retKensu += ExecInsert(con, trans, cmdText, Prm, DataVersion)
            End If
        Next

        ' The result is the sum of the per-row counts; for example, three rows each inserting one
        ' record return 3.
        Return retKensu

    End Function

    ''' <summary>
    ''' 入力された事業所ID内部IDの情報を削除します。
    ''' </summary>
    ''' <param name="JimushoID">事業所ID</param>
    Public Function DeleteInfo(ByVal JimushoID As String, _
                        ByVal NaibuID As Integer, _
                        Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                        Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                        Optional ByVal DataVersion As Integer = Nothing _
                                    ) As Integer Implements INkyDac.DeleteInfo

        Dim Prm As New ParameterCollection
        Dim cmdText As String = ""

        cmdText &= "DELETE FROM T_NkyDataList "
        ' Every list for the office and internal ID pair is removed. The T_NkyDataListMeisai rows
        ' are deleted separately, by NkyDataListMeisaiDac.
        cmdText &= "WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) "

        Prm.Add("@JimushoID", JimushoID)
        Prm.Add("@NaibuID", NaibuID)
        If con Is Nothing Then
            Return ExecDelete(cmdText, Prm, DataVersion)
        Else
            Return ExecDelete(con, trans, cmdText, Prm, DataVersion)
        End If

    End Function

    ''' <summary>データセットを取得</summary>
    Private Function GetNkyDataList() As DataSet
        Dim ds As New NkyDataListData
        ' Case-sensitive comparison makes searches, sorts and filters within the returned dataset
        ' distinguish upper and lower case.
        ds.CaseSensitive = True
        Return ds
    End Function

End Class
