' Reads and saves the employee information input data and keeps each employee's special deduction
' amount (SpecialKojoGaku) and its balance (SpecialKojoZan) in step. SetData is the write path. It
' first recomputes the deduction in memory through UpdateSpecialKojo, then delete-inserts the
' result data set. After that it runs the salary and bonus pay-date updates and finally two
' insurance recalculations. Salary and bonus detail rows are read and replaced separately through
' GetKyuyoMeisaiData, GetShoyoMeisaiData and UpdateMeisaiData, and the last of these runs inside
' its own database transaction.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

''' <summary>
''' 社員情報入力ビジネスロジック
''' </summary>
''' <remarks></remarks>
<ClassVersion("1.5.0")> _
Public Class NkyShainInfoInputBusinessLogic
    Inherits BusinessLogicBase

    ''' <summary>
    ''' データ取得
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキストデータ</param>
    ''' <param name="actionKbn">実行区分</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetData(ByVal userContext As NkyUserContextData, ByVal actionKbn As Integer, ByVal kanriID As Integer) As NkyShainInfoInputResultData
        Dim targetDac As New NkyShainInfoInputResultDac
        Dim resultData As NkyShainInfoInputResultData
        resultData = targetDac.SelectData(userContext, actionKbn, kanriID)
        Return resultData
    End Function
    ''' <summary>
    ''' 社員通勤定期データ取得
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetTsukinTeikiData(ByVal userContext As NkyUserContextData, ByVal naibuID As Integer, ByVal kanriID As Integer) As NkyShainTsukinTeikiData
        Dim targetDac As New NkyShainTsukinTeikiShainDac
        Dim ds As NkyShainTsukinTeikiData
        ' The two Nothing arguments sit where UpdateMeisaiData passes a connection and
        ' transaction, so this read uses no caller transaction; CType fails with an
        ' InvalidCastException if SelectInfo returns another DataSet type.
        ds = CType(targetDac.SelectInfo(userContext.JimushoID, naibuID, kanriID, Nothing, Nothing, userContext.SubSystemVersion), NkyShainTsukinTeikiData)
        '正常終了
        Return ds
    End Function

    ''' <summary>
    ''' データ更新
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキストデータ</param>
    ''' <param name="resultData">社員情報入力結果データ</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <remarks></remarks>
    Public Sub SetData(ByVal userContext As NkyUserContextData, ByVal resultData As NkyShainInfoInputResultData, _
                       ByVal kanriID As Integer, Optional ByVal isDelete As Boolean = False)
        ' This performs the delete-insert after UpdateSpecialKojo has rewritten the deduction
        ' fields of the same resultData object in place, so the stored rows already carry the
        ' recomputed amount and balance.
        Dim NkyShainInfoInputResultDac As New NkyShainInfoInputResultDac
        ' Both pay-date updates made through this object receive the office ID, the client
        ' internal ID and the user ID from the context, but no kanriID, with Nothing for
        ' connection and transaction and 0 last.
        Dim BasicInfoIkatsuUpdDac As New NkyBasicInfoIkatsuUpdDac
        ' CalcTokusou and then CalcRyoritsu, both keyed by kanriID, run only after the write and
        ' both pay-date updates have returned.
        Dim shahoCalcLogic As New NkyShahoCalcLogic

        '20090803 add start
        '特別控除額をセットする
        resultData = UpdateSpecialKojo(userContext, resultData, kanriID)
        '20090803 add end

        'データ更新
        NkyShainInfoInputResultDac.DeleteInsertData(userContext, kanriID, resultData, isDelete)

        '社員の給与支給開始月が変更された場合、支払基礎日数が０の支給対象の給与明細を全て削除する
        BasicInfoIkatsuUpdDac.UpdShainKyuyoShikyubi(userContext.JimushoID, userContext.Komonsaki.NaibuID, userContext.User.UserID, Nothing, Nothing, 0)

        '社員の賞与支給開始月が変更された場合、支払基礎日数が０の支給対象の賞与明細を全て削除する
        BasicInfoIkatsuUpdDac.UpdShainShoyoShikyubi(userContext.JimushoID, userContext.Komonsaki.NaibuID, userContext.User.UserID, Nothing, Nothing, 0)
        '特定適用のための保険料再計算を行う
        shahoCalcLogic.CalcTokusou(userContext, kanriID)

        '20110204 add start
        shahoCalcLogic.CalcRyoritsu(userContext, kanriID)
        '20110204 add end

    End Sub

    '20090803 add start
    ''' <summary>
    ''' 特定適用事業所かどうかを返す
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <returns>True:特定適用事業所、False:特定適用事業所ではない</returns>
    ''' <remarks></remarks>
    Public Function GetTokuteiTekiyoJigyoshoKubun(ByVal userContext As NkyUserContextData) As Boolean
        ' Returns the data access class's answer for the context's office unchanged; SetData and
        ' UpdateSpecialKojo do not call it.
        Dim targetDac As New NkyBasicInfoDac
        Return targetDac.GetTokuteiTekiyoJigyoshoKubun(userContext)
    End Function

    ''' <summary>
    ''' 特別控除額の計算
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <param name="resultData">社員情報入力結果データ</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <remarks></remarks>
    Public Function UpdateSpecialKojo(ByVal userContext As NkyUserContextData, _
                                      ByVal resultData As NkyShainInfoInputResultData, _
                                      ByVal kanriID As Integer _
                                      ) As NkyShainInfoInputResultData

        ' Only the first employee row for kanriID in table order is used; FirstOrDefault gives
        ' Nothing when there is none.
        Dim shainInfoRow As NkyShainInfoData.M_NkyShainInfoRow = (From NkyShainInfoData_M_NkyShainInfo As NkyShainInfoData.M_NkyShainInfoRow In resultData.NkyShainInfoData.M_NkyShainInfo _
                        Where NkyShainInfoData_M_NkyShainInfo.KanriID = kanriID).FirstOrDefault

        '該当者がいない場合、結果データをそのまま返す
        If shainInfoRow Is Nothing Then
            Return resultData
        End If

        '定額減税方式区分が"0"の場合には、特別減税額・特別減税額区分・特別減税額残高をクリアする   20090807
        If resultData.NkyBasicInfoData.M_NkyBasicInfo(0).TeigakuGenzeiKbn = False Then
            ' Only row 0 of the basic-info table is read, so that table needs at least one row; a
            ' False flag clears the amount, the flag and the balance and skips all later steps.
            shainInfoRow.SpecialKojoGaku = 0
            shainInfoRow.SpecialKojoGakuKbn = False
            shainInfoRow.SpecialKojoZan = 0
            Return resultData
        End If

        '特別減税対象区分が"1"の場合には特別減税額・特別減税額区分・特別減税額残高をクリアし結果データを返す   20090807
        If shainInfoRow.SpecialKojoTaishoKbn = True Then
            ' An employee with the exclusion flag set gets the same three fields reset, and no
            ' recalculation or balance subtraction follows.
            shainInfoRow.SpecialKojoGaku = 0
            shainInfoRow.SpecialKojoGakuKbn = False
            shainInfoRow.SpecialKojoZan = 0
            Return resultData
        End If

        '特別減税額区分が"0"の場合には、特別減税額を改めて計算する
        '  税額表区分が"1"以外の場合、または以下のどれか１つが該当する場合、特別減税額・特別減税額残高を０とする
        '  （1）入社年月日が2024年6月2日以降
        '  （2）退職年月日が2024年5月31日以前
        If shainInfoRow.SpecialKojoGakuKbn = False Then
            ' This is reached only when SpecialKojoGakuKbn is False; a True flag keeps the stored
            ' amount and goes straight to the balance step. To continue, the tax table code must
            ' be "1", the hire date must be null or before the hire cutoff literal, and the
            ' retirement date must be null or after the retirement cutoff literal. A null hire
            ' date passes because the null test short-circuits before NyushaYmd is read.
            If shainInfoRow.ZeigakuhyoKbn = "1" _
                AndAlso Not (shainInfoRow.NNyushaYmd Is DBNull.Value = False AndAlso shainInfoRow.NyushaYmd >= #6/2/2024#) _
                AndAlso (shainInfoRow.NTaishokuYmd Is DBNull.Value OrElse shainInfoRow.TaishokuYmd > #5/31/2024#) Then
                '何もしない
            Else
                ' Unlike the earlier clearing branches, SpecialKojoGakuKbn keeps its value here,
                ' and the balance is set to 0 rather than computed from paid amounts.
                shainInfoRow.SpecialKojoGaku = 0
                shainInfoRow.SpecialKojoZan = 0
                Return resultData
            End If

            '本人分3万
            '＋同一生計配偶者分3万
            '＋扶養親族数×3万

            shainInfoRow.SpecialKojoGaku = 30000

            '配偶者
            Dim shainHaigushaRow As NkyShainHaigushaData.M_NkyShainHaigushaRow = (From NkyShainHaigushaData_M_NkyShainHaigusha As NkyShainHaigushaData.M_NkyShainHaigushaRow In resultData.NkyShainHaigushaData.M_NkyShainHaigusha _
                                Where NkyShainHaigushaData_M_NkyShainHaigusha.KanriID = kanriID).FirstOrDefault
            ' The first spouse row for kanriID adds 30000 only when HaiKbn and HaiDoitsuSeikeiKbn
            ' are True and HaiKokugaiFuyoKbn is False.
            If shainHaigushaRow.HaiKbn = True AndAlso shainHaigushaRow.HaiDoitsuSeikeiKbn = True AndAlso shainHaigushaRow.HaiKokugaiFuyoKbn = False Then
                shainInfoRow.SpecialKojoGaku = shainInfoRow.SpecialKojoGaku + 30000
            End If


            '扶養人数
            Dim shainFuyoNinzuRow As NkyShainFuyoNinzuData.M_NkyShainFuyoNinzuRow = (From NkyShainFuyoNinzuData_M_NkyShainFuyoNinzu As NkyShainFuyoNinzuData.M_NkyShainFuyoNinzuRow In resultData.NkyShainFuyoNinzuData.M_NkyShainFuyoNinzu _
                                    Where NkyShainFuyoNinzuData_M_NkyShainFuyoNinzu.KanriID = kanriID).FirstOrDefault
            ' FuyoTotalKbn chooses where the dependent count comes from: the stored totals on the
            ' count row, or a count of the individual dependent rows.
            If shainFuyoNinzuRow.FuyoTotalKbn = True Then
                ' For example, FuyoTotal 2 and Nenshosu 1 add 3 × 30000, so the amount becomes
                ' 120000, or 150000 when the spouse also qualifies.
                shainInfoRow.SpecialKojoGaku = shainInfoRow.SpecialKojoGaku + CDec(shainFuyoNinzuRow.FuyoTotal + shainFuyoNinzuRow.Nenshosu) * 30000D
            Else
                ' Counts the dependent rows for kanriID whose NStr name is not empty, whose result
                ' code is not "5" and whose abroad code is "0"; three named rows with one coded
                ' "5" add 2 × 30000 = 60000.
                Dim fuyoshaKosu As Integer = (From NkyShainFuyoshaData_M_NkyShainFuyosha As NkyShainFuyoshaData.M_NkyShainFuyoshaRow In resultData.NkyShainFuyoshaData.M_NkyShainFuyosha _
                   Where NkyShainFuyoshaData_M_NkyShainFuyosha.KanriID = kanriID _
                   AndAlso NStr(NkyShainFuyoshaData_M_NkyShainFuyosha.FuyoName) <> "" _
                   AndAlso NStr(NkyShainFuyoshaData_M_NkyShainFuyosha.FuyoResultKbn) <> "5" _
                   AndAlso NStr(NkyShainFuyoshaData_M_NkyShainFuyosha.FuyoKokugaiFuyoKbn) = "0").Count    '"5":該当なし "0":国内在住
                shainInfoRow.SpecialKojoGaku = shainInfoRow.SpecialKojoGaku + CDec(fuyoshaKosu) * 30000D
            End If
        End If

        '控除額を合算する
        Dim kyuyoKojoGenzeiSum As Decimal = 0
        ' Sums Genzeigaku over all salary pay-date rows for kanriID; with no rows the sum stays 0.
        Call (From NkyShainKyuyoShikyubiData_M_NkyShainKyuyoShikyubi As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow In resultData.NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubi _
             Where NkyShainKyuyoShikyubiData_M_NkyShainKyuyoShikyubi.KanriID = kanriID).ToList().ForEach(Sub(x) kyuyoKojoGenzeiSum += x.Genzeigaku)

        Dim shoyoKojoGenzeiSum As Decimal = 0
        ' Bonus rows are summed the same way. The balance is the amount minus both sums with no
        ' lower bound: 120000 less 50000 of salary and 30000 of bonus leaves 40000, and more paid
        ' than the amount gives a negative balance.
        Call (From NkyShainShoyoShikyubiData_M_NkyShainShoyoShikyubi As NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubiRow In resultData.NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubi _
             Where NkyShainShoyoShikyubiData_M_NkyShainShoyoShikyubi.KanriID = kanriID).ToList().ForEach(Sub(x) shoyoKojoGenzeiSum += x.Genzeigaku)

        '特別減税額残高を計算する
        shainInfoRow.SpecialKojoZan = shainInfoRow.SpecialKojoGaku - (kyuyoKojoGenzeiSum + shoyoKojoGenzeiSum)

        Return resultData
    End Function

    '20090803 add end

    ''' <summary>
    ''' 社員給与明細データ取得
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキストデータ</param>
    ''' <param name="kanriID">選択された管理ID</param>
    ''' <returns>社員給与明細データセット</returns>
    ''' <remarks></remarks>
    Public Function GetKyuyoMeisaiData(ByVal userContext As NkyUserContextData, ByVal kanriID As Integer) As NkyKyuyoMeisaiData

        ' Merging into a new typed set returns NkyKyuyoMeisaiData whatever DataSet type
        ' SelectInfo5 returns; kanriID is passed as a string.
        Dim ds As New NkyKyuyoMeisaiData
        Dim targetDac As New NkyKyuyoMeisaiDac
        ds.Merge(targetDac.SelectInfo5(userContext.JimushoID, userContext.Komonsaki.NaibuID, CStr(kanriID), Nothing, Nothing, 0))
        Return ds
    End Function

    ''' <summary>
    ''' 社員賞与明細データ取得
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキストデータ</param>
    ''' <param name="kanriID">選択された管理ID</param>
    ''' <returns>社員賞与明細データセット</returns>
    ''' <remarks></remarks>
    Public Function GetShoyoMeisaiData(ByVal userContext As NkyUserContextData, ByVal kanriID As Integer) As NkyShoyoMeisaiData

        Dim ds As New NkyShoyoMeisaiData
        Dim targetDac As New NkyShoyoMeisaiDac
        ds.Merge(targetDac.SelectInfo5(userContext.JimushoID, userContext.Komonsaki.NaibuID, CStr(kanriID), Nothing, Nothing, 0))
        Return ds
    End Function

    ''' <summary>
    ''' 社員給与・賞与明細データ更新
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキストデータ</param>
    ''' <param name="kyuyoMeisaiDS">社員給与明細データセット</param>
    ''' <param name="shoyoMeisaiDS">社員賞与明細データセット</param>
    ''' <param name="kanriID">選択された管理ID</param>
    ''' <remarks></remarks>
    Public Sub UpdateMeisaiData(ByVal userContext As NkyUserContextData, _
                                 ByVal kyuyoMeisaiDS As NkyKyuyoMeisaiData, _
                                ByVal shoyoMeisaiDS As NkyShoyoMeisaiData, _
                                ByVal kanriID As Integer)

        Dim firstConnection As SqlClient.SqlConnection = Nothing
        Dim firstTransaction As SqlClient.SqlTransaction
        Dim kyuyoMeisaiDac As New NkyKyuyoMeisaiDac
        Dim shoyoMeisaiDac As New NkyShoyoMeisaiDac

        Try
            ' One connection and one transaction cover both the salary and the bonus replacement,
            ' so they commit or roll back together.
            firstConnection = Connection.Create("Pap05DB")
            firstConnection.Open()
            firstTransaction = firstConnection.BeginTransaction()

            Try
                '給与明細データの更新
                If Not kyuyoMeisaiDS Is Nothing AndAlso kyuyoMeisaiDS.Tables(0).Rows.Count <> 0 Then
                    ' A set is replaced only when it is not Nothing and its first table has rows;
                    ' a missing or empty set leaves the stored details untouched instead of
                    ' deleting them. Delete runs before insert so the stored rows are swapped for
                    ' the set's rows.
                    kyuyoMeisaiDac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, kanriID, firstConnection, firstTransaction, userContext.SubSystemVersion)
                    kyuyoMeisaiDac.InsertInfo2(kyuyoMeisaiDS, firstConnection, firstTransaction, userContext.SubSystemVersion, userContext.User.UserID)
                End If

                '賞与明細データの更新
                If Not shoyoMeisaiDS Is Nothing AndAlso shoyoMeisaiDS.Tables(0).Rows.Count <> 0 Then
                    shoyoMeisaiDac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, kanriID, firstConnection, firstTransaction, userContext.SubSystemVersion)
                    shoyoMeisaiDac.InsertInfo2(shoyoMeisaiDS, firstConnection, firstTransaction, userContext.SubSystemVersion, userContext.User.UserID)
                End If
                firstTransaction.Commit()

            Catch ex As Exception
                ' A failure anywhere, including an insert failing after its delete succeeded,
                ' undoes both replacements before the exception is rethrown.
                firstTransaction.Rollback()
                Throw ex
            Finally
                If firstConnection IsNot Nothing Then
                    ' The outer Finally disposes the same connection and also covers failures in
                    ' Open or BeginTransaction, which occur before this inner Try.
                    firstConnection.Close()
                End If
            End Try

        Catch sex As SqlClient.SqlException
            Throw sex
        Finally
            If firstConnection IsNot Nothing Then
                firstConnection.Dispose()
            End If
            kyuyoMeisaiDac = Nothing
            shoyoMeisaiDac = Nothing
        End Try
    End Sub
End Class
