' Reads, inserts and deletes rows of table M_CmmKomonsakiBumonInfo for one JimushoID and NaibuID
' pair under the INkyDac contract. The SQL is written out by hand, and running it is left to the
' DacBase helpers. SelectInfo and DeleteInfo filter on the two keys. InsertInfo sends one insert
' per row of the dataset's M_CmmKomonsakiBumonInfo table and adds up the results. Every method
' chooses its helper overload by whether a connection is passed, and forwards DataVersion as
' given. SelectInfo hands GetCmmKomonsakiBumonInfo to ExecSelect by address.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' ----------------------------------------------------------------------
''' <jaTitle>顧問先部門情報マスタデータアクセスクラス</jaTitle>
''' <remarks></remarks>
''' ----------------------------------------------------------------------
<ClassVersion("1.0.0")> _
Public Class CmmKomonsakiBumonInfoDac
    Inherits DacBase
    Implements INkyDac

    ''' ----------------------------------------------------------------------
    ''' <summary>
    ''' データセット識別ID
    ''' </summary>
    ''' <value></value>
    ''' <returns>データセット識別ID</returns>
    ''' ----------------------------------------------------------------------
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            ' Equals the class name of the typed dataset that GetCmmKomonsakiBumonInfo
            ' instantiates, so the two must be changed together.
            Return "CmmKomonsakiBumonInfoData"
        End Get
    End Property

    ''' ----------------------------------------------------------------------
    ''' <jaTitle>データベース検索処理</jaTitle>
    ''' <jaBrief>顧問先の部門情報をデータベースから検索する</jaBrief>
    ''' <jaDetails></jaDetails>
    ''' <jaParam name="JimushoID">事務所ID</jaParam>
    ''' <jaParam name="NaibuID">内部ID</jaParam>
    ''' <jaParam name="con">接続オブジェクト</jaParam>
    ''' <jaParam name="trans">トランザクションオブジェクト</jaParam>
    ''' <jaParam name="DataVersion"></jaParam>
    ''' <jaReturns>検索結果が格納されたデータセットオブジェクト</jaReturns>
    ''' <jaRemarks></jaRemarks>
    ''' ----------------------------------------------------------------------
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
         Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
         Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
         Optional ByVal DataVersion As Integer = 0 _
    ) As System.Data.DataSet Implements INkyDac.SelectInfo

        ' Built fresh on each call, so concurrent or repeated calls never share parameter values.
        Dim Params As DacBase.ParameterCollection = New DacBase.ParameterCollection
        Dim sql As New StringBuilder

        sql.Append("SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,BumonCode ")
        sql.Append("      ,BumonName ")
        sql.Append("      ,BumonLevel ")
        sql.Append("      ,CommonhiBumon ")
        ' RowVersion is returned to the caller but is not part of the insert below.
        ' LastUpdateUserID and LastUpdateTime come back as the database holds them.
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("FROM M_CmmKomonsakiBumonInfo ")
        ' The keys are bound as parameters. The result holds every row for the pair, which may be
        ' none.
        sql.Append("WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID ")

        Dim sqlString As String = sql.ToString
        Params.Add("@JimushoID", JimushoID)
        Params.Add("@NaibuID", NaibuID)

        ' The no-connection overload is chosen only when con is Nothing. Otherwise con and trans
        ' are forwarded together, and trans may itself be Nothing.
        If con Is Nothing Then
            ' コネクションが無い場合の処理
            Return ExecSelect(sqlString, Params, AddressOf GetCmmKomonsakiBumonInfo, DataVersion)
        Else
            ' コネクションがある場合の処理
            Return ExecSelect(con, trans, sqlString, Params, AddressOf GetCmmKomonsakiBumonInfo, DataVersion)
        End If
    End Function

#Region "GetCmmKomonsakiBumonInfo"
    ''' ----------------------------------------------------------------------
    ''' <jaTitle>空のＤｓ取得処理</jaTitle>
    ''' <jaBrief>顧問先の部門情報の空のＤｓを取得する</jaBrief>
    ''' <jaDetails></jaDetails>
    ''' <jaReturns>空のＤｓ</jaReturns>
    ''' <jaRemarks></jaRemarks>
    ''' ----------------------------------------------------------------------
    Private Function GetCmmKomonsakiBumonInfo() As DataSet

        Dim ds As New CmmKomonsakiBumonInfoData
        ' Turning on CaseSensitive makes the dataset's own filtering, sorting and constraint
        ' checks tell "ab" from "AB".
        ds.CaseSensitive = True
        Return ds

    End Function
#End Region

    ''' ----------------------------------------------------------------------
    ''' <jaTitle>データベース登録処理</jaTitle>
    ''' <jaBrief>顧問先の部門情報をデータベースへ登録する</jaBrief>
    ''' <jaDetails></jaDetails>
    ''' <jaParam name="ds">顧問先の部門情報を格納したデータセットオブジェクト</jaParam>
    ''' <jaParam name="con">接続オブジェクト</jaParam>
    ''' <jaParam name="trans">トランザクションオブジェクト</jaParam>
    ''' <jaParam name="DataVersion">データバージョン</jaParam>
    ''' <jaParam name="UserId">更新者ID</jaParam>
    ''' <jaReturns>処理結果</jaReturns>
    ''' <jaRemarks></jaRemarks>
    ''' ----------------------------------------------------------------------
    Public Function InsertInfo(ByVal ds As System.Data.DataSet, _
         Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
         Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
         Optional ByVal DataVersion As Integer = 0, _
         Optional ByVal UserId As String = "" _
    ) As Integer Implements INkyDac.InsertInfo
        Dim Params As DacBase.ParameterCollection = New DacBase.ParameterCollection
        Dim sql As New StringBuilder

        ' Eight columns are inserted against seven parameters. The eighth value, LastUpdateTime,
        ' comes from GETDATE() on the server at the moment of each insert.
        sql.Append("INSERT INTO M_CmmKomonsakiBumonInfo ")
        sql.Append("           (JimushoID ")
        sql.Append("           ,NaibuID ")
        sql.Append("           ,BumonCode ")
        sql.Append("           ,BumonName ")
        sql.Append("           ,BumonLevel ")
        sql.Append("           ,CommonhiBumon ")
        sql.Append("           ,LastUpdateUserID ")
        sql.Append("           ,LastUpdateTime) ")
        sql.Append("VALUES     (@JimushoID ")
        sql.Append("           ,@NaibuID ")
        sql.Append("           ,@BumonCode ")
        sql.Append("           ,@BumonName ")
        sql.Append("           ,@BumonLevel ")
        sql.Append("           ,@CommonhiBumon ")
        sql.Append("           ,@LastUpdateUserID ")
        sql.Append("           ,GETDATE()) ")

        Dim sqlString As String = sql.ToString
        ' Added without values and filled row by row below. Each parameter name here must match a
        ' placeholder in the VALUES list, and all seven must be set on every pass so no stale
        ' value leaks from the previous row.
        Params.Add("@JimushoID")
        Params.Add("@NaibuID")
        Params.Add("@BumonCode")
        Params.Add("@BumonName")
        Params.Add("@BumonLevel")
        Params.Add("@CommonhiBumon")
        Params.Add("@LastUpdateUserID")

        Dim Result As Integer = 0
        ' Reads only the table named M_CmmKomonsakiBumonInfo. If the dataset lacks it, Tables
        ' returns Nothing and Rows throws. With zero rows, no insert runs and 0 is returned.
        For Each row As DataRow In ds.Tables("M_CmmKomonsakiBumonInfo").Rows
            Params("@JimushoID").Value = row("JimushoID")
            Params("@NaibuID").Value = row("NaibuID")
            Params("@BumonCode").Value = row("BumonCode")
            Params("@BumonName").Value = row("BumonName")
            Params("@BumonLevel").Value = row("BumonLevel")
            Params("@CommonhiBumon").Value = row("CommonhiBumon")
            ' UserId, not the row's own value, becomes LastUpdateUserID on every inserted row.
            Params("@LastUpdateUserID").Value = UserId

            ' All rows use the same con and trans, so under a caller's transaction they commit or
            ' roll back together with it.
            If con Is Nothing Then
                ' コネクションが無い場合の処理
                Result += ExecInsert(sqlString, Params, DataVersion)
            Else
                ' コネクションがある場合の処理
                Result += ExecInsert(con, trans, sqlString, Params, DataVersion)
            End If
        Next

        ' Sum of ExecInsert's return values over all rows. Two rows each returning 1 give 2.
        Return Result

    End Function

    ''' ----------------------------------------------------------------------
    ''' <jaTitle>データベース削除処理</jaTitle>
    ''' <jaBrief>顧問先の部門情報をデータベースから削除する</jaBrief>
    ''' <jaDetails></jaDetails>
    ''' <jaParam name="JimushoID">事務所ID</jaParam>
    ''' <jaParam name="NaibuID">内部ID</jaParam>
    ''' <jaParam name="con">接続オブジェクト</jaParam>
    ''' <jaParam name="trans">トランザクションオブジェクト</jaParam>
    ''' <jaParam name="DataVersion"></jaParam>
    ''' <jaReturns>処理結果</jaReturns>
    ''' <jaRemarks></jaRemarks>
    ''' ----------------------------------------------------------------------
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
         Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
         Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
         Optional ByVal DataVersion As Integer = 0 _
    ) As Integer Implements INkyDac.DeleteInfo

        Dim Params As DacBase.ParameterCollection = New DacBase.ParameterCollection
        Dim sql As New StringBuilder

        ' Deletes every row that has both keys, however many there are, and touches no other pair.
        sql.Append("DELETE FROM M_CmmKomonsakiBumonInfo ")
        sql.Append("         WHERE (JimushoID = @JimushoID) ")
        sql.Append("         AND (NaibuID = @NaibuID) ")

        Dim sqlString As String = sql.ToString
        Params.Add("@JimushoID", JimushoID)
        Params.Add("@NaibuID", NaibuID)

        ' Unlike InsertInfo, nothing is accumulated here: ExecDelete's result is returned directly
        ' from whichever branch runs.
        If con Is Nothing Then
            ' コネクションが無い場合の処理
            Return ExecDelete(sqlString, Params, DataVersion)
        Else
            ' コネクションがある場合の処理
            Return ExecDelete(con, trans, sqlString, Params, DataVersion)
        End If

    End Function

End Class
