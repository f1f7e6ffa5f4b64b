' Reads, inserts and deletes M_NkyKyuyoTanka rows by JimushoID, NaibuID and a StartYmd that must
' fall inside each row's StartYmd–EndYmd period. SelectInfo takes the SELECT produced by
' GetSelectSQL and extends it with that period condition and an ORDER BY. InsertInfo stamps audit
' columns before the base insert, and DeleteInfo uses the same period rule as SelectInfo. Results
' use NkyKyuyoTankaData, the same dataset type as NkyKyuyoTankaDac.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.AsyncDataAccess
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 給与単価マスタ　ヒストリ
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("1.0.0")> _
Public Class NkyKyuyoTankaHistoryDac : Inherits DacBase : Implements INkyHistoryDac

    Public ReadOnly Property TypeDataSetId() As String Implements INkyHistoryDac.TypeDataSetId
        Get
            Return "NkyKyuyoTankaData"
        End Get
    End Property

    ''' <summary>
    ''' マスタのデータを取得する処理を行います。<br/>
    ''' ヒストリ版
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal StartYmd As String, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyHistoryDac.SelectInfo

        Dim param As New ParameterCollection
        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)

        Dim sql As New Text.StringBuilder
        ' Only the two key parameters exist when GetSelectSQL runs, and @StartYmd is added
        ' afterwards, so it appears only in the appended BETWEEN clause. Because the appended text
        ' begins with AND, it relies on the generated SQL ending in its WHERE condition.
        sql.Append(GetSelectSQL(New NkyKyuyoTankaData, param, "M_NkyKyuyoTanka"))
        ' This is inclusive at both ends: a period from A to B matches any StartYmd with A <=
        ' StartYmd <= B, including A and B themselves.
        sql.Append("  AND @StartYmd BETWEEN StartYmd AND EndYmd ")
        sql.Append(" ORDER BY KoumokuKbn, KoumokuID ")
        Dim txt As String = sql.ToString


        param.Add("@StartYmd", StartYmd)
        If con Is Nothing Then
            Return ExecSelect(txt, param, AddressOf GetNkyKyuyoTanka, DataVersion)
        Else
            Return ExecSelect(con, trans, txt, param, AddressOf GetNkyKyuyoTanka, DataVersion)
        End If
    End Function
    Private Function GetNkyKyuyoTanka() As DataSet
        Dim ds As New NkyKyuyoTankaData
        ds.CaseSensitive = True
        Return ds
    End Function

    ''' <summary>
    ''' Insert文を発行します。<br/>
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, Optional ByVal UserID As String = "") As Integer Implements INkyHistoryDac.InsertInfo


        ' The stamps are written into the caller's rows using the application clock, not the
        ' database clock.
        For Each rw As DataRow In ds.Tables("M_NkyKyuyoTanka").Rows
            rw.Item("LastUpdateUserID") = UserID
            rw.Item("LastUpdateTime") = DateTime.Now
        Next
        '戻り値を返す
        If con Is Nothing Then
            Return ExecInsert(ds, "M_NkyKyuyoTanka", "M_NkyKyuyoTanka", DataVersion)
        Else
            Return ExecInsert(ds, "M_NkyKyuyoTanka", "M_NkyKyuyoTanka", con, trans, DataVersion)
        End If
    End Function


    ''' <summary>
    ''' 削除処理を行う
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal StartYmd As String, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyHistoryDac.DeleteInfo

        Dim param As New ParameterCollection
        Dim sql As String = ""
        sql += "DELETE FROM M_NkyKyuyoTanka "
        sql += "     WHERE "
        ' Removes every row of the pair whose period covers StartYmd, across all KoumokuKbn and
        ' KoumokuID values, which is the same set SelectInfo returns for those arguments.
        sql += "(JimushoID = @JimushoID) AND (NaibuID = @NaibuID) AND @StartYmd BETWEEN StartYmd AND EndYmd"


        '削除対象のキーをパラメータに設定
        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)
        param.Add("@StartYmd", StartYmd)

        If con Is Nothing Then
            Return ExecDelete(sql, param, DataVersion)
        Else
            Return ExecDelete(con, trans, sql, param, DataVersion)
        End If
    End Function

End Class
