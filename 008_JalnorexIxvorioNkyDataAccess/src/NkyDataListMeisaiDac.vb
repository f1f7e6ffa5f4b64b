' Reads, inserts and deletes the T_NkyDataListMeisai detail rows of one office and internal ID
' through the INkyDac contract. The rows carry a DataListID and a DataListMeisaiID along with item
' category, ID and sub-item ID. SelectInfo returns them in a case-sensitive NkyDataListMeisaiData,
' ordered by list and then by detail. InsertInfo runs one parameterised INSERT per row and returns
' the summed count. DeleteInfo clears every detail row of the ID pair. Each method can run by
' itself or on a caller's open connection and transaction.
Option Strict On
Option Explicit On

Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' There are no fields, so calls do not depend on each other's state.
''' </summary>
Public Class NkyDataListMeisaiDac
    Inherits Framework.DataAccess.DacBase
    Implements INkyDac


    ''' <summary>使用するデータセットID</summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            ' This string names the typed dataset that SelectInfo returns and InsertInfo reads
            ' from.
            Return "NkyDataListMeisaiData"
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
        sb.Append("      , DataListMeisaiID ")
        sb.Append("      , DataKoumokuKbn ")
        sb.Append("      , DataKoumokuID ")
        sb.Append("      , DataSubKoumokuID ")
        sb.Append("      , DataKoumokuName ")
        sb.Append("      , RowVersion ")
        sb.Append("      , LastUpdateUserID ")
        sb.Append("      , LastUpdateTime ")
        sb.Append("  FROM  T_NkyDataListMeisai ")
        ' Only the office and internal ID are filtered, so the details of every list for that pair
        ' come back in one call.
        sb.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")
        ' Detail rows of one list are adjacent, in DataListMeisaiID order, so a reader can walk
        ' the lists one after another.
        sb.Append("  ORDER BY DataListID, DataListMeisaiID  ")
        Dim cmdText As String = sb.ToString

        Prm.Add("@JimushoID", JimushoID)
        Prm.Add("@NaibuID", NaibuID)

        retKensu = 0
        If con Is Nothing Then
            ' GetNkyDataListMeisai is passed as a delegate, so the base select receives a new
            ' typed dataset each time it calls it.
            Return ExecSelect(cmdText, Prm, AddressOf Me.GetNkyDataListMeisai, DataVersion)
        Else
            Return ExecSelect(con, trans, cmdText, Prm, AddressOf Me.GetNkyDataListMeisai, DataVersion)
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
        sb.Append("INSERT INTO  T_NkyDataListMeisai ")
        sb.Append("     ( JimushoID ")
        sb.Append("      , NaibuID ")
        sb.Append("      , DataListID ")
        sb.Append("      , DataListMeisaiID ")
        sb.Append("      , DataKoumokuKbn ")
        sb.Append("      , DataKoumokuID ")
        sb.Append("      , DataSubKoumokuID ")
        sb.Append("      , DataKoumokuName ")
        sb.Append("      , LastUpdateUserID ")
        sb.Append("      , LastUpdateTime) ")
        sb.Append(" VALUES ")
        sb.Append("     (@JimushoID")
        sb.Append("      ,@NaibuID ")
        sb.Append("      ,@DataListID")
        sb.Append("      ,@DataListMeisaiID ")
        sb.Append("      ,@DataKoumokuKbn ")
        sb.Append("      ,@DataKoumokuID ")
        sb.Append("      ,@DataSubKoumokuID ")
        sb.Append("      ,@DataKoumokuName ")
        sb.Append("      ,@LastUpdateUserID ")
        ' The time is read from the database server at each row's INSERT. RowVersion is selected
        ' by SelectInfo but not written here.
        sb.Append("     ,GETDATE())")
        Dim cmdText As String = sb.ToString

        'パラメータの設定 
        Prm.Add("@JimushoID")
        Prm.Add("@NaibuID")
        Prm.Add("@DataListID")
        Prm.Add("@DataListMeisaiID")
        Prm.Add("@DataKoumokuKbn")
        Prm.Add("@DataKoumokuID")
        Prm.Add("@DataSubKoumokuID")
        Prm.Add("@DataKoumokuName")
        Prm.Add("@LastUpdateUserID")

        ' The count starts at zero, so a dataset with no detail rows returns 0 without running any
        ' command.
        Dim retKensu As Integer = 0

        Dim rowNkyDataListMeisai As DataRow
        ' The dataset must contain a table named T_NkyDataListMeisai. Eight of its columns are
        ' copied into the parameters, and its own update user and time are ignored.
        For Each rowNkyDataListMeisai In ds.Tables("T_NkyDataListMeisai").Rows
            Prm.Items("@JimushoID").Value = rowNkyDataListMeisai.Item("JimushoID")
            Prm.Items("@NaibuID").Value = rowNkyDataListMeisai.Item("NaibuID")
            Prm.Items("@DataListID").Value = rowNkyDataListMeisai.Item("DataListID")
            Prm.Items("@DataListMeisaiID").Value = rowNkyDataListMeisai.Item("DataListMeisaiID")
            Prm.Items("@DataKoumokuKbn").Value = rowNkyDataListMeisai.Item("DataKoumokuKbn")
            Prm.Items("@DataKoumokuID").Value = rowNkyDataListMeisai.Item("DataKoumokuID")
            Prm.Items("@DataSubKoumokuID").Value = rowNkyDataListMeisai.Item("DataSubKoumokuID")
            Prm.Items("@DataKoumokuName").Value = rowNkyDataListMeisai.Item("DataKoumokuName")
            ' Every row is recorded under the single user given by the caller, which is blank by
            ' default.
            Prm.Items("@LastUpdateUserID").Value = UserId
            If con Is Nothing Then
                ' Each row runs as its own command. Without a shared transaction, rows inserted
                ' before a failure stay in the table.
                retKensu += ExecInsert(cmdText, Prm, DataVersion)
            Else
                retKensu += ExecInsert(con, trans, cmdText, Prm, DataVersion)
            End If
        Next

        ' This is the sum of the per-row counts; for example, two lists with four details each
        ' give 8.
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

        cmdText &= "DELETE FROM T_NkyDataListMeisai "
        ' Details of every list for the pair are removed, independently of the T_NkyDataList rows
        ' handled by NkyDataListDac.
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
    Private Function GetNkyDataListMeisai() As DataSet
        Dim ds As New NkyDataListMeisaiData
        ' Case-sensitive comparison makes searches, sorts and filters within the returned dataset
        ' distinguish upper and lower case.
        ds.CaseSensitive = True
        Return ds
    End Function

End Class
