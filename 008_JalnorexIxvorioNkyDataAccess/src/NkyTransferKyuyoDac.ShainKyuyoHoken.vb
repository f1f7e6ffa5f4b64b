' Copies an employee's payroll and social-insurance master rows from one internal ID (OldNaibuID)
' to another (NewNaibuID) within the same JimushoID, using one INSERT ... SELECT per table that
' reads its source rows from the same table it writes to. The three salary tables are filled month
' by month from the old ID's Tsuki 12 rows, and the two bonus tables Kai by Kai from its Kai 5
' rows, in both cases only from rows whose EndYmd is not before GyomuDate. The insurance table
' gets one filtered copy with some calculation fields reset and ShoyoFirstDate moved a year ahead,
' and the three history and rate tables are copied whole. Every method takes the same arguments,
' runs its SQL through the inherited ExecUpdate, and returns what ExecUpdate reports, summed over
' passes where there are several. The methods share no state and don't call each other, so the
' caller chooses the order, and passing one con and trans to all of them lets the caller commit or
' roll back the whole transfer together.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports System.Text
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.Data

Partial Public Class NkyTransferKyuyoDac

    Inherits DacBase

#Region "登録処理"

    ''' <summary>
    ''' 職員給与単価情報マスタの引き継ぎ先レコードの挿入
    ''' </summary>
    Public Function CreateShainKyuyoTanka(ByVal JimushoID As String, ByVal OldNaibuID As Integer, ByVal NewNaibuID As Integer, _
                                           ByVal GyomuDate As String, ByVal UserID As String, _
                                           Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, _
                                           Optional ByVal DataVersion As Integer = 0) As Integer

        ' Accumulates the ExecUpdate result of all twelve passes. It stays 0 when the old ID has
        ' no qualifying rows.
        Dim restbl As Integer = 0  '戻り値になるレコード数

        '給与の現在生きている月単位で処理(12ヶ月)
        Dim sqlTanka As New StringBuilder
        ' The statement is built once and reused unchanged by every pass of the loop below. Only
        ' the parameter values differ between passes.
        sqlTanka.Append(" INSERT INTO   M_NkyShainKyuyoTanka")
        sqlTanka.Append("     ( JimushoID ")
        sqlTanka.Append("      ,NaibuID ")
        sqlTanka.Append("      ,KanriID ")
        sqlTanka.Append("      ,Tsuki ")
        sqlTanka.Append("      ,Kai ")
        sqlTanka.Append("      ,KoumokuKbn ")
        sqlTanka.Append("      ,KoumokuID ")
        sqlTanka.Append("      ,StartYmd ")
        sqlTanka.Append("      ,EndYmd ")
        sqlTanka.Append("      ,Tanka ")
        sqlTanka.Append("      ,KoumokuKeisanKbn ")
        sqlTanka.Append("      ,LastUpdateUserID ")
        sqlTanka.Append("      ,LastUpdateTime )")
        ' The SELECT list must stay in the same order as the column list above. NaibuID and Tsuki
        ' come from parameters, LastUpdateUserID and LastUpdateTime are set fresh, and every other
        ' column is copied from the source row.
        sqlTanka.Append("SELECT JimushoID ")
        sqlTanka.Append("      ,@NewNaibuID ")
        sqlTanka.Append("      ,KanriID ")
        sqlTanka.Append("      ,@Tsuki ")
        sqlTanka.Append("      ,Kai ")
        sqlTanka.Append("      ,KoumokuKbn ")
        sqlTanka.Append("      ,KoumokuID ")
        ' A source row that had already started on or before GyomuDate gets the constant
        ' '00000000' as its start. A row that starts after GyomuDate keeps its own StartYmd.
        ' EndYmd is always carried over as is.
        sqlTanka.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        sqlTanka.Append("      ,EndYmd ")
        sqlTanka.Append("      ,Tanka ")
        sqlTanka.Append("      ,KoumokuKeisanKbn ")
        sqlTanka.Append("      ,@UserID ")
        sqlTanka.Append("      ,GETDATE() ")
        sqlTanka.Append("  FROM M_NkyShainKyuyoTanka ")
        ' Only the old ID's Tsuki 12 rows are read, and they act as the template for every month.
        ' Rows whose EndYmd is earlier than GyomuDate are left behind, so only rows still in
        ' effect on or after GyomuDate are transferred.
        sqlTanka.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (Tsuki = 12) AND (EndYmd >= @GyomuDate) ")

        ' Each pass inserts one copy of every template row, stamped with Tsuki = pass number. With
        ' 3 qualifying Tsuki 12 rows, the new ID ends up with 36 rows (months 1 through 12) and
        ' the method returns 36. The inserted rows carry NewNaibuID, so when the two IDs differ
        ' they never match the OldNaibuID filter, and every pass reads the same template rows.
        For tsuki As Integer = 1 To 12

            ' A fresh collection is created on each pass, so each parameter name is added only
            ' once per execution. Only @Tsuki changes between passes.
            Dim paramsTanka As New ParameterCollection
            paramsTanka.Add("@JimushoID", JimushoID)
            paramsTanka.Add("@OldNaibuID", OldNaibuID)
            paramsTanka.Add("@NewNaibuID", NewNaibuID)
            paramsTanka.Add("@Tsuki", tsuki)
            paramsTanka.Add("@GyomuDate", GyomuDate)
            paramsTanka.Add("@UserID", UserID)

            ' Without a connection, ExecUpdate is called in its own form for every pass, and trans
            ' is not passed even if it was supplied. With a connection, all twelve inserts run on
            ' the caller's connection and transaction, so the caller decides whether they are
            ' committed together.
            If con Is Nothing Then
                restbl += ExecUpdate(sqlTanka.ToString, paramsTanka, DataVersion)
            Else
                restbl += ExecUpdate(con, trans, sqlTanka.ToString, paramsTanka, DataVersion)
            End If
        Next tsuki

        ' Returns the total across the twelve passes, which is the number of template rows times
        ' twelve when every insert succeeds.
        Return restbl

    End Function

    ''' <summary>
    ''' 職員給与支給マスタの引き継ぎ先レコードの挿入
    ''' </summary>
    Public Function CreateShainKyuyoShikyu(ByVal JimushoID As String, ByVal OldNaibuID As Integer, ByVal NewNaibuID As Integer, _
                                           ByVal GyomuDate As String, ByVal UserID As String, _
                                           Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, _
                                           Optional ByVal DataVersion As Integer = 0) As Integer

        ' Running total of the twelve ExecUpdate results, as in CreateShainKyuyoTanka.
        Dim restbl As Integer = 0  '戻り値になるレコード数

        '給与の現在生きている月単位で処理(12ヶ月)
        Dim sqlTanka As New StringBuilder
        ' Uses the same month-by-month expansion as CreateShainKyuyoTanka, applied to the payment
        ' table, with the Shikyu amount copied in place of Tanka.
        sqlTanka.Append(" INSERT INTO   M_NkyShainKyuyoShikyu")
        sqlTanka.Append("     ( JimushoID ")
        sqlTanka.Append("      ,NaibuID ")
        sqlTanka.Append("      ,KanriID ")
        sqlTanka.Append("      ,Tsuki ")
        sqlTanka.Append("      ,Kai ")
        sqlTanka.Append("      ,KoumokuKbn ")
        sqlTanka.Append("      ,KoumokuID ")
        sqlTanka.Append("      ,StartYmd ")
        sqlTanka.Append("      ,EndYmd ")
        sqlTanka.Append("      ,Shikyu ")
        sqlTanka.Append("      ,KoumokuKeisanKbn ")
        sqlTanka.Append("      ,LastUpdateUserID ")
        sqlTanka.Append("      ,LastUpdateTime )")
        sqlTanka.Append("SELECT JimushoID ")
        sqlTanka.Append("      ,@NewNaibuID ")
        sqlTanka.Append("      ,KanriID ")
        sqlTanka.Append("      ,@Tsuki ")
        sqlTanka.Append("      ,Kai ")
        sqlTanka.Append("      ,KoumokuKbn ")
        sqlTanka.Append("      ,KoumokuID ")
        ' Already-started rows get '00000000' as their start, and future-dated rows keep their own
        ' StartYmd.
        sqlTanka.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        sqlTanka.Append("      ,EndYmd ")
        sqlTanka.Append("      ,Shikyu ")
        sqlTanka.Append("      ,KoumokuKeisanKbn ")
        sqlTanka.Append("      ,@UserID ")
        sqlTanka.Append("      ,GETDATE() ")
        sqlTanka.Append("  FROM M_NkyShainKyuyoShikyu ")
        ' The old ID's live Tsuki 12 rows serve as the template for all twelve months.
        sqlTanka.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (Tsuki = 12) AND (EndYmd >= @GyomuDate) ")

        ' Each pass copies every template row once with Tsuki set to the pass number. For example,
        ' 2 template rows produce 24 new rows.
        For tsuki As Integer = 1 To 12

            Dim paramsTanka As New ParameterCollection
            paramsTanka.Add("@JimushoID", JimushoID)
            paramsTanka.Add("@OldNaibuID", OldNaibuID)
            paramsTanka.Add("@NewNaibuID", NewNaibuID)
            paramsTanka.Add("@Tsuki", tsuki)
            paramsTanka.Add("@GyomuDate", GyomuDate)
            paramsTanka.Add("@UserID", UserID)

            ' Passing con puts all twelve inserts on the caller's connection and transaction.
            If con Is Nothing Then
                restbl += ExecUpdate(sqlTanka.ToString, paramsTanka, DataVersion)
            Else
                restbl += ExecUpdate(con, trans, sqlTanka.ToString, paramsTanka, DataVersion)
            End If
        Next tsuki

        ' Returns the sum of the twelve pass results.
        Return restbl

    End Function

    ''' <summary>
    ''' 職員給与控除マスタの引き継ぎ先レコードの挿入
    ''' </summary>
    Public Function CreateShainKyuyoKojo(ByVal JimushoID As String, ByVal OldNaibuID As Integer, ByVal NewNaibuID As Integer, _
                                           ByVal GyomuDate As String, ByVal UserID As String, _
                                           Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, _
                                           Optional ByVal DataVersion As Integer = 0) As Integer

        ' Running total over the twelve monthly passes.
        Dim restbl As Integer = 0  '戻り値になるレコード数

        '給与の現在生きている月単位で処理(12ヶ月)
        Dim sqlTanka As New StringBuilder
        ' Uses the same month-by-month expansion as the other salary tables, this time for the
        ' deduction table, copying the Kojo amount.
        sqlTanka.Append(" INSERT INTO   M_NkyShainKyuyoKojo")
        sqlTanka.Append("     ( JimushoID ")
        sqlTanka.Append("      ,NaibuID ")
        sqlTanka.Append("      ,KanriID ")
        sqlTanka.Append("      ,Tsuki ")
        sqlTanka.Append("      ,Kai ")
        sqlTanka.Append("      ,KoumokuKbn ")
        sqlTanka.Append("      ,KoumokuID ")
        sqlTanka.Append("      ,StartYmd ")
        sqlTanka.Append("      ,EndYmd ")
        sqlTanka.Append("      ,Kojo ")
        sqlTanka.Append("      ,KoumokuKeisanKbn ")
        sqlTanka.Append("      ,LastUpdateUserID ")
        sqlTanka.Append("      ,LastUpdateTime )")
        sqlTanka.Append("SELECT JimushoID ")
        sqlTanka.Append("      ,@NewNaibuID ")
        sqlTanka.Append("      ,KanriID ")
        sqlTanka.Append("      ,@Tsuki ")
        sqlTanka.Append("      ,Kai ")
        sqlTanka.Append("      ,KoumokuKbn ")
        sqlTanka.Append("      ,KoumokuID ")
        ' Same start rule as the other tables: a start on or before GyomuDate becomes '00000000'.
        sqlTanka.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        sqlTanka.Append("      ,EndYmd ")
        sqlTanka.Append("      ,Kojo ")
        sqlTanka.Append("      ,KoumokuKeisanKbn ")
        sqlTanka.Append("      ,@UserID ")
        sqlTanka.Append("      ,GETDATE() ")
        sqlTanka.Append("  FROM M_NkyShainKyuyoKojo ")
        ' Template rows are the old ID's Tsuki 12 rows whose EndYmd is not before GyomuDate.
        sqlTanka.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (Tsuki = 12) AND (EndYmd >= @GyomuDate) ")

        ' Twelve passes, one per month value, each inserting one copy of every template row.
        For tsuki As Integer = 1 To 12

            Dim paramsTanka As New ParameterCollection
            paramsTanka.Add("@JimushoID", JimushoID)
            paramsTanka.Add("@OldNaibuID", OldNaibuID)
            paramsTanka.Add("@NewNaibuID", NewNaibuID)
            paramsTanka.Add("@Tsuki", tsuki)
            paramsTanka.Add("@GyomuDate", GyomuDate)
            paramsTanka.Add("@UserID", UserID)

            ' The caller's connection and transaction, when given, carry all twelve inserts.
            If con Is Nothing Then
                restbl += ExecUpdate(sqlTanka.ToString, paramsTanka, DataVersion)
            Else
                restbl += ExecUpdate(con, trans, sqlTanka.ToString, paramsTanka, DataVersion)
            End If
        Next tsuki

        ' Returns the summed count of the twelve passes.
        Return restbl

    End Function

    ''' <summary>
    ''' 職員賞与支給マスタの引き継ぎ先レコードの挿入
    ''' </summary>
    Public Function CreateShainShoyoShikyu(ByVal JimushoID As String, ByVal OldNaibuID As Integer, ByVal NewNaibuID As Integer, _
                                           ByVal GyomuDate As String, ByVal UserID As String, _
                                           Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, _
                                           Optional ByVal DataVersion As Integer = 0) As Integer

        ' Accumulates the results of the five Kai passes.
        Dim restbl As Integer = 0  '戻り値になるレコード数

        '賞与の現在生きている年度単位で処理(5年度分)
        Dim sqlTanka As New StringBuilder
        ' Bonus payments are expanded by Kai rather than by month. The statement is built once and
        ' reused for all five passes.
        sqlTanka.Append(" INSERT INTO   M_NkyShainShoyoShikyu")
        sqlTanka.Append("     ( JimushoID ")
        sqlTanka.Append("      ,NaibuID ")
        sqlTanka.Append("      ,KanriID ")
        sqlTanka.Append("      ,Tsuki ")
        sqlTanka.Append("      ,Kai ")
        sqlTanka.Append("      ,KoumokuKbn ")
        sqlTanka.Append("      ,KoumokuID ")
        sqlTanka.Append("      ,StartYmd ")
        sqlTanka.Append("      ,EndYmd ")
        sqlTanka.Append("      ,Shikyu ")
        sqlTanka.Append("      ,KoumokuKeisanKbn ")
        sqlTanka.Append("      ,LastUpdateUserID ")
        sqlTanka.Append("      ,LastUpdateTime )")
        sqlTanka.Append("  SELECT JimushoID ")
        sqlTanka.Append("      ,@NewNaibuID ")
        sqlTanka.Append("      ,KanriID ")
        ' The roles are the reverse of the salary methods: Tsuki is copied from the source row,
        ' and Kai is taken from the loop parameter.
        sqlTanka.Append("      ,Tsuki ")
        sqlTanka.Append("      ,@Kai ")
        sqlTanka.Append("      ,KoumokuKbn ")
        sqlTanka.Append("      ,KoumokuID ")
        ' Rows that started on or before GyomuDate get '00000000' as their start, and later starts
        ' are kept.
        sqlTanka.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        sqlTanka.Append("      ,EndYmd ")
        sqlTanka.Append("      ,Shikyu ")
        sqlTanka.Append("      ,KoumokuKeisanKbn ")
        sqlTanka.Append("      ,@UserID ")
        sqlTanka.Append("      ,GETDATE() ")
        sqlTanka.Append("  FROM M_NkyShainShoyoShikyu ")
        ' The old ID's Kai 5 rows whose EndYmd is not before GyomuDate are the template for all
        ' five Kai values.
        sqlTanka.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (Kai = 5) AND (EndYmd >= @GyomuDate) ")

        ' Each pass inserts one copy of every template row with Kai set to the pass number. For
        ' example, 2 template rows become 10 rows, Kai 1 to 5 each holding both. Because the new
        ' rows carry NewNaibuID, later passes still read only the old ID's rows when the IDs
        ' differ.
        For Kai As Integer = 1 To 5

            ' A fresh parameter set is built for each pass, and only @Kai differs between passes.
            Dim paramsTanka As New ParameterCollection
            paramsTanka.Add("@JimushoID", JimushoID)
            paramsTanka.Add("@OldNaibuID", OldNaibuID)
            paramsTanka.Add("@NewNaibuID", NewNaibuID)
            paramsTanka.Add("@Kai", Kai)
            paramsTanka.Add("@GyomuDate", GyomuDate)
            paramsTanka.Add("@UserID", UserID)

            ' With con supplied, all five inserts run inside the caller's transaction.
            If con Is Nothing Then
                restbl += ExecUpdate(sqlTanka.ToString, paramsTanka, DataVersion)
            Else
                restbl += ExecUpdate(con, trans, sqlTanka.ToString, paramsTanka, DataVersion)
            End If
        Next Kai

        ' Returns the total of the five passes.
        Return restbl

    End Function

    ''' <summary>
    ''' 職員賞与控除マスタの引き継ぎ先レコードの挿入
    ''' </summary>
    Public Function CreateShainShoyoKojo(ByVal JimushoID As String, ByVal OldNaibuID As Integer, ByVal NewNaibuID As Integer, _
                                           ByVal GyomuDate As String, ByVal UserID As String, _
                                           Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, _
                                           Optional ByVal DataVersion As Integer = 0) As Integer

        ' Running total over the five Kai passes.
        Dim restbl As Integer = 0  '戻り値になるレコード数

        '賞与の現在生きている年度単位で処理(5年度分)
        Dim sqlTanka As New StringBuilder
        ' Uses the same Kai-by-Kai expansion as CreateShainShoyoShikyu, applied to the bonus
        ' deduction table and copying Kojo.
        sqlTanka.Append(" INSERT INTO   M_NkyShainShoyoKojo")
        sqlTanka.Append("     ( JimushoID ")
        sqlTanka.Append("      ,NaibuID ")
        sqlTanka.Append("      ,KanriID ")
        sqlTanka.Append("      ,Tsuki ")
        sqlTanka.Append("      ,Kai ")
        sqlTanka.Append("      ,KoumokuKbn ")
        sqlTanka.Append("      ,KoumokuID ")
        sqlTanka.Append("      ,StartYmd ")
        sqlTanka.Append("      ,EndYmd ")
        sqlTanka.Append("      ,Kojo ")
        sqlTanka.Append("      ,KoumokuKeisanKbn ")
        sqlTanka.Append("      ,LastUpdateUserID ")
        sqlTanka.Append("      ,LastUpdateTime )")
        sqlTanka.Append("SELECT JimushoID ")
        sqlTanka.Append("      ,@NewNaibuID ")
        sqlTanka.Append("      ,KanriID ")
        ' Tsuki is copied from the source row, and Kai comes from the loop.
        sqlTanka.Append("      ,Tsuki ")
        sqlTanka.Append("      ,@Kai ")
        sqlTanka.Append("      ,KoumokuKbn ")
        sqlTanka.Append("      ,KoumokuID ")
        sqlTanka.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        sqlTanka.Append("      ,EndYmd ")
        sqlTanka.Append("      ,Kojo ")
        sqlTanka.Append("      ,KoumokuKeisanKbn ")
        sqlTanka.Append("      ,@UserID ")
        sqlTanka.Append("      ,GETDATE() ")
        sqlTanka.Append("  FROM M_NkyShainShoyoKojo ")
        ' The old ID's live Kai 5 rows are the template.
        sqlTanka.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (Kai = 5) AND (EndYmd >= @GyomuDate) ")

        ' Five passes. Each one inserts a copy of every template row with Kai equal to the pass
        ' number.
        For Kai As Integer = 1 To 5

            Dim paramsTanka As New ParameterCollection
            paramsTanka.Add("@JimushoID", JimushoID)
            paramsTanka.Add("@OldNaibuID", OldNaibuID)
            paramsTanka.Add("@NewNaibuID", NewNaibuID)
            paramsTanka.Add("@Kai", Kai)
            paramsTanka.Add("@GyomuDate", GyomuDate)
            paramsTanka.Add("@UserID", UserID)

            ' The caller's connection and transaction, if given, are used for every pass.
            If con Is Nothing Then
                restbl += ExecUpdate(sqlTanka.ToString, paramsTanka, DataVersion)
            Else
                restbl += ExecUpdate(con, trans, sqlTanka.ToString, paramsTanka, DataVersion)
            End If
        Next Kai

        ' Returns the sum of the five pass results.
        Return restbl

    End Function


    ''' <summary>
    ''' 職員保険マスタの引き継ぎ先レコードの挿入
    ''' </summary>
    Public Function CreateShainHoken(ByVal JimushoID As String, ByVal OldNaibuID As Integer, ByVal NewNaibuID As Integer, _
                                           ByVal GyomuDate As String, ByVal UserID As String, _
                                           Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, _
                                           Optional ByVal DataVersion As Integer = 0) As Integer

        ' A single parameter set is enough because this method runs one statement, not a loop.
        Dim params As New ParameterCollection

        Dim sql As New StringBuilder

        ' Inserts one copy of each insurance row that is still in effect, with no per-month or
        ' per-Kai expansion. It reads from and writes to the same table.
        sql.Append("INSERT INTO M_NkyShainHoken ")
        sql.Append("           (JimushoID ")
        sql.Append("           ,NaibuID ")
        sql.Append("           ,KanriID ")
        sql.Append("           ,StartYmd ")
        sql.Append("           ,EndYmd ")
        sql.Append("           ,KenpoShutokuYmd ")
        sql.Append("           ,KenpoSoshitsuYmd ")
        sql.Append("           ,KenpoCode ")
        sql.Append("           ,KaigoShutokuYmd ")
        sql.Append("           ,KaigoSoshitsuYmd ")
        sql.Append("           ,KounenShutokuYmd ")
        sql.Append("           ,KounenSoshitsuYmd ")
        sql.Append("           ,KounenCode1 ")
        sql.Append("           ,KounenCode2 ")
        sql.Append("           ,KikinShutokuYmd ")
        sql.Append("           ,KikinSoshitsuYmd ")
        sql.Append("           ,KikinKanyushaCode ")
        sql.Append("           ,KoyouShutokuYmd ")
        sql.Append("           ,KoyouSoshitsuYmd ")
        sql.Append("           ,KoyouHihokenshaCode1 ")
        sql.Append("           ,KoyouHihokenshaCode2 ")
        sql.Append("           ,KoyouHihokenshaCode3 ")
        sql.Append("           ,YakushokuKbn ")
        sql.Append("           ,RousaiTaishoshaKbn ")
        sql.Append("           ,ShutokuAge70 ")
        sql.Append("           ,ShutokuMoreThanTwo ")
        sql.Append("           ,ShutokuKeizoku ")
        sql.Append("           ,ShutokuSonota ")
        sql.Append("           ,ShutokuSonotaComment ")
        sql.Append("           ,ShutokuAddress ")
        sql.Append("           ,ShutokuAddressComment ")
        sql.Append("           ,SoshitsuTaishoku ")
        sql.Append("           ,SoshitsuTaishokuDate ")
        sql.Append("           ,SoshitsuShibo ")
        sql.Append("           ,SoshitsuShiboDate ")
        sql.Append("           ,SoshitsuAge75 ")
        sql.Append("           ,SoshitsuShogai ")
        sql.Append("           ,SoshitsuShakaiHosho ")
        sql.Append("           ,SoshitsuMoreThanTwo ")
        sql.Append("           ,SoshitsuKeizoku ")
        sql.Append("           ,SoshitsuSonota ")
        sql.Append("           ,SoshitsuSonotaComment ")
        sql.Append("           ,SoshitsuKaishuTempu ")
        sql.Append("           ,SoshitsuKaishuFuno ")
        sql.Append("           ,SoshitsuKaishuMesshitsu ")
        sql.Append("           ,SoshitsuAge70 ")
        sql.Append("           ,SoshitsuFugaitoDate ")
        sql.Append("           ,SanteiSokyuMonth ")
        sql.Append("           ,SanteiAge70 ")
        sql.Append("           ,SanteiSanteiMonth ")
        sql.Append("           ,SanteiMoreThanTwo ")
        sql.Append("           ,SanteiGeppenYotei ")
        sql.Append("           ,SanteiNyusha ")
        sql.Append("           ,SanteiKyuka ")
        sql.Append("           ,SanteiNenkan ")
        sql.Append("           ,SanteiPartTime ")
        sql.Append("           ,SanteiShortTime ")
        sql.Append("           ,SanteiSonota ")
        sql.Append("           ,SanteiSonotaComment ")
        sql.Append("           ,GeppenSokyuMonth ")
        sql.Append("           ,GeppenAge70 ")
        sql.Append("           ,GeppenMoreThanTwo ")
        sql.Append("           ,GeppenShortTime ")
        sql.Append("           ,GeppenShokokyu ")
        sql.Append("           ,GeppenShokokyuComment ")
        sql.Append("           ,GeppenKenpoGeppen ")
        sql.Append("           ,GeppenSonota ")
        sql.Append("           ,GeppenSonotaComment ")
        sql.Append("           ,ShoyoAge70 ")
        sql.Append("           ,ShoyoMoreThanTwo ")
        sql.Append("           ,ShoyoShoyoGassan ")
        sql.Append("           ,ShoyoFirstDate ")
        sql.Append("           ,LastUpdateUserID ")
        sql.Append("           ,LastUpdateTime) ")
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,@NewNaibuID ")
        sql.Append("      ,KanriID ")
        ' Uses the same start rule as the payroll tables: a StartYmd on or before GyomuDate
        ' becomes '00000000', and a later one is kept.
        sql.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,KenpoShutokuYmd ")
        sql.Append("      ,KenpoSoshitsuYmd ")
        sql.Append("      ,KenpoCode ")
        sql.Append("      ,KaigoShutokuYmd ")
        sql.Append("      ,KaigoSoshitsuYmd ")
        sql.Append("      ,KounenShutokuYmd ")
        sql.Append("      ,KounenSoshitsuYmd ")
        sql.Append("      ,KounenCode1 ")
        sql.Append("      ,KounenCode2 ")
        sql.Append("      ,KikinShutokuYmd ")
        sql.Append("      ,KikinSoshitsuYmd ")
        sql.Append("      ,KikinKanyushaCode ")
        sql.Append("      ,KoyouShutokuYmd ")
        sql.Append("      ,KoyouSoshitsuYmd ")
        sql.Append("      ,KoyouHihokenshaCode1 ")
        sql.Append("      ,KoyouHihokenshaCode2 ")
        sql.Append("      ,KoyouHihokenshaCode3 ")
        sql.Append("      ,YakushokuKbn ")
        sql.Append("      ,RousaiTaishoshaKbn ")
        sql.Append("      ,ShutokuAge70 ")
        sql.Append("      ,ShutokuMoreThanTwo ")
        sql.Append("      ,ShutokuKeizoku ")
        sql.Append("      ,ShutokuSonota ")
        sql.Append("      ,ShutokuSonotaComment ")
        sql.Append("      ,ShutokuAddress ")
        sql.Append("      ,ShutokuAddressComment ")
        sql.Append("      ,SoshitsuTaishoku ")
        sql.Append("      ,SoshitsuTaishokuDate ")
        sql.Append("      ,SoshitsuShibo ")
        sql.Append("      ,SoshitsuShiboDate ")
        sql.Append("      ,SoshitsuAge75 ")
        sql.Append("      ,SoshitsuShogai ")
        sql.Append("      ,SoshitsuShakaiHosho ")
        sql.Append("      ,SoshitsuMoreThanTwo ")
        sql.Append("      ,SoshitsuKeizoku ")
        sql.Append("      ,SoshitsuSonota ")
        sql.Append("      ,SoshitsuSonotaComment ")
        sql.Append("      ,SoshitsuKaishuTempu ")
        sql.Append("      ,SoshitsuKaishuFuno ")
        sql.Append("      ,SoshitsuKaishuMesshitsu ")
        sql.Append("      ,SoshitsuAge70 ")
        sql.Append("      ,SoshitsuFugaitoDate ")
        ' The SELECT list has to line up position by position with the column list. This NULL
        ' fills SanteiSokyuMonth, and the NULL two lines below fills SanteiSanteiMonth, so these
        ' are not carried over to the new ID.
        sql.Append("      ,NULL ")
        sql.Append("      ,SanteiAge70 ")
        sql.Append("      ,NULL ")
        sql.Append("      ,SanteiMoreThanTwo ")
        ' These two zeros reset SanteiGeppenYotei and SanteiNyusha for the new ID instead of
        ' copying them.
        sql.Append("      ,0 ")
        sql.Append("      ,0 ")
        sql.Append("      ,SanteiKyuka ")
        sql.Append("      ,SanteiNenkan ")
        sql.Append("      ,SanteiPartTime ")
        sql.Append("      ,SanteiShortTime ")
        sql.Append("      ,SanteiSonota ")
        sql.Append("      ,SanteiSonotaComment ")
        ' GeppenSokyuMonth is cleared to NULL, and the remaining Geppen and Shoyo flags are
        ' copied.
        sql.Append("      ,NULL ")
        sql.Append("      ,GeppenAge70 ")
        sql.Append("      ,GeppenMoreThanTwo ")
        sql.Append("      ,GeppenShortTime ")
        sql.Append("      ,GeppenShokokyu ")
        sql.Append("      ,GeppenShokokyuComment ")
        sql.Append("      ,GeppenKenpoGeppen ")
        sql.Append("      ,GeppenSonota ")
        sql.Append("      ,GeppenSonotaComment ")
        sql.Append("      ,ShoyoAge70 ")
        sql.Append("      ,ShoyoMoreThanTwo ")
        sql.Append("      ,ShoyoShoyoGassan ")
        ' Moves ShoyoFirstDate one year ahead while keeping a month-end value at month end. If the
        ' next day is the 1st, the value was the last day of its month, so the code adds a year to
        ' that next day and steps back one day: a 28th of February followed by a leap year becomes
        ' the 29th, and a 29th of February becomes the next year's 28th. Other values simply get
        ' one year added, for example a 15th of June becomes the 15th of June. A NULL
        ' ShoyoFirstDate stays NULL.
        sql.Append("      ,CASE WHEN DAY(DATEADD(day, 1, ShoyoFirstDate)) = 1 THEN DATEADD(day, -1, DATEADD(year, 1, DATEADD(day, 1, ShoyoFirstDate))) ELSE DATEADD(year, 1, ShoyoFirstDate) END ")
        sql.Append("      ,@UserID ")
        sql.Append("      ,GETDATE() ")
        sql.Append("  FROM M_NkyShainHoken ")
        ' Has no Tsuki or Kai condition, so every old-ID row whose EndYmd is not before GyomuDate
        ' is copied once.
        sql.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")

        ' Parameters are matched by name, so adding them after the SQL text is built has no effect
        ' on the result.
        params.Add("@JimushoID", JimushoID)
        params.Add("@OldNaibuID", OldNaibuID)
        params.Add("@NewNaibuID", NewNaibuID)
        params.Add("@GyomuDate", GyomuDate)
        params.Add("@UserID", UserID)

        ' Returns the single ExecUpdate result directly, either standalone or on the caller's
        ' connection and transaction.
        If con Is Nothing Then
            Return ExecUpdate(sql.ToString, params, DataVersion)
        Else
            Return ExecUpdate(con, trans, sql.ToString, params, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 職員等級履歴マスタの引き継ぎ先レコードの挿入
    ''' </summary>
    Public Function CreateShainToukyuRireki(ByVal JimushoID As String, ByVal OldNaibuID As Integer, ByVal NewNaibuID As Integer, _
                                     ByVal GyomuDate As String, ByVal UserID As String, _
                                     Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, _
                                     Optional ByVal DataVersion As Integer = 0) As Integer

        ' Parameter set for the single insert below.
        Dim params As New ParameterCollection

        Dim sql As New StringBuilder

        ' Copies the grade history row for row. StartYmd and EndYmd are kept exactly as they are,
        ' unlike the payroll and insurance copies.
        sql.Append("INSERT INTO M_NkyShainToukyuRireki ")
        sql.Append("           (JimushoID ")
        sql.Append("           ,NaibuID ")
        sql.Append("           ,KanriID ")
        sql.Append("           ,StartYmd ")
        sql.Append("           ,EndYmd ")
        sql.Append("           ,KenpoHoushu ")
        sql.Append("           ,KounenHoushu ")
        sql.Append("           ,KenpoToukyu ")
        sql.Append("           ,KounenToukyu ")
        sql.Append("           ,HeikinHoushu ")
        sql.Append("           ,MikomiHoushuTsuka ")
        sql.Append("           ,MikomiHoushuGenbutsu ")
        sql.Append("           ,RirekiUpdateKbn ")
        sql.Append("           ,Comment ")
        sql.Append("           ,LastUpdateUserID ")
        sql.Append("           ,LastUpdateTime) ")
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,@NewNaibuID ")
        sql.Append("      ,KanriID ")
        sql.Append("      ,StartYmd ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,KenpoHoushu ")
        sql.Append("      ,KounenHoushu ")
        sql.Append("      ,KenpoToukyu ")
        sql.Append("      ,KounenToukyu ")
        sql.Append("      ,HeikinHoushu ")
        sql.Append("      ,MikomiHoushuTsuka ")
        sql.Append("      ,MikomiHoushuGenbutsu ")
        sql.Append("      ,RirekiUpdateKbn ")
        sql.Append("      ,Comment ")
        sql.Append("      ,@UserID ")
        sql.Append("      ,GETDATE() ")
        sql.Append("  FROM M_NkyShainToukyuRireki ")
        ' There is no date condition, so every history row of the old ID is copied, including rows
        ' that have already ended.
        sql.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) ")

        params.Add("@JimushoID", JimushoID)
        params.Add("@OldNaibuID", OldNaibuID)
        params.Add("@NewNaibuID", NewNaibuID)
        params.Add("@GyomuDate", GyomuDate)
        params.Add("@UserID", UserID)

        ' Runs the insert on the caller's connection and transaction when con is given, and
        ' returns its result.
        If con Is Nothing Then
            Return ExecUpdate(sql.ToString, params, DataVersion)
        Else
            Return ExecUpdate(con, trans, sql.ToString, params, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 職員加入履歴マスタの引き継ぎ先レコードの挿入
    ''' </summary>
    Public Function CreateShainKanyuRireki(ByVal JimushoID As String, ByVal OldNaibuID As Integer, ByVal NewNaibuID As Integer, _
                                     ByVal GyomuDate As String, ByVal UserID As String, _
                                     Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, _
                                     Optional ByVal DataVersion As Integer = 0) As Integer

        ' Parameter set for the single insert below.
        Dim params As New ParameterCollection

        Dim sql As New StringBuilder

        ' Copies the enrollment history of each HokenShubetsu unchanged, keeping the original
        ' StartYmd and EndYmd.
        sql.Append(" INSERT INTO   M_NkyShainKanyuRireki")
        sql.Append("     ( JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,KanriID ")
        sql.Append("      ,HokenShubetsu ")
        sql.Append("      ,StartYmd ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,HihokenshaKbn ")
        sql.Append("      ,ShikakuShutokuKbn ")
        sql.Append("      ,RirekiUpdateKbn ")
        sql.Append("      ,MeisaiComment ")
        sql.Append("      ,ListComment ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime )")
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,@NewNaibuID ")
        sql.Append("      ,KanriID ")
        sql.Append("      ,HokenShubetsu ")
        sql.Append("      ,StartYmd ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,HihokenshaKbn ")
        sql.Append("      ,ShikakuShutokuKbn ")
        sql.Append("      ,RirekiUpdateKbn ")
        sql.Append("      ,MeisaiComment ")
        sql.Append("      ,ListComment ")
        sql.Append("      ,@UserID ")
        sql.Append("      ,GETDATE() ")
        sql.Append("  FROM M_NkyShainKanyuRireki ")
        ' Selects all of the old ID's rows regardless of their dates.
        sql.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) ")

        params.Add("@JimushoID", JimushoID)
        params.Add("@OldNaibuID", OldNaibuID)
        params.Add("@NewNaibuID", NewNaibuID)
        params.Add("@GyomuDate", GyomuDate)
        params.Add("@UserID", UserID)

        ' Uses the caller's connection and transaction when supplied, and returns the ExecUpdate
        ' result as is.
        If con Is Nothing Then
            Return ExecUpdate(sql.ToString, params, DataVersion)
        Else
            Return ExecUpdate(con, trans, sql.ToString, params, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 職員料率マスタの引き継ぎ先レコードの挿入
    ''' </summary>
    Public Function CreateShainRyoritsu(ByVal JimushoID As String, ByVal OldNaibuID As Integer, ByVal NewNaibuID As Integer, _
                                     ByVal GyomuDate As String, ByVal UserID As String, _
                                     Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, _
                                     Optional ByVal DataVersion As Integer = 0) As Integer

        ' Parameter set for the single insert below.
        Dim params As New ParameterCollection

        Dim sql As New StringBuilder

        ' Copies rate and premium rows for each HokenShubetsu, keeping the original dates and
        ' amounts.
        sql.Append("INSERT INTO M_NkyShainRyoritsu ")
        sql.Append("           (JimushoID ")
        sql.Append("           ,NaibuID ")
        sql.Append("           ,KanriID ")
        sql.Append("           ,HokenShubetsu ")
        sql.Append("           ,StartYmd ")
        sql.Append("           ,EndYmd ")
        sql.Append("           ,ZentaiRyoritsu ")
        sql.Append("           ,Ryoritsu ")
        sql.Append("           ,SanteiHokenryo ")
        sql.Append("           ,Hokenryo ")
        sql.Append("           ,HokenryoKbn ")
        sql.Append("           ,KaishaHokenryo ")
        sql.Append("           ,KaishaHokenryoKbn ")
        sql.Append("           ,Comment ")
        sql.Append("           ,LastUpdateUserID ")
        sql.Append("           ,LastUpdateTime) ")
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,@NewNaibuID ")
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
        sql.Append("      ,@UserID ")
        sql.Append("      ,GETDATE() ")
        sql.Append("  FROM M_NkyShainRyoritsu ")
        ' Like the other history copies, this has no date filter, so rows that have already
        ' expired are transferred too.
        sql.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) ")

        params.Add("@JimushoID", JimushoID)
        params.Add("@OldNaibuID", OldNaibuID)
        params.Add("@NewNaibuID", NewNaibuID)
        params.Add("@GyomuDate", GyomuDate)
        params.Add("@UserID", UserID)

        ' Returns the insert's ExecUpdate result, run on the caller's transaction when con is
        ' passed.
        If con Is Nothing Then
            Return ExecUpdate(sql.ToString, params, DataVersion)
        Else
            Return ExecUpdate(con, trans, sql.ToString, params, DataVersion)
        End If

    End Function

#End Region

End Class
