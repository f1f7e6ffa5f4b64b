' Provides data access for M_NkyKyuyoTanka by JimushoID and NaibuID. Its SELECT text is generated
' by GetSelectSQL from the NkyKyuyoTankaData schema rather than written by hand. SelectSql returns
' that text with unbound parameters for batch callers, and SelectInfo builds it the same way and
' runs it with values. InsertInfo stamps audit columns on the caller's rows before the base
' insert. DeleteInfo removes every row of the pair.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.AsyncDataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Library.Attribute


''' <summary>
''' 給与単価マスタDAC
''' </summary>
''' <remarks></remarks>
Public Class NkyKyuyoTankaDac : Inherits DacBase : Implements INkyDac : Implements INkyBatchSelectDac


    ''' <summary>
    ''' One property satisfies both interfaces, so batch and ordinary callers receive the same
    ''' dataset id.
    ''' </summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId, INkyBatchSelectDac.TypeDataSetId
        Get
            Return "NkyKyuyoTankaData"
        End Get
    End Property

    ''' <summary>
    ''' バッチ用単価マスタのSQL生成
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectSql() As String Implements INkyBatchSelectDac.SelectSql
        ' The parameters are created by name only, with no values, because only the SQL text
        ' leaves this method; whoever runs it must bind @JimushoID and @NaibuID.
        Dim param As New ParameterCollection
        param.Add("@JimushoID")
        param.Add("@NaibuID")

        Dim sql As New StringBuilder
        sql.Append(GetSelectSQL(New NkyKyuyoTankaData, param, "M_NkyKyuyoTanka"))
        Return sql.ToString
    End Function

    ''' <summary>
    ''' 給与単価情報の取得処理を行います。<br/>
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NaibuID"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo

        Dim param As New ParameterCollection
        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)

        Dim sql As New StringBuilder
        ' The inputs are the same as in SelectSql (dataset type, parameter names and table name),
        ' so the executed text matches what batch callers receive; changing one call without the
        ' other makes them diverge.
        sql.Append(GetSelectSQL(New NkyKyuyoTankaData, param, "M_NkyKyuyoTanka"))
        Dim txt As String = sql.ToString

        If con Is Nothing Then
            Return ExecSelect(txt, param, AddressOf GetNkyKyuyoTanka, DataVersion)
        Else
            Return ExecSelect(con, trans, txt, param, AddressOf GetNkyKyuyoTanka, DataVersion)
        End If
    End Function
    ''' <summary>
    ''' The factory creates a new case-sensitive dataset each time, so string comparisons on the
    ''' results distinguish case.
    ''' </summary>
    Private Function GetNkyKyuyoTanka() As DataSet
        Dim ds As New NkyKyuyoTankaData
        ds.CaseSensitive = True
        Return ds
    End Function


    ''' <summary>
    ''' 給与単価情報の登録更新処理を行います。<br/>
    ''' </summary>
    ''' <param name="ds"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0, Optional ByVal userID As String = "") As Integer Implements INkyDac.InsertInfo
        ' The stamps go into the caller's rows from the application clock, once per row, and
        ' Unchanged rows become Modified. A dataset without M_NkyKyuyoTanka fails here, before
        ' ExecInsert is reached.
        For Each rw As DataRow In ds.Tables("M_NkyKyuyoTanka").Rows
            rw.Item("LastUpdateUserID") = userID
            rw.Item("LastUpdateTime") = DateTime.Now
        Next
        If con Is Nothing Then
            Return ExecInsert(ds, "M_NkyKyuyoTanka", "M_NkyKyuyoTanka", dataVersion)
        Else
            Return ExecInsert(ds, "M_NkyKyuyoTanka", "M_NkyKyuyoTanka", con, trans, dataVersion)
        End If
    End Function

    ''' <summary>
    ''' 給与単価情報の削除処理を行います。<br/>
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NaibuID"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo

        Dim param As New ParameterCollection
        Dim sql As String = ""
        sql += "DELETE FROM M_NkyKyuyoTanka "
        sql += "     WHERE "
        ' Deletes every row of the pair with no date condition, including all periods and items.
        sql += "(JimushoID = @JimushoID) AND (NaibuID = @NaibuID) "

        '削除対象のキーをパラメータに設定
        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)

        If con Is Nothing Then
            Return ExecDelete(sql, param, DataVersion)
        Else
            Return ExecDelete(con, trans, sql, param, DataVersion)
        End If
    End Function

End Class
