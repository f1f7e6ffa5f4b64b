' Reads, inserts and deletes rows of table M_CmmKomonsakiBank for one JimushoID and NaibuID pair
' under the INkyDac contract, leaving execution to the DacBase helpers ExecSelect, ExecInsert and
' ExecDelete. SelectInfo and DeleteInfo take the two keys directly. InsertInfo walks every row of
' the dataset table with the same name and sends one insert per row. Each public method picks the
' connection-less overload or the connection-and-transaction overload depending on whether con is
' given, and passes DataVersion through unchanged. GetCmmKomonsakiBank is only handed to
' ExecSelect by address.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' ----------------------------------------------------------------------
''' <jaTitle>顧問先銀行マスタデータアクセスクラス</jaTitle>
''' <remarks></remarks>
''' ----------------------------------------------------------------------
<ClassVersion("1.0.0")> _
Public Class CmmKomonsakiBankDac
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
            ' Matches the name of the typed dataset class that GetCmmKomonsakiBank creates, so
            ' this identifier and the dataset built for SelectInfo name the same type.
            Return "CmmKomonsakiBankData"
        End Get
    End Property

    ''' ----------------------------------------------------------------------
    ''' <jaTitle>データベース検索処理</jaTitle>
    ''' <jaBrief>顧問先の銀行情報をデータベースから検索する</jaBrief>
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

        ' A new parameter collection and SQL builder are made on every call, so no parameter value
        ' carries over between calls on the same instance.
        Dim Params As DacBase.ParameterCollection = New DacBase.ParameterCollection
        Dim sql As New StringBuilder

        sql.Append("SELECT  JimushoID ")
        sql.Append(" , NaibuID ")
        sql.Append(" , BankID ")
        sql.Append(" , BankName ")
        sql.Append(" , ShitenName ")
        sql.Append(" , YokinShubetsu ")
        sql.Append(" , KozaCode ")
        sql.Append(" , RowVersion ")
        sql.Append(" , LastUpdateUserID ")
        sql.Append(" , LastUpdateTime ")
        sql.Append("  FROM  M_CmmKomonsakiBank ")
        ' Both keys are bound as parameters rather than spliced into the SQL text, and every row
        ' matching the pair is selected. RowVersion is read here but is not among the columns
        ' InsertInfo writes.
        sql.Append("WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")

        Dim sqlString As String = sql.ToString
        Params.Add("@JimushoID", JimushoID)
        Params.Add("@NaibuID", NaibuID)

        ' Without a connection the shorter ExecSelect overload is used. When con is given, trans
        ' goes with it even if it is Nothing. In both branches GetCmmKomonsakiBank is passed by
        ' address and is not called here.
        If con Is Nothing Then
            ' コネクションが無い場合の処理
            Return ExecSelect(sqlString, Params, AddressOf GetCmmKomonsakiBank, DataVersion)
        Else
            ' コネクションがある場合の処理
            Return ExecSelect(con, trans, sqlString, Params, AddressOf GetCmmKomonsakiBank, DataVersion)
        End If
    End Function

#Region "GetCmmKomonsakiBank"
    ''' ----------------------------------------------------------------------
    ''' <jaTitle>空のＤｓ取得処理</jaTitle>
    ''' <jaBrief>顧問先の銀行情報の空のＤｓを取得する</jaBrief>
    ''' <jaDetails></jaDetails>
    ''' <jaReturns>空のＤｓ</jaReturns>
    ''' <jaRemarks></jaRemarks>
    ''' ----------------------------------------------------------------------
    Private Function GetCmmKomonsakiBank() As DataSet

        Dim ds As New CmmKomonsakiBankData
        ' With CaseSensitive on, string comparisons inside the dataset (Select filters, sorting,
        ' unique constraints) treat "ab" and "AB" as different values.
        ds.CaseSensitive = True
        Return ds

    End Function
#End Region

    ''' ----------------------------------------------------------------------
    ''' <jaTitle>データベース登録処理</jaTitle>
    ''' <jaBrief>顧問先の銀行情報をデータベースへ登録する</jaBrief>
    ''' <jaDetails></jaDetails>
    ''' <jaParam name="ds">顧問先の銀行情報を格納したデータセットオブジェクト</jaParam>
    ''' <jaParam name="con">接続オブジェクト</jaParam>
    ''' <jaParam name="trans">トランザクションオブジェクト</jaParam>
    ''' <jaParam name="DataVersion"></jaParam>
    ''' <jaParam name="UserID">最終更新者ID</jaParam>
    ''' <jaReturns>処理結果</jaReturns>
    ''' <jaRemarks></jaRemarks>
    ''' ----------------------------------------------------------------------
    Public Function InsertInfo(ByVal ds As System.Data.DataSet, _
         Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
         Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
         Optional ByVal DataVersion As Integer = 0, _
         Optional ByVal UserID As String = "" _
    ) As Integer Implements INkyDac.InsertInfo
        Dim Params As DacBase.ParameterCollection = New DacBase.ParameterCollection
        Dim sql As New StringBuilder

        ' LastUpdateTime is set by the SQL Server function getDate() at each insert, so the server
        ' clock decides it and no value from the row or the caller is used.
        sql.Append("INSERT INTO  M_CmmKomonsakiBank ")
        sql.Append(" ( JimushoID ")
        sql.Append(" , NaibuID ")
        sql.Append(" , BankID ")
        sql.Append(" , BankName ")
        sql.Append(" , ShitenName ")
        sql.Append(" , YokinShubetsu ")
        sql.Append(" , KozaCode ")
        sql.Append(" , LastUpdateUserID ")
        sql.Append(" , LastUpdateTime ) ")
        sql.Append("     VALUES ")
        sql.Append(" ( @JimushoID ")
        sql.Append(" , @NaibuID ")
        sql.Append(" , @BankID ")
        sql.Append(" , @BankName ")
        sql.Append(" , @ShitenName ")
        sql.Append(" , @YokinShubetsu ")
        sql.Append(" , @KozaCode ")
        sql.Append(" , @LastUpdateUserID ")
        sql.Append(" , getDate() ) ")

        Dim sqlString As String = sql.ToString
        ' The parameters are created once without values and reused for every row. Each pass of
        ' the loop below must assign all eight, or a row would be sent with the previous row's
        ' value.
        Params.Add("@JimushoID")
        Params.Add("@NaibuID")
        Params.Add("@BankID")
        Params.Add("@BankName")
        Params.Add("@ShitenName")
        Params.Add("@YokinShubetsu")
        Params.Add("@KozaCode")
        Params.Add("@LastUpdateUserID")

        Dim Result As Integer = 0
        ' The dataset must hold a table named M_CmmKomonsakiBank; otherwise Tables returns Nothing
        ' and reading Rows throws. An empty table makes no database call, and the method returns
        ' 0.
        For Each row As DataRow In ds.Tables("M_CmmKomonsakiBank").Rows
            ' Row values, DBNull included, are copied as they stand. A missing column makes the
            ' row indexer throw before that row is sent.
            Params("@JimushoID").Value = row("JimushoID")
            Params("@NaibuID").Value = row("NaibuID")
            Params("@BankID").Value = row("BankID")
            Params("@BankName").Value = row("BankName")
            Params("@ShitenName").Value = row("ShitenName")
            Params("@YokinShubetsu").Value = row("YokinShubetsu")
            Params("@KozaCode").Value = row("KozaCode")
            ' The caller's UserID is stamped on every row, whatever LastUpdateUserID the row
            ' itself holds.
            Params("@LastUpdateUserID").Value = UserID

            ' Every row goes through the same con and trans, so all rows of one call share a
            ' caller-supplied transaction.
            If con Is Nothing Then
                ' コネクションが無い場合の処理
                Result += ExecInsert(sqlString, Params, DataVersion)
            Else
                ' コネクションがある場合の処理
                Result += ExecInsert(con, trans, sqlString, Params, DataVersion)
            End If
        Next

        ' Result is the sum of what ExecInsert returned for each row. For three rows whose calls
        ' each return 1, it is 3.
        Return Result

    End Function

    ''' ----------------------------------------------------------------------
    ''' <jaTitle>データベース削除処理</jaTitle>
    ''' <jaBrief>顧問先の銀行情報をデータベースから削除する</jaBrief>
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

        ' Removes every row of the JimushoID and NaibuID pair in one statement and leaves the
        ' table's other rows alone.
        sql.Append("DELETE FROM M_CmmKomonsakiBank ")
        sql.Append("      WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")

        Dim sqlString As String = sql.ToString
        Params.Add("@JimushoID", JimushoID)
        Params.Add("@NaibuID", NaibuID)

        Dim Result As Integer = 0
        ' Result starts at 0 and is added to once, so it equals the single value ExecDelete
        ' returns.
        If con Is Nothing Then
            ' コネクションが無い場合の処理
            Result += ExecDelete(sqlString, Params, DataVersion)
        Else
            ' コネクションがある場合の処理
            Result += ExecDelete(con, trans, sqlString, Params, DataVersion)
        End If

        Return Result

    End Function

End Class
