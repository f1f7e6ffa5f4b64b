' Builds and runs one parameterized query that lists the employees of one office and client on a
' business date. An employee is listed when the master row and a HokenShubetsu 5 enrolment history
' row are valid on that date; an insurance row for that date is optional. The caller's connection
' and transaction are used when given; otherwise the connection-less ExecSelect overload runs.
' Rows are ordered by employee code and returned in the single-table DataSet shape that
' GetKoyoMenjoOutputDataSet supplies.
Imports System.Text
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' H.雇用面談対象者抽出Dac
''' </summary>
<ClassVersion("10.1.1")> _
Public Class NkyKoyoMenjoOutputDac
    Inherits DacBase

#Region "SELECT文"

    ''' <summary>
    ''' 雇用面談対象者出力国データ取得
    ''' </summary>
    ''' <param name="JimushoID">事務所ＩＤ</param>
    ''' <param name="NaibuID">内部ID</param>
    Public Function SelectKoyoMenjoOutputInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal GyomuYmd As String, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet
        '条件のプレースホルダとパラメータの組み合わせ
        Dim param As New ParameterCollection

        'Sql文の生成 
        Dim sqlSELECT As New StringBuilder
        sqlSELECT.Append("SELECT ")
        sqlSELECT.Append("A.ShainCode, ")
        sqlSELECT.Append("A.ShainName, ")
        sqlSELECT.Append("A.Birthday, ")
        sqlSELECT.Append("A.TaishokuYmd, ")
        ' Age is selected as NULL, so the result has an Age column that the database never fills.
        sqlSELECT.Append("NULL AS Age, ")
        sqlSELECT.Append("B.HihokenshaKbn, ")
        sqlSELECT.Append("B.ShikakuShutokuKbn, ")
        sqlSELECT.Append("C.KoyouSoshitsuYmd ")
        sqlSELECT.Append("FROM M_NkyShainInfo A ")
        ' The inner join drops employees with no HokenShubetsu 5 history row covering the date. If
        ' one employee has two such rows, that employee is returned twice.
        sqlSELECT.Append("INNER JOIN ")
        sqlSELECT.Append("    M_NkyShainKanyuRireki B ")
        sqlSELECT.Append("ON ")
        sqlSELECT.Append("        (A.JimushoID = B.JimushoID) ")
        sqlSELECT.Append("    AND (A.NaibuID = B.NaibuID) ")
        sqlSELECT.Append("    AND (A.KanriID = B.KanriID) ")
        sqlSELECT.Append("    AND (B.HokenShubetsu = 5) ")
        ' BETWEEN is inclusive at both ends. GyomuYmd is a string, and NkyKoyoMenjoOutputResultDac
        ' passes it in yyyyMMdd form.
        sqlSELECT.Append("    AND (@GyomuYmd BETWEEN B.StartYmd AND B.EndYmd) ")
        ' The left join keeps employees without an insurance row for the date; their
        ' KoyouSoshitsuYmd is then NULL.
        sqlSELECT.Append("LEFT JOIN ")
        sqlSELECT.Append("    M_NkyShainHoken C ")
        sqlSELECT.Append("ON ")
        sqlSELECT.Append("        (A.JimushoID = C.JimushoID) ")
        sqlSELECT.Append("    AND (A.NaibuID = C.NaibuID) ")
        sqlSELECT.Append("    AND (A.KanriID = C.KanriID) ")
        sqlSELECT.Append("    AND (@GyomuYmd BETWEEN C.StartYmd AND C.EndYmd) ")
        sqlSELECT.Append("WHERE ")
        sqlSELECT.Append("        (A.JimushoID = @JimushoID) ")
        sqlSELECT.Append("    AND (A.NaibuID = @NaibuID) ")
        sqlSELECT.Append("    AND (@GyomuYmd BETWEEN A.StartYmd AND A.EndYmd) ")
        ' One @GyomuYmd parameter serves all three date checks.
        param.Add("@GyomuYmd", GyomuYmd)
        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)

        Dim sql As String = sqlSELECT.ToString()
        'ORDER BY句 
        sql += " ORDER BY A.ShainCode ASC "

        If con Is Nothing Then
            ' SELECT文の実行 
            Return ExecSelect(sql, param, AddressOf GetKoyoMenjoOutputDataSet, DataVersion)
        Else
            ' SELECT文の実行 
            Return ExecSelect(con, trans, sql, param, AddressOf GetKoyoMenjoOutputDataSet, DataVersion)
        End If
    End Function
#End Region

#Region "取得DataSet"
    ''' <summary>
    ''' 雇用面談対象者出力データセット取得
    ''' </summary>
    Private Function GetKoyoMenjoOutputDataSet() As DataSet
        Dim ds As New DataSet
        ds.Tables.Add("KoyoMenjoOutputTbl")
        Return ds
    End Function
#End Region

End Class
