' Reads, inserts and deletes rows of M_NkyShainRyoritsu keyed only by JimushoID and NaibuID. No
' KanriID appears in any filter here, so each call covers every KanriID of that pair. Every method
' chooses between the connection-less and the caller's-connection DacBase overloads in the same
' way. Selected rows come back through the typed NkyShainRyoritsuData created by
' GetNkyShainRyoritsu.
Option Explicit On
Option Strict On
Imports Jalnorex.Ixvorio.Nky.Data
Imports System
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Exceptions
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports System.Data
Imports System.Data.Common
Imports System.Data.SqlClient

''' <summary>
''' 社員保険料額率DAC
''' </summary>
''' <remarks>給与保険料額率に対するデータベースアクセスクラス</remarks>
<ClassVersionAttribute("11.0.0")> _
Public Class NkyShainRyoritsuDac
    Inherits DacBase
    Implements INkyDac

    ''' <summary>
    ''' 型付きDataSetのID
    ''' </summary>
    Public ReadOnly Property TypeDataSetId As String Implements INkyDac.TypeDataSetId
        Get
            ' The same ID is returned by NkyShainRyoritsuShainDac, so both classes work with one
            ' typed DataSet.
            Return "NkyShainRyoritsuData"
        End Get
    End Property

    '*******************************************************************************
    '*　関数名   ：社員保険料額率情報取得
    '*　機能     ：事業所IDを条件に社員保険料額率を返します
    '*　返り値   ：DataSet
    '*　機能説明 ：指定された条件に該当する情報を返します。
    '*******************************************************************************
#Region " Protected Functions "
    ''' <summary>
    ''' There is no KanriID condition and no ORDER BY, so rows for all KanriID values of the pair
    ''' come back in whatever order the server returns them.
    ''' </summary>
    Public Function SelectInfo(ByVal JimushoID As String, _
                               ByVal NaibuID As Integer, _
                               Optional ByVal con As SqlConnection = Nothing, _
                               Optional ByVal trans As SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo

        Dim p As New DacBase.ParameterCollection
        Dim sql As New StringBuilder


        sql.Append("SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,KanriID ")
        sql.Append("      ,HokenShubetsu ")
        sql.Append("      ,StartYmd ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,ZentaiRyoritsu ")
        sql.Append("      ,Ryoritsu ")
        sql.Append("      ,SanteiHokenryo ")
        sql.Append("      ,Hokenryo ")
        sql.Append("      ,HokenryoKbn ")
        sql.Append("      ,KaishaHokenryo ")
        sql.Append("      ,KaishaHokenryoKbn ")
        sql.Append("      ,Comment ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM M_NkyShainRyoritsu ")
        sql.Append("  WHERE JimushoID = @JimushoID ")
        sql.Append("     AND NaibuID = @NaibuID ")

        Dim sqlText As String = sql.ToString

        p.Add("@JimushoID", JimushoID)
        p.Add("@NaibuID", NaibuID)

        ' Passing con and trans lets the read take part in the caller's open transaction; with no
        ' connection the base method runs on its own.
        If con Is Nothing Then
            Return ExecSelect(sqlText, p, AddressOf GetNkyShainRyoritsu, DataVersion)
        Else
            Return ExecSelect(con, trans, sqlText, p, AddressOf GetNkyShainRyoritsu, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 指定された条件に該当する情報を追加します。
    ''' </summary>
    ''' <param name="ds">事務所</param>
    ''' <returns>追加件数</returns>
    Public Function InsertInfo(ByVal ds As DataSet, _
                               Optional ByVal con As SqlConnection = Nothing, _
                               Optional ByVal trans As SqlTransaction = Nothing, _
                               Optional ByVal dataVersion As Integer = 0, _
                               Optional ByVal userId As String = "") As Integer Implements INkyDac.InsertInfo

        '最終更新ユーザーID,最終更新者時刻をセット
        For Each dr As DataRow In ds.Tables("M_NkyShainRyoritsu").Rows
            ' Each row is stamped with the given user and the local time before ExecInsert; a
            ' missing M_NkyShainRyoritsu table in ds throws here, before anything reaches the
            ' database.
            dr("LastUpdateUserID") = userId
            dr("LastUpdateTime") = DateTime.Now
        Next

        If con Is Nothing Then
            Return MyBase.ExecInsert(ds, "M_NkyShainRyoritsu", "M_NkyShainRyoritsu", dataVersion)
        Else
            Return MyBase.ExecInsert(ds, "M_NkyShainRyoritsu", "M_NkyShainRyoritsu", con, trans, dataVersion)
        End If

    End Function

    ''' <summary>
    ''' 指定された事務所IDに該当する情報を削除します。
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <returns>削除件数</returns>
    Public Function DeleteInfo(ByVal JimushoID As String, _
                ByVal NaibuID As Integer, _
            Optional ByVal con As SqlConnection = Nothing, _
            Optional ByVal trans As SqlTransaction = Nothing, _
            Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo

        'Sql
        Dim param As New DacBase.ParameterCollection
        ' This deletes every row of the JimushoID and NaibuID pair across all KanriID values,
        ' unlike the per-KanriID delete in NkyShainRyoritsuShainDac.
        Dim sql As String = ""
        sql &= "DELETE FROM M_NkyShainRyoritsu "
        sql &= "WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID"
        'Parameterセット
        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)


        If con Is Nothing Then
            Return ExecDelete(sql, param, DataVersion)
        Else
            Return ExecDelete(con, trans, sql, param, DataVersion)
        End If

    End Function

#End Region

    ''' <summary>
    ''' DataSet取得
    ''' </summary>
    ''' <returns>DataSet</returns>
    Private Function GetNkyShainRyoritsu() As DataSet
        ' Setting CaseSensitive to True makes string comparisons inside the returned DataSet, such
        ' as Select filters and unique constraints, distinguish case.
        Dim DS As New NkyShainRyoritsuData()
        DS.CaseSensitive = True
        Return DS
    End Function

End Class
