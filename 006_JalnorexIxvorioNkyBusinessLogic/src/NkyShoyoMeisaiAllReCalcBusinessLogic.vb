' Recalculates the bonus detail records of one bonus round for a list of employees inside a single
' database transaction, and supplies the payment-date and target-employee lists used to choose
' them. AllReCalc reads the employees' existing results, deletes them, and rebuilds empty header,
' payment, deduction and other item rows with ConstructMeisaiData. SetOldValue then carries
' earlier values over, the bonus calculation runs, SetOverWrite sets the flags of automatic items,
' and everything is written back. When the basic information enables flat-rate tax reduction, each
' employee's remaining special deduction is recomputed from the withholding totals before saving.
' The old results must be read before the delete, and any exception rolls the whole batch back.
Option Explicit On
Option Strict On

Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' The class declares no instance fields of its own, only constants. Each public method creates its
''' own data-access objects, and AllReCalc also creates its own connection.
''' </summary>
<ClassVersionAttribute("10.2.0")> _
Public Class NkyShoyoMeisaiAllReCalcBusinessLogic
    Inherits BusinessLogicBase

    ''---賞与明細の月 （0 = 賞与）
    Private Const CONST_MEISAI_TSUKI_0 As Integer = 0

    ''---賞与計算結果Mファイル　所得三種類区分 （0 = 給与所得）
    Private Const CONST_SHOTOKUSANSHUTSUKBN_0 As String = "0"

    ''---項目計算区分 （0 = 自動計算項目, 1 = 入力項目）
    Private Const CONST_KOUMOKUKEISANKBN_0 As String = "0"
    ''' <summary>
    ''' This is the input-item code. ConstructMeisaiData gives an input item whose amount is zero a
    ''' set-value flag of True, while SetOverWrite only forces rows with code 0.
    ''' </summary>
    Private Const CONST_KOUMOKUKEISANKBN_1 As String = "1"

    ''---予備区分 （0 = 予備）
    Private Const CONST_YOBIKBN_0 As String = "0"

    ''--- 項目設定値_項目属性コード 賞与現物給与
    ''---201008月度変更
    Private Const CONST_4_KOUMOKUSETTEICHIKBN_001 As String = "001"
    ''' <summary>
    ''' Together with 001 above, these codes form one group, and 005 is not in it.
    ''' ConstructMeisaiData and SetOverWrite test the group the same way. Deduction rows with any of
    ''' these codes are built with a False set-value flag and are never forced to True there, so any
    ''' change to the group must be made in both places.
    ''' </summary>
    Private Const CONST_4_KOUMOKUSETTEICHIKBN_002 As String = "002"
    Private Const CONST_4_KOUMOKUSETTEICHIKBN_003 As String = "003"
    Private Const CONST_4_KOUMOKUSETTEICHIKBN_004 As String = "004"
    Private Const CONST_4_KOUMOKUSETTEICHIKBN_006 As String = "006"
    Private Const CONST_4_KOUMOKUSETTEICHIKBN_007 As String = "007"

    '' 支給日リストを取得する
    Public Function GetShikyubi(ByVal userContextData As NkyUserContextData) As DataSet

        ' The business date becomes a string by removing "/" from its culture-dependent short date
        ' form. It is separator-free only where the current culture uses "/"; for a yyyy/MM/dd
        ' culture it becomes yyyyMMdd.
        Dim dac As New NkyShoyoMeisaiAllReCalcDac
        Return dac.SelectInfoShoyoLastKai(userContextData.JimushoID, _
                                        userContextData.Komonsaki.NaibuID, _
                                        userContextData.GyomuDate.ToShortDateString().Replace("/", ""), _
                                        Nothing, _
                                        Nothing, _
                                        0)
    End Function

    '' 再計算対象者リストを取得する
    Public Function GetReCalcTaisho(ByVal userContextData As NkyUserContextData, ByVal kai As Integer) As DataSet

        ' This call uses the same slash-stripped business date as GetShikyubi, plus the chosen
        ' round. AllReCalc and ConstructMeisaiData read KanriID and KoyouKbnID from the first
        ' table of the shainList they receive, so any list passed there needs those columns.
        Dim dac As New NkyShoyoMeisaiAllReCalcDac
        Return dac.SelectInfoShoyoShainList(userContextData.JimushoID, _
                                        userContextData.Komonsaki.NaibuID, _
                                        userContextData.GyomuDate.ToShortDateString().Replace("/", ""), _
                                        kai, _
                                        Nothing, _
                                        Nothing, _
                                        0)
    End Function

    '' 一括計算処理
    '' 画面で表示されているパラメータと、shainList: 再計算対象リストをもらう
    Public Sub AllReCalc(ByVal userContextData As NkyUserContextData, ByVal kai As Integer, ByVal shikyubi As String, ByVal shainList As DataSet, ByVal saveOverWrite As Boolean)

        ' Each employee in the first table of shainList is recalculated. kai picks the round,
        ' shikyubi is passed to every per-employee read, and saveOverWrite lets SetOldValue
        ' restore earlier set-value flags. Nothing is committed unless every step succeeds.
        Dim _kai As Integer = kai
        Dim shoyoDac As NkyShoyoMeisaiAllReCalcDac
        ' resultDac reads the previous results and, on the transaction, deletes and rewrites them.
        Dim resultDac As New NkyShoyoMeisaiAllReCalcResultDac
        shoyoDac = New NkyShoyoMeisaiAllReCalcDac
        ' con starts as Nothing so both Finally blocks can tell whether a connection was ever
        ' created.
        Dim con As SqlConnection = Nothing
        Dim trans As SqlTransaction
        Dim kanrilist As New ArrayList
        ' These datasets are declared here so the outer Finally can dispose whatever was created
        ' before a failure. newCalcDs and tekiyoDs end up as the same object because SetOldValue
        ' returns its input, and hikaekomi and overWrite are likewise the same object through
        ' SetOverWrite.
        Dim oldData As DataSet = Nothing
        Dim newCalcDs As DataSet = Nothing
        Dim tekiyoDs As DataSet = Nothing
        Dim hikaekomi As DataSet = Nothing
        Dim overWrite As DataSet = Nothing

        Try
            ' The delete, the per-employee reads in ConstructMeisaiData, the calculation-data read
            ' and the final update all use this connection and the transaction begun below.
            con = Connection.Create("Pap05DB")
            con.Open()

            trans = con.BeginTransaction()
            '------------------------------------------------------------------------------------------
            '　再計算対象者に再計算処理を行う                                                         '
            '------------------------------------------------------------------------------------------
            Try
                '' いま画面にある対象データをメモリコピーする
                For Each shain As DataRow In shainList.Tables(0).Rows()
                    ' The column is read as kanriID here but as KanriID in ConstructMeisaiData.
                    ' DataRow lookup by name ignores case when only one column matches, so both
                    ' reach the same column. Joined with ", ", employees 12, 15 and 20 give the
                    ' list "12, 15, 20" that is passed to the data-access calls.
                    kanrilist.Add(NStr(shain.Item("kanriID")))
                Next

                '' 処理対象の社員の管理IDを連結する
                Dim joinedList As String = String.Join(", ", CType(kanrilist.ToArray(GetType(String)), String()))

                ' Order matters here: the previous results are read before DeleteData removes
                ' them, because SetOldValue later copies values, comments and flags from this
                ' snapshot. Read after the delete, the snapshot would have nothing to carry over.
                ' This read is not given the connection or the transaction.
                oldData = resultDac.SelectData(userContextData, _kai, joinedList)

                '' 現在の計算データを破棄する
                resultDac.DeleteData(userContextData, _kai, joinedList, con, trans)

                '' 賞与計算用データを取得する
                newCalcDs = ConstructMeisaiData(userContextData, _kai, shikyubi, shainList, con, trans)

                '' 計算用データに前回値を設定する
                tekiyoDs = SetOldValue(userContextData, newCalcDs, oldData, saveOverWrite)

                '' 賞与計算用データを計算処理に渡し再計算する
                '' 計算に必要なデータを取得する。
                Dim calcLogic As New NkyShoyoCalcLogic
                ' This returns the container whose basic-information, employee-information, salary
                ' and bonus payment-date tables are used below. It receives the same connection
                ' and transaction as the delete.
                Dim shoyoCalcDs As NkyShoyoCalcResultData = calcLogic.GetShoyoCalcData(userContextData, joinedList, _kai, con, trans)
                '' 前回値設定済みデータを計算処理データにマージする
                shoyoCalcDs.ShoyoCalcData.T_NkyShoyoCalc.Merge(tekiyoDs.Tables("T_NkyShoyoMeisai"))
                ' Merge adds the rebuilt rows to the calculation table, and AcceptChanges then
                ' marks every row in it Unchanged before the calculation runs. The same
                ' merge-then-accept pair is repeated for the payment, deduction and other tables.
                shoyoCalcDs.ShoyoCalcData.T_NkyShoyoCalc.AcceptChanges()
                shoyoCalcDs.ShoyoCalcShikyuData.T_NkyShoyoCalcShikyu.Merge(tekiyoDs.Tables("T_NkyShoyoMeisaiShikyu"))
                shoyoCalcDs.ShoyoCalcShikyuData.T_NkyShoyoCalcShikyu.AcceptChanges()
                shoyoCalcDs.ShoyoCalcKojoData.T_NkyShoyoCalcKojo.Merge(tekiyoDs.Tables("T_NkyShoyoMeisaiKojo"))
                shoyoCalcDs.ShoyoCalcKojoData.T_NkyShoyoCalcKojo.AcceptChanges()
                shoyoCalcDs.ShoyoCalcSonotaData.T_NkyShoyoCalcSonota.Merge(tekiyoDs.Tables("T_NkyShoyoMeisaiSonota"))
                shoyoCalcDs.ShoyoCalcSonotaData.T_NkyShoyoCalcSonota.AcceptChanges()
                '' 賞与計算を行う
                Dim calcLogic_2 As New NkyShoyoCalcLogic
                ' No value is returned; the amounts saved later are read back from the tables of
                ' shoyoCalcDs, not from tekiyoDs.
                calcLogic_2.CalcShoyo(userContextData, shoyoCalcDs)

                '' 計算済みデータを更新用データセットにマージする
                hikaekomi = New DataSet
                ' Clone copies only the schema, so hikaekomi starts with six empty tables carrying
                ' the detail and master table names. The calculated rows are merged in next, so
                ' the saved data comes from the calculation output, not from the pre-calculation
                ' rows.
                hikaekomi.Tables.Add(tekiyoDs.Tables("T_NkyShoyoMeisai").Clone)
                hikaekomi.Tables.Add(tekiyoDs.Tables("T_NkyShoyoMeisaiShikyu").Clone)
                hikaekomi.Tables.Add(tekiyoDs.Tables("T_NkyShoyoMeisaiKojo").Clone)
                hikaekomi.Tables.Add(tekiyoDs.Tables("T_NkyShoyoMeisaiSonota").Clone)
                hikaekomi.Tables.Add(shoyoCalcDs.ShainShoyoShikyubiData.M_NkyShainShoyoShikyubi.Clone)
                hikaekomi.Tables.Add(shoyoCalcDs.ShainInfoData.M_NkyShainInfo.Clone)

                hikaekomi.AcceptChanges()
                hikaekomi.Tables("T_NkyShoyoMeisai").Merge(shoyoCalcDs.ShoyoCalcData.T_NkyShoyoCalc)
                hikaekomi.Tables("T_NkyShoyoMeisaiShikyu").Merge(shoyoCalcDs.ShoyoCalcShikyuData.T_NkyShoyoCalcShikyu)
                hikaekomi.Tables("T_NkyShoyoMeisaiKojo").Merge(shoyoCalcDs.ShoyoCalcKojoData.T_NkyShoyoCalcKojo)
                hikaekomi.Tables("T_NkyShoyoMeisaiSonota").Merge(shoyoCalcDs.ShoyoCalcSonotaData.T_NkyShoyoCalcSonota)

                ' The master tables are found through their own TableName. The flat-rate block
                ' below locates the payment-date table in overWrite the same way.
                hikaekomi.Tables(shoyoCalcDs.ShainShoyoShikyubiData.M_NkyShainShoyoShikyubi.TableName).Merge(shoyoCalcDs.ShainShoyoShikyubiData.M_NkyShainShoyoShikyubi)
                hikaekomi.Tables(shoyoCalcDs.ShainInfoData.M_NkyShainInfo.TableName).Merge(shoyoCalcDs.ShainInfoData.M_NkyShainInfo)

                ' After this AcceptChanges every merged row is Unchanged. The flag changes made by
                ' SetOverWrite and the balance updates below are the only edits left pending on
                ' these rows.
                hikaekomi.AcceptChanges()

                '' 上書き保存処理
                overWrite = SetOverWrite(userContextData, hikaekomi)

                '' 該当者の賞与明細データ
                Dim shoyoMeisai As NkyShoyoMeisaiData.T_NkyShoyoMeisaiRow
                '' 集計変数
                Dim totalKojoGaku As Decimal

                '' 定額減税区分が有効の時、社員一覧を処理する
                If (shoyoCalcDs.BasicInfoData.M_NkyBasicInfo(0).TeigakuGenzeiKbn) Then
                    ' This block runs only when the first basic-information row enables flat-rate
                    ' tax reduction. The shain rows come from overWrite, so the balance written to
                    ' them is saved by UpdateData. Each employee not skipped needs a detail row
                    ' for this round and a matching bonus payment-date row in both overWrite and
                    ' the multi-row table. If one is missing, FirstOrDefault yields Nothing, a
                    ' later member access throws, and the whole batch rolls back.
                    For Each shain As NkyShainInfoData.M_NkyShainInfoRow In CType(overWrite.Tables("M_NkyShainInfo"), NkyShainInfoData.M_NkyShainInfoDataTable).Rows

                        '' 特別控除対象区分が1の社員は対象外
                        If (shain.SpecialKojoTaishoKbn = True) Then
                            ' Employees flagged as special-deduction targets keep their stored
                            ' balance and flags unchanged.
                            Continue For
                        End If

                        '' 計算済みデータから、該当者の賞与明細データを取得
                        shoyoMeisai = CType(overWrite.Tables("T_NkyShoyoMeisai"), NkyShoyoMeisaiData.T_NkyShoyoMeisaiDataTable).AsEnumerable() _
                            .Where(Function(r) r.Kai = _kai AndAlso r.KanriID = shain.KanriID).FirstOrDefault()

                        '' 計算済みデータから、該当者の賞与支給日データを取得
                        Dim shoyoShikyubi As NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubiRow _
                            = CType(overWrite.Tables(shoyoCalcDs.ShainShoyoShikyubiData.M_NkyShainShoyoShikyubi.TableName), NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubiDataTable).AsEnumerable() _
                            .Where(Function(r) r.Tsuki = shoyoMeisai.Tsuki AndAlso r.Kai = shoyoMeisai.Kai AndAlso r.KanriID = shoyoMeisai.KanriID).FirstOrDefault()
                        '' 該当者の賞与支給日データ（複数行）を取得
                        Dim shoyoShikyubiMulti As NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubiRow _
                            = shoyoCalcDs.ShainShoyoShikyubiDataMultiRow.M_NkyShainShoyoShikyubi.AsEnumerable() _
                            .Where(Function(r) r.Tsuki = shoyoMeisai.Tsuki AndAlso r.Kai = shoyoMeisai.Kai AndAlso r.KanriID = shoyoMeisai.KanriID).FirstOrDefault()

                        '' 賞与支給日データに月次源泉額を代入
                        shoyoShikyubi.Genzeigaku = shoyoMeisai.GetsujiGenzeiGaku
                        ' Both copies get the calculated withholding amount. The overWrite row is
                        ' the one saved, and the multi-row copy is the one summed below, so this
                        ' bonus's withholding counts toward the total. When the payment date lies
                        ' within the fixed range in the next condition, both ends included, the
                        ' employee is also marked as having the special deduction applied.
                        shoyoShikyubiMulti.Genzeigaku = shoyoMeisai.GetsujiGenzeiGaku

                        '' 支給日が2024年6月1日～2024年12月31日の場合
                        If (#6/1/2024# <= shoyoMeisai.Shikyubi AndAlso _
                            shoyoMeisai.Shikyubi <= #12/31/2024#) Then

                            '' 特別控除額適用済みフラグに"1"を代入
                            shain.SpecialKojoGakuKbn = True

                        End If

                        '' 集計変数の初期化
                        totalKojoGaku = 0

                        '' 該当者の社員給与支給日データの源泉額を集計
                        shoyoCalcDs.ShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubi.AsEnumerable() _
                            .Where(Function(r) r.KanriID = shoyoMeisai.KanriID).ToList() _
                            .ForEach(Sub(r) totalKojoGaku += r.Genzeigaku)

                        '' 該当者の社員賞与支給日データの源泉額を集計
                        shoyoCalcDs.ShainShoyoShikyubiDataMultiRow.M_NkyShainShoyoShikyubi.AsEnumerable() _
                            .Where(Function(r) r.KanriID = shoyoMeisai.KanriID).ToList() _
                            .ForEach(Sub(r) totalKojoGaku += r.Genzeigaku)

                        '' "特別控除額" - "集計変数"を計算し、"特別控除残"に代入
                        shain.SpecialKojoZan = shain.SpecialKojoGaku - totalKojoGaku

                        '' 上記計算の結果が0より小さい場合、"特別控除残"を0にする
                        If (shain.SpecialKojoZan < 0) Then
                            ' The balance is the special deduction amount minus the withholding on
                            ' every salary payment-date row and every bonus payment-date row of
                            ' the employee, floored at zero. For example, a deduction of 30000
                            ' with salary rows of 12000 and 8000 and a bonus row of 15000 gives
                            ' 30000 - 35000 = -5000, stored as 0. Without the bonus row it would
                            ' be 10000.
                            shain.SpecialKojoZan = 0

                        End If

                    Next shain

                End If


                '' 計算結果データを更新する
                resultDac.UpdateData(userContextData, overWrite, con, trans)

                ' Commit is the last step inside the Try. A failure anywhere from the delete
                ' through the balance updates or UpdateData therefore leaves nothing committed.
                trans.Commit()
            Catch ex As Exception
                ' The rollback also undoes the delete, so the previous results survive a failed
                ' recalculation. The exception then goes on to the caller.
                trans.Rollback()
                Throw ex
            Finally
                ' The connection is closed here on every path and disposed again in the outer
                ' Finally; calling Close on an already closed SqlConnection has no effect.
                If con IsNot Nothing Then
                    con.Close()
                End If
            End Try


        Catch ex As Exception
            ' This Catch is also reached by failures before any transaction exists, such as the
            ' connection failing to open. Nothing was written in that case, so no rollback is
            ' needed.
            Throw ex
        Finally
            If con IsNot Nothing Then
                con.Dispose()
            End If
            ' Each dataset is disposed only if it was created. tekiyoDs is the same object as
            ' newCalcDs, and overWrite is the same as hikaekomi.
            resultDac = Nothing
            shoyoDac = Nothing
            If oldData IsNot Nothing Then
                oldData.Dispose()
            End If
            If newCalcDs IsNot Nothing Then
                newCalcDs.Dispose()
            End If
            If tekiyoDs IsNot Nothing Then
                tekiyoDs.Dispose()
            End If
            If hikaekomi IsNot Nothing Then
                hikaekomi.Dispose()
            End If
            If overWrite IsNot Nothing Then
                overWrite.Dispose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' 一括再計算の元データを作成する
    ''' </summary>
    ''' <param name="userContextData">ユーザコンテキストデータ</param>
    ''' <param name="kai">回</param>
    ''' <param name="shikyubi">パラメータ支給日</param>
    ''' <param name="shainList">対象者一覧</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <returns>対象者全員分の明細・支給・控除・その他テーブルを持つデータセット</returns>
    ''' <remarks>2009.3.26 対象が一人の場合に処理を変える必要はなかった</remarks>
    Private Function ConstructMeisaiData(ByVal userContextData As NkyUserContextData, _
                                                 ByVal kai As Integer, _
                                                 ByVal shikyubi As String, _
                                                 ByVal shainList As DataSet, _
                                                 ByVal con As SqlConnection, _
                                                 ByVal trans As SqlTransaction) As DataSet
        ' For each employee in shainList, this builds one header row plus one payment, deduction
        ' and other row for each item the reads return. Every row is stamped with the user's
        ' JimushoID and NaibuID, month 0, the round and the employee's KanriID. All reads run on
        ' the caller's connection and transaction.
        Dim infoDac As New NkyShoyoMeisaiInputDac
        ' resultDs receives copies of the four typed tables at the end. Callers therefore find
        ' them by the names T_NkyShoyoMeisai, T_NkyShoyoMeisaiShikyu, T_NkyShoyoMeisaiKojo and
        ' T_NkyShoyoMeisaiSonota.
        Dim resultDs As New DataSet

        '' 明細データ作成
        Dim TParentDs As New NkyShoyoMeisaiData
        Dim TShikyuDs As New NkyShoyoMeisaiShikyuData
        Dim TKojoDs As New NkyShoyoMeisaiKojoData
        Dim TSonotaDs As New NkyShoyoMeisaiSonotaData
        ' oneShainDs is reassigned by each of the four reads per employee, and only the first
        ' table of each result is used.
        Dim oneShainDs As DataSet
        Dim kanriID As Integer
        Dim koyouKbnID As Integer
        Dim regularInfo As DataRow
        Dim Tparent As DataRow
        '' 項目設定区分 ''201008月度変更
        Dim koumokuSetteiKbn As String

        '' 社員単位での読込処理
        For Each shainInfo As DataRow In shainList.Tables(0).Rows

            ' Both IDs are reused for every row built for this employee, and KoyouKbnID also
            ' selects the item lists for the payment, deduction and other reads.
            kanriID = NInt(shainInfo.Item("KanriID"))                               '管理ID
            koyouKbnID = NInt(shainInfo.Item("KoyouKbnID"))                         '雇用形態区分ID

            '------------------------------------------------------
            '　賞与初期データ取得（基本情報）
            '------------------------------------------------------
            '" 情報初期取得処理
            oneShainDs = infoDac.SelectMesaiInitializeInfo(userContextData.JimushoID, _
                                                           userContextData.Komonsaki.NaibuID, _
                                                           kai, _
                                                           shikyubi, _
                                                           kanriID, _
                                                           userContextData.ZennenNaibuID, _
                                                           con, _
                                                           trans, _
                                                           0)

            '-------------------------------------------------
            '　基本情報 T明細ファイルと社員情報の内容を作成
            '-------------------------------------------------
            regularInfo = oneShainDs.Tables(0).Rows(0)

            '' T明細
            Tparent = TParentDs.T_NkyShoyoMeisai.NewT_NkyShoyoMeisaiRow
            ' The initialization read must return at least one row; Rows(0) on an empty result
            ' throws, and AllReCalc then rolls the batch back. ShainCode through RosaiHokenKbn are
            ' copied as the raw values of the same-named columns, without the conversion helpers
            ' used for item rows.
            With CType(Tparent, NkyShoyoMeisaiData.T_NkyShoyoMeisaiRow)

                '-初期時に設定される項目  今月・今回・計算後の合計
                .NJimushoID = userContextData.JimushoID
                .NNaibuID = userContextData.Komonsaki.NaibuID
                .NTsuki = CONST_MEISAI_TSUKI_0
                .NKai = kai
                .NKanriID = kanriID
                .NShainCode = regularInfo.Item("ShainCode")
                .NShainName = regularInfo.Item("ShainName")
                .NShainNameFurigana = regularInfo.Item("ShainNameFurigana")
                .NKoyouKbnID = regularInfo.Item("KoyouKbnID")
                .NKoyouKbnName = regularInfo.Item("KoyouKbnName")
                .NBukaCode = regularInfo.Item("BukaCode")
                .NBukaName = regularInfo.Item("BukaName")
                .NYakushokuID = regularInfo.Item("YakushokuID")
                .NYakushokuName = regularInfo.Item("YakushokuName")
                .NJigyoshoCode = regularInfo.Item("JigyoshoCode")
                .NJigyoshoName = regularInfo.Item("JigyoshoName")
                .NShikyubi = regularInfo.Item("Shikyubi")
                .NShoyoName = regularInfo.Item("ShoyoName")
                .NBirthday = regularInfo.Item("Birthday")
                .NShiharaiKbn = regularInfo.Item("ShiharaiKbn")
                .NKoyoHokenKbn = regularInfo.Item("KoyoHokenKbn")
                .NRodoHokenKbn = regularInfo.Item("RodoHokenKbn")
                .NRosaiHokenKbn = regularInfo.Item("RosaiHokenKbn")

                ' The totals start at zero so nothing from an earlier run is carried into the new
                ' header.
                .NTotalShikyu = 0D
                .NKazeiTaisho = 0D
                .NHikazeiTaisho = 0D
                .NChinginShukeiTaisho = 0D
                .NHoushuShukeiTaisho = 0D

                '' 給与賞与明細ファイルの情報に設定する "社員区分マスタの扶養数"
                .NFuyosu = regularInfo.Item("GensenFuyosu")
                '' 給与賞与明細ファイルの情報に設定する "扶養数調整区分" -> false
                .NFuyosuChoseiKbn = False
                '' 給与賞与明細ファイルの情報に設定する "扶養数調整前"       -> 社員区分マスタの扶養数
                .NChoseiMaeFuyosu = regularInfo.Item("GensenFuyosu")
                '' 給与賞与明細ファイルの情報に設定する "扶養数調整要区分"
                If (NBool(regularInfo.Item("HaiKbn")) = True) _
                    AndAlso (NStr(regularInfo.Item("HaiKojoKbn")).Equals("1") = True) _
                    AndAlso (NBool(regularInfo.Item("GensenFuyosuKbn")) = False) Then
                    '" TRUEになる条件は、以下の通り
                    ''　1. 基本情報マスタの「配偶者控除適用社員対象区分」が "1:対象 AND
                    ''　2. 社員区分マスタの「配偶者有区分」が "0:該当しない" AND
                    ''　3. 社員区分マスタの「源泉扶養数区分」が "0:入力なし"
                    .NFuyosuChoseiNeedKbn = True
                Else
                    ' False follows when any one of the three tests fails. For example, HaiKbn
                    ' true, HaiKojoKbn "1" and GensenFuyosuKbn false give True, but HaiKojoKbn "0"
                    ' or GensenFuyosuKbn true give False.
                    .NFuyosuChoseiNeedKbn = False
                End If

                '" 以下情報維持用項目    -　　値にマッピングされる項目
                .NShahoKei = 0D
                .NKojoGokei = 0D
                .NChosei = 0D
                .NKojoSokei = 0D
                .NSashihikiShikyu = 0D
                .NNenTotalShikyu = 0D

                '" 以下予備項目         -　　手入力項目以外は全て0をセットする
                .NShotokuSanshutsuKbn = CONST_SHOTOKUSANSHUTSUKBN_0
                .NShotokuZeiRitsu = 0D
                .NKojo = 0D
                .NJidoTaishogaiFlg = False
                .NLockFlg = False
                .NMeisaiMakingKbn = True
                .NShoyoMeisaiYobiFieldBit = False
                .NShoyoMeisaiYobiFieldChar = CONST_YOBIKBN_0
                .NLastUpdateUserID = userContextData.User.UserID

                ' The five monthly withholding fields start at zero. AllReCalc reads
                ' GetsujiGenzeiGaku after the calculation to fill the payment-date rows.
                .NGetsujiGenzeimaeRuikei = 0D           ''月次源泉額前累計額
                .NGetsujiGenzeimaeKojoZan = 0D          ''月次源泉額前控除残
                .NGetsujiGenzeimaeShotokuzei = 0D       ''月次源泉額前所得税
                .NGetsujiGenzeiGaku = 0D                ''月次源泉額
                .NGetsujiGenzeiZan = 0D                 ''月次源泉額残

            End With
            ' The header table ends with one row per employee, which is why SetOldValue matches
            ' old headers on KanriID alone.
            TParentDs.T_NkyShoyoMeisai.AddT_NkyShoyoMeisaiRow(CType(Tparent, NkyShoyoMeisaiData.T_NkyShoyoMeisaiRow))

            '-------------------------------------------------
            '　T明細支給ファイルを作成
            '-------------------------------------------------
            oneShainDs = infoDac.SelectShikyuData(userContextData.JimushoID, _
                                                  userContextData.Komonsaki.NaibuID, _
                                                  kai, _
                                                  shikyubi, _
                                                  kanriID, _
                                                  koyouKbnID, _
                                                  con, _
                                                  trans, _
                                                  0)

            ' One payment row is added per item returned for this employee and employment type; an
            ' empty result adds no rows.
            For Each koumokuInfo As DataRow In oneShainDs.Tables(0).Rows

                Tparent = TShikyuDs.T_NkyShoyoMeisaiShikyu.NewT_NkyShoyoMeisaiShikyuRow
                With CType(Tparent, NkyShoyoMeisaiShikyuData.T_NkyShoyoMeisaiShikyuRow)

                    .NJimushoID = userContextData.JimushoID
                    .NNaibuID = userContextData.Komonsaki.NaibuID
                    .NTsuki = CONST_MEISAI_TSUKI_0
                    .NKai = kai
                    .NKanriID = kanriID
                    .NKoyouKbnID = koyouKbnID

                    '-------- 変動項目 ------------------------------------------
                    .NKoumokuLayoutID = NInt(koumokuInfo.Item("KoumokuLayoutID"))
                    .NKoumokuKbn = NStr(koumokuInfo.Item("KoumokuKbn"))
                    .NKoumokuID = NInt(koumokuInfo.Item("KoumokuID"))
                    .NKoumokuDisplayName = NStr(koumokuInfo.Item("KoumokuDisplayName"))

                    '-------- 賞与計算結果データ登録 ----------------------------

                    .NKoumokuSetteichi = 0D
                    '" 項目設定値区分 がTrue になる条件は以下の通り
                    ''　1.項目計算区分  ＝　" 1.入力項目"  and
                    ''　2.支給     ＝　" 0"
                    If (CONST_KOUMOKUKEISANKBN_1.Equals(NStr(koumokuInfo.Item("KoumokuKeisanKbn"))) = True) _
                        AndAlso (NDec(koumokuInfo.Item("Shikyu")) = 0D) Then

                        ' For example, an input item (calc code "1") with Shikyu 0 gets True. The
                        ' same item with Shikyu 5000 gets False, as does any automatic item with
                        ' code "0". The value itself starts at 0, and SetOldValue copies the
                        ' previous value in when the item existed before.
                        .NKoumokuSetteichiKbn = True

                    Else
                        .NKoumokuSetteichiKbn = False
                    End If

                    ' The attribute, calc code and rounding setting are copied from the item so
                    ' later steps can test them; SetOverWrite tests the calc code.
                    .NKoumokuZokuseiCode = NStr(koumokuInfo.Item("KoumokuZokuseiCode"))
                    .NKoumokuKeisanKbn = NStr(koumokuInfo.Item("KoumokuKeisanKbn"))
                    .NShikyuHasuShori = NStr(koumokuInfo.Item("ShikyuHasuShori"))
                    .NTitlePrintKbn = NStr(koumokuInfo.Item("TitlePrintKbn"))

                    .NKazeiTaisho = 0D
                    .NHikazeiTaisho = 0D
                    .NChinginShukeiKbn = NStr(koumokuInfo.Item("ChinginShukeiKbn"))
                    .NHoushuShukeiKbn = NStr(koumokuInfo.Item("HoushuShukeiKbn"))

                    '--------------------------------------------------------------
                    .NLastUpdateUserID = userContextData.User.UserID

                End With    ''*** End Of Tshikyu.
                TShikyuDs.T_NkyShoyoMeisaiShikyu.AddT_NkyShoyoMeisaiShikyuRow(CType(Tparent, NkyShoyoMeisaiShikyuData.T_NkyShoyoMeisaiShikyuRow))
            Next  ''*** End Of Tshikyu.

            '-------------------------------------------------
            '　T明細控除ファイルの各種項目を作成
            '-------------------------------------------------
            oneShainDs = infoDac.SelectKojoData(userContextData.JimushoID, _
                                                userContextData.Komonsaki.NaibuID, _
                                                kai, _
                                                shikyubi, _
                                                kanriID, _
                                                koyouKbnID, _
                                                con, _
                                                trans, _
                                                0)

            ' Deduction rows follow the payment pattern, but the flag rule tests the Kojo column
            ' and excludes the attribute group in the constants.
            For Each koumokuInfo As DataRow In oneShainDs.Tables(0).Rows
                Tparent = TKojoDs.T_NkyShoyoMeisaiKojo.NewT_NkyShoyoMeisaiKojoRow
                With CType(Tparent, NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow)

                    .NJimushoID = userContextData.JimushoID
                    .NNaibuID = userContextData.Komonsaki.NaibuID
                    .NTsuki = CONST_MEISAI_TSUKI_0
                    .NKai = kai
                    .NKanriID = kanriID
                    .NKoyouKbnID = koyouKbnID

                    '-------- 変動項目 ------------------------------------------
                    .NKoumokuLayoutID = NInt(koumokuInfo.Item("KoumokuLayoutID"))
                    .NKoumokuKbn = NStr(koumokuInfo.Item("KoumokuKbn"))
                    .NKoumokuID = NInt(koumokuInfo.Item("KoumokuID"))
                    .NKoumokuDisplayName = NStr(koumokuInfo.Item("KoumokuDisplayName"))

                    .NKoumokuSetteichi = 0D

                    '-------- 賞与計算結果データ項目設定区分　登録 --------------
                    '    -- 項目属性コードが賞与現物給与の場合は項目設定値区分を False とする
                    '   -- " 項目設定値区分 - else 文　追加 ''201008月度変更

                    koumokuSetteiKbn = NStr(koumokuInfo.Item("KoumokuZokuseiCode"))

                    ' For example, attribute "003" gives False whatever the calc code. Attribute
                    ' "005" with calc code "1" and Kojo 0 gives True, and with Kojo 1200 gives
                    ' False. Codes are compared exactly, so "3" or " 003" are not members of the
                    ' group.
                    If CONST_4_KOUMOKUSETTEICHIKBN_001.Equals(koumokuSetteiKbn) OrElse _
                        CONST_4_KOUMOKUSETTEICHIKBN_002.Equals(koumokuSetteiKbn) OrElse _
                        CONST_4_KOUMOKUSETTEICHIKBN_003.Equals(koumokuSetteiKbn) OrElse _
                        CONST_4_KOUMOKUSETTEICHIKBN_004.Equals(koumokuSetteiKbn) OrElse _
                        CONST_4_KOUMOKUSETTEICHIKBN_006.Equals(koumokuSetteiKbn) OrElse _
                        CONST_4_KOUMOKUSETTEICHIKBN_007.Equals(koumokuSetteiKbn) Then
                        .NKoumokuSetteichiKbn = False
                    Else
                        '" 項目設定値区分 がTrue になる条件は
                        ''　1.項目計算区分  ＝　" 1.入力項目"  and
                        ''　2.控除      ＝　" 0"
                        If (CONST_KOUMOKUKEISANKBN_1.Equals(NStr(koumokuInfo.Item("KoumokuKeisanKbn"))) = True) _
                          AndAlso (NDec(koumokuInfo.Item("Kojo")) = 0D) Then
                            .NKoumokuSetteichiKbn = True
                        Else
                            .NKoumokuSetteichiKbn = False

                        End If
                    End If

                    ' The attribute code read above is stored unchanged, and SetOverWrite tests
                    ' this stored value against the same group.
                    .NKoumokuZokuseiCode = koumokuSetteiKbn
                    .NKoumokuKeisanKbn = NStr(koumokuInfo.Item("KoumokuKeisanKbn"))
                    .NKojoHasuShori = NStr(koumokuInfo.Item("KojoHasuShori"))
                    .NTitlePrintKbn = NStr(koumokuInfo.Item("TitlePrintKbn"))

                    '--------------------------------------------------------------

                    .NLastUpdateUserID = userContextData.User.UserID

                End With
                '" T明細控除ファイルの各種項目を作成
                TKojoDs.T_NkyShoyoMeisaiKojo.AddT_NkyShoyoMeisaiKojoRow(CType(Tparent, NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow))
            Next

            '-------------------------------------------------
            '　T明細その他ファイルを作成
            '-------------------------------------------------
            '" その他 
            oneShainDs = infoDac.SelectSonotaData(userContextData.JimushoID, _
                                                    userContextData.Komonsaki.NaibuID, _
                                                    shikyubi, _
                                                    koyouKbnID, _
                                                    con, _
                                                    trans, _
                                                    0)
            ' SelectSonotaData gets neither the round nor KanriID. Employees with the same
            ' employment type therefore receive the same set of other items, differing only in the
            ' KanriID stamped on them.
            For Each koumokuInfo As DataRow In oneShainDs.Tables(0).Rows

                Tparent = TSonotaDs.T_NkyShoyoMeisaiSonota.NewT_NkyShoyoMeisaiSonotaRow

                With CType(Tparent, NkyShoyoMeisaiSonotaData.T_NkyShoyoMeisaiSonotaRow)

                    .NJimushoID = userContextData.JimushoID
                    .NNaibuID = userContextData.Komonsaki.NaibuID
                    .NTsuki = CONST_MEISAI_TSUKI_0
                    .NKai = kai
                    .NKanriID = kanriID
                    .NKoyouKbnID = koyouKbnID

                    '-------- 変動項目 ------------------------------------------

                    .NKoumokuLayoutID = NInt(koumokuInfo.Item("KoumokuLayoutID"))
                    .NKoumokuKbn = NStr(koumokuInfo.Item("KoumokuKbn"))
                    .NKoumokuID = NInt(koumokuInfo.Item("KoumokuID"))
                    .NKoumokuDisplayName = NStr(koumokuInfo.Item("KoumokuDisplayName"))

                    .NKoumokuSetteichi = 0D
                    ' Other rows always carry a set-value flag of True, and SetOldValue copies
                    ' only their value, never this flag.
                    .NKoumokuSetteichiKbn = True
                    .NKoumokuZokuseiCode = NStr(koumokuInfo.Item("KoumokuZokuseiCode"))
                    .NTitlePrintKbn = NStr(koumokuInfo.Item("TitlePrintKbn"))

                    '--------------------------------------------------------------
                    .NLastUpdateUserID = userContextData.User.UserID

                End With
                TSonotaDs.T_NkyShoyoMeisaiSonota.AddT_NkyShoyoMeisaiSonotaRow(CType(Tparent, NkyShoyoMeisaiSonotaData.T_NkyShoyoMeisaiSonotaRow))
            Next

        Next  '社員単位 !--- End

        ' Copy keeps both schema and rows, so resultDs holds independent tables that keep the
        ' typed table names.
        resultDs.Tables.Add(CType(TParentDs.T_NkyShoyoMeisai, NkyShoyoMeisaiData.T_NkyShoyoMeisaiDataTable).Copy)
        resultDs.Tables.Add(CType(TShikyuDs.T_NkyShoyoMeisaiShikyu, NkyShoyoMeisaiShikyuData.T_NkyShoyoMeisaiShikyuDataTable).Copy)
        resultDs.Tables.Add(CType(TKojoDs.T_NkyShoyoMeisaiKojo, NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoDataTable).Copy)
        resultDs.Tables.Add(CType(TSonotaDs.T_NkyShoyoMeisaiSonota, NkyShoyoMeisaiSonotaData.T_NkyShoyoMeisaiSonotaDataTable).Copy)

        Return resultDs

    End Function


    ''' <summary>
    ''' 一括再計算の計算処理用データ（newDs）に 前回計算値を設定する
    ''' </summary>
    ''' <param name="userContextData"></param>
    ''' <param name="newDs">処理対象者の計算データセット</param>
    ''' <param name="oldDs">処理対象者の削除される前回計算データセット</param>
    ''' <param name="saveOverWrite">項目設定値区分を前回値で上書きするか</param>
    ''' <returns>前回値設定済みの計算データ</returns>
    ''' <remarks></remarks>
    Private Function SetOldValue(ByVal userContextData As NkyUserContextData, _
                                 ByVal newDs As DataSet, _
                                 ByVal oldDs As DataSet, _
                                 ByVal saveOverWrite As Boolean) As DataSet

        ' newDs is changed in place, and the same instance is returned. Each new row looks up old
        ' rows with the same KanriID, KoumokuKbn and KoumokuID in oldDs and uses the first match.
        ' Values always come across; a flag comes across only when saveOverWrite is on and the new
        ' flag is False, so a True set by ConstructMeisaiData is never cleared. Items with no old
        ' row keep 0 and their computed flag.
        Dim filter As String
        Dim ShikyuList As NkyShoyoMeisaiShikyuData.T_NkyShoyoMeisaiShikyuRow()
        Dim Kojolist As NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow()
        Dim Parentlist As NkyShoyoMeisaiData.T_NkyShoyoMeisaiRow()
        Dim Sonotalist As NkyShoyoMeisaiSonotaData.T_NkyShoyoMeisaiSonotaRow()

        '----------- 支給 -------------
        For Each ShopShikyuRow As NkyShoyoMeisaiShikyuData.T_NkyShoyoMeisaiShikyuRow In newDs.Tables("T_NkyShoyoMeisaiShikyu").Rows

            ' KoumokuKbn is quoted as a string literal and the two IDs are written as numbers. For
            ' example, KanriID 12, KoumokuKbn "A" and KoumokuID 5 give KanriID = 12 AND KoumokuKbn
            ' = 'A' AND KoumokuID = 5.
            filter = String.Format("KanriID = {0} AND KoumokuKbn = '{1}' AND KoumokuID = {2}", _
                                    ShopShikyuRow.KanriID, _
                                    ShopShikyuRow.KoumokuKbn, _
                                    ShopShikyuRow.KoumokuID)

            ShikyuList = CType(oldDs.Tables("T_NkyShoyoMeisaiShikyu").Select(filter), NkyShoyoMeisaiShikyuData.T_NkyShoyoMeisaiShikyuRow())

            If ShikyuList.Length > 0 Then
                ShopShikyuRow.NKoumokuSetteichi = ShikyuList(0).NKoumokuSetteichi

                ' With saveOverWrite on, a new flag of False and an old flag of True give True,
                ' and a new True stays True whatever the old flag. With saveOverWrite off, the
                ' flag from ConstructMeisaiData is kept.
                If saveOverWrite AndAlso (ShopShikyuRow.KoumokuSetteichiKbn = False) Then
                    ShopShikyuRow.NKoumokuSetteichiKbn = ShikyuList(0).NKoumokuSetteichiKbn
                End If
            End If

        Next

        '----------- 控除 -------------
        For Each KojoRow As NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow In newDs.Tables("T_NkyShoyoMeisaiKojo").Rows

            filter = String.Format("KanriID = {0} AND KoumokuKbn = '{1}' AND KoumokuID = {2}", _
                                    KojoRow.KanriID, _
                                    KojoRow.KoumokuKbn, _
                                    KojoRow.KoumokuID)

            Kojolist = CType(oldDs.Tables("T_NkyShoyoMeisaiKojo").Select(filter), NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow())

            If Kojolist.Length > 0 Then
                KojoRow.NKoumokuSetteichi = Kojolist(0).NKoumokuSetteichi

                ' The same rule covers deductions in the attribute group, so with saveOverWrite on
                ' those rows can take True from the old data even though ConstructMeisaiData built
                ' them with False.
                If saveOverWrite AndAlso (KojoRow.KoumokuSetteichiKbn = False) Then
                    KojoRow.NKoumokuSetteichiKbn = Kojolist(0).NKoumokuSetteichiKbn
                End If

            End If

        Next

        '----------- その他  -------------
        For Each SonotaRow As NkyShoyoMeisaiSonotaData.T_NkyShoyoMeisaiSonotaRow In newDs.Tables("T_NkyShoyoMeisaiSonota").Rows

            filter = String.Format("KanriID = {0} AND KoumokuKbn = '{1}' AND KoumokuID = {2}", _
                                    SonotaRow.KanriID, _
                                    SonotaRow.KoumokuKbn, _
                                    SonotaRow.KoumokuID)

            Sonotalist = CType(oldDs.Tables("T_NkyShoyoMeisaiSonota").Select(filter), NkyShoyoMeisaiSonotaData.T_NkyShoyoMeisaiSonotaRow())

            ' Other items carry over only their value; their flag stays True as built.
            If Sonotalist.Length > 0 Then
                SonotaRow.NKoumokuSetteichi = Sonotalist(0).NKoumokuSetteichi
            End If

        Next

        ' コメント、調整、除外チェックは明細ヘッダから引き継ぐ
        For Each ParentRow As NkyShoyoMeisaiData.T_NkyShoyoMeisaiRow In newDs.Tables("T_NkyShoyoMeisai").Rows
            ' A new employee with no old header keeps the zero Chosei, the False exclusion flag
            ' and the empty comment from ConstructMeisaiData.
            Parentlist = CType(oldDs.Tables("T_NkyShoyoMeisai").Select(String.Format("KanriID = {0}", _
                                                                              ParentRow.KanriID)), NkyShoyoMeisaiData.T_NkyShoyoMeisaiRow())
            If Parentlist.Length > 0 Then
                ParentRow.NComment = Parentlist(0).NComment
                ParentRow.NJidoTaishogaiFlg = Parentlist(0).NJidoTaishogaiFlg
                ParentRow.NChosei = Parentlist(0).NChosei
            End If
        Next

        Return newDs

    End Function

    ''' <summary>
    ''' 上書き保存データを更新
    ''' </summary>
    ''' <param name="userContextData"></param>
    ''' <param name="ds">データセット</param>
    ''' <returns>更新後データセット</returns>
    ''' <remarks></remarks>
    Private Function SetOverWrite(ByVal userContextData As NkyUserContextData, ByVal ds As DataSet) As DataSet

        ' Rows with calc code "0" in the payment and deduction tables are forced to a set-value
        ' flag of True, except deductions in the attribute group. Rows with any other calc code
        ' keep the flag they arrived with, and the other-item and header tables are left
        ' untouched. ds is changed in place and returned.
        For Each ShopShikyuRow As NkyShoyoMeisaiShikyuData.T_NkyShoyoMeisaiShikyuRow In ds.Tables("T_NkyShoyoMeisaiShikyu").Rows
            If CONST_KOUMOKUKEISANKBN_0.Equals(ShopShikyuRow.KoumokuKeisanKbn) Then
                ShopShikyuRow.KoumokuSetteichiKbn = True
            End If
        Next

        ' For example, an automatic deduction with attribute "005" becomes True, while an
        ' automatic one with "006" keeps its existing flag.
        For Each KojoRow As NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow In ds.Tables("T_NkyShoyoMeisaiKojo").Rows

            If CONST_4_KOUMOKUSETTEICHIKBN_001.Equals(KojoRow.KoumokuZokuseiCode) OrElse _
                CONST_4_KOUMOKUSETTEICHIKBN_002.Equals(KojoRow.KoumokuZokuseiCode) OrElse _
                CONST_4_KOUMOKUSETTEICHIKBN_003.Equals(KojoRow.KoumokuZokuseiCode) OrElse _
                CONST_4_KOUMOKUSETTEICHIKBN_004.Equals(KojoRow.KoumokuZokuseiCode) OrElse _
                CONST_4_KOUMOKUSETTEICHIKBN_006.Equals(KojoRow.KoumokuZokuseiCode) OrElse _
                CONST_4_KOUMOKUSETTEICHIKBN_007.Equals(KojoRow.KoumokuZokuseiCode) Then
                '' 何もしません。
            Else
                If CONST_KOUMOKUKEISANKBN_0.Equals(KojoRow.KoumokuKeisanKbn) Then
                    KojoRow.KoumokuSetteichiKbn = True
                End If
            End If

        Next

        Return ds

    End Function

End Class
