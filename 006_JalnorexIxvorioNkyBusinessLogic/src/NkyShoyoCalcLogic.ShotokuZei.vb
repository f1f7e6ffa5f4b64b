' Recalculates withholding figures for bonus-calculation rows whose year, month and employee ID
' match a row in the past confirmed-calculation list (kakotsukiData). ClearShotokuZei zeroes the
' tax on those rows. UpdateShotokuZei copies tax from the tax-calculation table into deduction
' rows. It does so only when the row's all項目 value equals the past tax divided by TekiyoHi and
' rounded down; for example, 1000 / 3 floors to 333. UpdateShotokuZeiRitsu copies the tax rate the
' same way, matching the tax-calculation row on year, month and Kbn. Each method ends with
' AcceptChanges on the table it was given, so those edits are committed and no longer show as
' modified.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class NkyShoyoCalcLogic
    Inherits BusinessLogicBase

#Region "C_所得税各種計算"

#Region "指定した対象年の所得税額を０にする"

    ''' <summary>
    ''' 指定した対象年の所得税額を０にする
    ''' </summary>
    ''' <param name="shoyoCalcData">所得計算データ</param>
    ''' <param name="kakotsukiData">指定した対象年の過去の計算確定データのリスト</param>
    Private Sub ClearShotokuZei(ByVal shoyoCalcData As NkyShoyoCalcData.T_NkyShoyoCalcDataTable, ByVal kakotsukiData As CNkyShoyoCalcHanteiData.C_NkyShoyoCalcHanteiDataTable)

        '過去の計算があった場合は行単位で
        Call (From shoyo In shoyoCalcData _
         Join kakotsuki In kakotsukiData _
         On shoyo.KeisanYear Equals kakotsuki.KeisanYear And shoyo.KeisanMonth Equals kakotsuki.KeisanMonth And shoyo.ShainId Equals kakotsuki.ShainId _
         Select shoyo, kakotsuki).ToList().ForEach(Sub(shoyoRow)

                                                       ' The shoyo member of each joined pair is the live
                                                       ' row from shoyoCalcData, so the assignment below
                                                       ' changes the table itself rather than a copy.
                                                       Dim shoyoUpdateRow As NkyShoyoCalcData.T_NkyShoyoCalcRow = shoyoRow.shoyo()

                                                       '所得税額に０をセットする
                                                       shoyoUpdateRow.ShotokuZei = 0

                                                   End Sub)

        'データセット作成用のデータテーブルを確定
        shoyoCalcData.AcceptChanges()

    End Sub

#End Region

#Region "指定した対象年の所得税額を更新する"

    ''' <summary>
    ''' 指定した対象年の所得税額を更新する
    ''' </summary>
    ''' <param name="calcKojoData">所得計算控除データ</param>
    ''' <param name="kakotsukiData">指定した対象年の過去の計算確定データのリスト</param>
    ''' <param name="zeiCalcData">所得税計算データ</param>
    Private Sub UpdateShotokuZei(ByVal calcKojoData As NkyShoyoCalcKojoData.T_NkyShoyoCalcKojoDataTable, ByVal kakotsukiData As CNkyShoyoCalcHanteiData.C_NkyShoyoCalcHanteiDataTable, _
                                    ByVal zeiCalcData As CNkyShoyoZeiCalcData.C_NkyShoyoZeiCalcDataTable)

        '過去の計算があった場合は行単位で
        Call (From kojo In calcKojoData _
         Let 対象年 = Int32.Parse(kojo("対象年").ToString), 対象月 = Int32.Parse(kojo("対象月").ToString), 社員ID = Int32.Parse(kojo("社員ID").ToString) _
         Join kakotsuki In kakotsukiData _
         On 対象年 Equals kakotsuki.KeisanYear And 対象月 Equals kakotsuki.KeisanMonth And 社員ID Equals kakotsuki.ShainId _
         Join zeiCalc In zeiCalcData _
         On 対象年 Equals zeiCalc.KeisanYear And 対象月 Equals zeiCalc.KeisanMonth And Int32.Parse(kojo("all項目").ToString) Equals CInt(zeiCalc.Kbn) _
         Where Int32.Parse(kojo("all項目").ToString) = CInt(Math.Floor(CDbl(kakotsuki.ShotokuZei / kakotsuki.TekiyoHi)))).ToList().ForEach(Sub(kojoRow)

                                                                                            '所得控除額計算データの数値をセットする
                                                                                            kojoRow.kojo.Item("shotokuzei") = kojoRow.zeiCalc.ShotokuZei

                                                                                        End Sub)

        'データセット作成用のデータテーブルを確定
        calcKojoData.AcceptChanges()

    End Sub

#End Region

#Region "指定した対象年の所得税率を更新する"

    ''' <summary>
    ''' 指定した対象年の所得税率を更新する
    ''' </summary>
    ''' <param name="shoyoCalcData">所得計算データ</param>
    ''' <param name="kakotsukiData">指定した対象年の過去の計算確定データのリスト</param>
    ''' <param name="zeiCalcData">所得税計算データ</param>
    Private Sub UpdateShotokuZeiRitsu(ByVal shoyoCalcData As NkyShoyoCalcData.T_NkyShoyoCalcDataTable, ByVal kakotsukiData As CNkyShoyoCalcHanteiData.C_NkyShoyoCalcHanteiDataTable, _
                                    ByVal zeiCalcData As CNkyShoyoZeiCalcData.C_NkyShoyoZeiCalcDataTable)

        '過去の計算があった場合は行単位で
        Call (From shoyoCalc In shoyoCalcData _
         Join kakotsuki In kakotsukiData _
         On shoyoCalc.KeisanYear Equals kakotsuki.KeisanYear And shoyoCalc.KeisanMonth Equals kakotsuki.KeisanMonth And shoyoCalc.ShainId Equals kakotsuki.ShainId _
         Join zeiCalc In zeiCalcData _
         On shoyoCalc.KeisanYear Equals zeiCalc.KeisanYear And shoyoCalc.KeisanMonth Equals zeiCalc.KeisanMonth And shoyoCalc.Kbn Equals CInt(zeiCalc.Kbn) _
         Select shoyoCalc, kakotsuki, zeiCalc).ToList().ForEach(Sub(shoyoRow)

                                                                    ' The rate comes from the zeiCalc row whose Kbn,
                                                                    ' converted with CInt, equals this row's Kbn for the
                                                                    ' same year and month. With several such rows, each
                                                                    ' match is assigned in turn and the last one wins.
                                                                    Dim shoyoUpdateRow As NkyShoyoCalcData.T_NkyShoyoCalcRow = shoyoRow.shoyoCalc()

                                                                    '所得控除額計算データの数値をセットする
                                                                    shoyoUpdateRow.ShotokuZeiRitsu = shoyoRow.zeiCalc.ShotokuZeiRitsu

                                                                End Sub)

        'データセット作成用のデータテーブルを確定
        shoyoCalcData.AcceptChanges()

    End Sub

#End Region

#Region "控除額合計ゼロの場合、所得税率、所得税額にゼロをセットする"

    ''' <summary>
    ''' 控除額合計ゼロの場合、所得税率、所得税額にゼロをセットする
    ''' </summary>
    ''' <param name="shoyoCalcKojoData">所得計算控除データ</param>
    ''' <param name="kakotsukiData">対象月に計算確定しているか</param>
    ''' <param name="shoyoZeiCalcData">所得税計算データ</param>
    ''' <param name="shainShoyoKojoData">全項目名称リスト</param>
    Private Sub UpdateShotokuZeiKeisanNashi(ByVal shoyoCalcKojoData As NkyShoyoCalcKojoData.T_NkyShoyoCalcKojoDataTable, _
                                            ByVal kakotsukiData As CNkyShoyoCalcHanteiData.C_NkyShoyoCalcHanteiDataTable, _
                                            ByVal shoyoZeiCalcData As CNkyShoyoZeiCalcData.C_NkyShoyoZeiCalcDataTable, _
                                            ByVal shainShoyoKojoData As NkyShainShoyoKojoData.M_NkyShainShoyoKojoDataTable)

        ' The first two joins are inner joins on year, month and employee ID, then on year, month
        ' and all項目 against Kbn. The Group Join is flattened by From shainKotei In Group, so it
        ' also acts as an inner join: a deduction row with no matching master row drops out, and
        ' several matches repeat the row. The Where clause keeps only master rows whose KojoKbn is
        ' "kotei" plus the all項目 text, for example "kotei2" when all項目 is 2.
        Dim query = From shoyoKojo In shoyoCalcKojoData _
              Join kakotsuki In kakotsukiData _
              On CInt(shoyoKojo.Item("対象年")) Equals kakotsuki.KeisanYear _
              And CInt(shoyoKojo.Item("対象月")) Equals kakotsuki.KeisanMonth _
              And CInt(shoyoKojo.Item("社員ID")) Equals kakotsuki.ShainId _
              Join zeiCalc In shoyoZeiCalcData _
              On CInt(shoyoKojo.Item("対象年")) Equals CInt(zeiCalc.KeisanYear) _
              And CInt(shoyoKojo.Item("対象月")) Equals CInt(zeiCalc.KeisanMonth) _
              And CInt(shoyoKojo.Item("all項目")) Equals CInt(zeiCalc.Kbn) _
         Group Join kotei In shainShoyoKojoData _
         On CInt(shoyoKojo.Item("社員ID")) Equals CInt(kotei.Item("ShainId")) _
         And CInt(shoyoKojo.Item("対象年")) Equals CInt(kotei.Item("KeisanYear")) _
         And CInt(shoyoKojo.Item("対象月")) Equals CInt(kotei.Item("KeisanMonth")) _
         Into Group _
         From shainKotei In Group _
         Where shainKotei.Item("KojoKbn").ToString().Equals("kotei" + shoyoKojo.Item("all項目").ToString())


        ' ToList runs the whole query before any row is changed, so the assignments cannot disturb
        ' the enumeration.
        query.ToList.ForEach(Sub(shoyoKojoRow)
                                 ' The all項目 text is parsed to the deduction category that Make
                                 ' receives; text that is not an integer throws FormatException
                                 ' here.
                                 Dim kojoKbn As Integer = Int32.Parse(shoyoKojoRow.shoyoKojo.Item("all項目").ToString)


                                 ' These are the child rows reached through the relation
                                 ' "NkyShoyoCalcHanteiErrorRow". Only element 0 is read below, so
                                 ' at least one child row must exist whenever Make returns True.
                                 Dim shoyoZeiCalcRows() As System.Data.DataRow = shoyoKojoRow.shoyoKojo.GetChildRows("NkyShoyoCalcHanteiErrorRow")

                                 ' zeiCalc is changed only when Make returns True for this
                                 ' category and past-calculation row.
                                 If Make(kojoKbn, shoyoKojoRow.kakotsuki) Then
                                     ' The new employee tax is the past employee tax plus the
                                     ' child row's ErrorShotokuZei, for example 5000 + 1200 =
                                     ' 6200. Both values go through ToString and Int64.Parse, so a
                                     ' DBNull or non-numeric value throws.
                                     shoyoKojoRow.zeiCalc.ShotokuZeiSyain = Int64.Parse(shoyoKojoRow.kakotsuki.ShotokuZeiSyain.ToString()) + Int64.Parse(shoyoZeiCalcRows(0).Item("ErrorShotokuZei").ToString)
                                     ' The rate is stored as trimmed text. These writes land in
                                     ' shoyoZeiCalcData, while the AcceptChanges below runs only
                                     ' on shoyoCalcKojoData, so the zeiCalc edits stay pending.
                                     shoyoKojoRow.zeiCalc.ShotokuZeiRitsu = shoyoZeiCalcRows(0).Item("ErrorShotokuZeiRitsu").ToString().Trim()
                                 End If
                             End Sub)

        'データセット作成用のデータテーブルを確定
        shoyoCalcKojoData.AcceptChanges()

    End Sub
#End Region

#End Region

End Class
