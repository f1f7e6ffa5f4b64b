' Reads, bulk-inserts and deletes the M_NkyDataKoumoku rows of one office and internal ID through
' the INkyDac contract. SelectInfo fills a case-sensitive NkyDataKoumokuData supplied by
' GetNkyDataKoumoku. InsertInfo stamps every row of the given dataset with one user and one time,
' then hands the whole table to the base insert. DeleteInfo removes every row for the ID pair. By
' running DeleteInfo and then InsertInfo on one transaction, a caller can replace the set.
Option Strict On
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' Callers working through INkyDac tell this class apart by TypeDataSetId.
''' </summary>
<ClassVersionAttribute("11.0.0")> _
Public Class NkyDataKoumokuDac
    Inherits Framework.DataAccess.DacBase
    Implements INkyDac

    ''' <summary>使用するデータセットID</summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            ' This string names the typed dataset that SelectInfo returns and InsertInfo expects.
            Return "NkyDataKoumokuData"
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
        sb.Append("      , DataKoumokuKbn ")
        sb.Append("      , DataKoumokuID ")
        sb.Append("      , DataSubKoumokuID ")
        sb.Append("      , StartYmd ")
        sb.Append("      , EndYmd ")
        sb.Append("      , DataKoumokuName ")
        sb.Append("      , DataKoumokuTable ")
        sb.Append("      , DataKoumokuColumn ")
        sb.Append("      , DataKoumokuUpdateFlg ")
        sb.Append("      , HyojiJunjo ")
        sb.Append("      , RowVersion ")
        sb.Append("      , LastUpdateUserID ")
        sb.Append("      , LastUpdateTime ")
        sb.Append("  FROM  M_NkyDataKoumoku ")
        sb.Append("  WHERE  (JimushoID = @JimushoID) AND (NaibuID = @NaibuID)")
        ' Rows come back grouped by DataKoumokuKbn and, within a group, in display order.
        sb.Append("  ORDER BY DataKoumokuKbn,HyojiJunjo ")
        Dim cmdText As String = sb.ToString

        Prm.Add("@JimushoID", JimushoID)
        Prm.Add("@NaibuID", NaibuID)

        retKensu = 0
        If con Is Nothing Then
            ' GetNkyDataKoumoku is passed as a delegate, so the base select receives a new
            ' NkyDataKoumokuData each time it calls it.
            Return ExecSelect(cmdText, Prm, AddressOf Me.GetNkyDataKoumoku, DataVersion)
        Else
            Return ExecSelect(con, trans, cmdText, Prm, AddressOf Me.GetNkyDataKoumoku, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 入力されたデータをすべて挿入します。
    ''' </summary>
    Public Function InsertInfo(ByVal ds As DataSet, _
                        Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                        Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                        Optional ByVal DataVersion As Integer = Nothing, _
                        Optional ByVal UserId As String = "" _
                            ) As Integer Implements INkyDac.InsertInfo

        ' The time is taken once, before the loop, so every inserted row carries the same
        ' client-side LastUpdateTime.
        Dim lastUpdateTime As Date = Date.Now
        Dim rowNkyDataKoumoku As DataRow
        ' The dataset must contain a table named M_NkyDataKoumoku, and its rows are changed in
        ' place, so the caller's dataset keeps the new user and time after the call. A missing
        ' table leaves Tables returning Nothing, and reading Rows then fails.
        For Each rowNkyDataKoumoku In ds.Tables("M_NkyDataKoumoku").Rows
            rowNkyDataKoumoku.Item("LastUpdateUserID") = UserId
            rowNkyDataKoumoku.Item("LastUpdateTime") = lastUpdateTime
        Next
        If con Is Nothing Then
            ' The dataset table and the database table share one name here, and the whole table is
            ' inserted in a single base call.
            Return MyBase.ExecInsert(ds, "M_NkyDataKoumoku", "M_NkyDataKoumoku", DataVersion)
        Else
            Return MyBase.ExecInsert(ds, "M_NkyDataKoumoku", "M_NkyDataKoumoku", con, trans, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' 入力された事業所IDの情報を削除します。
    ''' </summary>
    ''' <param name="JimushoID">事業所ID</param>
    ''' <returns>更新件数</returns>
    ''' <remarks></remarks>
    Public Function DeleteInfo(ByVal JimushoID As String, _
                        ByVal NaibuID As Integer, _
                        Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                        Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                        Optional ByVal DataVersion As Integer = Nothing _
                                    ) As Integer Implements INkyDac.DeleteInfo

        Dim Prm As New ParameterCollection
        Dim cmdText As String = ""

        cmdText &= "DELETE FROM M_NkyDataKoumoku "
        ' Every row for the office and internal ID pair is removed, whatever its dates or
        ' category.
        cmdText &= "WHERE ((JimushoID = @JimushoID) AND (NaibuID = @NaibuID)) "

        Prm.Add("@JimushoID", JimushoID)
        Prm.Add("@NaibuID", NaibuID)
        If con Is Nothing Then
            Return ExecDelete(cmdText, Prm, DataVersion)
        Else
            Return ExecDelete(con, trans, cmdText, Prm, DataVersion)
        End If

    End Function


    ''' <summary>データセットを取得</summary>
    Private Function GetNkyDataKoumoku() As DataSet
        Dim ds As New NkyDataKoumokuData
        ' Case-sensitive comparison makes searches, sorts and filters within the returned dataset
        ' distinguish upper and lower case.
        ds.CaseSensitive = True
        Return ds
    End Function

End Class
