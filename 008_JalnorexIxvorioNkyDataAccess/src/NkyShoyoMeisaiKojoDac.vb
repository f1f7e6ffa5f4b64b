' Reads, inserts, updates and deletes rows of the SQL Server table T_NkyShoyoMeisaiKojo by
' building parameterized SQL text and passing it to the execution helpers inherited from DacBase.
' Every public method takes an optional SqlConnection and SqlTransaction. With no connection, it
' calls the helper overload that has no connection or transaction. Otherwise the statement runs on
' the caller's connection and transaction, so several calls can share one transaction. Selects are
' filled into the typed NkyShoyoMeisaiKojoData dataset that GeDBTableInfo supplies. SelectInfo3
' and DeleteInfo3 use the same filter shape and share AddKanriIDParams to turn a comma-separated
' KanriID list into an IN clause of separate parameters.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Data

''' <summary>
''' 賞与明細控除データアクセスクラス
''' </summary>
<ClassVersion("1.0.30")> _
Public Class NkyShoyoMeisaiKojoDac
    Inherits Framework.DataAccess.DacBase
    Implements INkyDac, INkyShainMeisaiDeleteDac

#Region " コンストラクタ "
    ''' <summary>
    ''' The class declares no fields, and each method builds its own SQL text and parameter
    ''' collection, so calls on one instance share no state.
    ''' </summary>
    Public Sub New()
    End Sub
#End Region

    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            ' The name returned here is the typed dataset class that GeDBTableInfo creates, so the
            ' two must change together.
            Return "NkyShoyoMeisaiKojoData"
        End Get
    End Property

#Region " SELECT処理 "
    ''' <summary>
    ''' 選択処理
    ''' </summary>
    ''' <returns>選択処理を行ったデータ結果</returns>
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
                               Optional ByVal con As SqlConnection = Nothing, _
                               Optional ByVal trans As SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0) As System.Data.DataSet Implements INkyDac.SelectInfo

        ' Returns every row for one JimushoID and NaibuID pair across all Tsuki, Kai, KanriID and
        ' layout values; DeleteInfo with the same two arguments removes exactly this set.
        Dim cmdParm As New DacBase.ParameterCollection
        Dim sql As String = ""
        Dim sqlBuf As New System.Text.StringBuilder
        sqlBuf.Append("SELECT JimushoID ")
        sqlBuf.Append("      ,NaibuID ")
        sqlBuf.Append("      ,Tsuki ")
        sqlBuf.Append("      ,Kai ")
        sqlBuf.Append("      ,KanriID ")
        sqlBuf.Append("      ,KoyouKbnID ")
        sqlBuf.Append("      ,KoumokuLayoutID ")
        sqlBuf.Append("      ,KoumokuKbn ")
        sqlBuf.Append("      ,KoumokuID ")
        sqlBuf.Append("      ,KoumokuDisplayName ")
        sqlBuf.Append("      ,KoumokuSetteichi ")
        sqlBuf.Append("      ,KoumokuSetteichiKbn ")
        sqlBuf.Append("      ,KoumokuZokuseiCode ")
        sqlBuf.Append("      ,KoumokuKeisanKbn ")
        sqlBuf.Append("      ,KoumokuKeisanShiki ")
        sqlBuf.Append("      ,KojoHasuShori ")
        sqlBuf.Append("      ,TitlePrintKbn ")
        ' RowVersion is read here but is never written by the insert or update methods below, and
        ' no WHERE clause checks it.
        sqlBuf.Append("      ,RowVersion ")
        sqlBuf.Append("      ,LastUpdateUserID ")
        sqlBuf.Append("      ,LastUpdateTime ")
        sqlBuf.Append("  FROM T_NkyShoyoMeisaiKojo ")
        sqlBuf.Append("  WHERE JimushoID = @JimushoID ")
        sqlBuf.Append("  AND NaibuID = @NaibuID ")

        sql = sqlBuf.ToString()

        ' Values are bound as parameters rather than spliced into the text, with JimushoID as a
        ' string and NaibuID as an integer.
        cmdParm.Add("@JimushoID", JimushoID)
        cmdParm.Add("@NaibuID", NaibuID)

        ' The GeDBTableInfo delegate gives ExecSelect the empty typed dataset to fill, and
        ' DataVersion is passed through unchanged in both branches.
        If con Is Nothing Then
            Return Me.ExecSelect(sql, cmdParm, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, sql, cmdParm, AddressOf GeDBTableInfo, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 選択処理
    ''' </summary>
    ''' <returns>選択処理を行ったデータ結果</returns>
    Public Function SelectInfo2(ByVal JimushoID As String, ByVal NaibuID As Integer, _
                                ByVal kai As Integer, ByVal KanriID As Integer, _
                               Optional ByVal con As SqlConnection = Nothing, _
                               Optional ByVal trans As SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0) As System.Data.DataSet

        ' Narrows SelectInfo to a single Kai and a single integer KanriID for the given JimushoID
        ' and NaibuID.
        Dim cmdParm As New DacBase.ParameterCollection
        Dim sql As String = ""
        Dim sqlBuf As New System.Text.StringBuilder
        sqlBuf.Append("SELECT JimushoID ")
        sqlBuf.Append("      ,NaibuID ")
        sqlBuf.Append("      ,Tsuki ")
        sqlBuf.Append("      ,Kai ")
        sqlBuf.Append("      ,KanriID ")
        sqlBuf.Append("      ,KoyouKbnID ")
        sqlBuf.Append("      ,KoumokuLayoutID ")
        sqlBuf.Append("      ,KoumokuKbn ")
        sqlBuf.Append("      ,KoumokuID ")
        sqlBuf.Append("      ,KoumokuDisplayName ")
        sqlBuf.Append("      ,KoumokuSetteichi ")
        sqlBuf.Append("      ,KoumokuSetteichiKbn ")
        sqlBuf.Append("      ,KoumokuZokuseiCode ")
        sqlBuf.Append("      ,KoumokuKeisanKbn ")
        sqlBuf.Append("      ,KoumokuKeisanShiki ")
        sqlBuf.Append("      ,KojoHasuShori ")
        sqlBuf.Append("      ,TitlePrintKbn ")
        sqlBuf.Append("      ,RowVersion ")
        sqlBuf.Append("      ,LastUpdateUserID ")
        sqlBuf.Append("      ,LastUpdateTime ")
        sqlBuf.Append("  FROM T_NkyShoyoMeisaiKojo ")
        sqlBuf.Append("  WHERE JimushoID = @JimushoID ")
        sqlBuf.Append("  AND NaibuID = @NaibuID ")
        sqlBuf.Append("  AND kai = @kai ")
        sqlBuf.Append("  AND KanriID = @KanriID ")

        sql = sqlBuf.ToString()

        ' The parameter names here must match the placeholders in the text exactly, including the
        ' lowercase @kai.
        cmdParm.Add("@JimushoID", JimushoID)
        cmdParm.Add("@NaibuID", NaibuID)
        cmdParm.Add("@kai", kai)
        cmdParm.Add("@KanriID", KanriID)

        If con Is Nothing Then
            Return Me.ExecSelect(sql, cmdParm, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, sql, cmdParm, AddressOf GeDBTableInfo, DataVersion)
        End If

    End Function
    ''' <summary>
    ''' 選択処理
    ''' </summary>
    ''' <returns>選択処理を行ったデータ結果</returns>
    Public Function SelectInfo3(ByVal JimushoID As String, ByVal NaibuID As Integer, _
                                ByVal kai As Integer, ByVal KoyouKbnID As Integer, ByVal KanriID As String, _
                           Optional ByVal con As SqlConnection = Nothing, _
                           Optional ByVal trans As SqlTransaction = Nothing, _
                           Optional ByVal DataVersion As Integer = 0) As System.Data.DataSet

        ' KanriID here is a string list such as "3,5", not one integer, and KoyouKbnID is an extra
        ' filter that SelectInfo2 does not have.
        Dim cmdParm As New DacBase.ParameterCollection
        Dim sql As String = ""
        Dim sqlBuf As New System.Text.StringBuilder
        sqlBuf.Append("SELECT JimushoID ")
        sqlBuf.Append("      ,NaibuID ")
        sqlBuf.Append("      ,Tsuki ")
        sqlBuf.Append("      ,Kai ")
        sqlBuf.Append("      ,KanriID ")
        sqlBuf.Append("      ,KoyouKbnID ")
        sqlBuf.Append("      ,KoumokuLayoutID ")
        sqlBuf.Append("      ,KoumokuKbn ")
        sqlBuf.Append("      ,KoumokuID ")
        sqlBuf.Append("      ,KoumokuDisplayName ")
        sqlBuf.Append("      ,KoumokuSetteichi ")
        sqlBuf.Append("      ,KoumokuSetteichiKbn ")
        sqlBuf.Append("      ,KoumokuZokuseiCode ")
        sqlBuf.Append("      ,KoumokuKeisanKbn ")
        sqlBuf.Append("      ,KoumokuKeisanShiki ")
        sqlBuf.Append("      ,KojoHasuShori ")
        sqlBuf.Append("      ,TitlePrintKbn ")
        sqlBuf.Append("      ,RowVersion ")
        sqlBuf.Append("      ,LastUpdateUserID ")
        sqlBuf.Append("      ,LastUpdateTime ")
        sqlBuf.Append("  FROM T_NkyShoyoMeisaiKojo ")
        sqlBuf.Append("  WHERE JimushoID = @JimushoID ")
        sqlBuf.Append("  AND NaibuID = @NaibuID ")
        sqlBuf.Append("  AND kai = @kai ")
        sqlBuf.Append("  AND KoyouKbnID = @KoyouKbnID ")
        ' KanriID must not be Nothing, because its Length is read directly. An empty string adds
        ' no KanriID condition, so every KanriID for that JimushoID, NaibuID, Kai and KoyouKbnID
        ' is returned.
        If KanriID.Length > 0 Then
            ' AddKanriIDParams both adds the list parameters to cmdParm and returns their names;
            ' for "3,5" the clause becomes "AND KanriID in ( @KanriID0,@KanriID1 )".
            sqlBuf.Append("  AND KanriID in ( ").Append(AddKanriIDParams(KanriID, cmdParm)).Append(" )")
        End If

        sql = sqlBuf.ToString()

        ' These four fixed parameters are added after the list parameters; their names do not
        ' collide with the indexed @KanriIDn names.
        cmdParm.Add("@JimushoID", JimushoID)
        cmdParm.Add("@NaibuID", NaibuID)
        cmdParm.Add("@kai", kai)
        cmdParm.Add("@KoyouKbnID", KoyouKbnID)

        If con Is Nothing Then
            Return Me.ExecSelect(sql, cmdParm, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, sql, cmdParm, AddressOf GeDBTableInfo, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 管理IDリストのパラメータ追加処理
    ''' </summary>
    ''' <returns>パラメータ名のリスト</returns>
    Private Function AddKanriIDParams(ByVal KanriID As String, ByVal cmdParm As DacBase.ParameterCollection) As String
        ' Split on commas with no limit on count, so each listed value becomes its own parameter
        ' and no value text is ever placed into the SQL.
        Dim kanriIDs As String() = KanriID.Split(","c)
        Dim paramNames As New List(Of String)
        For idx As Integer = 0 To kanriIDs.Length - 1
            ' The zero-based index keeps each name unique within one call. For example, three
            ' values produce @KanriID0, @KanriID1 and @KanriID2.
            Dim paramName As String = "@KanriID" & idx.ToString()
            ' Spaces are trimmed first and then single quotes, so a quoted piece like " '12'"
            ' becomes 12. Quotes inside spaces would survive if the order were reversed.
            Dim kanriValue As String = kanriIDs(idx).Trim().Trim("'"c)
            Dim kanriNumber As Integer
            paramNames.Add(paramName)
            ' A piece that parses as an Integer is bound as a number, and any other piece,
            ' including the empty piece left by a trailing comma, is bound as a string. For
            ' example, "'12', A1" binds 12 and "A1".
            If Integer.TryParse(kanriValue, kanriNumber) Then
                cmdParm.Add(paramName, kanriNumber)
            Else
                cmdParm.Add(paramName, kanriValue)
            End If
        Next
        ' The returned text is only the comma-joined parameter names, and the caller wraps them in
        ' the IN parentheses.
        Return String.Join(",", paramNames)
    End Function

    ''' <summary>
    ''' リソース埋め込み処理
    ''' </summary>
    ''' <returns>リソース埋め込みデータセット</returns>
    Private Function GeDBTableInfo() As System.Data.DataSet
        ' A fresh typed dataset is made on each call, so one select's results never land in a
        ' dataset left over from an earlier select.
        Dim ds As New NkyShoyoMeisaiKojoData
        ' CaseSensitive True makes string comparisons inside this dataset, such as
        ' DataTable.Select filters and unique constraints, distinguish upper and lower case.
        ds.CaseSensitive = True
        Return ds
    End Function
#End Region

#Region " INSERT処理 "
    ''' <summary>
    ''' 挿入処理
    ''' </summary>
    ''' <param name="ds">挿入するデータセット</param>
    ''' <returns>挿入行数</returns>
    Public Function InsertInfo(ByVal ds As System.Data.DataSet, _
                               Optional ByVal con As SqlConnection = Nothing, _
                               Optional ByVal trans As SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0, _
                               Optional ByVal UserID As String = "") As Integer Implements INkyDac.InsertInfo

        ' One INSERT statement and one parameter collection are built once, and only the parameter
        ' values change for each row in the loop below.
        Dim cmdParm As New DacBase.ParameterCollection
        Dim sql As String = ""
        Dim sqlBuf As New System.Text.StringBuilder
        sqlBuf.Append("INSERT INTO T_NkyShoyoMeisaiKojo ")
        sqlBuf.Append("           (JimushoID ")
        sqlBuf.Append("           ,NaibuID ")
        sqlBuf.Append("           ,Tsuki ")
        sqlBuf.Append("           ,Kai ")
        sqlBuf.Append("           ,KanriID ")
        sqlBuf.Append("           ,KoyouKbnID ")
        sqlBuf.Append("           ,KoumokuLayoutID ")
        sqlBuf.Append("           ,KoumokuKbn ")
        sqlBuf.Append("           ,KoumokuID ")
        sqlBuf.Append("           ,KoumokuDisplayName ")
        sqlBuf.Append("           ,KoumokuSetteichi ")
        sqlBuf.Append("           ,KoumokuSetteichiKbn ")
        sqlBuf.Append("           ,KoumokuZokuseiCode ")
        sqlBuf.Append("           ,KoumokuKeisanKbn ")
        sqlBuf.Append("           ,KoumokuKeisanShiki ")
        sqlBuf.Append("           ,KojoHasuShori ")
        sqlBuf.Append("           ,TitlePrintKbn ")
        ' LastUpdateUserID comes from each row's own column and not from the UserID argument, and
        ' LastUpdateTime is set by the server's GETDATE() rather than from the row.
        sqlBuf.Append("           ,LastUpdateUserID ")
        sqlBuf.Append("           ,LastUpdateTime) ")
        sqlBuf.Append("     VALUES ")
        sqlBuf.Append("           (@JimushoID ")
        sqlBuf.Append("           ,@NaibuID ")
        sqlBuf.Append("           ,@Tsuki ")
        sqlBuf.Append("           ,@Kai ")
        sqlBuf.Append("           ,@KanriID ")
        sqlBuf.Append("           ,@KoyouKbnID ")
        sqlBuf.Append("           ,@KoumokuLayoutID ")
        sqlBuf.Append("           ,@KoumokuKbn ")
        sqlBuf.Append("           ,@KoumokuID ")
        sqlBuf.Append("           ,@KoumokuDisplayName ")
        sqlBuf.Append("           ,@KoumokuSetteichi ")
        sqlBuf.Append("           ,@KoumokuSetteichiKbn ")
        sqlBuf.Append("           ,@KoumokuZokuseiCode ")
        sqlBuf.Append("           ,@KoumokuKeisanKbn ")
        sqlBuf.Append("           ,@KoumokuKeisanShiki ")
        sqlBuf.Append("           ,@KojoHasuShori ")
        sqlBuf.Append("           ,@TitlePrintKbn ")
        sqlBuf.Append("           ,@LastUpdateUserID ")
        sqlBuf.Append("           ,GETDATE()) ")

        sql = sqlBuf.ToString()

        ' Parameters are declared here without values and are filled row by row in the loop, which
        ' is why each name is added only once.
        cmdParm.Add("@JimushoID")
        cmdParm.Add("@NaibuID")
        cmdParm.Add("@Tsuki")
        cmdParm.Add("@Kai")
        cmdParm.Add("@KanriID")
        cmdParm.Add("@KoyouKbnID")
        cmdParm.Add("@KoumokuLayoutID")
        cmdParm.Add("@KoumokuKbn")
        cmdParm.Add("@KoumokuID")
        cmdParm.Add("@KoumokuDisplayName")
        cmdParm.Add("@KoumokuSetteichi")
        cmdParm.Add("@KoumokuSetteichiKbn")
        cmdParm.Add("@KoumokuZokuseiCode")
        cmdParm.Add("@KoumokuKeisanKbn")
        cmdParm.Add("@KoumokuKeisanShiki")
        cmdParm.Add("@KojoHasuShori")
        cmdParm.Add("@TitlePrintKbn")
        cmdParm.Add("@LastUpdateUserID")

        ' The function name holds the running total of rows inserted across the loop.
        InsertInfo = 0
        ' The passed DataSet must contain a table named exactly T_NkyShoyoMeisaiKojo, and each of
        ' its rows is sent as a separate INSERT.
        For Each dr As System.Data.DataRow In ds.Tables("T_NkyShoyoMeisaiKojo").Rows

            cmdParm("@JimushoID").Value = dr("JimushoID")
            cmdParm("@NaibuID").Value = dr("NaibuID")
            cmdParm("@Tsuki").Value = dr("Tsuki")
            cmdParm("@Kai").Value = dr("Kai")
            cmdParm("@KanriID").Value = dr("KanriID")
            cmdParm("@KoyouKbnID").Value = dr("KoyouKbnID")
            cmdParm("@KoumokuLayoutID").Value = dr("KoumokuLayoutID")
            cmdParm("@KoumokuKbn").Value = dr("KoumokuKbn")
            cmdParm("@KoumokuID").Value = dr("KoumokuID")
            cmdParm("@KoumokuDisplayName").Value = dr("KoumokuDisplayName")
            cmdParm("@KoumokuSetteichi").Value = dr("KoumokuSetteichi")
            cmdParm("@KoumokuSetteichiKbn").Value = dr("KoumokuSetteichiKbn")
            cmdParm("@KoumokuZokuseiCode").Value = dr("KoumokuZokuseiCode")
            cmdParm("@KoumokuKeisanKbn").Value = dr("KoumokuKeisanKbn")
            cmdParm("@KoumokuKeisanShiki").Value = dr("KoumokuKeisanShiki")
            cmdParm("@KojoHasuShori").Value = dr("KojoHasuShori")
            cmdParm("@TitlePrintKbn").Value = dr("TitlePrintKbn")
            cmdParm("@LastUpdateUserID").Value = dr("LastUpdateUserID")

            ' Each ExecInsert result is added to the total. For example, three rows that each
            ' insert one record return 3.
            If con Is Nothing Then
                InsertInfo = InsertInfo + Me.ExecInsert(sql, cmdParm, DataVersion)
            Else
                InsertInfo = InsertInfo + Me.ExecInsert(con, trans, sql, cmdParm, DataVersion)
            End If

        Next

    End Function

    ''' <summary>
    ''' Stamps every row of the caller's table in place with UserID and the client clock's
    ''' DateTime.Now, then passes the whole DataSet to the dataset-based ExecInsert overload of the
    ''' base class. Here LastUpdateTime comes from the client clock, unlike InsertInfo, which uses
    ''' the server's GETDATE().
    ''' </summary>
    Public Function InsertInfo2(ByVal ds As System.Data.DataSet, _
                                         Optional ByVal con As SqlConnection = Nothing, _
                                         Optional ByVal trans As SqlTransaction = Nothing, _
                                         Optional ByVal DataVersion As Integer = 0, _
                                         Optional ByVal UserID As String = "") As Integer

        Dim dr As System.Data.DataRow
        For Each dr In ds.Tables("T_NkyShoyoMeisaiKojo").Rows
            ' These assignments change the caller's DataRows, so the stamped values remain visible
            ' in ds after the call returns.
            dr("LastUpdateUserID") = UserID
            dr("LastUpdateTime") = DateTime.Now
        Next

        ' Without a connection, the method returns the overload that takes no connection or
        ' transaction. Otherwise it falls through to the overload that uses con and trans.
        If con Is Nothing Then
            Return MyBase.ExecInsert(ds, "T_NkyShoyoMeisaiKojo", "T_NkyShoyoMeisaiKojo", DataVersion)
        End If
        Return MyBase.ExecInsert(ds, "T_NkyShoyoMeisaiKojo", "T_NkyShoyoMeisaiKojo", con, trans, DataVersion)
    End Function
#End Region

#Region " DELETE処理 "
    ''' <summary>
    ''' 削除処理
    ''' </summary>
    ''' <returns>削除行数</returns>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
                               Optional ByVal con As SqlConnection = Nothing, _
                               Optional ByVal trans As SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo

        ' Removes every row for one JimushoID and NaibuID, no matter what their Tsuki, Kai or
        ' KanriID values are.
        Dim cmdParm As New DacBase.ParameterCollection
        Dim sql As String = ""
        sql &= "DELETE FROM T_NkyShoyoMeisaiKojo "
        sql &= "  WHERE JimushoID = @JimushoID "
        sql &= "  AND NaibuID = @NaibuID "

        cmdParm.Add("@JimushoID")
        cmdParm.Add("@NaibuID")

        ' Only one delete runs here, so the result is simply the count returned by ExecDelete,
        ' added to zero.
        DeleteInfo = 0

        cmdParm("@JimushoID").Value = JimushoID
        cmdParm("@NaibuID").Value = NaibuID

        If con Is Nothing Then
            DeleteInfo = DeleteInfo + ExecDelete(sql, cmdParm, DataVersion)
        Else
            DeleteInfo = DeleteInfo + ExecDelete(con, trans, sql, cmdParm, DataVersion)
        End If
    End Function
    ''' <summary>
    ''' 削除処理
    ''' </summary>
    ''' <returns>削除行数</returns>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal KanriID As Integer, _
                               Optional ByVal con As SqlConnection = Nothing, _
                               Optional ByVal trans As SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyShainMeisaiDeleteDac.DeleteInfo

        ' This overload implements INkyShainMeisaiDeleteDac and limits the delete to one integer
        ' KanriID within the JimushoID and NaibuID pair.
        Dim cmdParm As New DacBase.ParameterCollection
        Dim sql As String = ""
        sql &= "DELETE FROM T_NkyShoyoMeisaiKojo "
        sql &= "  WHERE JimushoID = @JimushoID "
        sql &= "  AND NaibuID = @NaibuID AND KanriID =@KanriID"

        cmdParm.Add("@JimushoID")
        cmdParm.Add("@NaibuID")
        cmdParm.Add("@KanriID")

        DeleteInfo = 0

        cmdParm("@JimushoID").Value = JimushoID
        cmdParm("@NaibuID").Value = NaibuID
        cmdParm("@KanriID").Value = KanriID

        If con Is Nothing Then
            DeleteInfo = DeleteInfo + ExecDelete(sql, cmdParm, DataVersion)
        Else
            DeleteInfo = DeleteInfo + ExecDelete(con, trans, sql, cmdParm, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' 削除処理
    ''' </summary>
    ''' <returns>削除行数</returns>
    Public Function DeleteInfo3(ByVal JimushoID As String, ByVal NaibuID As Integer, _
                                ByVal Kai As Integer, ByVal KoyouKbnID As Integer, _
                                ByVal KanriID As String, _
                               Optional ByVal con As SqlConnection = Nothing, _
                               Optional ByVal trans As SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0) As Integer

        ' Uses the same filter as SelectInfo3, so the same arguments delete exactly the rows
        ' SelectInfo3 would return.
        Dim cmdParm As New DacBase.ParameterCollection
        Dim sql As String = ""
        sql &= "DELETE FROM T_NkyShoyoMeisaiKojo "
        sql &= "  WHERE JimushoID = @JimushoID "
        sql &= "  AND NaibuID = @NaibuID AND Kai =@Kai AND KoyouKbnID = @KoyouKbnID"
        ' As in SelectInfo3, KanriID must not be Nothing. An empty string adds no KanriID
        ' condition and deletes every KanriID under the given Kai and KoyouKbnID.
        If KanriID.Length > 0 Then
            ' AddKanriIDParams puts the indexed list parameters into cmdParm before the four fixed
            ' parameters below are declared and given their values.
            sql &= "  AND KanriID in ( " & AddKanriIDParams(KanriID, cmdParm) & " )"
        End If

        cmdParm.Add("@JimushoID")
        cmdParm.Add("@NaibuID")
        cmdParm.Add("@Kai")
        cmdParm.Add("@KoyouKbnID")

        ' Only one delete runs here, so the result is the single count returned by ExecDelete.
        DeleteInfo3 = 0

        cmdParm("@JimushoID").Value = JimushoID
        cmdParm("@NaibuID").Value = NaibuID
        cmdParm("@Kai").Value = Kai
        cmdParm("@KoyouKbnID").Value = KoyouKbnID
        If con Is Nothing Then
            DeleteInfo3 = DeleteInfo3 + ExecDelete(sql, cmdParm, DataVersion)
        Else
            DeleteInfo3 = DeleteInfo3 + ExecDelete(con, trans, sql, cmdParm, DataVersion)
        End If
    End Function
#End Region

#Region " UPDATE処理 "
    ''' <summary>
    ''' 更新処理
    ''' </summary>
    ''' <param name="ds">更新するデータセット</param>
    ''' <returns>更新行数</returns>
    Public Function UpdateInfo(ByVal ds As System.Data.DataSet, _
                               Optional ByVal con As SqlConnection = Nothing, _
                               Optional ByVal trans As SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0, _
                               Optional ByVal UserID As String = "") As Integer

        ' Updates one table row for each DataRow, matched on seven columns: JimushoID, NaibuID,
        ' Tsuki, Kai, KanriID, KoyouKbnID and KoumokuLayoutID. A DataRow with no matching table
        ' row adds 0 and inserts nothing.
        Dim cmdParm As New DacBase.ParameterCollection
        Dim sql As String = ""
        Dim sqlBuf As New System.Text.StringBuilder
        sqlBuf.Append("UPDATE T_NkyShoyoMeisaiKojo")
        ' The SET clause assigns the matching columns from the same parameters used in the WHERE
        ' clause, so those key values stay as they were, and only the remaining columns take the
        ' DataRow's values.
        sqlBuf.Append("   SET JimushoID = @JimushoID")
        sqlBuf.Append("      ,NaibuID = @NaibuID")
        sqlBuf.Append("      ,Tsuki = @Tsuki")
        sqlBuf.Append("      ,Kai = @Kai")
        sqlBuf.Append("      ,KanriID = @KanriID")
        sqlBuf.Append("      ,KoyouKbnID = @KoyouKbnID")
        sqlBuf.Append("      ,KoumokuLayoutID = @KoumokuLayoutID")
        sqlBuf.Append("      ,KoumokuKbn = @KoumokuKbn")
        sqlBuf.Append("      ,KoumokuID = @KoumokuID")
        sqlBuf.Append("      ,KoumokuDisplayName = @KoumokuDisplayName")
        sqlBuf.Append("      ,KoumokuSetteichi = @KoumokuSetteichi")
        sqlBuf.Append("      ,KoumokuSetteichiKbn = @KoumokuSetteichiKbn")
        sqlBuf.Append("      ,KoumokuZokuseiCode = @KoumokuZokuseiCode")
        sqlBuf.Append("      ,KoumokuKeisanKbn = @KoumokuKeisanKbn")
        sqlBuf.Append("      ,KoumokuKeisanShiki = @KoumokuKeisanShiki")
        sqlBuf.Append("      ,KojoHasuShori = @KojoHasuShori")
        sqlBuf.Append("      ,TitlePrintKbn = @TitlePrintKbn")
        sqlBuf.Append("      ,LastUpdateUserID = @LastUpdateUserID")
        ' LastUpdateTime always comes from the server's GETDATE(), whatever value the DataRow
        ' holds.
        sqlBuf.Append("      ,LastUpdateTime =  GETDATE()")
        sqlBuf.Append("  WHERE JimushoID = @JimushoID ")
        sqlBuf.Append("        AND NaibuID = @NaibuID ")
        sqlBuf.Append("        AND Tsuki = @Tsuki ")
        sqlBuf.Append("        AND Kai = @Kai ")
        sqlBuf.Append("        AND KanriID = @KanriID ")
        sqlBuf.Append("        AND KoyouKbnID = @KoyouKbnID ")
        ' RowVersion is not part of the match, so an update is applied even if the row changed
        ' after it was read.
        sqlBuf.Append("        AND KoumokuLayoutID = @KoumokuLayoutID ")

        sql = sqlBuf.ToString()

        ' As in InsertInfo, the parameters are declared once without values and filled again for
        ' each DataRow in the loop.
        cmdParm.Add("@JimushoID")
        cmdParm.Add("@NaibuID")
        cmdParm.Add("@Tsuki")
        cmdParm.Add("@Kai")
        cmdParm.Add("@KanriID")
        cmdParm.Add("@KoyouKbnID")
        cmdParm.Add("@KoumokuLayoutID")
        cmdParm.Add("@KoumokuKbn")
        cmdParm.Add("@KoumokuID")
        cmdParm.Add("@KoumokuDisplayName")
        cmdParm.Add("@KoumokuSetteichi")
        cmdParm.Add("@KoumokuSetteichiKbn")
        cmdParm.Add("@KoumokuZokuseiCode")
        cmdParm.Add("@KoumokuKeisanKbn")
        cmdParm.Add("@KoumokuKeisanShiki")
        cmdParm.Add("@KojoHasuShori")
        cmdParm.Add("@TitlePrintKbn")
        cmdParm.Add("@LastUpdateUserID")

        UpdateInfo = 0
        ' The passed DataSet must contain a table named exactly T_NkyShoyoMeisaiKojo, and each of
        ' its rows becomes one UPDATE.
        For Each dr As System.Data.DataRow In ds.Tables("T_NkyShoyoMeisaiKojo").Rows

            cmdParm("@JimushoID").Value = dr("JimushoID")
            cmdParm("@NaibuID").Value = dr("NaibuID")
            cmdParm("@Tsuki").Value = dr("Tsuki")
            cmdParm("@Kai").Value = dr("Kai")
            cmdParm("@KanriID").Value = dr("KanriID")
            cmdParm("@KoyouKbnID").Value = dr("KoyouKbnID")
            cmdParm("@KoumokuLayoutID").Value = dr("KoumokuLayoutID")
            cmdParm("@KoumokuKbn").Value = dr("KoumokuKbn")
            cmdParm("@KoumokuID").Value = dr("KoumokuID")
            cmdParm("@KoumokuDisplayName").Value = dr("KoumokuDisplayName")
            cmdParm("@KoumokuSetteichi").Value = dr("KoumokuSetteichi")
            cmdParm("@KoumokuSetteichiKbn").Value = dr("KoumokuSetteichiKbn")
            cmdParm("@KoumokuZokuseiCode").Value = dr("KoumokuZokuseiCode")
            cmdParm("@KoumokuKeisanKbn").Value = dr("KoumokuKeisanKbn")
            cmdParm("@KoumokuKeisanShiki").Value = dr("KoumokuKeisanShiki")
            cmdParm("@KojoHasuShori").Value = dr("KojoHasuShori")
            cmdParm("@TitlePrintKbn").Value = dr("TitlePrintKbn")
            cmdParm("@LastUpdateUserID").Value = dr("LastUpdateUserID")
            ' This replaces the value from the row on the line above, so the stored
            ' LastUpdateUserID is always the UserID argument, and it is an empty string when the
            ' argument is left at its default.
            cmdParm("@LastUpdateUserID").Value = UserID

            ' The returned total is the sum of rows matched per DataRow. For example, two DataRows
            ' where only one matches return 1.
            If con Is Nothing Then
                UpdateInfo = UpdateInfo + Me.ExecUpdate(sql, cmdParm, DataVersion)
            Else
                UpdateInfo = UpdateInfo + Me.ExecUpdate(con, trans, sql, cmdParm, DataVersion)
            End If
        Next

    End Function

#End Region

End Class
