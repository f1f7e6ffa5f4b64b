' Loads and saves the data sets behind the NkyShoyoMeisai input screen for the office (JimushoID)
' and client (Komonsaki.NaibuID) held in the user context. Read methods either create a fresh
' NkyShoyoMeisaiInputResultData or fill one passed in. They hand each specialised DAC to an
' overloaded SelectDataEach, which stores the returned DataSet in the result property matching the
' DAC's TypeDataSetId. InsertData and UpdateData each open their own Pap05DB connection and
' transaction, pass the result's tables as table-valued parameters, and run all statements as one
' batch so they commit or roll back together. DeleteMitorokuMeisai clears four detail tables and
' updates an input flag inside a single transaction in the same way.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Data.SqlClient
Imports System.Text

''' <summary>
''' <para>支給年月に紐づいた諸手当以外の情報</para>
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("1.2.0")> _
Public Class NkyShoyoMeisaiInputResultDac
    Inherits DacBase

#Region " 画面表示情報取得処理 SelectData  "

    ''' <summary>
    ''' 諸手当入力に関する画面表示情報を取得する
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <returns>諸手当入力リザルトデータ</returns>
    ''' <remarks>諸手当入力に関する画面表示情報を取得する
    ''' </remarks>
    Public Function SelectData(ByVal userContext As NkyUserContextData) As NkyShoyoMeisaiInputResultData

        ' Any failure in the six fetches, including one from a DAC constructor, is rethrown as
        ' Pap05DBException with the original as inner exception, so callers see no partly filled
        ' result.
        Try

            'データセットへの設定
            Dim resultData As New NkyShoyoMeisaiInputResultData

            '社員情報取得
            Call SelectDataEach(resultData, New NkyShainInfoHistoryDac, userContext)
            ' The static type of each DAC instance decides at compile time which SelectDataEach
            ' overload runs. The INkyHistoryDac overload also passes JigyoStartYmd to the query;
            ' the INkyDac overload does not.
            Call SelectDataEach(resultData, New NkyShoyoShikyubiDac, userContext)
            Call SelectDataEach(resultData, New NkyShoyoMeisaiDac, userContext)
            Call SelectDataEach(resultData, New NkyShoyoMeisaiShikyuDac, userContext)
            Call SelectDataEach(resultData, New NkyShoyoMeisaiKojoDac, userContext)
            Call SelectDataEach(resultData, New NkyShoyoMeisaiSonotaDac, userContext)

            ' Each property is set only by the SelectDataEach call whose DAC reports a matching
            ' TypeDataSetId. A DAC whose id matches no Case is still queried, but its DataSet is
            ' dropped.
            Return resultData

        Catch ex As Exception
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try

    End Function

    ''' <summary>
    ''' 諸手当入力に関連する情報を取得し、諸手当入力リザルトデータへ設定する
    ''' </summary>
    ''' <param name="resultData">諸手当入力リザルトデータ</param>
    ''' <param name="dac">諸手当入力情報を取得するDacのインスタンス</param>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <remarks>諸手当入力に関連する情報を取得し、諸手当入力リザルトデータへ設定する
    ''' </remarks>
    Private Sub SelectDataEach(ByVal resultData As NkyShoyoMeisaiInputResultData, _
                               ByVal dac As INkyHistoryDac, _
                               ByVal userContext As NkyUserContextData)

        '指定Dacから情報を取得
        Dim dtResult As DataSet = dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, userContext.JigyoStartYmd, Nothing, Nothing, userContext.SubSystemVersion)

        'データセットへ設定
        Select Case dac.TypeDataSetId
            ' Only "NkyShainInfoData" is routed here, so a history DAC reporting any other id does
            ' its query but leaves the result unchanged.
            Case "NkyShainInfoData"
                resultData.NkyShainInfoData = dtResult
        End Select

    End Sub

    ''' <summary>
    ''' 諸手当入力に関連する情報を取得し、諸手当入力リザルトデータへ設定する
    ''' </summary>
    ''' <param name="resultData">諸手当入力リザルトデータ</param>
    ''' <param name="dac">諸手当入力情報を取得するDacのインスタンス</param>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <remarks>諸手当入力に関連する情報を取得し、諸手当入力リザルトデータへ設定する
    ''' </remarks>
    Private Sub SelectDataEach(ByVal resultData As NkyShoyoMeisaiInputResultData, _
                               ByVal dac As INkyDac, _
                               ByVal userContext As NkyUserContextData)

        '指定Dacから情報を取得
        Dim dtResult As DataSet = dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, userContext.SubSystemVersion)

        'データセットへ設定
        Select Case dac.TypeDataSetId
            ' Matching is an exact, case-sensitive string compare against TypeDataSetId. A renamed
            ' data set id silently stops filling its property, and no error is raised.
            Case "NkyShoyoMeisaiData"
                resultData.NkyShoyoMeisaiData = dtResult
            Case "NkyShoyoShikyubiData"
                resultData.NkyShoyoShikyubiData = dtResult
            Case "NkyShoyoMeisaiData"
                resultData.NkyShoyoMeisaiData = dtResult
            Case "NkyShoyoMeisaiShikyuData"
                resultData.NkyShoyoMeisaiShikyuData = dtResult
            Case "NkyShoyoMeisaiKojoData"
                resultData.NkyShoyoMeisaiKojoData = dtResult
            Case "NkyShoyoMeisaiSonotaData"
                resultData.NkyShoyoMeisaiSonotaData = dtResult
        End Select

    End Sub

#End Region

#Region "社員選択時の情報取得処理"

    ''' <summary>
    ''' 諸手当入力に関連する情報を取得し、諸手当入力リザルトデータへ設定する
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="params">入力パラメータ</param>
    ''' <remarks>社員選択時に変更する情報を取得し、諸手当入力リザルトデータへ設定する
    ''' </remarks>
    Public Function SelectShainData(ByVal userContext As NkyUserContextData, _
                          ByVal params As NkyMeisaiInputParametersData) As NkyShoyoMeisaiInputResultData

        ' Builds a new result holding only NkyShainShoyoInfoData for the employee selected by
        ' params.KanriID; every other data set on the returned object stays unset.
        Try

            '指定Dacから情報を取得
            Dim dac As New NkyShoyoMeisaiInputDac

            'データセットへの設定
            Dim resultData As New NkyShoyoMeisaiInputResultData
            ' The business date is passed as its short date string with only the slashes removed.
            ' The exact digits therefore follow the current culture's short date pattern, and a
            ' pattern using another separator keeps that separator. Shikyubi and SelectedKai come
            ' from the screen parameters unchanged.
            resultData.NkyShainShoyoInfoData = dac.SelectShainInfo(userContext.JimushoID, _
                                                                   userContext.Komonsaki.NaibuID, _
                                                                   params.KanriID, _
                                                                   userContext.GyomuDate.ToShortDateString.Replace("/", ""), _
                                                                   params.Shikyubi, params.SelectedKai, _
                                                                   Nothing, Nothing, userContext.SubSystemVersion)

            Return resultData

        Catch ex As Exception
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try

    End Function


    ''' <summary>
    ''' 諸手当入力に関連する情報を取得し、諸手当入力リザルトデータへ設定する
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <remarks>社員選択時に変更する情報を取得し、諸手当入力リザルトデータへ設定する
    ''' </remarks>
    Public Function SelectShainMeisaiData(ByVal userContext As NkyUserContextData) As NkyShoyoMeisaiInputResultData

        ' Refreshes only NkyShoyoMeisaiData by running the same INkyDac routing that SelectData
        ' uses, and returns it in a new result object.
        Try


            'データセットへの設定
            Dim resultData As New NkyShoyoMeisaiInputResultData

            '社員情報取得
            Call SelectDataEach(resultData, New NkyShoyoMeisaiDac, userContext)

            ' Other properties of the returned result are left at whatever a new
            ' NkyShoyoMeisaiInputResultData holds.
            Return resultData


        Catch ex As Exception
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try


    End Function

#End Region

#Region "社員選択時の情報取得処理"

    'Ver.001
    ''' <summary>
    ''' 諸手当入力に関連する情報を取得し、諸手当入力リザルトデータへ設定する
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="Tsuki">取込対象年月</param>
    ''' <param name="kai">回数</param>
    ''' <remarks>社員選択時に変更する情報を取得し、諸手当入力リザルトデータへ設定する
    ''' </remarks>
    Public Function SelectShainMeisaiData2(ByVal userContext As NkyUserContextData, _
                                           ByVal Tsuki As Integer, _
                                           ByVal kai As Integer, _
                                           ByVal kairiId As Integer) As NkyShoyoMeisaiInputResultData

        Try


            'データセットへの設定
            Dim resultData As New NkyShoyoMeisaiInputResultData

            '指定年月の情報を取得
            Dim dac As New NkyShoyoMeisaiDac

            ' Unlike SelectDataEach, this goes through SelectInfo2 with the caller's Tsuki, kai
            ' and kairiId. The last argument is the literal 0 in the position where the other
            ' reads pass userContext.SubSystemVersion.
            resultData.NkyShoyoMeisaiData = dac.SelectInfo2(userContext.JimushoID, _
                                                                  userContext.Komonsaki.NaibuID, _
                                                                  Tsuki, kai, kairiId, _
                                                                  Nothing, _
                                                                  Nothing, _
                                                                  0)

            Return resultData


        Catch ex As Exception
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try


    End Function

#End Region

#Region " 各手当の情報取得処理 SelectShainShoyoKomoku  "

    ''' <summary>
    ''' 社員の情報（諸手当単位）を諸手当入力リザルトへ設定する
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="params">入力パラメータ</param>
    ''' <param name="result">諸手当入力リザルトデータ</param>
    ''' <remarks>画面表示の項目変更時に、一部の諸手当に関する情報を取得する
    ''' </remarks>
    Public Sub SelectShainShoyoKomoku(ByVal userContext As NkyUserContextData, _
                                      ByVal params As NkyMeisaiInputParametersData, _
                                      ByVal result As NkyShoyoMeisaiInputResultData)

        ' Works on the caller's result object in place. Only the Shikyu, Kojo and Sonota data sets
        ' are replaced, and properties already loaded, such as NkyShainInfoData, stay as they
        ' were.
        Try

            '指定Dacから情報を取得
            Dim dac As New NkyShoyoMeisaiInputDac

            '支給情報
            Call SelectDataEach(result, New NkyShoyoMeisaiShikyuDac, userContext)

            '控除情報
            Call SelectDataEach(result, New NkyShoyoMeisaiKojoDac, userContext)

            '賞与その他
            Call SelectDataEach(result, New NkyShoyoMeisaiSonotaDac, userContext)

        Catch ex As Exception
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try

    End Sub


#End Region

#Region " データ登録処理 InsertData  "

    ''' <summary>
    ''' 処方箋単位の諸手当入力に関する情報を登録する
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="nkyResult">諸手当入力リザルトデータ</param>
    ''' <returns>登録件数</returns>
    ''' <remarks>処方箋単位の諸手当入力に関する情報を登録する
    ''' </remarks>
    Public Function InsertData(ByVal userContext As NkyUserContextData, _
                               ByVal nkyResult As NkyShoyoMeisaiInputResultData _
                              ) As Integer

        ' Declared outside the outer Try so the outer Finally can dispose the connection even when
        ' Create or Open throws.
        Dim con As SqlConnection = Nothing

        Try
            'DBコネクションの生成
            con = Connection.Create("Pap05DB")
            'DBコネクションオープン
            con.Open()
            'トランザクション開始
            Dim trans As SqlTransaction = con.BeginTransaction

            Try
                '概算_SQL文字列バッファ
                Dim sql As New StringBuilder(3900)
                '登録・更新UPSERT処理用パラメータ
                Dim params As New Framework.DataAccess.DacBase.ParameterCollection
                '社員処方箋エンティティ用パラメータリスト

                params.Add("@JimushoID", userContext.JimushoID)
                ' At this point params holds only @JimushoID and @NaibuID, and that is the
                ' collection handed to GetDeleteSQL on the next line.
                params.Add("@NaibuID", userContext.Komonsaki.NaibuID)

                ' The delete for the M_NkyShoyoShikyubi table is appended ahead of its insert.
                ' Inside the single batch, the rows for this office and client are removed first
                ' and then replaced by the rows in the result data.
                sql.AppendLine(MyBase.GetDeleteSQL(nkyResult.NkyShoyoShikyubiData.M_NkyShoyoShikyubi.TableName, params))

                '入力情報テーブルに対する項目パラメータ作成
                params.Add("@NkyShoyoShikyubi", nkyResult.NkyShoyoShikyubiData.M_NkyShoyoShikyubi, True, 0)
                ' Each table is added as a table-valued parameter under the same name that its
                ' generated INSERT reads from. Parameter name and SQL name must change together,
                ' or the batch will reference a missing parameter.
                sql.AppendLine(MyBase.GetInsertSqlForUserTableType(nkyResult.NkyShoyoShikyubiData.M_NkyShoyoShikyubi, "@NkyShoyoShikyubi", True))

                params.Add("@NkyShoyoMeisai", nkyResult.NkyShoyoMeisaiData.T_NkyShoyoMeisai, True, 0)
                sql.AppendLine(MyBase.GetInsertSqlForUserTableType(nkyResult.NkyShoyoMeisaiData.T_NkyShoyoMeisai, "@NkyShoyoMeisai", True))

                params.Add("@NkyShoyoMeisaiShikyu", nkyResult.NkyShoyoMeisaiShikyuData.T_NkyShoyoMeisaiShikyu, True, 0)
                sql.AppendLine(MyBase.GetInsertSqlForUserTableType(nkyResult.NkyShoyoMeisaiShikyuData.T_NkyShoyoMeisaiShikyu, "@NkyShoyoMeisaiShikyu", True))

                params.Add("@NkyShoyoMeisaiKojo", nkyResult.NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojo, True, 0)
                sql.AppendLine(MyBase.GetInsertSqlForUserTableType(nkyResult.NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojo, "@NkyShoyoMeisaiKojo", True))

                params.Add("@NkyShoyoMeisaiSonota", nkyResult.NkyShoyoMeisaiSonotaData.T_NkyShoyoMeisaiSonota, True, 0)
                sql.AppendLine(MyBase.GetInsertSqlForUserTableType(nkyResult.NkyShoyoMeisaiSonotaData.T_NkyShoyoMeisaiSonota, "@NkyShoyoMeisaiSonota", True))


                ' Added last, once all table parameters are in place, so every generated statement
                ' in the batch can refer to the same @LastUpdateUserID value.
                params.Add("@LastUpdateUserID", userContext.User.UserID)

                ' Delete plus five inserts go to the server as one command inside the transaction.
                ' An error in any statement reaches the Catch below and undoes all of them.
                MyBase.ExecInsert(con, trans, sql.ToString(), params, 0)

                ' SQLをクリア
                sql.Length = 0
                ' Setting Length and then Capacity to 0 drops the buffer's contents and releases
                ' its memory once the batch has run. This happens before the commit.
                sql.Capacity = 0

                'コミット
                trans.Commit()

            Catch ex As Exception
                ' Rolls back every statement of the batch, then wraps the error. SqlException is
                ' NotInheritable, so this Pap05DBException passes through the outer SqlException
                ' catch unchanged.
                trans.Rollback()
                Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
            Finally
                If con IsNot Nothing Then
                    ' Closing here returns the connection right after commit or rollback. The
                    ' outer Finally still calls Dispose, which is harmless on a closed connection.
                    con.Close()
                End If
            End Try

        Catch ex As SqlException
            '例外情報をスロー
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)

        Finally
            'コネクションの破棄
            If con IsNot Nothing Then
                ' Reached on every path. A non-SqlException thrown by Create, Open or
                ' BeginTransaction propagates unwrapped after this runs.
                con.Dispose()
            End If

        End Try


    End Function

#End Region

#Region " データ更新処理 UpdateData  "

    ''' <summary>
    ''' 処方箋単位の諸手当入力に関する情報を更新する
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="resultData">諸手当入力リザルトデータ</param>
    ''' <returns>更新件数</returns>
    ''' <remarks>処方箋単位の諸手当入力に関する情報を更新する
    ''' </remarks>
    Public Function UpdateData(ByVal userContext As NkyUserContextData, _
                               ByVal resultData As NkyShoyoMeisaiInputResultData _
                              ) As Integer

        Dim con As SqlConnection = Nothing

        Try
            'DBコネクションの生成
            con = Connection.Create("Pap05DB")
            'DBコネクションオープン
            con.Open()
            'トランザクション開始
            Dim trans As SqlTransaction = con.BeginTransaction

            Try
                '概算_SQL文字列バッファ
                Dim sql As New StringBuilder(7700)
                '登録・更新UPSERT処理用パラメータ
                Dim params As New Framework.DataAccess.DacBase.ParameterCollection

                ' Four UPDATE statements built from the detail tables are sent as table-valued
                ' parameters. Unlike InsertData, nothing is deleted first, so only rows the
                ' generated update matches are changed.
                params.Add("@NkyShoyoMeisai", resultData.NkyShoyoMeisaiData.T_NkyShoyoMeisai, True, 0)
                sql.AppendLine(MyBase.GetUpdateSQLForUserTableType(resultData.NkyShoyoMeisaiData.T_NkyShoyoMeisai, "@NkyShoyoMeisai", True))


                params.Add("@NkyShoyoMeisaiShikyu", resultData.NkyShoyoMeisaiShikyuData.T_NkyShoyoMeisaiShikyu, True, 0)
                sql.AppendLine(MyBase.GetUpdateSQLForUserTableType(resultData.NkyShoyoMeisaiShikyuData.T_NkyShoyoMeisaiShikyu, "@NkyShoyoMeisaiShikyu", True))

                params.Add("@NkyShoyoMeisaiKojo", resultData.NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojo, True, 0)
                sql.AppendLine(MyBase.GetUpdateSQLForUserTableType(resultData.NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojo, "@NkyShoyoMeisaiKojo", True))

                params.Add("@NkyShoyoMeisaiSonota", resultData.NkyShoyoMeisaiSonotaData.T_NkyShoyoMeisaiSonota, True, 0)
                sql.AppendLine(MyBase.GetUpdateSQLForUserTableType(resultData.NkyShoyoMeisaiSonotaData.T_NkyShoyoMeisaiSonota, "@NkyShoyoMeisaiSonota", True))


                '当月更新で次月連動する情報を更新
                If resultData.ShoyoCalcResultData IsNot Nothing Then

                    ' Every M_NkyShainInfo row gets NenchoRendoTaishoKbn = True before the table
                    ' is added as a parameter, so the update carries the flag for all employees in
                    ' the calc result. The change is made on the caller's rows and remains there
                    ' even if the transaction later rolls back.
                    For Each row As NkyShainInfoData.M_NkyShainInfoRow In resultData.ShoyoCalcResultData.ShainInfoData.M_NkyShainInfo.Rows
                        row.NenchoRendoTaishoKbn = True
                    Next

                    ' Runs only when ShoyoCalcResultData is present. In that case both
                    ' M_NkyShainInfo and M_NkyShainShoyoShikyubi join the same batch, so they
                    ' commit or roll back together with the four detail tables.
                    params.Add("@NkyShainInfo", resultData.ShoyoCalcResultData.ShainInfoData.M_NkyShainInfo, True, 0)
                    sql.AppendLine(MyBase.GetUpdateSQLForUserTableType(resultData.ShoyoCalcResultData.ShainInfoData.M_NkyShainInfo, "@NkyShainInfo", True))


                    params.Add("@NkyShainShoyoShikyubi", resultData.ShoyoCalcResultData.ShainShoyoShikyubiData.M_NkyShainShoyoShikyubi, True, 0)
                    sql.AppendLine(MyBase.GetUpdateSQLForUserTableType(resultData.ShoyoCalcResultData.ShainShoyoShikyubiData.M_NkyShainShoyoShikyubi, "@NkyShainShoyoShikyubi", True))

                End If


                ' Added after the optional calc-result parameters so the user id is available to
                ' all of the up to six UPDATE statements in the batch.
                params.Add("@LastUpdateUserID", userContext.User.UserID)

                MyBase.ExecUpdate(con, trans, sql.ToString(), params, 0)

                ' SQLをクリア
                sql.Length = 0
                ' Releases the batch text before commit, the same way as InsertData.
                sql.Capacity = 0

                'コミット
                trans.Commit()

            Catch ex As Exception
                trans.Rollback()
                Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
            Finally
                If con IsNot Nothing Then
                    con.Close()
                End If
            End Try

        Catch ex As SqlException
            '例外情報をスロー
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)

        Finally
            'コネクションの破棄
            If con IsNot Nothing Then
                con.Dispose()
            End If

        End Try


    End Function


#End Region

#Region " データ登録処理 InsertDataEach (Ver30.1 パフォーマンス改善で未使用になったため、廃止予定)"

    ''' <summary>
    ''' 諸手当入力の情報をテーブルに登録する
    ''' </summary>
    ''' <param name="resultData">諸手当入力リザルトデータ</param>
    ''' <param name="dac">諸手当入力情報を登録するDacのインスタンス</param>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="con">データベース接続情報(SqlConnection)</param>
    ''' <param name="trans">トランザクション(SqlTransaction)</param>
    ''' <remarks>諸手当入力の情報をテーブルに登録する
    ''' </remarks>
    <System.Obsolete("Ver30.1 パフォーマンス改善で未使用になったため、廃止予定", True)> _
    Private Sub InsertDataEach(ByVal resultData As NkyShoyoMeisaiInputResultData, _
                               ByVal dac As INkyDac, _
                               ByVal userContext As NkyUserContextData, _
                               ByVal con As SqlConnection, _
                               ByVal trans As SqlTransaction)

        ' The data set is looked up by the DAC's own TypeDataSetId. When the result holds no data
        ' set under that id, the DAC is skipped entirely and nothing is deleted or inserted.
        Dim dataSet As DataSet = resultData.FindDataset(dac.TypeDataSetId)

        If dataSet IsNot Nothing Then

            ' Only the NkyShoyoShikyubiData DAC deletes existing rows for the office and client
            ' before inserting. Every other DAC only inserts. The Obsolete attribute with True as
            ' its second argument makes any call to this method a compile error.
            If "NkyShoyoShikyubiData".Equals(dac.TypeDataSetId) Then
                dac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, con, trans, userContext.SubSystemVersion)
            End If

            ' Uses the caller's connection and transaction, so committing or rolling back is left
            ' to the caller.
            dac.InsertInfo(dataSet, con, trans, userContext.SubSystemVersion, userContext.User.UserID)

        End If

    End Sub

#End Region

#Region " データ登録処理 DeleteInsertDataEach  "

    ''' <summary>
    ''' 諸手当入力の情報をテーブルに更新する
    ''' </summary>
    ''' <param name="resultData">諸手当入力リザルトデータ</param>
    ''' <param name="dac">諸手当入力情報を登録するDacのインスタンス</param>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="con">データベース接続情報(SqlConnection)</param>
    ''' <param name="trans">トランザクション(SqlTransaction)</param>
    ''' <remarks>諸手当入力の情報をテーブルに更新する
    ''' </remarks>
    Private Sub DeleteInsertDataEach(ByVal resultData As NkyShoyoMeisaiInputResultData, _
                               ByVal dac As INkyHistoryDac, _
                               ByVal userContext As NkyUserContextData, _
                               ByVal con As SqlConnection, _
                               ByVal trans As SqlTransaction)

        ' Delete and insert happen only when the result holds a data set for this DAC's
        ' TypeDataSetId; otherwise the existing rows are left alone.
        Dim dataSet As DataSet = resultData.FindDataset(dac.TypeDataSetId)

        If dataSet IsNot Nothing Then
            ' Deletes by office, client and JigyoStartYmd before the insert, so the rows for that
            ' start date are replaced rather than duplicated. Both steps run on the caller's
            ' transaction and are not committed here.
            dac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, userContext.JigyoStartYmd, con, trans, userContext.SubSystemVersion)
            dac.InsertInfo(dataSet, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If

    End Sub

#End Region


#Region " 未承認処方箋の削除_諸手当明細情報のデータ削除処理 DeleteMitorokuMeisai  "

    ''' <summary>
    ''' 未承認処方箋の削除_諸手当明細情報のデータを削除する
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <returns>登録件数</returns>
    ''' <remarks>未承認処方箋の削除_諸手当明細情報のデータを削除する
    ''' <list type="bullet">
    ''' <item>諸手当情報テーブル削除</item>
    ''' <item>諸手当その他テーブル削除</item>
    ''' <item>諸手当控除テーブル削除</item>
    ''' <item>諸手当支給テーブル削除</item>
    ''' </list>
    ''' </remarks>
    Public Function DeleteMitorokuMeisai(ByVal userContext As NkyUserContextData) As Integer

        Dim con As SqlConnection = Nothing

        Try
            'DBコネクションの生成
            con = Connection.Create("Pap05DB")
            'DBコネクションオープン
            con.Open()
            'トランザクション開始
            Dim trans As SqlTransaction = con.BeginTransaction

            Try

                ' A single DAC instance does all four deletes and the flag update, sharing one
                ' connection and transaction.
                Dim dac As New NkyShoyoMeisaiInputDac

                '――諸手当情報テーブル削除
                For Each tableName As String In {"T_NkyShoyoMeisai", _
                                                 "T_NkyShoyoMeisaiShikyu", _
                                                 "T_NkyShoyoMeisaiKojo", _
                                                 "T_NkyShoyoMeisaiSonota"}

                    ' The same delete runs once per table name, in the order listed, for the
                    ' current office and client. The table name is passed as a plain string, so it
                    ' must match the DAC's expectations exactly.
                    dac.DeleteMitorokuMeisaiInfo(userContext.JimushoID, _
                                              userContext.Komonsaki.NaibuID, _
                                              tableName, con, trans, _
                                              userContext.SubSystemVersion)
                Next

                '更新
                dac.UpdateInputFlg(userContext.JimushoID, _
                             userContext.Komonsaki.NaibuID, _
                             userContext.User.UserID, _
                             con, trans, userContext.SubSystemVersion)

                'コミット
                trans.Commit()

            Catch ex As Exception
                ' A failure in any of the four deletes or in UpdateInputFlg rolls back all of
                ' them, so the tables are never left half cleared.
                trans.Rollback()
                Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
            Finally
                If con IsNot Nothing Then
                    con.Close()
                End If
            End Try

        Catch ex As SqlException
            '例外情報をスロー
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)

        Finally
            'コネクションの破棄
            If con IsNot Nothing Then
                con.Dispose()
            End If

        End Try

    End Function

#End Region

End Class
