' Reads, bulk-inserts and deletes rows of M_NkyShainShoyoKojo for a whole office and client pair
' (JimushoID, NaibuID), acting as an INkyDac over the DacBase helpers. When con is Nothing, each
' method runs on a helper-managed connection; otherwise it runs inside the caller's connection and
' transaction. SelectInfo fills the case-sensitive typed NkyShainShoyoKojoData built by
' GetNkyShainShoyoKojo. InsertInfo expects its input rows in a table named M_NkyShainShoyoKojo.
Imports System.Text
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersion("1.0.0")>
Public Class NkyShainShoyoKojoDac
    Inherits Framework.DataAccess.DacBase
    Implements INkyDac

    ''' <summary>
    ''' Returns every row for the pair across all KanriID values. Rows are ordered by Tsuki, Kai,
    ''' KoumokuKbn and KoumokuID, so rows of one month and round stay adjacent. RowVersion is read
    ''' here, although InsertInfo does not write it.
    ''' </summary>
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer,
                               Optional ByVal con As SqlClient.SqlConnection = Nothing,
                               Optional ByVal trans As SqlClient.SqlTransaction = Nothing,
                               Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo
        Dim param As New ParameterCollection
        Dim sb As New StringBuilder
        sb.Append("SELECT JimushoID ")
        sb.Append("      ,NaibuID ")
        sb.Append("      ,KanriID ")
        sb.Append("      ,Tsuki ")
        sb.Append("      ,Kai ")
        sb.Append("      ,KoumokuKbn ")
        sb.Append("      ,KoumokuID ")
        sb.Append("      ,StartYmd ")
        sb.Append("      ,EndYmd ")
        sb.Append("      ,Kojo ")
        sb.Append("      ,KoumokuKeisanKbn ")
        sb.Append("      ,RowVersion ")
        sb.Append("      ,LastUpdateUserID ")
        sb.Append("      ,LastUpdateTime ")
        sb.Append("  FROM M_NkyShainShoyoKojo ")
        sb.Append("  WHERE JimushoID = @JimushoID ")
        sb.Append("     AND NaibuID = @NaibuID ")
        sb.Append("  ORDER BY Tsuki, Kai, KoumokuKbn, KoumokuID ")
        Dim sql As String = sb.ToString
        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)
        If con Is Nothing Then
            Return ExecSelect(sql, param, AddressOf GetNkyShainShoyoKojo, DataVersion)
        Else
            Return ExecSelect(con, trans, sql, param, AddressOf GetNkyShainShoyoKojo, DataVersion)
        End If
    End Function

    Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0, Optional ByVal UserId As String = "") As Integer Implements INkyDac.InsertInfo
        Dim param As New ParameterCollection
        Dim sb As New StringBuilder
        ' LastUpdateTime has no parameter: GETDATE() stamps it with the database server's clock at
        ' insert time. RowVersion is not supplied.
        sb.Append(" INSERT INTO   M_NkyShainShoyoKojo")
        sb.Append("     ( JimushoID ")
        sb.Append("      ,NaibuID ")
        sb.Append("      ,KanriID ")
        sb.Append("      ,Tsuki ")
        sb.Append("      ,Kai ")
        sb.Append("      ,KoumokuKbn ")
        sb.Append("      ,KoumokuID ")
        sb.Append("      ,StartYmd ")
        sb.Append("      ,EndYmd ")
        sb.Append("      ,Kojo ")
        sb.Append("      ,KoumokuKeisanKbn ")
        sb.Append("      ,LastUpdateUserID ")
        sb.Append("      ,LastUpdateTime )")
        sb.Append(" VALUES ")
        sb.Append("     (@JimushoID")
        sb.Append("      ,@NaibuID ")
        sb.Append("      ,@KanriID ")
        sb.Append("      ,@Tsuki ")
        sb.Append("      ,@Kai ")
        sb.Append("      ,@KoumokuKbn ")
        sb.Append("      ,@KoumokuID ")
        sb.Append("      ,@StartYmd ")
        sb.Append("      ,@EndYmd ")
        sb.Append("      ,@Kojo ")
        sb.Append("      ,@KoumokuKeisanKbn ")
        sb.Append("      ,@LastUpdateUserID ")
        sb.Append("      ,GETDATE())")
        Dim sql As String = sb.ToString
        ' Parameters are declared once without values and then reused. Each loop pass overwrites
        ' every value before executing, so nothing carries over from the previous row.
        param.Add("@JimushoID")
        param.Add("@NaibuID")
        param.Add("@KanriID")
        param.Add("@Tsuki")
        param.Add("@Kai")
        param.Add("@KoumokuKbn")
        param.Add("@KoumokuID")
        param.Add("@StartYmd")
        param.Add("@EndYmd")
        param.Add("@Kojo")
        param.Add("@KoumokuKeisanKbn")
        param.Add("@LastUpdateUserID")

        Dim cnt As Integer = 0
        ' Runs one INSERT per row and adds up ExecInsert's return values; an empty table returns
        ' 0. Every row is sent whatever its RowState. If the dataset has no M_NkyShainShoyoKojo
        ' table, Tables(...) returns Nothing and the call fails on .Rows.
        For Each dr As DataRow In ds.Tables("M_NkyShainShoyoKojo").Rows
            param.Item("@JimushoID").Value = dr("JimushoID")
            param.Item("@NaibuID").Value = dr("NaibuID")
            param.Item("@KanriID").Value = dr("KanriID")
            param.Item("@Tsuki").Value = dr("Tsuki")
            param.Item("@Kai").Value = dr("Kai")
            param.Item("@KoumokuKbn").Value = dr("KoumokuKbn")
            param.Item("@KoumokuID").Value = dr("KoumokuID")
            param.Item("@StartYmd").Value = dr("StartYmd")
            param.Item("@EndYmd").Value = dr("EndYmd")
            param.Item("@Kojo").Value = dr("Kojo")
            param.Item("@KoumokuKeisanKbn").Value = dr("KoumokuKeisanKbn")
            ' Every row gets the same UserId, and the default empty string is written as it is.
            param.Item("@LastUpdateUserID").Value = UserId

            If con Is Nothing Then
                cnt += ExecInsert(sql, param, DataVersion)
            Else
                cnt += ExecInsert(con, trans, sql, param, DataVersion)
            End If
        Next
        Return cnt
    End Function

    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
                              Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                              Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                              Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo
        Dim param As New ParameterCollection
        Dim sql As String = ""
        ' Removes all rows for the pair, whatever their KanriID, Tsuki or Kai, and returns
        ' ExecDelete's affected count.
        sql &= "DELETE FROM M_NkyShainShoyoKojo "
        sql &= "WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID "
        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)

        If con Is Nothing Then
            Return ExecDelete(sql, param, DataVersion)
        Else
            Return ExecDelete(con, trans, sql, param, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' Factory passed to ExecSelect. Setting CaseSensitive to True makes string comparisons in the
    ''' dataset's tables, such as Select, Find and constraints, distinguish case.
    ''' </summary>
    Private Function GetNkyShainShoyoKojo() As DataSet
        Dim ds As DataSet = New NkyShainShoyoKojoData
        ds.CaseSensitive = True
        Return ds
    End Function

#Region "INkyDac 実装"
    ''' <summary>データセットID</summary>
    Public ReadOnly Property TypeDataSetId As String Implements INkyDac.TypeDataSetId
        Get
            ' Matches the typed dataset's class name. It is the key by which a result dataset is
            ' found, as FindDataset does with a DAC's TypeDataSetId.
            Return "NkyShainShoyoKojoData"
        End Get
    End Property

#End Region
End Class
