' Loads, saves and deletes the datasets behind a withholding-tax input screen and an output
' screen, along with two table-level classes for the M_NkyGensen and M_NkyHoken tables. The two
' result classes read thirteen datasets, each through its own INkyDac keyed by the user context's
' JimushoID and Komonsaki.NaibuID, and place each dataset in a result property chosen by the DAC's
' TypeDataSetId string. Saving works by delete-then-insert, with every pair of steps sharing one
' connection and one transaction that is committed only after all steps succeed. The table-level
' classes take an optional connection and transaction; when none is given they use the DacBase
' overloads that take no connection. Their inserts stamp LastUpdateUserID and LastUpdateTime on
' every row first.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library

''' <summary>
''' 源泉入力画面結果データアクセスクラス
''' </summary>
Public Class NkyGensenInputResultDac
  Inherits DacBase

  ''' <summary>
  ''' 源泉入力結果取得
  ''' </summary>
  ''' <param name="userContext">ユーザコンテキストデータ</param>
  ''' <returns>処理結果データ</returns>
  Public Function SelectData(ByVal userContext As NkyUserContextData) As NkyGensenInputResultData
    ' Any exception from any of the thirteen loads is wrapped, so the caller never receives a
    ' partly filled result; the data already loaded is discarded.
    Try
      ' Results build up in this object, and each SelectDataEach call fills exactly one of its
      ' dataset properties.
      Dim resultData As New NkyGensenInputResultData

      'Select処理共通化対応
      'コード記述量を少なくする目的
      'テーブル毎にＳＥＬＥＣＴ処理を記述せず１関数で行う

      '顧問先
      SelectDataEach(resultData, New CmmKomonsakiInfoDac, userContext)
      '会社基本情報
      SelectDataEach(resultData, New NkyBasicInfoDac, userContext)
      '部科
      SelectDataEach(resultData, New NkyBukaDac, userContext)
      '役職
      SelectDataEach(resultData, New NkyYakushokuDac, userContext)
      '社員情報
      SelectDataEach(resultData, New NkyShainInfoDac, userContext)
      '社員の配偶者
      SelectDataEach(resultData, New NkyShainHaigushaDac, userContext)
      '社員の扶養者
      SelectDataEach(resultData, New NkyShainFuyoshaDac, userContext)
      '控除対象扶養親族の数
      SelectDataEach(resultData, New NkyShainFuyoNinzuDac, userContext)
      '給与明細
      SelectDataEach(resultData, New NkyKyuyoMeisaiDac, userContext)
      '給与明細控除
      SelectDataEach(resultData, New NkyKyuyoMeisaiKojoDac, userContext)
      '賞与明細
      SelectDataEach(resultData, New NkyShoyoMeisaiDac, userContext)
      '賞与明細控除
      SelectDataEach(resultData, New NkyShoyoMeisaiKojoDac, userContext)
      '源泉所得税
      SelectDataEach(resultData, New NkyGensenDac, userContext)

      Return resultData

    Catch ex As Exception
      ' The original exception is kept as the inner exception, so the failing DAC and its SQL
      ' error can still be traced from the wrapper.
      Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
    Finally
    End Try

  End Function

  ''' <summary>
  ''' 各Dacから任意のデータ項目のみを設定します
  ''' </summary>
  Private Sub SelectDataEach(ByVal resultData As NkyGensenInputResultData, _
                             ByVal dac As INkyDac, _
                             ByVal userContext As NkyUserContextData)

    ' The two skipped optional arguments are the connection and the transaction in the INkyDac
    ' signature, so each read runs on its own and not inside a shared transaction.
    Dim ds As DataSet = dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, , , userContext.SubSystemVersion)
    ' Routing depends only on the string the DAC reports. If an id has no Case, the query still
    ' runs but its dataset is silently dropped. For example, NkyHokenDac reports "NkyHokenData",
    ' which matches none of these cases. A new dataset needs both a call above and a Case here.
    Select Case dac.TypeDataSetId
      Case "CmmKomonsakiInfoData"
        resultData.CmmKomonsakiInfo = ds
      Case "NkyBasicInfoData"
        resultData.NkyBasicInfo = ds
      Case "NkyBukaData"
        resultData.NkyBuka = ds
      Case "NkyYakushokuData"
        resultData.NkyYakushoku = ds
      Case "NkyShainInfoData"
        resultData.NkyShainInfo = ds
      Case "NkyShainHaigushaData"
        resultData.NkyShainHaigusha = ds
      Case "NkyShainFuyoshaData"
        resultData.NkyShainFuyosha = ds
      Case "NkyShainFuyoNinzuData"
        resultData.NkyShainFuyoNinzu = ds
      Case "NkyKyuyoMeisaiData"
        resultData.NkyKyuyoMeisai = ds
      Case "NkyKyuyoMeisaiKojoData"
        resultData.NkyKyuyoMeisaiKojo = ds
      Case "NkyShoyoMeisaiData"
        resultData.NkyShoyoMeisai = ds
      Case "NkyShoyoMeisaiKojoData"
        resultData.NkyShoyoMeisaiKojo = ds
      Case "NkyGensenData"
        resultData.NkyGensen = ds
    End Select
  End Sub

  ''' <summary>
  ''' 源泉入力結果更新処理
  ''' </summary>
  ''' <param name="userContext">ユーザコンテキストデータ</param>
  ''' <param name="resultData">処理結果データ</param>
  Public Sub DeleteInsertData(ByVal userContext As NkyUserContextData, _
                              ByVal resultData As NkyGensenInputResultData)
    Try
      ' Both delete-insert pairs below use this single connection, so they run against the same
      ' database.
      Using con As SqlClient.SqlConnection = Connection.Create("Pap05DB")
        con.Open()
        ' Both tables are replaced inside one transaction. If either step throws, Commit is never
        ' reached, and disposing an uncommitted SqlTransaction rolls it back, so neither table is
        ' left half updated.
        Using trans As SqlClient.SqlTransaction = con.BeginTransaction

          '社員情報
          DeleteInsertDataEach(resultData, New NkyShainInfoDac, userContext, con, trans)
          '源泉所得税
          DeleteInsertDataEach(resultData, New NkyGensenDac, userContext, con, trans)

          ' This point is reached only after every delete and insert has succeeded.
          trans.Commit()
        End Using
      End Using

    Catch ex As Exception
      Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
    Finally
    End Try
  End Sub

  ''' <summary>
  ''' 各Dacから任意のデータ項目のみをDeleteInsert
  ''' </summary>
  Private Sub DeleteInsertDataEach(ByVal resultData As NkyGensenInputResultData, _
                                   ByVal dac As INkyDac, _
                                   ByVal userContext As NkyUserContextData, _
                                   ByVal con As SqlClient.SqlConnection, _
                                   ByVal trans As SqlClient.SqlTransaction)
    ' FindDataset returns Nothing when the result holds no dataset for this id, and then the table
    ' is left untouched. Otherwise every stored row for the office and client is deleted before
    ' the supplied rows are inserted. Reversing the order would delete the rows just inserted.
    ' Because a Nothing dataset skips the delete too, passing Nothing never clears a table.
    Dim ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)

    'データがある場合
    If Not ds Is Nothing Then
      '削除
      dac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, con, trans, userContext.SubSystemVersion)
      '挿入
      dac.InsertInfo(ds, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
    End If
  End Sub

End Class

''' <summary>
''' 源泉出力画面結果データアクセスクラス
''' </summary>
Public Class NkyGensenOutputResultDac
  Inherits DacBase

  ''' <summary>
  ''' 源泉出力結果取得
  ''' </summary>
  ''' <param name="userContext">ユーザコンテキストデータ</param>
  ''' <returns>処理結果データ</returns>
  Public Function SelectData(ByVal userContext As NkyUserContextData) As NkyGensenOutputResultData
    ' Loads the same thirteen datasets in the same order as the input screen, but into
    ' NkyGensenOutputResultData. Any failure is wrapped the same way.
    Try
      Dim resultData As New NkyGensenOutputResultData

      'Select処理共通化対応
      'コード記述量を少なくする目的
      'テーブル毎にＳＥＬＥＣＴ処理を記述せず１関数で行う

      '顧問先
      SelectDataEach(resultData, New CmmKomonsakiInfoDac, userContext)
      '会社基本情報
      SelectDataEach(resultData, New NkyBasicInfoDac, userContext)
      '部科
      SelectDataEach(resultData, New NkyBukaDac, userContext)
      '役職
      SelectDataEach(resultData, New NkyYakushokuDac, userContext)
      '社員情報
      SelectDataEach(resultData, New NkyShainInfoDac, userContext)
      '社員の配偶者
      SelectDataEach(resultData, New NkyShainHaigushaDac, userContext)
      '社員の扶養者
      SelectDataEach(resultData, New NkyShainFuyoshaDac, userContext)
      '控除対象扶養親族の数
      SelectDataEach(resultData, New NkyShainFuyoNinzuDac, userContext)
      '給与明細
      SelectDataEach(resultData, New NkyKyuyoMeisaiDac, userContext)
      '給与明細控除
      SelectDataEach(resultData, New NkyKyuyoMeisaiKojoDac, userContext)
      '賞与明細
      SelectDataEach(resultData, New NkyShoyoMeisaiDac, userContext)
      '賞与明細控除
      SelectDataEach(resultData, New NkyShoyoMeisaiKojoDac, userContext)
      '源泉所得税
      SelectDataEach(resultData, New NkyGensenDac, userContext)

      ' Properties whose DAC returned no data hold whatever SelectInfo returned for them.
      Return resultData

    Catch ex As Exception
      ' The inner exception keeps the original database error.
      Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
    Finally
    End Try

  End Function

  ''' <summary>
  ''' 各Dacから任意のデータ項目のみを設定します
  ''' </summary>
  Private Sub SelectDataEach(ByVal resultData As NkyGensenOutputResultData, _
                             ByVal dac As INkyDac, _
                             ByVal userContext As NkyUserContextData)

    ' No connection or transaction is passed here, so each of the thirteen reads is independent of
    ' the others.
    Dim ds As DataSet = dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, , , userContext.SubSystemVersion)
    ' Same string-keyed routing as the input class. An id without a Case is discarded without any
    ' error.
    Select Case dac.TypeDataSetId
      Case "CmmKomonsakiInfoData"
        resultData.CmmKomonsakiInfo = ds
      Case "NkyBasicInfoData"
        resultData.NkyBasicInfo = ds
      Case "NkyBukaData"
        resultData.NkyBuka = ds
      Case "NkyYakushokuData"
        resultData.NkyYakushoku = ds
      Case "NkyShainInfoData"
        resultData.NkyShainInfo = ds
      Case "NkyShainHaigushaData"
        resultData.NkyShainHaigusha = ds
      Case "NkyShainFuyoshaData"
        resultData.NkyShainFuyosha = ds
      Case "NkyShainFuyoNinzuData"
        resultData.NkyShainFuyoNinzu = ds
      Case "NkyKyuyoMeisaiData"
        resultData.NkyKyuyoMeisai = ds
      Case "NkyKyuyoMeisaiKojoData"
        resultData.NkyKyuyoMeisaiKojo = ds
      Case "NkyShoyoMeisaiData"
        resultData.NkyShoyoMeisai = ds
      Case "NkyShoyoMeisaiKojoData"
        resultData.NkyShoyoMeisaiKojo = ds
      Case "NkyGensenData"
        resultData.NkyGensen = ds
    End Select
  End Sub

  ''' <summary>
  ''' 印刷設定反映処理
  ''' </summary>
  ''' <param name="userContext">ユーザコンテキストデータ</param>
  ''' <param name="basicInfoData">会社基本情報データ</param>
  Public Sub SetPrintSettingData(ByVal userContext As NkyUserContextData, ByVal basicInfoData As NkyBasicInfoData)
    ' Replaces the company's basic-info rows with the supplied data as one unit; any failure is
    ' wrapped in Pap05DBException.
    Try

      'Select処理共通化対応: 更新系外だし()
      Dim infoDac As New NkyBasicInfoDac

      'トランザクション開始
      Using con As SqlClient.SqlConnection = Connection.Create("Pap05DB")
        ' The connection must be open before BeginTransaction is called.
        con.Open()

        ' The delete and the insert share this transaction, so if the insert fails, disposal
        ' without Commit rolls the delete back and the old rows remain.
        Using trans As SqlClient.SqlTransaction = con.BeginTransaction

          ' This call passes no DataVersion, unlike the reads, which pass
          ' userContext.SubSystemVersion, so the DAC's default version is used.
          infoDac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, con, trans)

          ' This call passes no user id, so the audit user is whatever NkyBasicInfoDac applies
          ' when none is supplied.
          infoDac.InsertInfo(basicInfoData, con, trans)

          'コミット
          trans.Commit()
        End Using

        con.Close()
      End Using

      infoDac = Nothing

    Catch ex As Exception
      ' The original exception is kept as the inner exception.
      Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
    Finally
    End Try
  End Sub

End Class

''' <summary>
''' 印刷対象者選択入力画面
''' </summary>
Public Class NkyGensenShainDac
  Inherits DacBase
  Implements INkyShainDac

  ''' <summary>
  ''' Returns the same key that the result classes route to their NkyGensen property.
  ''' </summary>
  Public ReadOnly Property TypeDataSetId() As String Implements INkyShainDac.TypeDataSetId
    Get
      Return "NkyGensenData"
    End Get
  End Property
  ''' <summary>
  ''' SELECT処理
  ''' </summary>
  ''' <param name="JimushoID">事務所ID</param>
  ''' <param name="NaibuID">内部ID</param>
  ''' <param name="KanriID">管理ID</param>
  ''' <param name="con">コネクション（省略可）</param>
  ''' <param name="trans">トランザクション（省略可）</param>
  ''' <param name="DataVersion">バージョン（省略可）</param>
  Public Function SelectInfo(ByVal JimushoID As String, _
                             ByVal NaibuID As Integer, _
                             ByVal KanriID As Integer, _
                             Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                             Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                             Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyShainDac.SelectInfo

    ' Unlike the INkyDac classes, rows here are also filtered by KanriID, so a read returns rows
    ' for a single KanriID and not every row for the office and client.
    Dim param As New DacBase.ParameterCollection
    param.Add("@JimushoID", JimushoID)
    param.Add("@NaibuID", NaibuID)
    param.Add("@KanriID", KanriID)

    Dim sbSql As New Text.StringBuilder
    ' DacBase builds the statement from an empty NkyGensenData schema, the three parameters and
    ' the table name, so the parameter names must match what GetSelectSQL expects.
    sbSql.Append(Me.GetSelectSQL(New NkyGensenData, param, "M_NkyGensen"))
    Dim sql As String = sbSql.ToString
    ' When a connection is given, the read uses the caller's connection and transaction, so it can
    ' take part in an ongoing transaction. Without one, DacBase runs the read on its own.
    If con Is Nothing Then
      ' GetNkyGensen is passed as a delegate so that the typed, case-sensitive dataset ExecSelect
      ' uses comes from this class.
      Return Me.ExecSelect(sql, param, AddressOf Me.GetNkyGensen, DataVersion)
    Else
      Return Me.ExecSelect(con, trans, sql, param, AddressOf Me.GetNkyGensen, DataVersion)
    End If

  End Function
  Public Function SelectInfo(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal kanriID As String, Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0) As System.Data.DataSet Implements INkyShainDac.SelectInfo
    Return Nothing
  End Function

  Private Function GetNkyGensen() As DataSet
    Dim ds As New NkyGensenData
    ' Makes string comparisons inside the dataset (filters, Find, unique constraints)
    ' case-sensitive, so keys "a" and "A" count as different values.
    ds.CaseSensitive = True
    Return ds
  End Function

  Public Function InsertInfo(ByVal ds As System.Data.DataSet, _
                             Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                             Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                             Optional ByVal DataVersion As Integer = 0, _
                             Optional ByVal UserId As String = "") As Integer Implements INkyShainDac.InsertInfo

    ' The table M_NkyGensen must exist in the dataset; otherwise Tables returns Nothing and the
    ' loop throws. Every row is overwritten with the given user id and the current local time, and
    ' any values the caller set are replaced. If UserId is omitted, the rows get an empty string.
    For Each row As DataRow In ds.Tables("M_NkyGensen").Rows
      '最終更新者はDAC内で設定します
      '（引数で受けた値を設定します）
      row.Item("LastUpdateUserID") = UserId
      '更新時刻
      row.Item("LastUpdateTime") = Date.Now
    Next

    ' As in SelectInfo, a given connection keeps the insert inside the caller's transaction;
    ' otherwise DacBase runs the insert on its own.
    If con Is Nothing Then
      Return Me.ExecInsert(ds, "M_NkyGensen", "M_NkyGensen", DataVersion)
    Else
      Return Me.ExecInsert(ds, "M_NkyGensen", "M_NkyGensen", con, trans, DataVersion)
    End If
  End Function
  ''' <summary>
  ''' DELETE処理
  ''' </summary>
  ''' <param name="JimushoID">事務所ID</param>
  ''' <param name="NaibuID">内部ID</param>
  ''' <param name="KanriID">管理ID</param>
  ''' <param name="con">コネクション（省略可）</param>
  ''' <param name="trans">トランザクション（省略可）</param>
  ''' <param name="DataVersion">バージョン（省略可）</param>
  Public Function DeleteInfo(ByVal JimushoID As String, _
                             ByVal NaibuID As Integer, _
                             ByVal KanriID As Integer, _
                             Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                             Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                             Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyShainDac.DeleteInfo

    '------------------------------------------------------------
    'パラメータ設定
    '------------------------------------------------------------
    Dim param As New DacBase.ParameterCollection
    ' The delete is scoped to one KanriID within the office and client, so a delete-then-insert
    ' for one KanriID leaves rows for the others untouched.
    param.Add("@JimushoID", JimushoID)
    param.Add("@NaibuID", NaibuID)
    param.Add("@KanriID", KanriID)


    ' DacBase builds the DELETE from the table name and these parameters, so the parameter names
    ' must match the table's columns.
    Dim sql As String = Me.GetDeleteSQL("M_NkyGensen", param)

    If con Is Nothing Then
      Return ExecDelete(sql, param, DataVersion)
    Else
      Return ExecDelete(con, trans, sql, param, DataVersion)
    End If

  End Function
End Class

''' <summary>
''' Reads, deletes and inserts M_NkyHoken rows for an office and client pair. It serves both single
''' reads (INkyDac) and callers that need the SQL text alone (INkyBatchSelectDac).
''' </summary>
Public Class NkyHokenDac
  Inherits DacBase
  Implements INkyDac, INkyBatchSelectDac

  ''' <summary>
  ''' One property serves both interfaces. No Case in the result classes handles "NkyHokenData", so
  ''' passing this DAC to their SelectDataEach would discard its data.
  ''' </summary>
  Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId, INkyBatchSelectDac.TypeDataSetId
    Get
      Return "NkyHokenData"
    End Get
  End Property

  ''' <summary>
  ''' SELECTのSQL
  ''' </summary>
  Public Function SelectSql() As String Implements INkyBatchSelectDac.SelectSql

    '------------------------------------------------------------
    'SQLコマンドの作成
    '------------------------------------------------------------
    Dim sb As New System.Text.StringBuilder
    ' The same column list is built again in SelectInfo, so any column change must be made in both
    ' places or the batch and single reads return different shapes.
    sb.Append("SELECT JimushoID ")
    sb.Append("      ,NaibuID ")
    sb.Append("      ,JigyoshoID ")
    sb.Append("      ,StartYmd ")
    sb.Append("      ,EndYmd ")
    sb.Append("      ,KenpoKanyuKbn ")
    sb.Append("      ,KenpoKbn ")
    sb.Append("      ,KenpoJimushoCode ")
    sb.Append("      ,KenpoSeiriCode1 ")
    sb.Append("      ,KenpoSeiriCode2 ")
    sb.Append("      ,KenpoHasuShori ")
    sb.Append("      ,KaigoShiteiKbn ")
    sb.Append("      ,KounenKanyuKbn ")
    sb.Append("      ,KounenSeiriCode1 ")
    sb.Append("      ,KounenSeiriCode2 ")
    sb.Append("      ,KounenHasuShori ")
    sb.Append("      ,KikinKanyuKbn ")
    sb.Append("      ,KikinCode ")
    sb.Append("      ,KikinJimushoCode ")
    sb.Append("      ,KikinSetsuritsuYmd ")
    sb.Append("      ,KikinHasuShori ")
    sb.Append("      ,RouhoKanyuKbn ")
    sb.Append("      ,RouhoJimushoCode1 ")
    sb.Append("      ,RouhoJimushoCode2 ")
    sb.Append("      ,RouhoJimushoCode3 ")
    sb.Append("      ,RouhoJigyoshoKbn ")
    sb.Append("      ,RouhoHasuShori ")
    sb.Append("      ,RowVersion ")
    sb.Append("      ,LastUpdateUserID ")
    sb.Append("      ,LastUpdateTime ")
    sb.Append("  FROM M_NkyHoken ")

    '------------------------------------------------------------
    '抽出条件設定
    '------------------------------------------------------------
    sb.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")

    ' The returned text contains the @JimushoID and @NaibuID placeholders, so the caller must
    ' supply both parameters before running it.
    Return sb.ToString

  End Function

  ''' <summary>
  ''' SELECT処理
  ''' </summary>
  ''' <param name="JimushoID">事務所ID</param>
  ''' <param name="NaibuID">内部ID</param>
  ''' <param name="con">コネクション</param>
  ''' <param name="trans">トランザクション</param>
  ''' <param name="DataVersion">データバージョン</param>
  Public Function SelectInfo(ByVal JimushoID As String, _
                             ByVal NaibuID As Integer, _
                             Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                             Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                             Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo

    '------------------------------------------------------------
    'パラメータ設定
    '------------------------------------------------------------
    Dim param As New DacBase.ParameterCollection

    '------------------------------------------------------------
    'SQLコマンドの作成
    '------------------------------------------------------------
    Dim sb As New System.Text.StringBuilder
    ' Must stay identical to SelectSql. Filling a dataset with columns that differ from the typed
    ' NkyHokenData schema can add or leave out columns.
    sb.Append("SELECT JimushoID ")
    sb.Append("      ,NaibuID ")
    sb.Append("      ,JigyoshoID ")
    sb.Append("      ,StartYmd ")
    sb.Append("      ,EndYmd ")
    sb.Append("      ,KenpoKanyuKbn ")
    sb.Append("      ,KenpoKbn ")
    sb.Append("      ,KenpoJimushoCode ")
    sb.Append("      ,KenpoSeiriCode1 ")
    sb.Append("      ,KenpoSeiriCode2 ")
    sb.Append("      ,KenpoHasuShori ")
    sb.Append("      ,KaigoShiteiKbn ")
    sb.Append("      ,KounenKanyuKbn ")
    sb.Append("      ,KounenSeiriCode1 ")
    sb.Append("      ,KounenSeiriCode2 ")
    sb.Append("      ,KounenHasuShori ")
    sb.Append("      ,KikinKanyuKbn ")
    sb.Append("      ,KikinCode ")
    sb.Append("      ,KikinJimushoCode ")
    sb.Append("      ,KikinSetsuritsuYmd ")
    sb.Append("      ,KikinHasuShori ")
    sb.Append("      ,RouhoKanyuKbn ")
    sb.Append("      ,RouhoJimushoCode1 ")
    sb.Append("      ,RouhoJimushoCode2 ")
    sb.Append("      ,RouhoJimushoCode3 ")
    sb.Append("      ,RouhoJigyoshoKbn ")
    sb.Append("      ,RouhoHasuShori ")
    sb.Append("      ,RowVersion ")
    sb.Append("      ,LastUpdateUserID ")
    sb.Append("      ,LastUpdateTime ")
    sb.Append("  FROM M_NkyHoken ")

    '------------------------------------------------------------
    '抽出条件設定
    '------------------------------------------------------------
    sb.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")

    Dim sql As String = sb.ToString

    '------------------------------------------------------------
    'パラメータ設定
    '------------------------------------------------------------
    param.Add("@JimushoID", JimushoID)
    ' Both parameters are added only after the text is built. Their names must match the
    ' placeholders in the WHERE clause exactly.
    param.Add("@NaibuID", NaibuID)


    ' A given connection and transaction let the read join the caller's unit of work; otherwise
    ' DacBase runs the read on its own.
    If con Is Nothing Then
      ' GeDBTableInfo supplies the typed dataset that this read works with.
      Return Me.ExecSelect(sql, param, AddressOf Me.GeDBTableInfo, DataVersion)
    Else
      Return Me.ExecSelect(con, trans, sql, param, AddressOf Me.GeDBTableInfo, DataVersion)
    End If

  End Function

  ''' <summary>
  ''' テーブルオブジェクト取得処理
  ''' </summary>
  Private Function GeDBTableInfo() As DataSet
    Dim ds As New NkyHokenData
    ' Makes string comparisons inside the dataset case-sensitive, the same as for NkyGensenData.
    ds.CaseSensitive = True
    Return ds
  End Function

  ''' <summary>
  ''' DELETE処理
  ''' </summary>
  ''' <param name="JimushoID">事務所ID</param>
  ''' <param name="NaibuID">内部ID</param>
  ''' <param name="con">コネクション</param>
  ''' <param name="trans">トランザクション</param>
  ''' <param name="DataVersion">データバージョン</param>
  Public Function DeleteInfo(ByVal JimushoID As String, _
                             ByVal NaibuID As Integer, _
                             Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                             Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                             Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo

    '------------------------------------------------------------
    'パラメータ設定
    '------------------------------------------------------------
    Dim param As New DacBase.ParameterCollection

    '------------------------------------------------------------
    'SQLコマンドの作成
    '------------------------------------------------------------
    Dim sql As String = ""
    ' Removes every row for the pair, whatever its StartYmd or EndYmd, so a following insert must
    ' resupply every period.
    sql &= "DELETE FROM M_NkyHoken "
    sql &= "      WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) "

    ' The parameters are created without values and filled by name below. A misspelled name would
    ' fail when it is looked up in Items.
    param.Add("@JimushoID")
    param.Add("@NaibuID")

    ' Only one DELETE is run, so ret ends up as that statement's affected-row count; for example,
    ' 3 stored periods return 3.
    Dim ret As Integer = 0
    param.Items("@JimushoID").Value = JimushoID
    param.Items("@NaibuID").Value = NaibuID


    If con Is Nothing Then
      ret += Me.ExecDelete(sql, param, DataVersion)
    Else
      ret += Me.ExecDelete(con, trans, sql, param, DataVersion)
    End If

    Return ret

  End Function


  ''' <summary>
  ''' INSERT処理
  ''' </summary>
  ''' <param name="ds">データセット</param>
  ''' <param name="con">コネクション（省略可）</param>
  ''' <param name="trans">トランザクション（省略可）</param>
  ''' <param name="dataVersion">データバージョン（省略可）</param>
  ''' <param name="userId">ユーザID（省略可）</param>
  Public Function InsertInfo(ByVal ds As System.Data.DataSet, _
      Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
      Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
      Optional ByVal dataVersion As Integer = 0, _
      Optional ByVal userId As String = "") As Integer Implements INkyDac.InsertInfo

    ' The table M_NkyHoken must exist in the dataset or the loop throws. Each row gets the given
    ' user id (an empty string if omitted) and the current local time, replacing any caller
    ' values.
    For Each row As DataRow In ds.Tables("M_NkyHoken").Rows
      '最終更新者はDAC内で設定します
      '（引数で受けた値を設定します）
      row.Item("LastUpdateUserID") = userId
      '更新時刻
      row.Item("LastUpdateTime") = Date.Now
    Next

    ' A given connection keeps the insert in the caller's transaction, so a preceding DeleteInfo
    ' on the same transaction can be rolled back together with it.
    If con Is Nothing Then
      Return Me.ExecInsert(ds, "M_NkyHoken", "M_NkyHoken", dataVersion)
    Else
      Return Me.ExecInsert(ds, "M_NkyHoken", "M_NkyHoken", con, trans, dataVersion)
    End If
  End Function


End Class
