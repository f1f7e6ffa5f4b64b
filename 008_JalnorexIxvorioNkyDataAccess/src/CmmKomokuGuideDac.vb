' Reads, inserts and deletes the item guide rows of M_CmmKomokuGuide for one JimushoID through the
' DacBase execution helpers. SelectInfo returns all guide rows of that office in a case-sensitive
' CmmKomokuGuideData dataset supplied by GetCmmKomokuGuide. InsertInfo writes each row of the
' caller's M_CmmKomokuGuide table, and DeleteInfo removes every guide row of the office. A
' supplied connection and transaction are used when con is not Nothing; otherwise the
' connectionless DacBase overload runs. NaibuID is part of the INkyDac signature and is not read.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersion("1.0.0")>
Public Class CmmKomokuGuideDac
    Inherits DacBase
    Implements INkyDac

#Region "DatasetId取得"
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            ' Same name as the CmmKomokuGuideData type that GetCmmKomokuGuide creates to receive
            ' SelectInfo results.
            Return "CmmKomokuGuideData"
        End Get
    End Property
#End Region

#Region "SELECT処理"
    ''' <summary>
    ''' Filters on JimushoID alone, so every guide row of that office is returned in the dataset
    ''' that GetCmmKomokuGuide creates.
    ''' </summary>
    Public Function SelectInfo(ByVal JimushoID As String _
            , ByVal NaibuID As Integer _
            , Optional ByVal con As SqlConnection = Nothing _
            , Optional ByVal trans As SqlTransaction = Nothing _
            , Optional ByVal DataVersion As Integer = 0) As DataSet _
        Implements INkyDac.SelectInfo

        'パラメータコレクション
        Dim ParamColl As New DacBase.ParameterCollection

        'SQL文
        Dim SQL As New StringBuilder

        '取得項目
        SQL.Append("SELECT JimushoID ")
        SQL.Append("      ,KomokuGuideNumber ")
        SQL.Append("      ,GuideNumber ")
        SQL.Append("      ,KomokuGuideName ")
        SQL.Append("      ,GuideItem ")
        SQL.Append("      ,RowVersion ")
        SQL.Append("      ,LastUpdateUserID ")
        SQL.Append("      ,LastUpdateTime ")
        SQL.Append("  FROM M_CmmKomokuGuide ")
        SQL.Append(" WHERE (JimushoID = @JimushoID) ")
        Dim SQLString As String = SQL.ToString

        '検索条件
        ParamColl.Add("@JimushoID", JimushoID)

        'SQL文実行
        If con Is Nothing Then
            ' trans is passed only on the branch that has a connection, so a transaction without
            ' con has no effect.
            Return ExecSelect(SQLString, ParamColl, AddressOf GetCmmKomokuGuide, DataVersion)
        Else
            Return ExecSelect(con, trans, SQLString, ParamColl, AddressOf GetCmmKomokuGuide, DataVersion)
        End If

    End Function

#End Region

#Region "INSERT処理"
    ''' <summary>
    ''' Inserts each row of the M_CmmKomokuGuide table in ds using one reused parameter set and
    ''' returns the summed ExecInsert results. UserId fills LastUpdateUserID for all rows.
    ''' </summary>
    Public Function InsertInfo(ByVal ds As DataSet _
            , Optional ByVal con As SqlConnection = Nothing _
            , Optional ByVal trans As SqlTransaction = Nothing _
            , Optional ByVal DataVersion As Integer = 0 _
            , Optional ByVal UserId As String = "") As Integer _
            Implements INkyDac.InsertInfo

        'パラメータコレクション
        Dim ParamColl As New DacBase.ParameterCollection

        'SQL文
        Dim SQL As New StringBuilder

        '基本項目
        SQL.Append("INSERT INTO M_CmmKomokuGuide ")
        SQL.Append("           (JimushoID ")
        SQL.Append("           ,KomokuGuideNumber ")
        SQL.Append("           ,GuideNumber ")
        SQL.Append("           ,KomokuGuideName ")
        SQL.Append("           ,GuideItem ")
        SQL.Append("           ,LastUpdateUserID ")
        SQL.Append("           ,LastUpdateTime) ")
        SQL.Append("     VALUES ")
        SQL.Append("           (@JimushoID ")
        SQL.Append("           ,@KomokuGuideNumber ")
        SQL.Append("           ,@GuideNumber ")
        SQL.Append("           ,@KomokuGuideName ")
        SQL.Append("           ,@GuideItem ")
        SQL.Append("           ,@LastUpdateUserID ")
        ' LastUpdateTime takes the database server's current time through GETDATE() rather than a
        ' value from the row.
        SQL.Append("           ,GETDATE()) ")

        Dim SQLString As String = SQL.ToString

        '項目設定
        ParamColl.Add("@JimushoID")
        ParamColl.Add("@KomokuGuideNumber")
        ParamColl.Add("@GuideNumber")
        ParamColl.Add("@KomokuGuideName")
        ParamColl.Add("@GuideItem")
        ParamColl.Add("@LastUpdateUserID")
        ParamColl.Add("@LastUpdateTime")

        'INSERT文実行
        Dim ret As Integer = 0
        ' A missing M_CmmKomokuGuide table makes the indexer return Nothing, and .Rows then
        ' throws. An empty table skips the loop and returns 0.
        For Each row As DataRow In ds.Tables("M_CmmKomokuGuide").Rows

            ' Each row must have these five columns, or DataRow's indexer throws. DBNull values
            ' are passed to the parameters unchanged.
            ParamColl("@JimushoID").Value = row("JimushoID")
            ParamColl("@KomokuGuideNumber").Value = row("KomokuGuideNumber")
            ParamColl("@GuideNumber").Value = row("GuideNumber")
            ParamColl("@KomokuGuideName").Value = row("KomokuGuideName")
            ParamColl("@GuideItem").Value = row("GuideItem")

            ParamColl("@LastUpdateUserID").Value = UserId


            'SQL文実行
            If con Is Nothing Then
                ' Results are summed across rows; for example, two rows each reporting 1 return 2.
                ' An exception ends the loop after earlier rows have already run.
                ret += ExecInsert(SQLString, ParamColl, DataVersion)
            Else
                ret += ExecInsert(con, trans, SQLString, ParamColl, DataVersion)
            End If

        Next

        Return ret

    End Function
#End Region

#Region "DELETE処理"
    ''' <summary>
    ''' Removes all guide rows for JimushoID in one statement and returns the ExecDelete result
    ''' directly.
    ''' </summary>
    Public Function DeleteInfo(ByVal JimushoID As String _
        , ByVal NaibuID As Integer _
        , Optional ByVal con As SqlConnection = Nothing _
        , Optional ByVal trans As SqlTransaction = Nothing _
        , Optional ByVal DataVersion As Integer = 0) As Integer _
    Implements INkyDac.DeleteInfo

        'パラメータコレクション
        Dim ParamColl As New DacBase.ParameterCollection

        'SQL文
        Dim sql As String = ""
        ' The trailing space keeps the table name from running into WHERE when the two fragments
        ' are concatenated.
        sql += "DELETE FROM M_CmmKomokuGuide "
        sql += "WHERE (JimushoID = @JimushoID) "

        '検索条件
        ParamColl.Add("@JimushoID", JimushoID)

        'DELETE文実行
        If con Is Nothing Then
            Return ExecDelete(sql, ParamColl, DataVersion)
        Else
            Return ExecDelete(con, trans, sql, ParamColl, DataVersion)
        End If

    End Function

#End Region

#Region "SelectInfoで呼ばれるGetDataSetのdelegate"
    ''' <summary>
    ''' スキーマ取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetCmmKomokuGuide() As DataSet

        Dim Ds As New CmmKomokuGuideData
        ' Makes string comparisons inside the returned dataset, such as Select filters and unique
        ' constraints, distinguish upper and lower case.
        Ds.CaseSensitive = True

        Return Ds

    End Function
#End Region

End Class
