' Reads and writes department rows of M_NkyBuka for one JimushoID/NaibuID pair as of a business
' date. SelectInfo lists the departments valid on GyomuDate that have a matching employee in
' M_NkyShainInfo, and returns them in the typed set GetDataSet makes, with names right-trimmed.
' UpdateInfo renames each given department that is valid on that date. When nothing matched, it
' inserts the department as an open-ended row instead. Each method runs on its own or on the
' caller's connection and transaction.
Imports System.Data.SqlClient
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data

<ClassVersion("1.0.34")> _
Public Class NKyNenchoRendoBukaDac
    Inherits DacBase

#Region "SELECT"
    ''' <summary>
    ''' Each optional filter appended to the SQL gets its parameter added further down under the
    ''' same test, so the two places must change together. IkoShain and the four bounds must not be
    ''' Nothing, since Equals is called on them. An empty bound turns that limit off.
    ''' </summary>
    Public Function SelectInfo( _
    ByVal JimushoID As String, _
    ByVal NaibuID As Integer, _
    ByVal GyomuDate As String, _
    ByVal IkoShain As String, _
    ByVal ShainFrom As String, _
    ByVal ShainTo As String, _
    ByVal BukaFrom As String, _
    ByVal BukaTo As String, _
    Optional ByVal con As SqlConnection = Nothing, _
    Optional ByVal trans As SqlTransaction = Nothing, _
    Optional ByVal DataVersion As Integer = 0 _
    ) As DataSet
        Dim ds As DataSet
        Dim sql As StringBuilder
        Dim sqlstr As String
        Dim cmd As ParameterCollection
        Try
            ds = New DataSet
            cmd = New ParameterCollection
            sql = New StringBuilder

            sql.Append("select ")
            sql.Append("B.BukaCode,")
            sql.Append("B.BukaName ")
            sql.Append("from M_NkyBuka B ")
            sql.Append("where B.JimushoID=@JimushoID ")
            sql.Append("and B.NaibuID=@NaibuID ")
            sql.Append("and @GyomuDate between B.StartYmd and B.EndYmd ")
            ' A department is kept only when one or more of its employees are valid on the same
            ' date and pass every filter inside this subquery.
            sql.Append("and exists (")
            sql.Append("select * from M_NkyShainInfo S ")
            sql.Append("where S.JimushoID=B.JimushoID ")
            sql.Append("and S.NaibuID=B.NaibuID ")
            sql.Append("and @GyomuDate between S.StartYmd and S.EndYmd ")
            sql.Append("and S.BukaCode=B.BukaCode ")
            ' An IkoShain value other than "1", "2" or "3" adds no status filter.
            If IkoShain.Equals("1") Then
                '移行済み社員の場合
                sql.Append("and S.ShainStatus<>'3' ")
            ElseIf IkoShain.Equals("2") Then
                '未移行社員の場合
                sql.Append("and S.ShainStatus='3' ")
            ElseIf IkoShain.Equals("3") Then
                '年調連動対象社員
                sql.Append("and S.NenchoRendoTaishoKbn=1 ")
            End If
            If ShainFrom.Equals("") = False Then
                sql.Append("and ShainCode>=@ShainFrom ")
            End If
            If ShainTo.Equals("") = False Then
                sql.Append("and ShainCode<=@ShainTo ")
            End If
            ' Unqualified BukaCode sits inside the subquery, where S has that column, so it is
            ' S.BukaCode that is range-tested. Both bounds are inclusive.
            If BukaFrom.Equals("") = False Then
                sql.Append("and BukaCode>=@BukaFrom ")
            End If
            If BukaTo.Equals("") = False Then
                sql.Append("and BukaCode<=@BukaTo")
            End If
            sql.Append(")")
            sqlstr = sql.ToString

            cmd.Add("@JimushoID", JimushoID)
            cmd.Add("@NaibuID", NaibuID)
            cmd.Add("@GyomuDate", GyomuDate)
            If ShainFrom.Equals("") = False Then
                cmd.Add("@ShainFrom", ShainFrom)
            End If
            If ShainTo.Equals("") = False Then
                cmd.Add("@ShainTo", ShainTo)
            End If
            If BukaFrom.Equals("") = False Then
                cmd.Add("@BukaFrom", BukaFrom)
            End If
            If BukaTo.Equals("") = False Then
                cmd.Add("@BukaTo", BukaTo)
            End If

            ' With no connection, ExecSelect runs on its own; otherwise the caller's connection
            ' and transaction are passed through.
            If con Is Nothing Then
                ds = ExecSelect(sqlstr, cmd, AddressOf GetDataSet, DataVersion)
            Else
                ds = ExecSelect(con, trans, sqlstr, cmd, AddressOf GetDataSet, DataVersion)
            End If
            ' The cast assumes the returned set is the NKyRendoBukaData made by GetDataSet. Each
            ' BukaName loses its trailing spaces in place, so "Sales   " comes back as "Sales".
            For Each cRow As NKyRendoBukaData.C_NKyRendoBukaRow In CType(ds, NKyRendoBukaData).C_NKyRendoBuka
                cRow.BukaName = cRow.BukaName.TrimEnd
            Next

            Return ds

        Finally
            sqlstr = Nothing
            sql = Nothing
            cmd = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Delegate factory for ExecSelect, giving an empty case-sensitive typed set.
    ''' </summary>
    Private Function GetDataSet() As DataSet
        Dim ds As New NKyRendoBukaData
        ds.CaseSensitive = True
        Return ds
    End Function
#End Region

#Region "UPDATE"
    ''' <summary>
    ''' Reads only BukaCode and BukaName from each row of dt. It returns the summed counts of the
    ''' update or insert run for each row, and an empty table returns 0.
    ''' </summary>
    Public Function UpdateInfo( _
    ByVal JimushoID As String, _
    ByVal NaibuID As Integer, _
    ByVal GyomuDate As String, _
    ByVal UserID As String, _
    ByVal dt As DataTable, _
    Optional ByVal con As SqlConnection = Nothing, _
    Optional ByVal trans As SqlTransaction = Nothing, _
    Optional ByVal DataVersion As Integer = 0 _
    ) As Integer
        Dim c As Integer = 0
        Dim count As Integer = 0
        Dim sql As StringBuilder
        Dim sqlstr As String
        Dim cmd As ParameterCollection
        Try
            For i As Integer = 0 To dt.Rows.Count - 1
                cmd = New ParameterCollection
                sql = New StringBuilder
                sqlstr = Nothing
                'まずは更新してみる
                sql.Append("update M_NkyBuka ")
                sql.Append("set ")
                sql.Append("BukaName=@BukaName,")
                sql.Append("LastUpdateUserID=@LastUpdateUserID,")
                sql.Append("LastUpdateTime=getdate() ")
                sql.Append("from M_NkyBuka ")
                sql.Append("where JimushoID=@JimushoID ")
                sql.Append("and NaibuID=@NaibuID ")
                sql.Append("and @GyomuDate between StartYmd and EndYmd ")
                sql.Append("and BukaCode=@BukaCode ")
                sqlstr = sql.ToString
                cmd.Add("@JimushoID", JimushoID)
                cmd.Add("@NaibuID", NaibuID)
                cmd.Add("@GyomuDate", GyomuDate)
                cmd.Add("@BukaCode", dt.Rows(i).Item("BukaCode"))
                cmd.Add("@BukaName", dt.Rows(i).Item("BukaName"))
                cmd.Add("@LastUpdateUserID", UserID)
                If con Is Nothing Then
                    c = ExecUpdate(sqlstr, cmd, DataVersion)
                Else
                    c = ExecUpdate(con, trans, sqlstr, cmd, DataVersion)
                End If
                ' A zero count from the update is taken to mean no row for this code is valid on
                ' GyomuDate. In that case one is inserted, reusing the same parameter list.
                If c = 0 Then
                    '０件の場合追加
                    sql = New StringBuilder
                    sqlstr = Nothing
                    sql.Append("insert into M_NkyBuka (")
                    sql.Append("JimushoID,")
                    sql.Append("NaibuID,")
                    sql.Append("BukaID,")
                    sql.Append("StartYmd,")
                    sql.Append("EndYmd,")
                    sql.Append("BukaCode,")
                    sql.Append("BukaName,")
                    sql.Append("LastUpdateUserID,")
                    sql.Append("LastUpdateTime) ")
                    sql.Append("select ")
                    sql.Append("@JimushoID,")
                    sql.Append("@NaibuID,")
                    ' An aggregate with no GROUP BY returns one row even when the pair has no
                    ' departments yet, so exactly one record is inserted. BukaID is 1 in that
                    ' case, otherwise one past the largest; for example, existing IDs 1, 2 and 5
                    ' give 6.
                    sql.Append("IsNull(max(BukaID)+1,1),")
                    ' The span '00000000' to '99999999' makes the new row valid for any
                    ' eight-digit GyomuDate, so later updates for this code will find it.
                    sql.Append("'00000000',")
                    sql.Append("'99999999',")
                    sql.Append("@BukaCode,")
                    sql.Append("@BukaName,")
                    sql.Append("@LastUpdateUserID,")
                    sql.Append("getdate() ")
                    sql.Append("from M_NkyBuka ")
                    sql.Append("where JimushoID=@JimushoID ")
                    sql.Append("and NaibuID=@NaibuID")
                    sqlstr = sql.ToString
                    If con Is Nothing Then
                        c = ExecInsert(sqlstr, cmd, DataVersion)
                    Else
                        c = ExecInsert(con, trans, sqlstr, cmd, DataVersion)
                    End If
                End If
                count = count + c
            Next

            Return count

        Finally
            sqlstr = Nothing
            sql = Nothing
            cmd = Nothing
        End Try
    End Function
#End Region

End Class
