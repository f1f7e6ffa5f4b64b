' Copies one office's payroll and bonus setting rows from one NaibuID to another within the same
' tables, using one INSERT ... SELECT per table. Each method reads the rows that match JimushoID
' and OldNaibuID and writes them back under NewNaibuID, with UserID and the server time as the
' last-update stamp. Most methods also take GyomuDate. They skip rows that ended before it and
' move any StartYmd on or before it back to '00000000', so each copy begins with the period in
' force on that date. The Amano layout and the two data list tables are copied whole. When a
' connection is passed, the statement runs on it with the given transaction, so a caller can group
' several copies into one unit.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.DataAccess.DacBase
Imports System.Data.SqlClient

Partial Public Class NkyTransferKyuyoDac
    Inherits DacBase

#Region " Method "


    ''' <summary>
    ''' Copies every M_NkyKyuyoAmanoLayout row of the office from OldNaibuID to NewNaibuID with no
    ''' date filter and no GyomuDate argument. StartYmd and EndYmd keep their stored values, so
    ''' periods that have already ended are copied as well. Nothing here checks whether NewNaibuID
    ''' already holds rows, so each call inserts the whole set again. If OldNaibuID has no rows, the
    ''' SELECT is empty and no row is inserted.
    ''' </summary>
    Public Function CreateKyuyoAmanoLayout(ByVal JimushoID As String,
                                            ByVal OldNaibuID As Integer,
                                            ByVal NewNaibuID As Integer,
                                            ByVal UserID As String,
                                            Optional ByVal con As SqlConnection = Nothing,
                                            Optional ByVal trans As SqlTransaction = Nothing,
                                            Optional ByVal DataVersion As Integer = 0) As Integer

        ' Values are bound as named parameters rather than placed in the SQL text. Each name added
        ' below must match a placeholder in the statement exactly.
        Dim ParamList As New ParameterCollection
        Dim StrSQL As New System.Text.StringBuilder
        StrSQL.Append("INSERT INTO M_NkyKyuyoAmanoLayout ")
        StrSQL.Append("           (JimushoID ")
        StrSQL.Append("           ,NaibuID ")
        StrSQL.Append("           ,KoyouKbnID ")
        StrSQL.Append("           ,KoumokuKbn ")
        StrSQL.Append("           ,KoumokuID ")
        StrSQL.Append("           ,StartYmd ")
        StrSQL.Append("           ,EndYmd ")
        StrSQL.Append("           ,AmanoKoumokuID1 ")
        StrSQL.Append("           ,AmanoKoumokuID2 ")
        StrSQL.Append("           ,AmanoKoumokuID3 ")
        StrSQL.Append("           ,AmanoKoumokuID4 ")
        StrSQL.Append("           ,AmanoKoumokuID5 ")
        StrSQL.Append("           ,LastUpdateUserID ")
        StrSQL.Append("           ,LastUpdateTime) ")
        ' JimushoID is read from the source row rather than from the parameter. The WHERE clause
        ' already limits rows to @JimushoID, so each copy stays in the same office. The columns of
        ' this SELECT must line up one for one with the INSERT list above, so a new column has to
        ' go in at the same position in both lists.
        StrSQL.Append("SELECT JimushoID ")
        ' @NewNaibuID replaces NaibuID on every copied row. Among the copied columns it is the
        ' only one whose value changes, so a source row and its copy differ only in NaibuID and in
        ' the two update-stamp columns.
        StrSQL.Append("      ,@NewNaibuID ")
        StrSQL.Append("      ,KoyouKbnID ")
        StrSQL.Append("      ,KoumokuKbn ")
        StrSQL.Append("      ,KoumokuID ")
        StrSQL.Append("      ,StartYmd ")
        StrSQL.Append("      ,EndYmd ")
        StrSQL.Append("      ,AmanoKoumokuID1 ")
        StrSQL.Append("      ,AmanoKoumokuID2 ")
        StrSQL.Append("      ,AmanoKoumokuID3 ")
        StrSQL.Append("      ,AmanoKoumokuID4 ")
        StrSQL.Append("      ,AmanoKoumokuID5 ")
        ' LastUpdateUserID takes the caller's UserID instead of the source row's value.
        ' LastUpdateTime comes from GETDATE(), which is the database server's clock, not the
        ' application's.
        StrSQL.Append("      ,@UserID ")
        StrSQL.Append("      ,GETDATE() ")
        ' The source rows are only read, never deleted or changed. After the call, the old and new
        ' NaibuID both hold the same layout rows.
        StrSQL.Append("  FROM M_NkyKyuyoAmanoLayout ")
        StrSQL.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) ")

        Dim sql As String = StrSQL.ToString
        ' OldNaibuID and NewNaibuID are both Integer. If they are equal, the statement inserts a
        ' second copy of each matching row under the same NaibuID.
        ParamList.Add("@JimushoID", JimushoID)
        ParamList.Add("@OldNaibuID", OldNaibuID)
        ParamList.Add("@NewNaibuID", NewNaibuID)
        ParamList.Add("@UserID", UserID)

        ' With no connection, the overload that takes only the SQL, the parameters and DataVersion
        ' runs the statement. Otherwise the caller's connection and transaction are passed on, so
        ' the insert commits or rolls back with the caller's other work. DataVersion is passed
        ' through unchanged, and the function returns ExecUpdate's result as it is.
        If con Is Nothing Then
            Return ExecUpdate(sql, ParamList, DataVersion)
        Else
            Return ExecUpdate(con, trans, sql, ParamList, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' 給与一覧設定
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CreateKyuyoListLayout(ByVal jimushoID As String, _
                                          ByVal oldNaibuID As Integer, _
                                          ByVal newNaibuID As Integer, _
                                          ByVal gyomuDate As String, _
                                          ByVal userID As String, _
                                          Optional ByVal con As SqlConnection = Nothing, _
                                          Optional ByVal trans As SqlTransaction = Nothing, _
                                          Optional ByVal dataVersion As Integer = 0) As Integer

        ' Works like the Amano copy but for M_NkyKyuyoListLayout, and it filters and rewrites the
        ' period using gyomuDate. It uses lower-case parameter names and an early return, but it
        ' follows the same steps.
        Dim params As New ParameterCollection
        Dim StrSQL As New System.Text.StringBuilder
        StrSQL.Append("INSERT INTO M_NkyKyuyoListLayout ")
        StrSQL.Append("           (JimushoID ")
        StrSQL.Append("           ,NaibuID ")
        StrSQL.Append("           ,ListLayoutID ")
        StrSQL.Append("           ,StartYmd ")
        StrSQL.Append("           ,EndYmd ")
        StrSQL.Append("           ,KoumokuKbn ")
        StrSQL.Append("           ,KoumokuID ")
        StrSQL.Append("           ,ConnectionKbn ")
        StrSQL.Append("           ,OutputRowNumber ")
        StrSQL.Append("           ,TitleName ")
        StrSQL.Append("           ,NamePosisionKbn ")
        StrSQL.Append("           ,DataPosisionKbn ")
        StrSQL.Append("           ,AmiKbn ")
        StrSQL.Append("           ,LastUpdateUserID ")
        StrSQL.Append("           ,LastUpdateTime) ")
        ' As in every copy here, the SELECT list must keep the same column order as the INSERT
        ' list. StartYmd is the one column whose value is computed instead of copied.
        StrSQL.Append("SELECT JimushoID ")
        StrSQL.Append("      ,@NewNaibuID ")
        StrSQL.Append("      ,ListLayoutID ")
        ' Example: with @GyomuDate G, a row whose StartYmd is on or before G is given StartYmd
        ' '00000000', so its copy is open from the lowest possible value. A row that starts after
        ' G keeps its own StartYmd, so a change scheduled for later is carried over unchanged.
        StrSQL.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        StrSQL.Append("      ,EndYmd ")
        StrSQL.Append("      ,KoumokuKbn ")
        StrSQL.Append("      ,KoumokuID ")
        StrSQL.Append("      ,ConnectionKbn ")
        StrSQL.Append("      ,OutputRowNumber ")
        StrSQL.Append("      ,TitleName ")
        StrSQL.Append("      ,NamePosisionKbn ")
        StrSQL.Append("      ,DataPosisionKbn ")
        StrSQL.Append("      ,AmiKbn ")
        StrSQL.Append("      ,@UserID ")
        StrSQL.Append("      ,GETDATE() ")
        StrSQL.Append("  FROM M_NkyKyuyoListLayout ")
        '雇用費対応
        StrSQL.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")

        ' @GyomuDate appears twice in the statement, in the CASE and in the WHERE clause. One
        ' binding serves both, so the filter and the StartYmd rewrite always use the same date.
        params.Add("@JimushoID", jimushoID)
        params.Add("@OldNaibuID", oldNaibuID)
        params.Add("@NewNaibuID", newNaibuID)
        params.Add("@GyomuDate", gyomuDate)
        params.Add("@UserID", userID)

        ' Without a connection the trans argument is ignored. The connectionless overload of
        ' ExecUpdate receives only the SQL, the parameters and dataVersion.
        If con Is Nothing Then
            Return ExecUpdate(StrSQL.ToString, params, dataVersion)
        End If

        Return ExecUpdate(con, trans, StrSQL.ToString, params, dataVersion)
    End Function

    ''' <summary>
    ''' 賞与支給
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NewNaibuID"></param>
    ''' <param name="UserID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CreateShoyoShikyu(ByVal JimushoID As String, _
                                      ByVal OldNaibuID As Integer, _
                                      ByVal NewNaibuID As Integer, _
                                      ByVal GyomuDate As String, _
                                      ByVal UserID As String, _
                                      Optional ByVal con As SqlConnection = Nothing, _
                                      Optional ByVal trans As SqlTransaction = Nothing, _
                                      Optional ByVal DataVersion As Integer = 0) As Integer


        ' Copies the bonus payment item rows in M_NkyShoyoShikyu. It uses the same date rule as
        ' the salary list layout, and every column other than NaibuID, StartYmd and the update
        ' stamp is copied verbatim.
        Dim ParamList As New ParameterCollection

        'SQL生成
        Dim StrSQL As New System.Text.StringBuilder

        StrSQL.Append("INSERT INTO M_NkyShoyoShikyu ")
        StrSQL.Append("           (JimushoID ")
        StrSQL.Append("           ,NaibuID ")
        StrSQL.Append("           ,KoumokuKbn ")
        StrSQL.Append("           ,KoumokuID ")
        StrSQL.Append("           ,StartYmd ")
        StrSQL.Append("           ,EndYmd ")
        StrSQL.Append("           ,KoumokuName ")
        StrSQL.Append("           ,KoumokuUseFlg ")
        StrSQL.Append("           ,KoumokuZokuseiCode ")
        StrSQL.Append("           ,KagenKbn ")
        StrSQL.Append("           ,KazeiKbn ")
        StrSQL.Append("           ,ChinginShukeiKbn ")
        StrSQL.Append("           ,HoushuShukeiKbn ")
        StrSQL.Append("           ,TitlePrintKbn ")
        StrSQL.Append("           ,KeisanShikiUseFlg ")
        StrSQL.Append("           ,KeisanTableUseFlg ")
        StrSQL.Append("           ,KeisanLevel ")
        StrSQL.Append("           ,ShikyuHasuShori ")
        StrSQL.Append("           ,HyojiJunjo ")
        StrSQL.Append("           ,LastUpdateUserID ")
        StrSQL.Append("           ,LastUpdateTime) ")
        ' Worked example with business date G. Suppose the old NaibuID holds three rows for one
        ' item: one that ended before G, one in force on G, and one that starts after G. The first
        ' is dropped by the WHERE clause. The second becomes a row from '00000000' to its EndYmd.
        ' The third is copied unchanged.
        StrSQL.Append("SELECT JimushoID ")
        StrSQL.Append("      ,@NewNaibuID ")
        StrSQL.Append("      ,KoumokuKbn ")
        StrSQL.Append("      ,KoumokuID ")
        ' After this rewrite, no copied row has a StartYmd between '00000000' and G. The new
        ' NaibuID therefore has no record of how the item looked before the business date.
        StrSQL.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        StrSQL.Append("      ,EndYmd ")
        StrSQL.Append("      ,KoumokuName ")
        StrSQL.Append("      ,KoumokuUseFlg ")
        StrSQL.Append("      ,KoumokuZokuseiCode ")
        StrSQL.Append("      ,KagenKbn ")
        StrSQL.Append("      ,KazeiKbn ")
        StrSQL.Append("      ,ChinginShukeiKbn ")
        StrSQL.Append("      ,HoushuShukeiKbn ")
        StrSQL.Append("      ,TitlePrintKbn ")
        StrSQL.Append("      ,KeisanShikiUseFlg ")
        StrSQL.Append("      ,KeisanTableUseFlg ")
        StrSQL.Append("      ,KeisanLevel ")
        StrSQL.Append("      ,ShikyuHasuShori ")
        StrSQL.Append("      ,HyojiJunjo ")
        StrSQL.Append("      ,@UserID ")
        StrSQL.Append("      ,GETDATE() ")
        StrSQL.Append("  FROM  M_NkyShoyoShikyu ")
        '雇用費対応
        StrSQL.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")

        Dim sql As String = StrSQL.ToString
        ParamList.Add("@JimushoID", JimushoID)
        ParamList.Add("@OldNaibuID", OldNaibuID)
        ParamList.Add("@NewNaibuID", NewNaibuID)
        ParamList.Add("@GyomuDate", GyomuDate)
        ParamList.Add("@UserID", UserID)

        ' The dispatch matches the other methods. Passing con without trans gives ExecUpdate a
        ' Nothing transaction rather than opening one here.
        If con Is Nothing Then
            Return ExecUpdate(sql, ParamList, DataVersion)
        Else
            Return ExecUpdate(con, trans, sql, ParamList, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' 賞与控除
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NewNaibuID"></param>
    ''' <param name="UserID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CreateShoyoKojo(ByVal JimushoID As String, _
                                    ByVal OldNaibuID As Integer, _
                                    ByVal NewNaibuID As Integer, _
                                    ByVal GyomuDate As String, _
                                    ByVal UserID As String, _
                                    Optional ByVal con As SqlConnection = Nothing, _
                                    Optional ByVal trans As SqlTransaction = Nothing, _
                                    Optional ByVal DataVersion As Integer = 0) As Integer


        ' Copies the bonus deduction item rows in M_NkyShoyoKojo. The period is filtered and
        ' rewritten as in the bonus payment copy, and each other column is copied as stored.
        Dim ParamList As New ParameterCollection

        'SQL生成
        Dim StrSQL As New System.Text.StringBuilder

        StrSQL.Append("INSERT INTO M_NkyShoyoKojo ")
        StrSQL.Append("           (JimushoID ")
        StrSQL.Append("           ,NaibuID ")
        StrSQL.Append("           ,KoumokuKbn ")
        StrSQL.Append("           ,KoumokuID ")
        StrSQL.Append("           ,StartYmd ")
        StrSQL.Append("           ,EndYmd ")
        StrSQL.Append("           ,KoumokuName ")
        StrSQL.Append("           ,KoumokuUseFlg ")
        StrSQL.Append("           ,KoumokuZokuseiCode ")
        StrSQL.Append("           ,TitlePrintKbn ")
        StrSQL.Append("           ,KeisanShikiUseFlg ")
        StrSQL.Append("           ,KeisanLevel ")
        StrSQL.Append("           ,KojoHasuShori ")
        StrSQL.Append("           ,HyojiJunjo ")
        StrSQL.Append("           ,LastUpdateUserID ")
        StrSQL.Append("           ,LastUpdateTime) ")
        ' KoumokuKbn and KoumokuID are copied unchanged, so an item keeps the same identifiers
        ' under NewNaibuID. Rows split into several periods are copied period by period, subject
        ' to the EndYmd filter.
        StrSQL.Append("SELECT JimushoID ")
        StrSQL.Append("      ,@NewNaibuID ")
        StrSQL.Append("      ,KoumokuKbn ")
        StrSQL.Append("      ,KoumokuID ")
        ' Once a row's StartYmd is moved to '00000000', rows that differed only by a start date on
        ' or before GyomuDate would share the same StartYmd in the copy. In the shown filter only
        ' EndYmd limits which such rows reach this point.
        StrSQL.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        StrSQL.Append("      ,EndYmd ")
        StrSQL.Append("      ,KoumokuName ")
        StrSQL.Append("      ,KoumokuUseFlg ")
        StrSQL.Append("      ,KoumokuZokuseiCode ")
        StrSQL.Append("      ,TitlePrintKbn ")
        StrSQL.Append("      ,KeisanShikiUseFlg ")
        StrSQL.Append("      ,KeisanLevel ")
        StrSQL.Append("      ,KojoHasuShori ")
        StrSQL.Append("      ,HyojiJunjo ")
        StrSQL.Append("      ,@UserID ")
        StrSQL.Append("      ,GETDATE() ")
        StrSQL.Append("  FROM M_NkyShoyoKojo ")
        '雇用費対応
        StrSQL.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")


        Dim sql As String = StrSQL.ToString
        ParamList.Add("@JimushoID", JimushoID)
        ParamList.Add("@OldNaibuID", OldNaibuID)
        ParamList.Add("@NewNaibuID", NewNaibuID)
        ParamList.Add("@GyomuDate", GyomuDate)
        ParamList.Add("@UserID", UserID)

        ' The result of ExecUpdate is returned without being checked. A caller that needs to know
        ' whether rows were copied has to inspect that value itself.
        If con Is Nothing Then
            Return ExecUpdate(sql, ParamList, DataVersion)
        Else
            Return ExecUpdate(con, trans, sql, ParamList, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' 賞与その他設定
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NewNaibuID"></param>
    ''' <param name="UserID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CreateShoyoSonota(ByVal JimushoID As String, _
                                      ByVal OldNaibuID As Integer, _
                                      ByVal NewNaibuID As Integer, _
                                      ByVal GyomuDate As String, _
                                      ByVal UserID As String, _
                                      Optional ByVal con As SqlConnection = Nothing, _
                                      Optional ByVal trans As SqlTransaction = Nothing, _
                                      Optional ByVal DataVersion As Integer = 0) As Integer


        ' Copies the rows of M_NkyShoyoSonota with the same period rule. This table carries fewer
        ' columns than the payment and deduction tables, but the key and date handling are the
        ' same.
        Dim ParamList As New ParameterCollection

        'SQL生成
        Dim StrSQL As New System.Text.StringBuilder

        StrSQL.Append("INSERT INTO M_NkyShoyoSonota ")
        StrSQL.Append("           (JimushoID ")
        StrSQL.Append("           ,NaibuID ")
        StrSQL.Append("           ,KoumokuKbn ")
        StrSQL.Append("           ,KoumokuID ")
        StrSQL.Append("           ,StartYmd ")
        StrSQL.Append("           ,EndYmd ")
        StrSQL.Append("           ,KoumokuName ")
        StrSQL.Append("           ,KoumokuUseFlg ")
        StrSQL.Append("           ,KoumokuZokuseiCode ")
        StrSQL.Append("           ,TitlePrintKbn ")
        StrSQL.Append("           ,HyojiJunjo ")
        StrSQL.Append("           ,LastUpdateUserID ")
        StrSQL.Append("           ,LastUpdateTime) ")
        ' The INSERT and SELECT lists pair by position, not by name. Reordering one list without
        ' the other would store values in the wrong columns, or fail on a type mismatch.
        StrSQL.Append("SELECT JimushoID ")
        StrSQL.Append("      ,@NewNaibuID ")
        StrSQL.Append("      ,KoumokuKbn ")
        StrSQL.Append("      ,KoumokuID ")
        ' Example: with business date G, a row from S to E, where S is on or before G and E is on
        ' or after G, becomes '00000000' to E under NewNaibuID.
        StrSQL.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        StrSQL.Append("      ,EndYmd ")
        StrSQL.Append("      ,KoumokuName ")
        StrSQL.Append("      ,KoumokuUseFlg ")
        StrSQL.Append("      ,KoumokuZokuseiCode ")
        StrSQL.Append("      ,TitlePrintKbn ")
        StrSQL.Append("      ,HyojiJunjo ")
        StrSQL.Append("      ,@UserID ")
        StrSQL.Append("      ,GETDATE() ")
        StrSQL.Append("  FROM M_NkyShoyoSonota ")
        '雇用費対応
        StrSQL.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")

        Dim sql As String = StrSQL.ToString
        ParamList.Add("@JimushoID", JimushoID)
        ParamList.Add("@OldNaibuID", OldNaibuID)
        ParamList.Add("@NewNaibuID", NewNaibuID)
        ParamList.Add("@GyomuDate", GyomuDate)
        ParamList.Add("@UserID", UserID)

        ' As elsewhere, passing a connection is what allows this copy to run inside the same
        ' transaction as the other table copies.
        If con Is Nothing Then
            Return ExecUpdate(sql, ParamList, DataVersion)
        Else
            Return ExecUpdate(con, trans, sql, ParamList, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' 賞与項目属性
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NewNaibuID"></param>
    ''' <param name="UserID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CreateShoyoKoumokuZokusei(ByVal JimushoID As String, _
                                              ByVal OldNaibuID As Integer, _
                                              ByVal NewNaibuID As Integer, _
                                              ByVal GyomuDate As String, _
                                              ByVal UserID As String, _
                                              Optional ByVal con As SqlConnection = Nothing, _
                                              Optional ByVal trans As SqlTransaction = Nothing, _
                                              Optional ByVal DataVersion As Integer = 0) As Integer


        ' Copies the item attribute rows in M_NkyShoyoKoumokuZokusei. These are keyed by
        ' KoumokuKbn and KoumokuZokuseiCode instead of an item ID, and they use the same period
        ' rule.
        Dim ParamList As New ParameterCollection

        'SQL生成
        Dim StrSQL As New System.Text.StringBuilder

        StrSQL.Append("INSERT INTO M_NkyShoyoKoumokuZokusei ")
        StrSQL.Append("           (JimushoID ")
        StrSQL.Append("           ,NaibuID ")
        StrSQL.Append("           ,KoumokuKbn ")
        StrSQL.Append("           ,KoumokuZokuseiCode ")
        StrSQL.Append("           ,StartYmd ")
        StrSQL.Append("           ,EndYmd ")
        StrSQL.Append("           ,KoumokuZokuseiName ")
        StrSQL.Append("           ,Comment ")
        StrSQL.Append("           ,LastUpdateUserID ")
        StrSQL.Append("           ,LastUpdateTime) ")
        ' KoumokuZokuseiCode is copied as stored, so attribute codes under NewNaibuID match those
        ' under OldNaibuID. The item tables above keep the same codes in their own copied rows.
        StrSQL.Append("SELECT JimushoID ")
        StrSQL.Append("      ,@NewNaibuID ")
        StrSQL.Append("      ,KoumokuKbn ")
        StrSQL.Append("      ,KoumokuZokuseiCode ")
        ' The same clamp applies: the attribute period in force on the business date starts at
        ' '00000000' in the copy, and later periods keep their own start dates.
        StrSQL.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        StrSQL.Append("      ,EndYmd ")
        StrSQL.Append("      ,KoumokuZokuseiName ")
        StrSQL.Append("      ,Comment ")
        StrSQL.Append("      ,@UserID ")
        StrSQL.Append("      ,GETDATE() ")
        StrSQL.Append("  FROM M_NkyShoyoKoumokuZokusei ")
        '雇用費対応
        StrSQL.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")


        Dim sql As String = StrSQL.ToString
        ParamList.Add("@JimushoID", JimushoID)
        ParamList.Add("@OldNaibuID", OldNaibuID)
        ParamList.Add("@NewNaibuID", NewNaibuID)
        ParamList.Add("@GyomuDate", GyomuDate)
        ParamList.Add("@UserID", UserID)

        ' DataVersion reaches ExecUpdate unchanged, and nothing in this method reads or alters it.
        If con Is Nothing Then
            Return ExecUpdate(sql, ParamList, DataVersion)
        Else
            Return ExecUpdate(con, trans, sql, ParamList, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' 賞与設定レイアウト
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NewNaibuID"></param>
    ''' <param name="UserID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CreateShoyoLayout(ByVal JimushoID As String, _
                                      ByVal OldNaibuID As Integer, _
                                      ByVal NewNaibuID As Integer, _
                                      ByVal GyomuDate As String, _
                                      ByVal UserID As String, _
                                      Optional ByVal con As SqlConnection = Nothing, _
                                      Optional ByVal trans As SqlTransaction = Nothing, _
                                      Optional ByVal DataVersion As Integer = 0) As Integer


        ' Copies the bonus layout rows in M_NkyShoyoLayout, which carry KoyouKbnID and
        ' KoumokuLayoutID as well as the item keys. Dates are handled as in the other dated
        ' copies.
        Dim ParamList As New ParameterCollection

        'SQL生成
        Dim StrSQL As New System.Text.StringBuilder

        StrSQL.Append("INSERT INTO M_NkyShoyoLayout ")
        StrSQL.Append("           (JimushoID ")
        StrSQL.Append("           ,NaibuID ")
        StrSQL.Append("           ,KoyouKbnID ")
        StrSQL.Append("           ,KoumokuLayoutID ")
        StrSQL.Append("           ,StartYmd ")
        StrSQL.Append("           ,EndYmd ")
        StrSQL.Append("           ,KoumokuKbn ")
        StrSQL.Append("           ,KoumokuID ")
        StrSQL.Append("           ,KoumokuDisplayName ")
        StrSQL.Append("           ,KoumokuHyojiNameKbn ")
        StrSQL.Append("           ,LastUpdateUserID ")
        StrSQL.Append("           ,LastUpdateTime) ")
        ' KoyouKbnID and KoumokuLayoutID are copied unchanged, so each layout position and its
        ' display settings carry over as they were under OldNaibuID.
        StrSQL.Append("SELECT JimushoID ")
        StrSQL.Append("      ,@NewNaibuID ")
        StrSQL.Append("      ,KoyouKbnID ")
        StrSQL.Append("      ,KoumokuLayoutID ")
        ' Example: with business date G, a layout row that started on G itself meets the <= test,
        ' so its copy starts at '00000000'. One that starts the day after G keeps its start date.
        StrSQL.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        StrSQL.Append("      ,EndYmd ")
        StrSQL.Append("      ,KoumokuKbn ")
        StrSQL.Append("      ,KoumokuID ")
        StrSQL.Append("      ,KoumokuDisplayName ")
        StrSQL.Append("      ,KoumokuHyojiNameKbn ")
        StrSQL.Append("      ,@UserID ")
        StrSQL.Append("      ,GETDATE() ")
        StrSQL.Append("  FROM M_NkyShoyoLayout ")
        '雇用費対応
        StrSQL.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")

        Dim sql As String = StrSQL.ToString
        ParamList.Add("@JimushoID", JimushoID)
        ParamList.Add("@OldNaibuID", OldNaibuID)
        ParamList.Add("@NewNaibuID", NewNaibuID)
        ParamList.Add("@GyomuDate", GyomuDate)
        ParamList.Add("@UserID", UserID)

        ' The connection branch is chosen only by whether con is Nothing. A transaction passed
        ' without a connection is not used.
        If con Is Nothing Then
            Return ExecUpdate(sql, ParamList, DataVersion)
        Else
            Return ExecUpdate(con, trans, sql, ParamList, DataVersion)
        End If
    End Function


    ''' <summary>
    ''' 出力様式
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NewNaibuID"></param>
    ''' <param name="UserID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CreateOutputStyle(ByVal JimushoID As String, _
                                      ByVal OldNaibuID As Integer, _
                                      ByVal NewNaibuID As Integer, _
                                      ByVal GyomuDate As String, _
                                      ByVal UserID As String, _
                                      Optional ByVal con As SqlConnection = Nothing, _
                                      Optional ByVal trans As SqlTransaction = Nothing, _
                                      Optional ByVal DataVersion As Integer = 0) As Integer


        ' Copies output style rows in M_NkyOutputStyle, keyed by OutputStyleType and
        ' OutputStyleCode. It uses the same EndYmd filter and StartYmd clamp.
        Dim ParamList As New ParameterCollection

        'SQL生成
        Dim StrSQL As New System.Text.StringBuilder

        StrSQL.Append("INSERT INTO M_NkyOutputStyle ")
        StrSQL.Append("           (JimushoID ")
        StrSQL.Append("           ,NaibuID ")
        StrSQL.Append("           ,OutputStyleType ")
        StrSQL.Append("           ,OutputStyleCode ")
        StrSQL.Append("           ,StartYmd ")
        StrSQL.Append("           ,EndYmd ")
        StrSQL.Append("           ,OutputStyleName ")
        StrSQL.Append("           ,OutputStyleKbn ")
        StrSQL.Append("           ,OutputStyleValue ")
        StrSQL.Append("           ,LastUpdateUserID ")
        StrSQL.Append("           ,LastUpdateTime) ")
        ' OutputStyleName, OutputStyleKbn and OutputStyleValue are copied verbatim. Only NaibuID,
        ' StartYmd and the update stamp differ from the source row.
        StrSQL.Append("SELECT JimushoID ")
        StrSQL.Append("      ,@NewNaibuID ")
        StrSQL.Append("      ,OutputStyleType ")
        StrSQL.Append("      ,OutputStyleCode ")
        ' Because StartYmd is rewritten for every row that began on or before the business date,
        ' the copy holds one open-from-the-start period for each style code that is in force on
        ' that date.
        StrSQL.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        StrSQL.Append("      ,EndYmd ")
        StrSQL.Append("      ,OutputStyleName ")
        StrSQL.Append("      ,OutputStyleKbn ")
        StrSQL.Append("      ,OutputStyleValue ")
        StrSQL.Append("      ,@UserID ")
        StrSQL.Append("      ,GETDATE() ")
        StrSQL.Append("  FROM M_NkyOutputStyle ")
        '雇用費対応
        StrSQL.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")

        Dim sql As String = StrSQL.ToString
        ParamList.Add("@JimushoID", JimushoID)
        ParamList.Add("@OldNaibuID", OldNaibuID)
        ParamList.Add("@NewNaibuID", NewNaibuID)
        ParamList.Add("@GyomuDate", GyomuDate)
        ParamList.Add("@UserID", UserID)

        ' The insert runs as a single statement, so the rows for this table are copied together or
        ' not at all. Grouping it with the other tables depends on the caller's transaction.
        If con Is Nothing Then
            Return ExecUpdate(sql, ParamList, DataVersion)
        Else
            Return ExecUpdate(con, trans, sql, ParamList, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' 金種
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NewNaibuID"></param>
    ''' <param name="UserID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CreateKinshu(ByVal JimushoID As String, _
                                 ByVal OldNaibuID As Integer, _
                                 ByVal NewNaibuID As Integer, _
                                 ByVal GyomuDate As String, _
                                 ByVal UserID As String, _
                                 Optional ByVal con As SqlConnection = Nothing, _
                                 Optional ByVal trans As SqlTransaction = Nothing, _
                                 Optional ByVal DataVersion As Integer = 0) As Integer


        ' Copies the rows of M_NkyKinshu, keyed by KinshuID, with the same period rule. Kinshu and
        ' KinshuUseFlg are copied as stored.
        Dim ParamList As New ParameterCollection

        'SQL生成
        Dim StrSQL As New System.Text.StringBuilder

        StrSQL.Append("INSERT INTO M_NkyKinshu ")
        StrSQL.Append("           (JimushoID ")
        StrSQL.Append("           ,NaibuID ")
        StrSQL.Append("           ,KinshuID ")
        StrSQL.Append("           ,StartYmd ")
        StrSQL.Append("           ,EndYmd ")
        StrSQL.Append("           ,Kinshu ")
        StrSQL.Append("           ,KinshuUseFlg ")
        StrSQL.Append("           ,LastUpdateUserID ")
        StrSQL.Append("           ,LastUpdateTime) ")
        StrSQL.Append("SELECT JimushoID ")
        StrSQL.Append("      ,@NewNaibuID ")
        StrSQL.Append("      ,KinshuID ")
        ' Example: with business date G, a row with StartYmd after G and EndYmd after G passes the
        ' filter and keeps its own StartYmd. A row with EndYmd before G is never read.
        StrSQL.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        StrSQL.Append("      ,EndYmd ")
        StrSQL.Append("      ,Kinshu ")
        StrSQL.Append("      ,KinshuUseFlg ")
        StrSQL.Append("      ,@UserID ")
        StrSQL.Append("      ,GETDATE() ")
        StrSQL.Append("  FROM M_NkyKinshu ")
        '雇用費対応
        StrSQL.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")

        Dim sql As String = StrSQL.ToString
        ParamList.Add("@JimushoID", JimushoID)
        ParamList.Add("@OldNaibuID", OldNaibuID)
        ParamList.Add("@NewNaibuID", NewNaibuID)
        ParamList.Add("@GyomuDate", GyomuDate)
        ParamList.Add("@UserID", UserID)

        ' The function returns whatever ExecUpdate returns for this statement, on either path.
        If con Is Nothing Then
            Return ExecUpdate(sql, ParamList, DataVersion)
        Else
            Return ExecUpdate(con, trans, sql, ParamList, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' データ項目一覧
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NewNaibuID"></param>
    ''' <param name="UserID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CreateDataKoumoku(ByVal JimushoID As String, _
                                      ByVal OldNaibuID As Integer, _
                                      ByVal NewNaibuID As Integer, _
                                      ByVal GyomuDate As String, _
                                      ByVal UserID As String, _
                                      Optional ByVal con As SqlConnection = Nothing, _
                                      Optional ByVal trans As SqlTransaction = Nothing, _
                                      Optional ByVal DataVersion As Integer = 0) As Integer


        ' Copies data item definitions in M_NkyDataKoumoku, keyed by DataKoumokuKbn, DataKoumokuID
        ' and DataSubKoumokuID. It uses the same date rule as the other dated tables.
        Dim ParamList As New ParameterCollection

        'SQL生成
        Dim StrSQL As New System.Text.StringBuilder

        StrSQL.Append("INSERT INTO  M_NkyDataKoumoku ")
        StrSQL.Append("     ( JimushoID ")
        StrSQL.Append("      , NaibuID ")
        StrSQL.Append("      , DataKoumokuKbn ")
        StrSQL.Append("      , DataKoumokuID ")
        StrSQL.Append("      , DataSubKoumokuID ")
        StrSQL.Append("      , StartYmd ")
        StrSQL.Append("      , EndYmd ")
        StrSQL.Append("      , DataKoumokuName ")
        StrSQL.Append("      , DataKoumokuTable ")
        StrSQL.Append("      , DataKoumokuColumn ")
        StrSQL.Append("      , DataKoumokuUpdateFlg ")
        StrSQL.Append("      , HyojiJunjo ")
        StrSQL.Append("      , LastUpdateUserID ")
        StrSQL.Append("      , LastUpdateTime) ")
        ' DataKoumokuTable and DataKoumokuColumn are copied as stored text. Each copied definition
        ' therefore names the same table and column as its source.
        StrSQL.Append("SELECT  JimushoID ")
        StrSQL.Append("      ,@NewNaibuID ")
        StrSQL.Append("      , DataKoumokuKbn ")
        StrSQL.Append("      , DataKoumokuID ")
        StrSQL.Append("      , DataSubKoumokuID ")
        ' The stored data item periods are clamped the same way: a definition in force on the
        ' business date starts at '00000000' under NewNaibuID.
        StrSQL.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        StrSQL.Append("      , EndYmd ")
        StrSQL.Append("      , DataKoumokuName ")
        StrSQL.Append("      , DataKoumokuTable ")
        StrSQL.Append("      , DataKoumokuColumn ")
        StrSQL.Append("      , DataKoumokuUpdateFlg ")
        StrSQL.Append("      , HyojiJunjo ")
        StrSQL.Append("      ,@UserID ")
        StrSQL.Append("      ,GETDATE() ")
        StrSQL.Append("  FROM  M_NkyDataKoumoku ")
        '雇用費対応
        StrSQL.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")

        Dim sql As String = StrSQL.ToString
        ParamList.Add("@JimushoID", JimushoID)
        ParamList.Add("@OldNaibuID", OldNaibuID)
        ParamList.Add("@NewNaibuID", NewNaibuID)
        ParamList.Add("@GyomuDate", GyomuDate)
        ParamList.Add("@UserID", UserID)

        ' The dispatch is identical to the other methods, so this copy can share a connection and
        ' transaction with them.
        If con Is Nothing Then
            Return ExecUpdate(sql, ParamList, DataVersion)
        Else
            Return ExecUpdate(con, trans, sql, ParamList, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' データ項目リスト
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NewNaibuID"></param>
    ''' <param name="UserID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CreateDataList(ByVal JimushoID As String, _
                                   ByVal OldNaibuID As Integer, _
                                   ByVal NewNaibuID As Integer, _
                                   ByVal GyomuDate As String, _
                                   ByVal UserID As String, _
                                   Optional ByVal con As SqlConnection = Nothing, _
                                   Optional ByVal trans As SqlTransaction = Nothing, _
                                   Optional ByVal DataVersion As Integer = 0) As Integer


        ' Copies the data list headers in T_NkyDataList. It has no date filter, and the table has
        ' no StartYmd or EndYmd, so every row of the office under OldNaibuID is copied whatever
        ' GyomuDate is passed.
        Dim ParamList As New ParameterCollection

        'SQL生成
        Dim StrSQL As New System.Text.StringBuilder

        StrSQL.Append("INSERT INTO  T_NkyDataList ")
        StrSQL.Append("     ( JimushoID ")
        StrSQL.Append("      , NaibuID ")
        StrSQL.Append("      , DataListID ")
        StrSQL.Append("      , DataListName ")
        StrSQL.Append("      , LastUpdateUserID ")
        StrSQL.Append("      , LastUpdateTime) ")
        ' DataListID is copied unchanged, so each list keeps its ID under NewNaibuID. Because
        ' nothing checks the target first, calling this twice inserts each list again.
        StrSQL.Append("SELECT  JimushoID ")
        StrSQL.Append("      ,@NewNaibuID ")
        StrSQL.Append("      , DataListID ")
        StrSQL.Append("      , DataListName ")
        StrSQL.Append("      ,@UserID ")
        StrSQL.Append("      ,GETDATE() ")
        StrSQL.Append("  FROM  T_NkyDataList ")
        StrSQL.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) ")

        Dim sql As String = StrSQL.ToString
        ParamList.Add("@JimushoID", JimushoID)
        ParamList.Add("@OldNaibuID", OldNaibuID)
        ParamList.Add("@NewNaibuID", NewNaibuID)
        ParamList.Add("@GyomuDate", GyomuDate)
        ParamList.Add("@UserID", UserID)

        ' The call path matches the other copies. With a connection, the insert runs under the
        ' caller's transaction.
        If con Is Nothing Then
            Return ExecUpdate(sql, ParamList, DataVersion)
        Else
            Return ExecUpdate(con, trans, sql, ParamList, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' データ項目リスト明細
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NewNaibuID"></param>
    ''' <param name="UserID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CreateDataListMeisai(ByVal JimushoID As String, _
                                         ByVal OldNaibuID As Integer, _
                                         ByVal NewNaibuID As Integer, _
                                         ByVal GyomuDate As String, _
                                         ByVal UserID As String, _
                                         Optional ByVal con As SqlConnection = Nothing, _
                                         Optional ByVal trans As SqlTransaction = Nothing, _
                                         Optional ByVal DataVersion As Integer = 0) As Integer


        ' Copies the data list detail rows in T_NkyDataListMeisai. Like the header copy, it has no
        ' date filter and takes every row of the office under OldNaibuID.
        Dim ParamList As New ParameterCollection

        'SQL生成
        Dim StrSQL As New System.Text.StringBuilder

        StrSQL.Append("INSERT INTO  T_NkyDataListMeisai ")
        StrSQL.Append("     ( JimushoID ")
        StrSQL.Append("      , NaibuID ")
        StrSQL.Append("      , DataListID ")
        StrSQL.Append("      , DataListMeisaiID ")
        StrSQL.Append("      , DataKoumokuKbn ")
        StrSQL.Append("      , DataKoumokuID ")
        StrSQL.Append("      , DataSubKoumokuID ")
        StrSQL.Append("      , DataKoumokuName ")
        StrSQL.Append("      , LastUpdateUserID ")
        StrSQL.Append("      , LastUpdateTime) ")
        ' DataListID and DataListMeisaiID are copied unchanged. Detail rows under NewNaibuID
        ' therefore carry the same list IDs as the headers that CreateDataList copies for the same
        ' pair of NaibuIDs.
        StrSQL.Append("SELECT  JimushoID ")
        StrSQL.Append("      ,@NewNaibuID ")
        StrSQL.Append("      , DataListID ")
        StrSQL.Append("      , DataListMeisaiID ")
        StrSQL.Append("      , DataKoumokuKbn ")
        StrSQL.Append("      , DataKoumokuID ")
        StrSQL.Append("      , DataSubKoumokuID ")
        ' DataKoumokuKbn, DataKoumokuID, DataSubKoumokuID and DataKoumokuName are copied as
        ' stored. They are not checked against the M_NkyDataKoumoku rows that CreateDataKoumoku
        ' keeps under its date filter.
        StrSQL.Append("      , DataKoumokuName ")
        StrSQL.Append("      ,@UserID ")
        StrSQL.Append("      ,GETDATE() ")
        StrSQL.Append("  FROM  T_NkyDataListMeisai ")
        StrSQL.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) ")

        Dim sql As String = StrSQL.ToString
        ParamList.Add("@JimushoID", JimushoID)
        ParamList.Add("@OldNaibuID", OldNaibuID)
        ParamList.Add("@NewNaibuID", NewNaibuID)
        ParamList.Add("@GyomuDate", GyomuDate)
        ParamList.Add("@UserID", UserID)

        ' The result from ExecUpdate is returned directly. A value showing that no rows were
        ' inserted is not treated as an error here.
        If con Is Nothing Then
            Return ExecUpdate(sql, ParamList, DataVersion)
        Else
            Return ExecUpdate(con, trans, sql, ParamList, DataVersion)
        End If
    End Function

#End Region

End Class
