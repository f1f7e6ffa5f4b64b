' Reads a company's payroll data for one pay month, copies its detail rows into the matching
' calculation tables, and deletes detail rows for a list of employees. Each public method builds
' its SQL text and a ParameterCollection, then calls a DacBase executor. When con is Nothing it
' uses the overload without a connection; otherwise it passes the caller's connection and
' transaction, so a sequence of reads, deletes and inserts can share one transaction. Selects hand
' the executor a factory from the schema region that creates the case-sensitive DataSet for the
' result. The insert methods take a DataSet whose table names match the tables the selects read,
' and the page-level selects and the delete turn a comma-separated KanriID list into numbered
' parameters through GetKanriIDParamList.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess

Imports Jalnorex.Ixvorio.Nky.Data

Imports System.Text

''' <summary>
''' 給与明細再計算用のデータアクセスクラス
''' </summary>
<ClassVersion("12.1.0")> _
Public Class NkyKyuyoMeisaiAllReCalcDac
    Inherits DacBase

#Region "Select"

    ''' <summary>
    ''' 給与月別支給日の情報を取得
    ''' </summary>
    ''' <param name="jimushoID">事務所ＩＤ</param>
    ''' <param name="naibuID">内部ＩＤ</param>
    ''' <param name="gyomuDate">業務日付</param>
    ''' <param name="con">コネクション ※トランザクションを使用する場合に設定</param>
    ''' <param name="trans">トランザクション ※トランザクションを使用する場合に設定</param>
    ''' <returns>給与月別支給日情報</returns>
    Public Function SelectInfoKyuyoLastTsuki(ByVal jimushoID As String, _
                                             ByVal naibuID As Integer, _
                                             ByVal gyomuDate As String, _
                                             Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                             Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                             Optional ByVal dataVersion As Integer = 0) As DataSet

        ' SQL text and parameters are built fresh on every call, so the method keeps no state
        ' between calls and can be reused on the same instance.
        Dim sql As New StringBuilder
        Dim params As New ParameterCollection

        ' Returns at most one row. Among pay-date rows with ShikyuKbnID 0, Kai 1 and InputFlg 1
        ' whose StartYmd to EndYmd range contains the business date, ORDER BY Tsuki DESC with
        ' TOP(1) keeps the highest month. Example: if rows for Tsuki 4 and Tsuki 5 both cover the
        ' date, only the Tsuki 5 row comes back. If no row covers the date, the result table is
        ' empty, so callers must check the row count before reading a month.
        sql.Append("SELECT TOP(1) ")
        sql.Append("      JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,ShikyuKbnID ")
        sql.Append("      ,Tsuki ")
        sql.Append("      ,Kai ")
        sql.Append("      ,StartYmd ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,Shikyubi ")
        sql.Append("      ,InputFlg ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM M_NkyKyuyoShikyubi ")
        sql.Append("  WHERE (JimushoID = @JimushoID) ")
        sql.Append("      AND (NaibuID = @NaibuID) ")
        sql.Append("      AND (ShikyuKbnID = 0) ")
        sql.Append("      AND (Kai = 1) ")
        ' BETWEEN is inclusive at both ends, so a business date equal to StartYmd or EndYmd still
        ' matches. gyomuDate is sent as a string, so it must be in a form that compares correctly
        ' with these two columns on the server.
        sql.Append("      AND (@GyomuDate BETWEEN StartYmd AND EndYmd) ")
        sql.Append("      AND (InputFlg = 1) ")
        sql.Append("  ORDER BY Tsuki DESC ")

        ' The names must match the @ placeholders in the SQL text exactly. Binding is by name, so
        ' the order of these Add calls does not matter.
        params.Add("@JimushoID", jimushoID)
        params.Add("@NaibuID", naibuID)
        params.Add("@GyomuDate", gyomuDate)

        ' A caller that passes a connection should pass its transaction too, so that this read
        ' runs inside that transaction and sees rows the transaction has already written.
        If con Is Nothing Then
            ' GeKyuyoShikyubiTableInfo supplies a typed NkyKyuyoShikyubiData, so the columns
            ' listed above must fit that schema.
            Return Me.ExecSelect(sql.ToString, params, AddressOf Me.GeKyuyoShikyubiTableInfo, dataVersion)
        Else
            Return Me.ExecSelect(con, trans, sql.ToString, params, AddressOf Me.GeKyuyoShikyubiTableInfo, dataVersion)
        End If
    End Function

    ''' <summary>
    ''' 給与計算対象の対象者リストを取得
    ''' </summary>
    ''' <param name="jimushoID">事務所ＩＤ</param>
    ''' <param name="naibuID">内部ＩＤ</param>
    ''' <param name="gyomuDate">業務日付</param>
    ''' <param name="tsuki">月</param>
    ''' <param name="con">コネクション ※トランザクションを使用する場合に設定</param>
    ''' <param name="trans">トランザクション ※トランザクションを使用する場合に設定</param>
    ''' <returns>給与計算対象の対象者リストとDB接続切断した状態のDB情報</returns>
    Public Function SelectInfoKyuyoShainList(ByVal jimushoID As String, _
                                             ByVal naibuID As Integer, _
                                             ByVal gyomuDate As String, _
                                             ByVal tsuki As Integer, _
                                             Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                             Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                             Optional ByVal dataVersion As Integer = 0) As DataSet

        ' Like the other selects, this builds its SQL and parameters locally and touches no shared
        ' field of the class.
        Dim sql As New StringBuilder
        Dim params As New ParameterCollection

        ' Returns one row per matching join result, with the employee's KanriID, KoyouKbnID, code,
        ' name, the per-employee pay date and HendoTsukinhiInputKbn. KanriID values from this list
        ' are the ones later passed, joined with commas, to the kanriID parameter of the detail
        ' selects and the delete.
        sql.Append("SELECT ShainInfo.KanriID ")
        sql.Append("      ,ShainInfo.KoyouKbnID ")
        sql.Append("      ,ShainInfo.ShainCode ")
        sql.Append("      ,ShainInfo.ShainName ")
        sql.Append("      ,KyuyoShikyu.Shikyubi ")
        sql.Append("      ,ShainInfo.HendoTsukinhiInputKbn ")
        sql.Append("  FROM M_NkyShainInfo ShainInfo ")
        ' The INNER JOIN keeps only employees who already have a detail row for @Tsuki with Kai 1
        ' and LockFlg 0. An employee with no detail row for the month, or with only a locked one,
        ' is left out of the list.
        sql.Append("      INNER JOIN T_NkyKyuyoMeisai KyuyoMeisai ")
        sql.Append("          ON ShainInfo.JimushoID = KyuyoMeisai.JimushoID ")
        sql.Append("              AND ShainInfo.NaibuID = KyuyoMeisai.NaibuID ")
        sql.Append("              AND ShainInfo.KanriID = KyuyoMeisai.KanriID ")
        sql.Append("              AND KyuyoMeisai.Tsuki = @Tsuki ")
        sql.Append("              AND KyuyoMeisai.Kai = 1 ")
        sql.Append("              AND KyuyoMeisai.LockFlg = 0 ")
        ' The LEFT JOIN keeps employees who have no employee-specific pay date for the month. For
        ' them Shikyubi comes back as DBNull, which readers of the result must handle.
        sql.Append("      LEFT JOIN M_NkyShainKyuyoShikyubi KyuyoShikyu ")
        sql.Append("          ON ShainInfo.JimushoID = KyuyoShikyu.JimushoID ")
        sql.Append("              AND ShainInfo.NaibuID = KyuyoShikyu.NaibuID ")
        sql.Append("              AND ShainInfo.KanriID = KyuyoShikyu.KanriID ")
        sql.Append("              AND KyuyoShikyu.Tsuki = @Tsuki ")
        sql.Append("              AND KyuyoShikyu.Kai = 1 ")
        sql.Append("  WHERE (ShainInfo.JimushoID = @JimushoID) ")
        sql.Append("      AND (ShainInfo.NaibuID = @NaibuID) ")
        ' The employee must be valid on the business date. This check uses the employee record's
        ' own StartYmd and EndYmd, and both ends are inclusive.
        sql.Append("      AND (@GyomuDate BETWEEN ShainInfo.StartYmd AND ShainInfo.EndYmd) ")


        ' @Tsuki appears twice in the SQL, once in each join, but is added only once because both
        ' places share the named parameter.
        params.Add("@JimushoID", jimushoID)
        params.Add("@NaibuID", naibuID)
        params.Add("@GyomuDate", gyomuDate)
        params.Add("@Tsuki", tsuki)

        If con Is Nothing Then
            ' GeDBTableInfo returns an untyped DataSet with one empty table named T_Data, so no
            ' columns are predefined for this result and callers read it by the column names
            ' selected above.
            Return Me.ExecSelect(sql.ToString, params, AddressOf Me.GeDBTableInfo, dataVersion)
        Else
            Return Me.ExecSelect(con, trans, sql.ToString, params, AddressOf Me.GeDBTableInfo, dataVersion)
        End If

    End Function

    ''' <summary>
    ''' 給与明細情報を取得
    ''' </summary>
    ''' <param name="jimushoID">事務所ＩＤ</param>
    ''' <param name="naibuID">内部ＩＤ</param>
    ''' <param name="tsuki">月</param>
    ''' <param name="kanriID">管理ＩＤ（カンマ区切り）</param>
    ''' <param name="con">コネクション ※トランザクションを使用する場合に設定</param>
    ''' <param name="trans">トランザクション ※トランザクションを使用する場合に設定</param>
    ''' <returns>給与明細情報</returns>
    Public Function SelectInfoKyuyoMeisai(ByVal jimushoID As String, _
                                          ByVal naibuID As Integer, _
                                          ByVal tsuki As Integer, _
                                          ByVal kanriID As String, _
                                          Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                          Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                          Optional ByVal dataVersion As Integer = 0) As DataSet

        ' The fixed conditions go into the collection before GetSelectSQL is called, because that
        ' helper receives the same collection together with the typed NkyKyuyoMeisaiData and the
        ' table name.
        Dim params As New ParameterCollection
        Dim sql As New StringBuilder

        params.Add("@JimushoID", jimushoID)
        params.Add("@NaibuID", naibuID)
        params.Add("@Tsuki", tsuki)
        ' Kai is fixed to 1 here. The page-level selects below filter only on JimushoID, NaibuID,
        ' Tsuki and KanriID and return rows for any Kai value.
        params.Add("@Kai", 1)

        ' The column list of the generated SELECT comes from GetSelectSQL and the typed
        ' NkyKyuyoMeisaiData rather than from text written here.
        sql.Append(GetSelectSQL(New NkyKyuyoMeisaiData, params, "T_NkyKyuyoMeisai"))
        ' The appended text begins with AND, so it extends the condition that GetSelectSQL ends
        ' with. The KanriID placeholders are added to the same collection. Example: kanriID
        ' "10,11" appends AND KanriID IN(@KanriID0,@KanriID1), with the values "10" and "11".
        sql.AppendFormat("    AND KanriID IN({0})", GetKanriIDParamList(kanriID, params))

        If con Is Nothing Then
            ' GetKyuyoMeisaiDataSet supplies the typed NkyKyuyoMeisaiData as the result container.
            ' Its table is later read by InsertInfoKyuyoCalc under the name T_NkyKyuyoMeisai.
            Return Me.ExecSelect(sql.ToString(), params, AddressOf Me.GetKyuyoMeisaiDataSet, dataVersion)
        Else
            Return Me.ExecSelect(con, trans, sql.ToString(), params, AddressOf Me.GetKyuyoMeisaiDataSet, dataVersion)
        End If

    End Function

    ''' <summary>
    ''' 給与明細個人勤怠情報取得
    ''' </summary>
    ''' <param name="jimushoID">事務所ＩＤ</param>
    ''' <param name="naibuID">内部ＩＤ</param>
    ''' <param name="tsuki">月</param>
    ''' <param name="kanriID">管理ＩＤ（カンマ区切り）</param>
    ''' <param name="con">（任意）コネクション</param>
    ''' <param name="trans">（任意）トランザクション</param>
    ''' <param name="dataVersion">（任意）データバージョン</param>
    ''' <returns>給与明細個人勤怠情報</returns>
    Public Function SelectInfoKyuyoMeisaiKintai(ByVal jimushoID As String, _
                                                ByVal naibuID As Integer, _
                                                ByVal tsuki As Integer, _
                                                ByVal kanriID As String, _
                                                Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                                Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                                Optional ByVal dataVersion As Integer = 0) As DataSet

        ' Only the KanriID parameters come from the helper. The other three are added after the
        ' SQL is built.
        Dim params As New ParameterCollection
        Dim sql As New StringBuilder

        ' Reads every attendance-page row of the month for the listed employees. Except for
        ' RowVersion and LastUpdateTime, these columns are the ones InsertInfoKyuyoCalcKintai
        ' copies from a table named T_NkyKyuyoMeisaiKintai, so a column added here must also be
        ' added there to be carried into the calculation table.
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,Tsuki ")
        sql.Append("      ,Kai ")
        sql.Append("      ,KanriID ")
        sql.Append("      ,KoyouKbnID ")
        sql.Append("      ,KoumokuLayoutID ")
        sql.Append("      ,KoumokuKbn ")
        sql.Append("      ,KoumokuID ")
        sql.Append("      ,KoumokuDisplayName ")
        sql.Append("      ,KoumokuSetteichi ")
        sql.Append("      ,KoumokuSetteichiKbn ")
        sql.Append("      ,KoumokuZokuseiCode ")
        sql.Append("      ,KintaiInputKbn ")
        sql.Append("      ,KagenKbn ")
        sql.Append("      ,TitlePrintKbn ")
        sql.Append("      ,KoumokuKeisanShiki ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM T_NkyKyuyoMeisaiKintai ")
        sql.Append("  WHERE JimushoID = @JimushoID ")
        sql.Append("    AND NaibuID = @NaibuID ")
        sql.Append("    AND Tsuki = @Tsuki ")
        ' GetKanriIDParamList runs while the SQL text is built, so @KanriID0, @KanriID1 and the
        ' rest enter the collection before @JimushoID, @NaibuID and @Tsuki. Binding is by name, so
        ' this order has no effect. Example: "5" gives IN(@KanriID0).
        sql.AppendFormat("    AND KanriID IN({0}) ", GetKanriIDParamList(kanriID, params))

        params.Add("@JimushoID", jimushoID)
        params.Add("@NaibuID", naibuID)
        params.Add("@Tsuki", tsuki)

        If con Is Nothing Then
            ' GetKyuyoMeisaiKintaiDataSet supplies the typed NkyKyuyoMeisaiKintaiData for the
            ' result.
            Return Me.ExecSelect(sql.ToString, params, AddressOf Me.GetKyuyoMeisaiKintaiDataSet, dataVersion)
        Else
            Return Me.ExecSelect(con, trans, sql.ToString, params, AddressOf Me.GetKyuyoMeisaiKintaiDataSet, dataVersion)
        End If
    End Function

    ''' <summary>
    ''' 給与明細個人単価情報取得
    ''' </summary>
    ''' <param name="jimushoID">事務所ＩＤ</param>
    ''' <param name="naibuID">内部ＩＤ</param>
    ''' <param name="tsuki">月</param>
    ''' <param name="kanriID">管理ＩＤ（カンマ区切り）</param>
    ''' <param name="con">（任意）コネクション</param>
    ''' <param name="trans">（任意）トランザクション</param>
    ''' <param name="dataVersion">（任意）データバージョン</param>
    ''' <returns>給与明細個人単価情報</returns>
    Public Function SelectInfoKyuyoMeisaiTanka(ByVal jimushoID As String, _
                                               ByVal naibuID As Integer, _
                                               ByVal tsuki As Integer, _
                                               ByVal kanriID As String, _
                                               Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                               Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                               Optional ByVal dataVersion As Integer = 0) As DataSet

        ' Parameters and SQL are both local to this call. The collection gets its KanriID entries
        ' while the WHERE clause is appended.
        Dim params As New ParameterCollection
        Dim sql As New StringBuilder

        ' Reads the unit-price page rows of the month for the listed employees. Compared with the
        ' attendance page it adds the calculation and rounding columns (KoumokuKeisanKbn,
        ' TankaHasuShoriTanni, TankaHasuShoriKbn) and Hikazei, which InsertInfoKyuyoCalcTanka
        ' copies one-to-one.
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,Tsuki ")
        sql.Append("      ,Kai ")
        sql.Append("      ,KanriID ")
        sql.Append("      ,KoyouKbnID ")
        sql.Append("      ,KoumokuLayoutID ")
        sql.Append("      ,KoumokuKbn ")
        sql.Append("      ,KoumokuID ")
        sql.Append("      ,KoumokuDisplayName ")
        sql.Append("      ,KoumokuSetteichi ")
        sql.Append("      ,KoumokuSetteichiKbn ")
        sql.Append("      ,KoumokuZokuseiCode ")
        sql.Append("      ,KoumokuKeisanKbn ")
        sql.Append("      ,KoumokuKeisanShiki ")
        sql.Append("      ,TankaHasuShoriTanni ")
        sql.Append("      ,TankaHasuShoriKbn ")
        sql.Append("      ,TitlePrintKbn ")
        sql.Append("      ,Hikazei ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM T_NkyKyuyoMeisaiTanka ")
        sql.Append("  WHERE JimushoID = @JimushoID ")
        sql.Append("    AND NaibuID = @NaibuID ")
        sql.Append("    AND Tsuki = @Tsuki ")
        ' The IN list is built from kanriID, with quoted entries unquoted. Example: "'7','8'"
        ' gives IN(@KanriID0,@KanriID1) bound to "7" and "8".
        sql.AppendFormat("    AND KanriID IN({0}) ", GetKanriIDParamList(kanriID, params))

        params.Add("@JimushoID", jimushoID)
        params.Add("@NaibuID", naibuID)
        params.Add("@Tsuki", tsuki)

        If con Is Nothing Then
            ' GetKyuyoMeisaiTankaDataSet supplies the typed NkyKyuyoMeisaiTankaData as the result
            ' container.
            Return Me.ExecSelect(sql.ToString, params, AddressOf Me.GetKyuyoMeisaiTankaDataSet, dataVersion)
        Else
            Return Me.ExecSelect(con, trans, sql.ToString, params, AddressOf Me.GetKyuyoMeisaiTankaDataSet, dataVersion)
        End If
    End Function

    ''' <summary>
    ''' 給与明細個人支給頁情報取得
    ''' </summary>
    ''' <param name="jimushoID">事務所ＩＤ</param>
    ''' <param name="naibuID">内部ＩＤ</param>
    ''' <param name="tsuki">月</param>
    ''' <param name="kanriID">管理ＩＤ（カンマ区切り）</param>
    ''' <param name="con">（任意）コネクション</param>
    ''' <param name="trans">（任意）トランザクション</param>
    ''' <param name="dataVersion">（任意）データバージョン</param>
    ''' <returns>給与明細個人支給頁情報</returns>
    Public Function SelectInfoKyuyoMeisaiShikyu(ByVal jimushoID As String, _
                                                ByVal naibuID As Integer, _
                                                ByVal tsuki As Integer, _
                                                ByVal kanriID As String, _
                                                Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                                Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                                Optional ByVal dataVersion As Integer = 0) As DataSet

        ' As in the other page selects, the collection starts empty and is filled partly by
        ' GetKanriIDParamList and partly below.
        Dim params As New ParameterCollection
        Dim sql As New StringBuilder
        ' Reads the payment page rows of the month for the listed employees, including the
        ' rounding, taxable or non-taxable, and aggregation flag columns. Except for RowVersion
        ' and LastUpdateTime, these columns are what InsertInfoKyuyoCalcShikyu writes into the
        ' calculation payment table.
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,Tsuki ")
        sql.Append("      ,Kai ")
        sql.Append("      ,KanriID ")
        sql.Append("      ,KoyouKbnID ")
        sql.Append("      ,KoumokuLayoutID ")
        sql.Append("      ,KoumokuKbn ")
        sql.Append("      ,KoumokuID ")
        sql.Append("      ,KoumokuDisplayName ")
        sql.Append("      ,KoumokuSetteichi ")
        sql.Append("      ,KoumokuSetteichiKbn ")
        sql.Append("      ,KoumokuZokuseiCode ")
        sql.Append("      ,KoumokuKeisanKbn ")
        sql.Append("      ,KoumokuKeisanShiki ")
        sql.Append("      ,ShikyuHasuShori ")
        sql.Append("      ,TitlePrintKbn ")
        sql.Append("      ,KazeiTaisho ")
        sql.Append("      ,HikazeiTaisho ")
        sql.Append("      ,ChinginShukeiKbn ")
        sql.Append("      ,HoushuShukeiKbn ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM T_NkyKyuyoMeisaiShikyu ")
        sql.Append("  WHERE JimushoID = @JimushoID ")
        sql.Append("    AND NaibuID = @NaibuID ")
        sql.Append("    AND Tsuki = @Tsuki ")
        ' A null kanriID is treated as an empty list and still yields IN(@KanriID0), so the
        ' statement is always syntactically complete.
        sql.AppendFormat("    AND KanriID IN({0}) ", GetKanriIDParamList(kanriID, params))

        params.Add("@JimushoID", jimushoID)
        params.Add("@NaibuID", naibuID)
        params.Add("@Tsuki", tsuki)

        If con Is Nothing Then
            ' GetKyuyoMeisaiShikyuDataSet supplies the typed NkyKyuyoMeisaiShikyuData as the
            ' result container.
            Return Me.ExecSelect(sql.ToString, params, AddressOf Me.GetKyuyoMeisaiShikyuDataSet, dataVersion)
        Else
            Return Me.ExecSelect(con, trans, sql.ToString, params, AddressOf Me.GetKyuyoMeisaiShikyuDataSet, dataVersion)
        End If
    End Function

    ''' <summary>
    ''' 給与明細個人控除頁情報取得
    ''' </summary>
    ''' <param name="jimushoID">事務所ＩＤ</param>
    ''' <param name="naibuID">内部ＩＤ</param>
    ''' <param name="tsuki">月</param>
    ''' <param name="kanriID">管理ＩＤ（カンマ区切り）</param>
    ''' <param name="con">（任意）コネクション</param>
    ''' <param name="trans">（任意）トランザクション</param>
    ''' <param name="dataVersion">（任意）データバージョン</param>
    ''' <returns>給与明細個人控除頁情報</returns>
    Public Function SelectInfoKyuyoMeisaiKojo(ByVal jimushoID As String, _
                                              ByVal naibuID As Integer, _
                                              ByVal tsuki As Integer, _
                                              ByVal kanriID As String, _
                                              Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                              Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                              Optional ByVal dataVersion As Integer = 0) As DataSet

        ' The KanriID parameters must exist in this collection before execution, which the
        ' AppendFormat call below ensures.
        Dim params As New ParameterCollection
        Dim sql As New StringBuilder

        ' Reads the deduction page rows of the month for the listed employees. KojoHasuShori is
        ' the page-specific rounding column that InsertInfoKyuyoCalcKojo carries over with the
        ' shared item columns.
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,Tsuki ")
        sql.Append("      ,Kai ")
        sql.Append("      ,KanriID ")
        sql.Append("      ,KoyouKbnID ")
        sql.Append("      ,KoumokuLayoutID ")
        sql.Append("      ,KoumokuKbn ")
        sql.Append("      ,KoumokuID ")
        sql.Append("      ,KoumokuDisplayName ")
        sql.Append("      ,KoumokuSetteichi ")
        sql.Append("      ,KoumokuSetteichiKbn ")
        sql.Append("      ,KoumokuZokuseiCode ")
        sql.Append("      ,KoumokuKeisanKbn ")
        sql.Append("      ,KoumokuKeisanShiki ")
        sql.Append("      ,KojoHasuShori ")
        sql.Append("      ,TitlePrintKbn ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM T_NkyKyuyoMeisaiKojo ")
        sql.Append("  WHERE JimushoID = @JimushoID ")
        sql.Append("    AND NaibuID = @NaibuID ")
        sql.Append("    AND Tsuki = @Tsuki ")
        ' Each comma-separated entry becomes its own parameter. Duplicate IDs produce duplicate
        ' placeholders, which IN accepts without returning rows twice.
        sql.AppendFormat("    AND KanriID IN({0}) ", GetKanriIDParamList(kanriID, params))

        params.Add("@JimushoID", jimushoID)
        params.Add("@NaibuID", naibuID)
        params.Add("@Tsuki", tsuki)

        If con Is Nothing Then
            ' GetKyuyoMeisaiKojoDataSet supplies the typed NkyKyuyoMeisaiKojoData as the result
            ' container.
            Return Me.ExecSelect(sql.ToString, params, AddressOf Me.GetKyuyoMeisaiKojoDataSet, dataVersion)
        Else
            Return Me.ExecSelect(con, trans, sql.ToString, params, AddressOf Me.GetKyuyoMeisaiKojoDataSet, dataVersion)
        End If
    End Function

    ''' <summary>
    ''' 給与明細個人その他頁情報取得
    ''' </summary>
    ''' <param name="jimushoID">事務所ＩＤ</param>
    ''' <param name="naibuID">内部ＩＤ</param>
    ''' <param name="tsuki">月</param>
    ''' <param name="kanriID">管理ＩＤ（カンマ区切り）</param>
    ''' <param name="con">（任意）コネクション</param>
    ''' <param name="trans">（任意）トランザクション</param>
    ''' <param name="dataVersion">（任意）データバージョン</param>
    ''' <returns>給与明細個人その他頁情報</returns>
    Public Function SelectInfoKyuyoMeisaiSonota(ByVal jimushoID As String, _
                                                ByVal naibuID As Integer, _
                                                ByVal tsuki As Integer, _
                                                ByVal kanriID As String, _
                                                Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                                Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                                Optional ByVal dataVersion As Integer = 0) As DataSet

        ' Built the same way as the other page selects, so changes to the KanriID handling belong
        ' in GetKanriIDParamList, not here.
        Dim params As New ParameterCollection
        Dim sql As New StringBuilder
        ' Reads the "other" page rows of the month for the listed employees. This page has only
        ' the shared item columns and TitlePrintKbn, with no calculation or rounding columns,
        ' matching what InsertInfoKyuyoCalcSonota writes.
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,Tsuki ")
        sql.Append("      ,Kai ")
        sql.Append("      ,KanriID ")
        sql.Append("      ,KoyouKbnID ")
        sql.Append("      ,KoumokuLayoutID ")
        sql.Append("      ,KoumokuKbn ")
        sql.Append("      ,KoumokuID ")
        sql.Append("      ,KoumokuDisplayName ")
        sql.Append("      ,KoumokuSetteichi ")
        sql.Append("      ,KoumokuSetteichiKbn ")
        sql.Append("      ,KoumokuZokuseiCode ")
        sql.Append("      ,TitlePrintKbn ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM T_NkyKyuyoMeisaiSonota ")
        sql.Append("  WHERE JimushoID = @JimushoID ")
        sql.Append("    AND NaibuID = @NaibuID ")
        sql.Append("    AND Tsuki = @Tsuki ")
        ' Entries are trimmed, so "1, 2" and "1,2" give the same two values.
        sql.AppendFormat("    AND KanriID IN({0}) ", GetKanriIDParamList(kanriID, params))

        params.Add("@JimushoID", jimushoID)
        params.Add("@NaibuID", naibuID)
        params.Add("@Tsuki", tsuki)

        If con Is Nothing Then
            ' GetKyuyoMeisaiSonotaDataSet supplies the typed NkyKyuyoMeisaiSonotaData as the
            ' result container.
            Return Me.ExecSelect(sql.ToString, params, AddressOf Me.GetKyuyoMeisaiSonotaDataSet, dataVersion)
        Else
            Return Me.ExecSelect(con, trans, sql.ToString, params, AddressOf Me.GetKyuyoMeisaiSonotaDataSet, dataVersion)
        End If
    End Function

#End Region

#Region "Insert"

    ''' <summary>
    ''' 給与計算項目テーブル登録処理
    ''' </summary>
    ''' <param name="ds">対象データテーブル</param>
    ''' <param name="koyouKbnID">雇用区分ID</param>
    ''' <returns>更新件数</returns>
    Public Function InsertInfoKyuyoCalc(ByVal ds As DataSet, _
                                        ByVal koyouKbnID As Integer, _
                                        Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                        Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                        Optional ByVal dataVersion As Integer = 0, _
                                        Optional ByVal userID As String = "") As Integer

        ' SQL作成のため一時テーブル利用
        Dim pms As New ParameterCollection
        ' The INSERT text is generated from the T_NkyKyuyoMeisai table of ds instead of being
        ' written out, so its column list follows that table's schema.
        Dim sql As String
        sql = GetInsertSQL(ds, "T_NkyKyuyoMeisai")
        ' String.Replace swaps every occurrence of the name, so the statement targets
        ' T_NkyKyuyoCalc with the same column list. T_NkyKyuyoCalc must therefore accept each
        ' column that T_NkyKyuyoMeisai has in ds.
        sql = sql.Replace("T_NkyKyuyoMeisai", "T_NkyKyuyoCalc")

        ' The entries are used as parameter names carrying a leading @, as the comparisons with
        ' "@LASTUPDATETIME" and the Replace("@", "") below show.
        Dim cols As ArrayList = GetColumnInfos(ds, False, "T_NkyKyuyoMeisai")

        ' Parameters are created once, without values, and reused for every row. LastUpdateTime is
        ' skipped case-insensitively through ToUpper, so no parameter is bound for it.
        For Each col As String In cols
            If col.ToUpper <> "@LASTUPDATETIME" Then
                pms.Add(col)
            End If
        Next

        Dim cnt As Integer = 0
        Dim row As DataRow

        ' The filter text is built from the integer argument. Example: koyouKbnID 3 gives
        ' "KoyouKbnID = 3", so only rows of that employment category are written and the others
        ' are ignored by this call. If nothing matches, the loop does not run, no SQL is executed
        ' and 0 is returned.
        Dim rows() As DataRow = ds.Tables("T_NkyKyuyoMeisai").Select(String.Format("KoyouKbnID = {0}", koyouKbnID))

        For rowCnt As Integer = 0 To rows.Length - 1
            row = rows(rowCnt)

            ' Each pass overwrites the values left by the previous row. The audit user always
            ' comes from userID rather than from the source row.
            For Each col As String In cols
                If col.ToUpper = "@LASTUPDATEUSERID" Then
                    pms.Item(col).Value = userID
                ElseIf col.ToUpper = "@LASTUPDATETIME" Then
                    ' Skipped here too because no parameter was created for LastUpdateTime in the
                    ' loop above.
                    Continue For
                Else
                    ' The source column name is the parameter name without "@". Example:
                    ' "@KanriID" reads row("KanriID"). A DBNull in the row is passed through
                    ' unchanged.
                    pms.Item(col).Value = row(col.Replace("@", ""))
                End If
            Next
            ' One INSERT is executed per row, and cnt adds up the counts ExecInsert returns. If an
            ' insert throws, the rows already inserted stay written unless the caller's
            ' transaction is rolled back.
            If con Is Nothing Then
                cnt += Me.ExecInsert(sql, pms, dataVersion)
            Else
                cnt += Me.ExecInsert(con, trans, sql, pms, dataVersion)
            End If
        Next

        ' The total equals the number of matching rows when each INSERT reports one affected row.
        Return cnt
    End Function

    ''' <summary>
    ''' 給与計算項目勤怠テーブル登録処理
    ''' </summary>
    ''' <param name="ds">対象データテーブル</param>
    ''' <param name="koyouKbnID">雇用区分ID</param>
    ''' <returns>更新件数</returns>
    Public Function InsertInfoKyuyoCalcKintai(ByVal ds As DataSet, _
                                              ByVal koyouKbnID As Integer, _
                                              Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                              Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                              Optional ByVal dataVersion As Integer = 0, _
                                              Optional ByVal userID As String = "") As Integer
        ' A single ParameterCollection is declared once and refilled for each source row.
        Dim params As New ParameterCollection
        Dim sql As New StringBuilder

        ' Unlike InsertInfoKyuyoCalc, the column list is written out here. LastUpdateTime is
        ' filled by GETDATE(), so it holds the server time of each insert, and RowVersion from the
        ' source row is not written.
        sql.Append("INSERT INTO T_NkyKyuyoCalcKintai ")
        sql.Append("           (JimushoID ")
        sql.Append("           ,NaibuID ")
        sql.Append("           ,Tsuki ")
        sql.Append("           ,Kai ")
        sql.Append("           ,KanriID ")
        sql.Append("           ,KoyouKbnID ")
        sql.Append("           ,KoumokuLayoutID ")
        sql.Append("           ,KoumokuKbn ")
        sql.Append("           ,KoumokuID ")
        sql.Append("           ,KoumokuDisplayName ")
        sql.Append("           ,KoumokuSetteichi ")
        sql.Append("           ,KoumokuSetteichiKbn ")
        sql.Append("           ,KoumokuZokuseiCode ")
        sql.Append("           ,KintaiInputKbn ")
        sql.Append("           ,KagenKbn ")
        sql.Append("           ,TitlePrintKbn ")
        sql.Append("           ,KoumokuKeisanShiki ")
        sql.Append("           ,LastUpdateUserID ")
        sql.Append("           ,LastUpdateTime) ")
        sql.Append("     VALUES ")
        sql.Append("           (@JimushoID ")
        sql.Append("           ,@NaibuID ")
        sql.Append("           ,@Tsuki ")
        sql.Append("           ,@Kai ")
        sql.Append("           ,@KanriID ")
        sql.Append("           ,@KoyouKbnID ")
        sql.Append("           ,@KoumokuLayoutID ")
        sql.Append("           ,@KoumokuKbn ")
        sql.Append("           ,@KoumokuID ")
        sql.Append("           ,@KoumokuDisplayName ")
        sql.Append("           ,@KoumokuSetteichi ")
        sql.Append("           ,@KoumokuSetteichiKbn ")
        sql.Append("           ,@KoumokuZokuseiCode ")
        sql.Append("           ,@KintaiInputKbn ")
        sql.Append("           ,@KagenKbn ")
        sql.Append("           ,@TitlePrintKbn ")
        sql.Append("           ,@KoumokuKeisanShiki ")
        sql.Append("           ,@LastUpdateUserID ")
        sql.Append("           ,GETDATE()) ")

        ' One parameter per placeholder, created without a value. LastUpdateTime has none because
        ' GETDATE() fills it in the SQL.
        params.Add("@JimushoID")
        params.Add("@NaibuID")
        params.Add("@Tsuki")
        params.Add("@Kai")
        params.Add("@KanriID")
        params.Add("@KoyouKbnID")
        params.Add("@KoumokuLayoutID")
        params.Add("@KoumokuKbn")
        params.Add("@KoumokuID")
        params.Add("@KoumokuDisplayName")
        params.Add("@KoumokuSetteichi")
        params.Add("@KoumokuSetteichiKbn")
        params.Add("@KoumokuZokuseiCode")
        params.Add("@KintaiInputKbn")
        params.Add("@KagenKbn")
        params.Add("@TitlePrintKbn")
        params.Add("@KoumokuKeisanShiki")
        params.Add("@LastUpdateUserID")


        Dim cnt As Integer = 0
        Dim row As DataRow
        ' The DataSet must contain a table named T_NkyKyuyoMeisaiKintai. If it does not, Tables
        ' returns Nothing and the Select call throws a NullReferenceException. Example: koyouKbnID
        ' 1 selects only rows whose KoyouKbnID is 1.
        For Each row In ds.Tables("T_NkyKyuyoMeisaiKintai").Select(String.Format("KoyouKbnID = {0}", koyouKbnID))

            ' Values are copied unchanged from the source row, including its keys, so the
            ' calculation row keeps the same JimushoID, NaibuID, Tsuki, Kai and KanriID as the
            ' detail row.
            params.Item("@JimushoID").Value = row("JimushoID")
            params.Item("@NaibuID").Value = row("NaibuID")
            params.Item("@Tsuki").Value = row("Tsuki")
            params.Item("@Kai").Value = row("Kai")
            params.Item("@KanriID").Value = row("KanriID")
            params.Item("@KoyouKbnID").Value = row("KoyouKbnID")
            params.Item("@KoumokuLayoutID").Value = row("KoumokuLayoutID")
            params.Item("@KoumokuKbn").Value = row("KoumokuKbn")
            params.Item("@KoumokuID").Value = row("KoumokuID")
            params.Item("@KoumokuDisplayName").Value = row("KoumokuDisplayName")
            params.Item("@KoumokuSetteichi").Value = row("KoumokuSetteichi")
            params.Item("@KoumokuSetteichiKbn").Value = row("KoumokuSetteichiKbn")
            params.Item("@KoumokuZokuseiCode").Value = row("KoumokuZokuseiCode")
            params.Item("@KintaiInputKbn").Value = row("KintaiInputKbn")
            params.Item("@KagenKbn").Value = row("KagenKbn")
            params.Item("@TitlePrintKbn").Value = row("TitlePrintKbn")
            params.Item("@KoumokuKeisanShiki").Value = row("KoumokuKeisanShiki")
            ' When userID is omitted, the empty default string is written as LastUpdateUserID.
            params.Item("@LastUpdateUserID").Value = userID

            ' The executor overload follows con, as in the selects. Each row runs as its own
            ' INSERT.
            If con Is Nothing Then
                cnt += Me.ExecInsert(sql.ToString, params, dataVersion)
            Else
                cnt += Me.ExecInsert(con, trans, sql.ToString, params, dataVersion)
            End If
        Next

        ' Returns the sum of the affected counts. It is 0 when no row matched the category.
        Return cnt

    End Function

    ''' <summary>
    ''' 給与計算項目単価テーブル登録処理
    ''' </summary>
    ''' <param name="ds">対象データテーブル</param>
    ''' <param name="koyouKbnID">雇用区分ID</param>
    ''' <returns>更新件数</returns>
    Public Function InsertInfoKyuyoCalcTanka(ByVal ds As DataSet, _
                                             ByVal koyouKbnID As Integer, _
                                             Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                             Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                             Optional ByVal dataVersion As Integer = 0, _
                                             Optional ByVal userID As String = "") As Integer
        ' The collection is shared across rows, so every parameter value is reassigned on each
        ' pass before the insert.
        Dim params As New ParameterCollection
        Dim sql As New StringBuilder
        ' The unit-price calculation rows take the same key and item columns as the attendance
        ' page plus KoumokuKeisanKbn, the two TankaHasuShori columns and Hikazei. LastUpdateTime
        ' comes from GETDATE() on the server.
        sql.Append("INSERT INTO T_NkyKyuyoCalcTanka ")
        sql.Append("           (JimushoID ")
        sql.Append("           ,NaibuID ")
        sql.Append("           ,Tsuki ")
        sql.Append("           ,Kai ")
        sql.Append("           ,KanriID ")
        sql.Append("           ,KoyouKbnID ")
        sql.Append("           ,KoumokuLayoutID ")
        sql.Append("           ,KoumokuKbn ")
        sql.Append("           ,KoumokuID ")
        sql.Append("           ,KoumokuDisplayName ")
        sql.Append("           ,KoumokuSetteichi ")
        sql.Append("           ,KoumokuSetteichiKbn ")
        sql.Append("           ,KoumokuZokuseiCode ")
        sql.Append("           ,KoumokuKeisanKbn ")
        sql.Append("           ,KoumokuKeisanShiki ")
        sql.Append("           ,TankaHasuShoriTanni ")
        sql.Append("           ,TankaHasuShoriKbn ")
        sql.Append("           ,TitlePrintKbn ")
        sql.Append("           ,Hikazei ")
        sql.Append("           ,LastUpdateUserID ")
        sql.Append("           ,LastUpdateTime) ")
        sql.Append("     VALUES ")
        sql.Append("           (@JimushoID ")
        sql.Append("           ,@NaibuID ")
        sql.Append("           ,@Tsuki ")
        sql.Append("           ,@Kai ")
        sql.Append("           ,@KanriID ")
        sql.Append("           ,@KoyouKbnID ")
        sql.Append("           ,@KoumokuLayoutID ")
        sql.Append("           ,@KoumokuKbn ")
        sql.Append("           ,@KoumokuID ")
        sql.Append("           ,@KoumokuDisplayName ")
        sql.Append("           ,@KoumokuSetteichi ")
        sql.Append("           ,@KoumokuSetteichiKbn ")
        sql.Append("           ,@KoumokuZokuseiCode ")
        sql.Append("           ,@KoumokuKeisanKbn ")
        sql.Append("           ,@KoumokuKeisanShiki ")
        sql.Append("           ,@TankaHasuShoriTanni ")
        sql.Append("           ,@TankaHasuShoriKbn ")
        sql.Append("           ,@TitlePrintKbn ")
        sql.Append("           ,@Hikazei ")
        sql.Append("           ,@LastUpdateUserID ")
        sql.Append("           ,GETDATE()) ")

        ' The parameter set matches the VALUES placeholders one-to-one, minus LastUpdateTime,
        ' which the SQL fills itself.
        params.Add("@JimushoID")
        params.Add("@NaibuID")
        params.Add("@Tsuki")
        params.Add("@Kai")
        params.Add("@KanriID")
        params.Add("@KoyouKbnID")
        params.Add("@KoumokuLayoutID")
        params.Add("@KoumokuKbn")
        params.Add("@KoumokuID")
        params.Add("@KoumokuDisplayName")
        params.Add("@KoumokuSetteichi")
        params.Add("@KoumokuSetteichiKbn")
        params.Add("@KoumokuZokuseiCode")
        params.Add("@KoumokuKeisanKbn")
        params.Add("@KoumokuKeisanShiki")
        params.Add("@TankaHasuShoriTanni")
        params.Add("@TankaHasuShoriKbn")
        params.Add("@TitlePrintKbn")
        params.Add("@Hikazei")
        params.Add("@LastUpdateUserID")

        Dim cnt As Integer = 0
        Dim row As DataRow

        ' Requires a table named T_NkyKyuyoMeisaiTanka in ds that carries every column read below.
        ' A missing column makes the row indexer throw.
        For Each row In ds.Tables("T_NkyKyuyoMeisaiTanka").Select(String.Format("KoyouKbnID = {0}", koyouKbnID))
            params.Item("@JimushoID").Value = row("JimushoID")
            params.Item("@NaibuID").Value = row("NaibuID")
            params.Item("@Tsuki").Value = row("Tsuki")
            params.Item("@Kai").Value = row("Kai")
            params.Item("@KanriID").Value = row("KanriID")
            params.Item("@KoyouKbnID").Value = row("KoyouKbnID")
            params.Item("@KoumokuLayoutID").Value = row("KoumokuLayoutID")
            params.Item("@KoumokuKbn").Value = row("KoumokuKbn")
            params.Item("@KoumokuID").Value = row("KoumokuID")
            params.Item("@KoumokuDisplayName").Value = row("KoumokuDisplayName")
            params.Item("@KoumokuSetteichi").Value = row("KoumokuSetteichi")
            params.Item("@KoumokuSetteichiKbn").Value = row("KoumokuSetteichiKbn")
            params.Item("@KoumokuZokuseiCode").Value = row("KoumokuZokuseiCode")
            params.Item("@KoumokuKeisanKbn").Value = row("KoumokuKeisanKbn")
            params.Item("@KoumokuKeisanShiki").Value = row("KoumokuKeisanShiki")
            params.Item("@TankaHasuShoriTanni").Value = row("TankaHasuShoriTanni")
            params.Item("@TankaHasuShoriKbn").Value = row("TankaHasuShoriKbn")
            params.Item("@TitlePrintKbn").Value = row("TitlePrintKbn")
            params.Item("@Hikazei").Value = row("Hikazei")
            ' The audit user comes from the argument, not from the source row's LastUpdateUserID.
            params.Item("@LastUpdateUserID").Value = userID

            ' The statement text is identical on every pass. Only the parameter values change
            ' between rows.
            If con Is Nothing Then
                cnt += Me.ExecInsert(sql.ToString, params, dataVersion)
            Else
                cnt += Me.ExecInsert(con, trans, sql.ToString, params, dataVersion)
            End If
        Next

        ' Returns the count summed over the matching rows, or 0 when there are none.
        Return cnt
    End Function

    ''' <summary>
    ''' 給与計算項目支給テーブル登録処理
    ''' </summary>
    ''' <param name="ds">対象データテーブル</param>
    ''' <param name="koyouKbnID">雇用区分ID</param>
    ''' <returns>更新件数</returns>
    Public Function InsertInfoKyuyoCalcShikyu(ByVal ds As DataSet, _
                                              ByVal koyouKbnID As Integer, _
                                              Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                              Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                              Optional ByVal dataVersion As Integer = 0, _
                                              Optional ByVal userID As String = "") As Integer
        ' Built and filled the same way as the other page inserts: parameters are declared once
        ' and values are assigned per row.
        Dim params As New ParameterCollection
        Dim sql As New StringBuilder
        ' Copies the payment page into the calculation payment table, including ShikyuHasuShori,
        ' the taxable and non-taxable flags and the two aggregation columns. The server clock sets
        ' LastUpdateTime.
        sql.Append("INSERT INTO T_NkyKyuyoCalcShikyu ")
        sql.Append("           (JimushoID ")
        sql.Append("           ,NaibuID ")
        sql.Append("           ,Tsuki ")
        sql.Append("           ,Kai ")
        sql.Append("           ,KanriID ")
        sql.Append("           ,KoyouKbnID ")
        sql.Append("           ,KoumokuLayoutID ")
        sql.Append("           ,KoumokuKbn ")
        sql.Append("           ,KoumokuID ")
        sql.Append("           ,KoumokuDisplayName ")
        sql.Append("           ,KoumokuSetteichi ")
        sql.Append("           ,KoumokuSetteichiKbn ")
        sql.Append("           ,KoumokuZokuseiCode ")
        sql.Append("           ,KoumokuKeisanKbn ")
        sql.Append("           ,KoumokuKeisanShiki ")
        sql.Append("           ,ShikyuHasuShori ")
        sql.Append("           ,TitlePrintKbn ")
        sql.Append("           ,KazeiTaisho ")
        sql.Append("           ,HikazeiTaisho ")
        sql.Append("           ,ChinginShukeiKbn ")
        sql.Append("           ,HoushuShukeiKbn ")
        sql.Append("           ,LastUpdateUserID ")
        sql.Append("           ,LastUpdateTime) ")
        sql.Append("     VALUES ")
        sql.Append("           (@JimushoID ")
        sql.Append("           ,@NaibuID ")
        sql.Append("           ,@Tsuki ")
        sql.Append("           ,@Kai ")
        sql.Append("           ,@KanriID ")
        sql.Append("           ,@KoyouKbnID ")
        sql.Append("           ,@KoumokuLayoutID ")
        sql.Append("           ,@KoumokuKbn ")
        sql.Append("           ,@KoumokuID ")
        sql.Append("           ,@KoumokuDisplayName ")
        sql.Append("           ,@KoumokuSetteichi ")
        sql.Append("           ,@KoumokuSetteichiKbn ")
        sql.Append("           ,@KoumokuZokuseiCode ")
        sql.Append("           ,@KoumokuKeisanKbn ")
        sql.Append("           ,@KoumokuKeisanShiki ")
        sql.Append("           ,@ShikyuHasuShori ")
        sql.Append("           ,@TitlePrintKbn ")
        sql.Append("           ,@KazeiTaisho ")
        sql.Append("           ,@HikazeiTaisho ")
        sql.Append("           ,@ChinginShukeiKbn ")
        sql.Append("           ,@HoushuShukeiKbn ")
        sql.Append("           ,@LastUpdateUserID ")
        sql.Append("           ,GETDATE()) ")

        ' Each name must match a placeholder in the VALUES clause above. A placeholder without a
        ' parameter makes the INSERT fail.
        params.Add("@JimushoID")
        params.Add("@NaibuID")
        params.Add("@Tsuki")
        params.Add("@Kai")
        params.Add("@KanriID")
        params.Add("@KoyouKbnID")
        params.Add("@KoumokuLayoutID")
        params.Add("@KoumokuKbn")
        params.Add("@KoumokuID")
        params.Add("@KoumokuDisplayName")
        params.Add("@KoumokuSetteichi")
        params.Add("@KoumokuSetteichiKbn")
        params.Add("@KoumokuZokuseiCode")
        params.Add("@KoumokuKeisanKbn")
        params.Add("@KoumokuKeisanShiki")
        params.Add("@ShikyuHasuShori")
        params.Add("@TitlePrintKbn")
        params.Add("@KazeiTaisho")
        params.Add("@HikazeiTaisho")
        params.Add("@ChinginShukeiKbn")
        params.Add("@HoushuShukeiKbn")
        params.Add("@LastUpdateUserID")

        Dim cnt As Integer = 0
        Dim row As DataRow

        ' Reads from a table named T_NkyKyuyoMeisaiShikyu in ds and keeps only rows of the
        ' requested employment category.
        For Each row In ds.Tables("T_NkyKyuyoMeisaiShikyu").Select(String.Format("KoyouKbnID = {0}", koyouKbnID))
            params.Item("@JimushoID").Value = row("JimushoID")
            params.Item("@NaibuID").Value = row("NaibuID")
            params.Item("@Tsuki").Value = row("Tsuki")
            params.Item("@Kai").Value = row("Kai")
            params.Item("@KanriID").Value = row("KanriID")
            params.Item("@KoyouKbnID").Value = row("KoyouKbnID")
            params.Item("@KoumokuLayoutID").Value = row("KoumokuLayoutID")
            params.Item("@KoumokuKbn").Value = row("KoumokuKbn")
            params.Item("@KoumokuID").Value = row("KoumokuID")
            params.Item("@KoumokuDisplayName").Value = row("KoumokuDisplayName")
            params.Item("@KoumokuSetteichi").Value = row("KoumokuSetteichi")
            params.Item("@KoumokuSetteichiKbn").Value = row("KoumokuSetteichiKbn")
            params.Item("@KoumokuZokuseiCode").Value = row("KoumokuZokuseiCode")
            params.Item("@KoumokuKeisanKbn").Value = row("KoumokuKeisanKbn")
            params.Item("@KoumokuKeisanShiki").Value = row("KoumokuKeisanShiki")
            params.Item("@ShikyuHasuShori").Value = row("ShikyuHasuShori")
            params.Item("@TitlePrintKbn").Value = row("TitlePrintKbn")
            params.Item("@KazeiTaisho").Value = row("KazeiTaisho")
            params.Item("@HikazeiTaisho").Value = row("HikazeiTaisho")
            params.Item("@ChinginShukeiKbn").Value = row("ChinginShukeiKbn")
            params.Item("@HoushuShukeiKbn").Value = row("HoushuShukeiKbn")
            ' userID overrides whatever user is recorded on the source row.
            params.Item("@LastUpdateUserID").Value = userID

            ' With a caller connection, all the page inserts and the delete can be committed or
            ' rolled back together by the caller.
            If con Is Nothing Then
                cnt += Me.ExecInsert(sql.ToString, params, dataVersion)
            Else
                cnt += Me.ExecInsert(con, trans, sql.ToString, params, dataVersion)
            End If
        Next

        ' Returns the number of rows written for this category.
        Return cnt
    End Function

    ''' <summary>
    ''' 給与計算項目控除テーブル登録処理
    ''' </summary>
    ''' <param name="ds">対象データテーブル</param>
    ''' <param name="koyouKbnID">雇用区分ID</param>
    ''' <returns>更新件数</returns>
    Public Function InsertInfoKyuyoCalcKojo(ByVal ds As DataSet, _
                                            ByVal koyouKbnID As Integer, _
                                            Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                            Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                            Optional ByVal dataVersion As Integer = 0, _
                                            Optional ByVal userID As String = "") As Integer
        ' Same shape as the payment insert, with one rounding column in place of the
        ' payment-specific ones.
        Dim params As New ParameterCollection
        Dim sql As New StringBuilder
        ' Copies the deduction page into the calculation deduction table. Only KojoHasuShori
        ' differs from the shared item columns.
        sql.Append("INSERT INTO T_NkyKyuyoCalcKojo ")
        sql.Append("           (JimushoID ")
        sql.Append("           ,NaibuID ")
        sql.Append("           ,Tsuki ")
        sql.Append("           ,Kai ")
        sql.Append("           ,KanriID ")
        sql.Append("           ,KoyouKbnID ")
        sql.Append("           ,KoumokuLayoutID ")
        sql.Append("           ,KoumokuKbn ")
        sql.Append("           ,KoumokuID ")
        sql.Append("           ,KoumokuDisplayName ")
        sql.Append("           ,KoumokuSetteichi ")
        sql.Append("           ,KoumokuSetteichiKbn ")
        sql.Append("           ,KoumokuZokuseiCode ")
        sql.Append("           ,KoumokuKeisanKbn ")
        sql.Append("           ,KoumokuKeisanShiki ")
        sql.Append("           ,KojoHasuShori ")
        sql.Append("           ,TitlePrintKbn ")
        sql.Append("           ,LastUpdateUserID ")
        sql.Append("           ,LastUpdateTime) ")
        sql.Append("     VALUES ")
        sql.Append("           (@JimushoID ")
        sql.Append("           ,@NaibuID ")
        sql.Append("           ,@Tsuki ")
        sql.Append("           ,@Kai ")
        sql.Append("           ,@KanriID ")
        sql.Append("           ,@KoyouKbnID ")
        sql.Append("           ,@KoumokuLayoutID ")
        sql.Append("           ,@KoumokuKbn ")
        sql.Append("           ,@KoumokuID ")
        sql.Append("           ,@KoumokuDisplayName ")
        sql.Append("           ,@KoumokuSetteichi ")
        sql.Append("           ,@KoumokuSetteichiKbn ")
        sql.Append("           ,@KoumokuZokuseiCode ")
        sql.Append("           ,@KoumokuKeisanKbn ")
        sql.Append("           ,@KoumokuKeisanShiki ")
        sql.Append("           ,@KojoHasuShori ")
        sql.Append("           ,@TitlePrintKbn ")
        sql.Append("           ,@LastUpdateUserID ")
        sql.Append("           ,GETDATE()) ")

        ' Declared without values. Each is filled from the row or from userID inside the loop.
        params.Add("@JimushoID")
        params.Add("@NaibuID")
        params.Add("@Tsuki")
        params.Add("@Kai")
        params.Add("@KanriID")
        params.Add("@KoyouKbnID")
        params.Add("@KoumokuLayoutID")
        params.Add("@KoumokuKbn")
        params.Add("@KoumokuID")
        params.Add("@KoumokuDisplayName")
        params.Add("@KoumokuSetteichi")
        params.Add("@KoumokuSetteichiKbn")
        params.Add("@KoumokuZokuseiCode")
        params.Add("@KoumokuKeisanKbn")
        params.Add("@KoumokuKeisanShiki")
        params.Add("@KojoHasuShori")
        params.Add("@TitlePrintKbn")
        params.Add("@LastUpdateUserID")

        Dim cnt As Integer = 0
        Dim row As DataRow
        ' Reads from a table named T_NkyKyuyoMeisaiKojo in ds. Rows of other employment categories
        ' are not inserted by this call.
        For Each row In ds.Tables("T_NkyKyuyoMeisaiKojo").Select(String.Format("KoyouKbnID = {0}", koyouKbnID))
            params.Item("@JimushoID").Value = row("JimushoID")
            params.Item("@NaibuID").Value = row("NaibuID")
            params.Item("@Tsuki").Value = row("Tsuki")
            params.Item("@Kai").Value = row("Kai")
            params.Item("@KanriID").Value = row("KanriID")
            params.Item("@KoyouKbnID").Value = row("KoyouKbnID")
            params.Item("@KoumokuLayoutID").Value = row("KoumokuLayoutID")
            params.Item("@KoumokuKbn").Value = row("KoumokuKbn")
            params.Item("@KoumokuID").Value = row("KoumokuID")
            params.Item("@KoumokuDisplayName").Value = row("KoumokuDisplayName")
            params.Item("@KoumokuSetteichi").Value = row("KoumokuSetteichi")
            params.Item("@KoumokuSetteichiKbn").Value = row("KoumokuSetteichiKbn")
            params.Item("@KoumokuZokuseiCode").Value = row("KoumokuZokuseiCode")
            params.Item("@KoumokuKeisanKbn").Value = row("KoumokuKeisanKbn")
            params.Item("@KoumokuKeisanShiki").Value = row("KoumokuKeisanShiki")
            params.Item("@KojoHasuShori").Value = row("KojoHasuShori")
            params.Item("@TitlePrintKbn").Value = row("TitlePrintKbn")
            ' The audit user is set from the argument on every pass.
            params.Item("@LastUpdateUserID").Value = userID

            ' Each matching row produces one INSERT through the same overload choice as the other
            ' methods.
            If con Is Nothing Then
                cnt += Me.ExecInsert(sql.ToString, params, dataVersion)
            Else
                cnt += Me.ExecInsert(con, trans, sql.ToString, params, dataVersion)
            End If
        Next

        ' Returns the summed insert count.
        Return cnt
    End Function

    ''' <summary>
    ''' 給与計算項目その他テーブル登録処理
    ''' </summary>
    ''' <param name="ds">対象データテーブル</param>
    ''' <param name="koyouKbnID">雇用区分ID</param>
    ''' <returns>更新件数</returns>
    Public Function InsertInfoKyuyoCalcSonota(ByVal ds As DataSet, _
                                              ByVal koyouKbnID As Integer, _
                                              Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                              Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                              Optional ByVal dataVersion As Integer = 0, _
                                              Optional ByVal userID As String = "") As Integer
        ' This is the smallest of the page inserts, with no calculation or rounding columns.
        Dim params As New ParameterCollection
        Dim sql As New StringBuilder
        ' Copies the "other" page into the calculation table using only the shared item columns,
        ' TitlePrintKbn and the audit columns. LastUpdateTime is set by GETDATE().
        sql.Append("INSERT INTO T_NkyKyuyoCalcSonota ")
        sql.Append("           (JimushoID ")
        sql.Append("           ,NaibuID ")
        sql.Append("           ,Tsuki ")
        sql.Append("           ,Kai ")
        sql.Append("           ,KanriID ")
        sql.Append("           ,KoyouKbnID ")
        sql.Append("           ,KoumokuLayoutID ")
        sql.Append("           ,KoumokuKbn ")
        sql.Append("           ,KoumokuID ")
        sql.Append("           ,KoumokuDisplayName ")
        sql.Append("           ,KoumokuSetteichi ")
        sql.Append("           ,KoumokuSetteichiKbn ")
        sql.Append("           ,KoumokuZokuseiCode ")
        sql.Append("           ,TitlePrintKbn ")
        sql.Append("           ,LastUpdateUserID ")
        sql.Append("           ,LastUpdateTime) ")
        sql.Append("     VALUES ")
        sql.Append("           (@JimushoID ")
        sql.Append("           ,@NaibuID ")
        sql.Append("           ,@Tsuki ")
        sql.Append("           ,@Kai ")
        sql.Append("           ,@KanriID ")
        sql.Append("           ,@KoyouKbnID ")
        sql.Append("           ,@KoumokuLayoutID ")
        sql.Append("           ,@KoumokuKbn ")
        sql.Append("           ,@KoumokuID ")
        sql.Append("           ,@KoumokuDisplayName ")
        sql.Append("           ,@KoumokuSetteichi ")
        sql.Append("           ,@KoumokuSetteichiKbn ")
        sql.Append("           ,@KoumokuZokuseiCode ")
        sql.Append("           ,@TitlePrintKbn ")
        sql.Append("           ,@LastUpdateUserID ")
        sql.Append("           ,GETDATE()) ")

        ' One parameter per VALUES placeholder except LastUpdateTime.
        params.Add("@JimushoID")
        params.Add("@NaibuID")
        params.Add("@Tsuki")
        params.Add("@Kai")
        params.Add("@KanriID")
        params.Add("@KoyouKbnID")
        params.Add("@KoumokuLayoutID")
        params.Add("@KoumokuKbn")
        params.Add("@KoumokuID")
        params.Add("@KoumokuDisplayName")
        params.Add("@KoumokuSetteichi")
        params.Add("@KoumokuSetteichiKbn")
        params.Add("@KoumokuZokuseiCode")
        params.Add("@TitlePrintKbn")
        params.Add("@LastUpdateUserID")

        Dim cnt As Integer = 0
        Dim row As DataRow
        ' Reads from a table named T_NkyKyuyoMeisaiSonota in ds. If no row matches, no SQL runs
        ' and 0 is returned.
        For Each row In ds.Tables("T_NkyKyuyoMeisaiSonota").Select(String.Format("KoyouKbnID = {0}", koyouKbnID))
            params.Item("@JimushoID").Value = row("JimushoID")
            params.Item("@NaibuID").Value = row("NaibuID")
            params.Item("@Tsuki").Value = row("Tsuki")
            params.Item("@Kai").Value = row("Kai")
            params.Item("@KanriID").Value = row("KanriID")
            params.Item("@KoyouKbnID").Value = row("KoyouKbnID")
            params.Item("@KoumokuLayoutID").Value = row("KoumokuLayoutID")
            params.Item("@KoumokuKbn").Value = row("KoumokuKbn")
            params.Item("@KoumokuID").Value = row("KoumokuID")
            params.Item("@KoumokuDisplayName").Value = row("KoumokuDisplayName")
            params.Item("@KoumokuSetteichi").Value = row("KoumokuSetteichi")
            params.Item("@KoumokuSetteichiKbn").Value = row("KoumokuSetteichiKbn")
            params.Item("@KoumokuZokuseiCode").Value = row("KoumokuZokuseiCode")
            params.Item("@TitlePrintKbn").Value = row("TitlePrintKbn")
            ' The audit user comes from the argument and defaults to the empty string.
            params.Item("@LastUpdateUserID").Value = userID

            ' The INSERT runs inside the caller's transaction when a connection is supplied.
            If con Is Nothing Then
                cnt += Me.ExecInsert(sql.ToString, params, dataVersion)
            Else
                cnt += Me.ExecInsert(con, trans, sql.ToString, params, dataVersion)
            End If
        Next

        ' Returns the number of rows written for the category.
        Return cnt
    End Function

#End Region

#Region "Delete"

    ''' <summary>
    ''' Deletes the Kai 1 rows of one month for the listed employees from the table named by
    ''' tableName. It returns no count, and the connection and transaction handling is the same as
    ''' in the other methods.
    ''' </summary>
    Public Sub DeleteKyuyoMeisaiInfo(ByVal tableName As String, _
                                      ByVal jimushoID As String, _
                                      ByVal naibuID As Integer, _
                                      ByVal tsuki As Integer, _
                                      ByVal kanriID As String, _
                                      Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                      Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                      Optional ByVal dataVersion As Integer = 0)

        ' The KanriID parameters are added during SQL building and the key parameters afterwards,
        ' all in this one collection.
        Dim params As New ParameterCollection
        Dim sql As New StringBuilder

        ' The table name goes into the SQL text directly because identifiers cannot be bound as
        ' parameters. Any table passed must have the JimushoID, NaibuID, Tsuki, Kai and KanriID
        ' columns used below.
        sql.AppendFormat("DELETE FROM {0} ", tableName)
        sql.Append("  WHERE JimushoID = @JimushoID ")
        sql.Append("      AND NaibuID = @NaibuID ")
        sql.Append("      AND Tsuki = @Tsuki ")
        ' Only rows with Kai 1 are deleted, which matches the Kai 1 filter of
        ' SelectInfoKyuyoMeisai and SelectInfoKyuyoShainList.
        sql.Append("      AND Kai = 1 ")
        ' Example: kanriID "3,4" gives AND KanriID IN(@KanriID0,@KanriID1). A null or empty
        ' kanriID gives IN(@KanriID0) bound to an empty string, so the statement stays valid.
        sql.AppendFormat("      AND KanriID IN({0})", GetKanriIDParamList(kanriID, params))

        params.Add("@JimushoID", jimushoID)
        params.Add("@NaibuID", naibuID)
        params.Add("@Tsuki", tsuki)

        ' The count returned by ExecDelete is discarded, so callers cannot learn how many rows
        ' were removed.
        If con Is Nothing Then
            Me.ExecDelete(sql.ToString, params, dataVersion)
        Else
            Me.ExecDelete(con, trans, sql.ToString, params, dataVersion)
        End If
    End Sub

#End Region

#Region "パラメータ"

    ''' <summary>
    ''' カンマ区切りの管理ＩＤをパラメータとして登録し、IN句用のパラメータ名リストを返す
    ''' </summary>
    ''' <param name="kanriID">管理ＩＤ（カンマ区切り、引用符付き可）</param>
    ''' <param name="params">パラメータコレクション</param>
    ''' <returns>IN句用のパラメータ名リスト</returns>
    Private Function GetKanriIDParamList(ByVal kanriID As String, ByVal params As ParameterCollection) As String
        ' Null is treated as an empty list so that Split can run without a null check further
        ' down.
        If kanriID Is Nothing Then
            kanriID = ""
        End If

        ' Parameter names are collected in order so they can be joined into the IN list at the
        ' end.
        Dim names As New List(Of String)
        ' Split gives at least one element: an empty input yields one empty entry, so at least one
        ' parameter is always created and the IN clause is never empty. Consecutive commas yield
        ' empty entries that each become their own parameter.
        Dim ids() As String = kanriID.Split(","c)
        For idx As Integer = 0 To ids.Length - 1
            ' Trim removes spaces around each entry before the quote check, so " '5' " is seen as
            ' "'5'".
            Dim id As String = ids(idx).Trim()
            ' An entry wrapped in single quotes is unquoted and doubled quotes inside it are
            ' collapsed. Example: "'2''3'" becomes "2'3". A lone "'" is shorter than two
            ' characters and is kept as it is. An entry quoted on only one side is also kept
            ' unchanged.
            If id.Length >= 2 AndAlso id.StartsWith("'") AndAlso id.EndsWith("'") Then
                id = id.Substring(1, id.Length - 2).Replace("''", "'")
            End If
            ' Names are numbered by the entry's position, giving @KanriID0, @KanriID1 and so on.
            ' They are unique within one call and do not clash with @JimushoID, @NaibuID or
            ' @Tsuki. Duplicate IDs keep separate names.
            Dim name As String = "@KanriID" & idx.ToString()
            ' The value is bound as text, so the ID never becomes part of the SQL string itself.
            params.Add(name, id)
            names.Add(name)
        Next

        ' Example: "1, '2'" returns "@KanriID0,@KanriID1", with values "1" and "2" added to
        ' params.
        Return String.Join(",", names)
    End Function

#End Region

#Region "DataSetスキーマ定義"

    ''' <summary>
    ''' Result factory for SelectInfoKyuyoShainList. It creates an untyped DataSet holding one empty
    ''' table named T_Data.
    ''' </summary>
    Private Function GeDBTableInfo() As DataSet
        Dim ds As DataSet = New DataSet
        ds.Tables.Add("T_Data")
        ' CaseSensitive = True makes string comparisons in this DataSet case-sensitive, for
        ' example in DataTable.Select filters, sorting and unique constraints.
        ds.CaseSensitive = True
        Return ds
    End Function

    ''' <summary>
    ''' Result factory for SelectInfoKyuyoLastTsuki, returning a new typed NkyKyuyoShikyubiData.
    ''' </summary>
    Private Function GeKyuyoShikyubiTableInfo() As DataSet
        Dim ds As New NkyKyuyoShikyubiData
        ' It is set case-sensitive like every factory here, so string filters on the result treat
        ' "a" and "A" as different values.
        ds.CaseSensitive = True
        Return ds
    End Function

    ''' <summary>
    ''' Result factory for SelectInfoKyuyoMeisai, returning a new typed NkyKyuyoMeisaiData.
    ''' </summary>
    Private Function GetKyuyoMeisaiDataSet() As DataSet
        Dim ds As New NkyKyuyoMeisaiData
        ' Case-sensitive comparisons also apply when InsertInfoKyuyoCalc later runs Select on this
        ' data.
        ds.CaseSensitive = True
        Return ds
    End Function

    ''' <summary>
    ''' Result factory for SelectInfoKyuyoMeisaiKintai, returning a new typed
    ''' NkyKyuyoMeisaiKintaiData.
    ''' </summary>
    Private Function GetKyuyoMeisaiKintaiDataSet() As DataSet
        Dim ds As New NkyKyuyoMeisaiKintaiData
        ' Case sensitivity affects string filters only. The integer KoyouKbnID filter used by the
        ' insert methods is not affected.
        ds.CaseSensitive = True
        Return ds
    End Function

    ''' <summary>
    ''' Result factory for SelectInfoKyuyoMeisaiTanka, returning a new typed
    ''' NkyKyuyoMeisaiTankaData.
    ''' </summary>
    Private Function GetKyuyoMeisaiTankaDataSet() As DataSet
        Dim ds As New NkyKyuyoMeisaiTankaData
        ' Each call returns a new instance, so results of separate selects never share tables.
        ds.CaseSensitive = True
        Return ds
    End Function

    ''' <summary>
    ''' Result factory for SelectInfoKyuyoMeisaiShikyu, returning a new typed
    ''' NkyKyuyoMeisaiShikyuData.
    ''' </summary>
    Private Function GetKyuyoMeisaiShikyuDataSet() As DataSet
        Dim ds As New NkyKyuyoMeisaiShikyuData
        ' Set to case-sensitive like the other factories so that comparisons behave the same
        ' across all results.
        ds.CaseSensitive = True
        Return ds
    End Function

    ''' <summary>
    ''' Result factory for SelectInfoKyuyoMeisaiKojo, returning a new typed NkyKyuyoMeisaiKojoData.
    ''' </summary>
    Private Function GetKyuyoMeisaiKojoDataSet() As DataSet
        Dim ds As New NkyKyuyoMeisaiKojoData
        ' String comparisons on the deduction rows are case-sensitive.
        ds.CaseSensitive = True
        Return ds
    End Function

    ''' <summary>
    ''' Result factory for SelectInfoKyuyoMeisaiSonota, returning a new typed
    ''' NkyKyuyoMeisaiSonotaData.
    ''' </summary>
    Private Function GetKyuyoMeisaiSonotaDataSet() As DataSet
        Dim ds As New NkyKyuyoMeisaiSonotaData
        ' String comparisons on the "other" page rows are case-sensitive.
        ds.CaseSensitive = True
        Return ds
    End Function

#End Region

End Class
