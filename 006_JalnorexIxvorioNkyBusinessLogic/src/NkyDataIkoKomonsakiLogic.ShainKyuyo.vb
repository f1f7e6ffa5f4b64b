' Builds the employee-level data sets for one migrated employee: salary unit prices, salary
' payments, salary deductions, bonus payments and deductions, insurance, grade history and
' enrollment history. Each Create method asks the NkyCreateShainLogic passed in for a template
' data set, stamps every template row with the given kanriID, and fills some columns from the
' class-level rows KyuyoRow(0), ShainRow(0) and ShainInfoRow(0) and the per-item lookups
' ShainTanka, ShainTeate and ShainKojo. It then copies each row into a fresh data set and returns
' that set. Those class-level rows must already hold the current employee's source data, since the
' methods that use them read index 0 without checking. CreateShainHoken also replaces the
' class-level KenpoCode table and records the employee's health insurance code in it, keyed by
' kanriID.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.BusinessLogic

Partial Public Class NkyDataIkoKomonsakiLogic
    Inherits BusinessLogicBase

#Region " 共通変数 "

#End Region

#Region " 社員給与単価テーブル更新処理 "

    ''' <summary>
    ''' 社員給与単価テーブル更新処理
    ''' </summary>
    ''' <param name="usercontext">ﾕｰｻﾞｰｺﾝﾃｷｽﾄ</param>
    ''' <param name="logic">更新ロジック</param>
    ''' <param name="ds">フラットテーブル</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <param name="komonsakiDs">顧問先テーブル</param>
    ''' <param name="shainDs">社員テーブル</param>
    ''' <returns>社員給与単価テーブル更新データセット</returns>
    ''' <remarks>
    ''' <para type="create">20111200</para>
    ''' <para type="change">20111222</para>
    ''' </remarks>
    Private Function CreateShainKyuyoTanka _
        (ByVal usercontext As NkyUserContextData, _
         ByVal logic As NkyCreateShainLogic, _
         ByVal ds As NkyDataIkoSelectData, _
         ByVal kanriID As Integer, _
         ByVal komonsakiDs As NkyCreateKomonsakiData, _
         ByVal shainDs As NkyCreateShainData _
         ) As NkyShainKyuyoTankaData
        ' Result set that receives copies of the template rows; the template rows are changed in
        ' place and then imported, so any column not set below keeps its template value.
        Dim ret As New NkyShainKyuyoTankaData
        ' Template rows come from the logic call with 1 as the third argument; each row's
        ' KoumokuID decides which branch below fills Tanka and KoumokuKeisanKbn.
        Dim staffDs As NkyShainKyuyoTankaData = logic.CreateShainKyuyoTanka( _
                                               usercontext, _
                                               New NkyShainKyuyoTankaData(), _
                                               1)
        Dim kyuyoStr As String

        For Each row As NkyShainKyuyoTankaData.M_NkyShainKyuyoTankaRow In staffDs.M_NkyShainKyuyoTanka.Select()
            ' Every row gets the caller's kanriID before any item rule runs, so rows from every
            ' branch carry it into the result.
            row.KanriID = kanriID
            ' Items 1 and 2 take the base salary only when the work class matches the item: item 1
            ' for KYUYOKU "2", item 2 for KYUYOKU "3". For example, KYUYOKU "3" with BASEKYU
            ' "250000" gives item 1 a Tanka of 0 and item 2 a Tanka of 250000, and any other class
            ' gives 0 to both. Both items get KoumokuKeisanKbn "1" in every case.
            If row.KoumokuID >= 1 And row.KoumokuID <= 2 Then
                '基本給が項目ID：1,2だったならば
                If (row.KoumokuID = 1 AndAlso KyuyoRow(0).KYUYOKU = "2") Or _
                   (row.KoumokuID = 2 AndAlso KyuyoRow(0).KYUYOKU = "3") Then
                    'もし項目ID：1かつ務級が「2」ならば　または、項目ID：2かつ務級が「3」ならば
                    '割増1及び割増2に給与：基本給の値を入れる
                    If IsNumeric(KyuyoRow(0).BASEKYU) AndAlso Integer.Parse(KyuyoRow(0).BASEKYU) <> 0 Then
                        row.Tanka = Integer.Parse(KyuyoRow(0).BASEKYU)
                        row.KoumokuKeisanKbn = "1"
                    Else
                        row.Tanka = 0
                        row.KoumokuKeisanKbn = "1"
                    End If
                Else
                    '給与：基本給を入れない
                    row.Tanka = 0
                    row.KoumokuKeisanKbn = "1"
                End If
            ElseIf row.KoumokuID >= 3 And row.KoumokuID <= 9 Then
                '給与：基本給以外が項目ID：3～9なら
                Select Case row.KoumokuID
                    ' Each of items 3 to 9 maps to one source field of KyuyoRow(0); the cases
                    ' cover every value the enclosing range allows, so kyuyoStr is set before the
                    ' check below.
                    Case 3
                        kyuyoStr = KyuyoRow(0).HFTIMEOUT
                    Case 4
                        kyuyoStr = KyuyoRow(0).HSTIMEOUT
                    Case 5
                        kyuyoStr = KyuyoRow(0).KFTIMEOUT
                    Case 6
                        kyuyoStr = KyuyoRow(0).KSTIMEOUT
                    Case 7
                        ' Item 7 is fixed to "0", so it always falls into the null branch below
                        ' with KoumokuKeisanKbn "2".
                        kyuyoStr = "0"
                    Case 8
                        kyuyoStr = KyuyoRow(0).KEKKINTAN
                    Case 9
                        kyuyoStr = KyuyoRow(0).FUSYUROTAN
                End Select
                ' Only a nonzero number sets Tanka with KoumokuKeisanKbn "1"; an empty,
                ' non-numeric or zero source leaves Tanka null and marks the item "2". For
                ' example, HFTIMEOUT "1500" gives item 3 a Tanka of 1500, while "0" gives null and
                ' "2".
                If IsNumeric(kyuyoStr) AndAlso Integer.Parse(kyuyoStr) <> 0 Then
                    '「給与に項目IDの「3～9」でデータがあれば取り込みの対象
                    row.Tanka = Integer.Parse(kyuyoStr)
                    row.KoumokuKeisanKbn = "1"
                Else
                    '「給与に項目IDの「3～9」でデータなければ、取り込みの対象とはならない
                    '社員給与単価・基本給以外、給与なしは単価をNullとし、計算区分に「2」を入れる
                    row.SetTankaNull()
                    row.KoumokuKeisanKbn = "2"
                End If
            Else
                ' Items outside 1 to 9 look up their setting by KoumokuID in ShainTanka; an unused
                ' item gets a Tanka of 0 rather than null, unlike items 3 to 9.
                If ShainTanka(row.KoumokuID).KoumokuUseFlg Then
                    '個別設定マスタが「中」
                    kyuyoStr = ShainTanka(row.KoumokuID).KoumokuSetteichi
                    ' The setting value is divided by 100 before it is stored: a setting of "1250"
                    ' becomes a Tanka of 12.5, while a zero or non-numeric setting gives 0.
                    If IsNumeric(kyuyoStr) AndAlso Integer.Parse(kyuyoStr) <> 0 Then
                        '社員給与単価
                        row.Tanka = Decimal.Parse(kyuyoStr) / 100
                        row.KoumokuKeisanKbn = "1"
                    Else
                        '社員給与単価
                        row.Tanka = 0
                        row.KoumokuKeisanKbn = "1"
                    End If
                Else
                    '社員給与単価
                    row.Tanka = 0
                    row.KoumokuKeisanKbn = "1"
                End If
            End If
            ' ImportRow copies the row with its values and row state into the result table; the
            ' template row stays in staffDs.
            ret.M_NkyShainKyuyoTanka.ImportRow(row)
        Next
        Return ret
    End Function

#End Region

#Region " 社員給与支給テーブル更新処理 "

    ''' <summary>
    ''' 社員給与支給テーブル更新処理
    ''' </summary>
    ''' <param name="usercontext">ﾕｰｻﾞｰｺﾝﾃｷｽﾄ</param>
    ''' <param name="logic">更新ロジック</param>
    ''' <param name="ds">フラットテーブル</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <param name="komonsakiDs">顧問先テーブル</param>
    ''' <param name="shainDs">社員テーブル</param>
    ''' <returns>社員給与支給テーブル更新データセット</returns>
    ''' <remarks>
    ''' <para type="create">20111200</para>
    ''' </remarks>
    Private Function CreateShainKyuyoShikyu _
        (ByVal usercontext As NkyUserContextData, _
         ByVal logic As NkyCreateShainLogic, _
         ByVal ds As NkyDataIkoSelectData, _
         ByVal kanriID As Integer, _
         ByVal komonsakiDs As NkyCreateKomonsakiData, _
         ByVal shainDs As NkyCreateShainData _
         ) As NkyShainKyuyoShikyuData
        Dim ret As New NkyShainKyuyoShikyuData
        ' Template payment rows from the logic call; only item 1 and items 10 to 30 are changed
        ' below, and rows with any other KoumokuID are copied with just KanriID set.
        Dim staffDs As NkyShainKyuyoShikyuData = logic.CreateShainKyuyoShikyu( _
                                                 usercontext, _
                                                 New NkyShainKyuyoShikyuData(), _
                                                 1)
        For Each row As NkyShainKyuyoShikyuData.M_NkyShainKyuyoShikyuRow In staffDs.M_NkyShainKyuyoShikyu.Select()
            Dim textStr As String
            row.KanriID = kanriID
            ' Item 1 holds the base salary only for KYUYOKU "1": BASEKYU "200000" gives a Shikyu
            ' of 200000, an unset or zero value gives 0, and any other class leaves Shikyu null.
            ' KoumokuKeisanKbn is "1" in all three cases.
            If row.KoumokuID = 1 Then
                '支給の定額項目は基本給のみ
                If KyuyoRow(0).KYUYOKU = "1" Then
                    '　且つ勤務級は「1」の場合
                    If IsNumeric(KyuyoRow(0).BASEKYU) AndAlso Integer.Parse(KyuyoRow(0).BASEKYU) <> 0 Then
                        '基本給の値を「金額」に入れる
                        row.Shikyu = Integer.Parse(KyuyoRow(0).BASEKYU)
                        row.KoumokuKeisanKbn = "1"
                    Else
                        '　且つ未設定なら０を入れる
                        row.Shikyu = 0
                        row.KoumokuKeisanKbn = "1"
                    End If
                Else
                    '　それ以外はNullを入れる
                    row.SetShikyuNull()
                    row.KoumokuKeisanKbn = "1"
                End If
            ElseIf row.KoumokuID >= 10 And row.KoumokuID <= 30 Then
                'テーブル.項目ID = 給与テーブル.項目ID
                If ShainTeate(row.KoumokuID).KoteiHendouKbn = "1" Then
                    '変動定額区分が1(変動)の場合、給与は取れない
                    row.SetShikyuNull()
                    ' Allowances 10 to 30 whose ShainTeate entry has KoteiHendouKbn "1" get a null
                    ' amount and KoumokuKeisanKbn "2", so no fixed amount is imported for them.
                    row.KoumokuKeisanKbn = "2"
                Else
                    ' For the remaining allowances the ShainTeate setting value is used whole,
                    ' without the division by 100 that unit prices get; an unused item, a zero
                    ' value or a non-numeric value each give 0 with KoumokuKeisanKbn "1".
                    If ShainTeate(row.KoumokuID).KoumokuUseFlg Then
                        '個別設定マスタが「中」
                        textStr = ShainTeate(row.KoumokuID).KoumokuSetteichi
                        '項目設定情報が入っていれば
                        If IsNumeric(textStr) AndAlso Integer.Parse(textStr) <> 0 Then
                            '社員給与支給
                            row.Shikyu = Decimal.Parse(textStr)
                            row.KoumokuKeisanKbn = "1"
                        Else
                            '社員給与支給
                            row.Shikyu = 0
                            row.KoumokuKeisanKbn = "1"
                        End If
                    Else
                        '社員給与支給
                        row.Shikyu = 0
                        row.KoumokuKeisanKbn = "1"
                    End If
                End If
            End If
            ' Rows are copied whether or not a branch above matched.
            ret.M_NkyShainKyuyoShikyu.ImportRow(row)
        Next
        Return ret
    End Function

#End Region

#Region " 社員給与控除テーブル更新処理 "

    ''' <summary>
    ''' 社員給与控除テーブル更新処理
    ''' </summary>
    ''' <param name="usercontext">ﾕｰｻﾞｰｺﾝﾃｷｽﾄ</param>
    ''' <param name="logic">更新ロジック</param>
    ''' <param name="ds">フラットテーブル</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <param name="komonsakiDs">顧問先テーブル</param>
    ''' <param name="shainDs">社員テーブル</param>
    ''' <returns>社員給与控除テーブル更新データセット</returns>
    ''' <remarks>
    ''' <para type="create">20111200</para>
    ''' </remarks>
    Private Function CreateShainKyuyoKojo _
        (ByVal usercontext As NkyUserContextData, _
         ByVal logic As NkyCreateShainLogic, _
         ByVal ds As NkyDataIkoSelectData, _
         ByVal kanriID As Integer, _
         ByVal komonsakiDs As NkyCreateKomonsakiData, _
         ByVal shainDs As NkyCreateShainData _
         ) As NkyShainKyuyoKojoData
        Dim ret As New NkyShainKyuyoKojoData
        ' Template deduction rows from the logic call, again requested with 1 as the third
        ' argument.
        Dim staffDs As NkyShainKyuyoKojoData = logic.CreateShainKyuyoKojo( _
                                              usercontext, _
                                              New NkyShainKyuyoKojoData(), _
                                              1)
        Dim textStr As String
        For Each row As NkyShainKyuyoKojoData.M_NkyShainKyuyoKojoRow In staffDs.M_NkyShainKyuyoKojo.Select()
            row.KanriID = kanriID
            ' Items 1 to 4 only get KoumokuKeisanKbn "1", and their Kojo keeps the template value.
            ' Rows with IDs 5, 6, 8 or above 30 get nothing but KanriID.
            If row.KoumokuID >= 1 And row.KoumokuID <= 4 Then
                '社員給与控除
                row.KoumokuKeisanKbn = "1"
            ElseIf row.KoumokuID = 7 Then
                ' Item 7 is filled only when ZeigakuhyoKbn is "2" and OTURAN is a nonzero number;
                ' in every other case both Kojo and KoumokuKeisanKbn keep their template values.
                If ShainInfoRow(0).ZeigakuhyoKbn = "2" Then
                    If IsNumeric(KyuyoRow(0).OTURAN) AndAlso Decimal.Parse(KyuyoRow(0).OTURAN) <> 0 Then
                        row.Kojo = Decimal.Parse(KyuyoRow(0).OTURAN)
                        row.KoumokuKeisanKbn = "1"
                    End If
                End If
            ElseIf row.KoumokuID >= 9 And row.KoumokuID <= 30 Then
                ' Deductions 9 to 30 follow the same rule as allowances 10 to 30 in
                ' CreateShainKyuyoShikyu, using the item's ShainKojo entry: KoteiHendouKbn "1"
                ' gives null with "2", otherwise the whole setting value or 0 with "1".
                If ShainKojo(row.KoumokuID).KoteiHendouKbn = "1" Then
                    '変動定額区分が1(変動)の場合、給与は取れない
                    row.SetKojoNull()
                    row.KoumokuKeisanKbn = "2"
                Else
                    If ShainKojo(row.KoumokuID).KoumokuUseFlg Then
                        '個別設定マスタが「中」
                        textStr = ShainKojo(row.KoumokuID).KoumokuSetteichi
                        '項目設定情報が入っていれば
                        If IsNumeric(textStr) AndAlso Integer.Parse(textStr) <> 0 Then
                            '社員給与控除
                            row.Kojo = Decimal.Parse(textStr)
                            row.KoumokuKeisanKbn = "1"
                        Else
                            '社員給与控除
                            row.Kojo = 0
                            row.KoumokuKeisanKbn = "1"
                        End If
                    Else
                        '社員給与控除
                        row.Kojo = 0
                        row.KoumokuKeisanKbn = "1"
                    End If
                End If
            End If
            ' Every row is copied, including the ones no branch touched.
            ret.M_NkyShainKyuyoKojo.ImportRow(row)
        Next
        Return ret
    End Function

#End Region

#Region " 社員賞与支給テーブル更新処理 "

    ''' <summary>
    ''' 社員賞与支給テーブル更新処理
    ''' </summary>
    ''' <param name="usercontext">ﾕｰｻﾞｰｺﾝﾃｷｽﾄ</param>
    ''' <param name="logic">更新ロジック</param>
    ''' <param name="ds">フラットテーブル</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <param name="komonsakiDs">顧問先テーブル</param>
    ''' <param name="shainDs">社員テーブル</param>
    ''' <returns>社員賞与支給テーブル更新データセット</returns>
    ''' <remarks>
    ''' <para type="create">20111200</para>
    ''' </remarks>
    Private Function CreateShainShoyoShikyu _
        (ByVal usercontext As NkyUserContextData, _
         ByVal logic As NkyCreateShainLogic, _
         ByVal ds As NkyDataIkoSelectData, _
         ByVal kanriID As Integer, _
         ByVal komonsakiDs As NkyCreateKomonsakiData, _
         ByVal shainDs As NkyCreateShainData _
         ) As NkyShainShoyoShikyuData
        Dim ret As New NkyShainShoyoShikyuData
        ' Bonus payment rows are taken from the template with only KanriID changed; no source
        ' values are applied to them.
        Dim staffDs As NkyShainShoyoShikyuData = logic.CreateShainShoyoShikyu( _
                                                 usercontext, _
                                                 New NkyShainShoyoShikyuData(), _
                                                 1)
        For Each row As NkyShainShoyoShikyuData.M_NkyShainShoyoShikyuRow In staffDs.M_NkyShainShoyoShikyu.Select()
            row.KanriID = kanriID
            ret.M_NkyShainShoyoShikyu.ImportRow(row)
        Next
        Return ret
    End Function

#End Region

#Region " 社員賞与控除テーブル更新処理 "

    ''' <summary>
    ''' 社員賞与控除テーブル更新処理
    ''' </summary>
    ''' <param name="usercontext">ﾕｰｻﾞｰｺﾝﾃｷｽﾄ</param>
    ''' <param name="logic">更新ロジック</param>
    ''' <param name="ds">フラットテーブル</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <param name="komonsakiDs">顧問先テーブル</param>
    ''' <param name="shainDs">社員テーブル</param>
    ''' <returns>社員賞与控除テーブル更新データセット</returns>
    ''' <remarks>
    ''' <para type="create">20111200</para>
    ''' </remarks>
    Private Function CreateShainShoyoKojo _
    (ByVal usercontext As NkyUserContextData, _
     ByVal logic As NkyCreateShainLogic, _
     ByVal ds As NkyDataIkoSelectData, _
     ByVal kanriID As Integer, _
     ByVal komonsakiDs As NkyCreateKomonsakiData, _
     ByVal shainDs As NkyCreateShainData _
     ) As NkyShainShoyoKojoData
        Dim ret As New NkyShainShoyoKojoData
        ' Bonus deduction rows are handled the same way: the template rows get only KanriID and
        ' are copied as they are.
        Dim staffDs As NkyShainShoyoKojoData = logic.CreateShainShoyoKojo( _
                                               usercontext, _
                                               New NkyShainShoyoKojoData(), _
                                               1)
        For Each row As NkyShainShoyoKojoData.M_NkyShainShoyoKojoRow In staffDs.M_NkyShainShoyoKojo.Select()
            row.KanriID = kanriID
            ret.M_NkyShainShoyoKojo.ImportRow(row)
        Next
        Return ret
    End Function

#End Region

#Region " 社員保険テーブル更新処理 "

    ''' <summary>
    ''' 社員保険テーブル更新処理
    ''' </summary>
    ''' <param name="usercontext">ﾕｰｻﾞｰｺﾝﾃｷｽﾄ</param>
    ''' <param name="logic">更新ロジック</param>
    ''' <param name="ds">フラットテーブル</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <param name="komonsakiDs">顧問先テーブル</param>
    ''' <param name="shainDs">社員テーブル</param>
    ''' <returns>社員保険テーブル更新データセット</returns>
    ''' <remarks>
    ''' <para type="create">20111200</para>
    ''' <para type="change">20111222</para>
    ''' </remarks>
    Private Function CreateShainHoken _
    (ByVal usercontext As NkyUserContextData, _
     ByVal logic As NkyCreateShainLogic, _
     ByVal ds As NkyDataIkoSelectData, _
     ByVal kanriID As Integer, _
     ByVal komonsakiDs As NkyCreateKomonsakiData, _
     ByVal shainDs As NkyCreateShainData _
     ) As NkyShainHokenData
        Dim ret As New NkyShainHokenData
        ' keyInfo carries the employee's birthday, hire date and retirement date to
        ' GetShahoTokusouInfo; the same three keys are overwritten on every row, all from
        ' ShainInfoRow(0), so each call is given the same input.
        Dim keyInfo As New Hashtable
        Dim shahoInfo As New Hashtable
        ' KenpoCode is replaced on every call, so after this method it holds at most the entry for
        ' this kanriID.
        KenpoCode = New Hashtable
        ' This template call takes no third argument, unlike the salary and deduction tables.
        Dim shainhokenDs As NkyShainHokenData = logic.CreateShainHoken( _
                                                usercontext, _
                                                New NkyShainHokenData())


        For Each row As NkyShainHokenData.M_NkyShainHokenRow In shainhokenDs.M_NkyShainHoken.Select()

            keyInfo("Birthday") = ShainInfoRow(0).NBirthday
            keyInfo("NyushaYmd") = ShainInfoRow(0).NNyushaYmd
            keyInfo("TaishokuYmd") = ShainInfoRow(0).NTaishokuYmd

            ' A key missing from the returned Hashtable reads as Nothing and becomes a null column
            ' below; any other value is converted with CDate.
            shahoInfo = GetShahoTokusouInfo(usercontext, keyInfo)

            '社員保険
            row.KanriID = kanriID
            ' HOKENC "0" is treated as no insurance code and stored as null; any other value,
            ' including blank, is copied as is.
            If ShainRow(0).HOKENC = "0" Then
                '保険証№にスペース（値が0とスペースの場合）
                row.SetKenpoCodeNull()
            Else
                '保険証№にスペース以外
                row.KenpoCode = ShainRow(0).HOKENC
            End If
            ' The ten date columns come in Shutoku and Soshitsu pairs for Kenpo, Kaigo, Kounen,
            ' Kikin and Koyou, and each follows the same null-or-CDate rule.
            If shahoInfo("KenpoShutokuYmd") Is Nothing Then
                row.SetKenpoShutokuYmdNull()
            Else
                row.KenpoShutokuYmd = CDate(shahoInfo("KenpoShutokuYmd"))
            End If
            If shahoInfo("KenpoSoshitsuYmd") Is Nothing Then
                row.SetKenpoSoshitsuYmdNull()
            Else
                row.KenpoSoshitsuYmd = CDate(shahoInfo("KenpoSoshitsuYmd"))
            End If
            If shahoInfo("KaigoShutokuYmd") Is Nothing Then
                row.SetKaigoShutokuYmdNull()
            Else
                row.KaigoShutokuYmd = CDate(shahoInfo("KaigoShutokuYmd"))
            End If
            If shahoInfo("KaigoSoshitsuYmd") Is Nothing Then
                row.SetKaigoSoshitsuYmdNull()
            Else
                row.KaigoSoshitsuYmd = CDate(shahoInfo("KaigoSoshitsuYmd"))
            End If
            If shahoInfo("KounenShutokuYmd") Is Nothing Then
                row.SetKounenShutokuYmdNull()
            Else
                row.KounenShutokuYmd = CDate(shahoInfo("KounenShutokuYmd"))
            End If
            If shahoInfo("KounenSoshitsuYmd") Is Nothing Then
                row.SetKounenSoshitsuYmdNull()
            Else
                row.KounenSoshitsuYmd = CDate(shahoInfo("KounenSoshitsuYmd"))
            End If
            If shahoInfo("KikinShutokuYmd") Is Nothing Then
                row.SetKikinShutokuYmdNull()
            Else
                row.KikinShutokuYmd = CDate(shahoInfo("KikinShutokuYmd"))
            End If
            If shahoInfo("KikinSoshitsuYmd") Is Nothing Then
                row.SetKikinSoshitsuYmdNull()
            Else
                row.KikinSoshitsuYmd = CDate(shahoInfo("KikinSoshitsuYmd"))
            End If
            If shahoInfo("KoyouShutokuYmd") Is Nothing Then
                row.SetKoyouShutokuYmdNull()
            Else
                row.KoyouShutokuYmd = CDate(shahoInfo("KoyouShutokuYmd"))
            End If
            If shahoInfo("KoyouSoshitsuYmd") Is Nothing Then
                row.SetKoyouSoshitsuYmdNull()
            Else
                row.KoyouSoshitsuYmd = CDate(shahoInfo("KoyouSoshitsuYmd"))
            End If

            ' Only the first row's KenpoCode is kept for this kanriID; later rows do not overwrite
            ' it.
            If KenpoCode.Contains(kanriID) = False Then
                '社員健保№情報
                KenpoCode.Add(kanriID, row.KenpoCode)
            End If

            ' The filled row is copied into the result table.
            ret.M_NkyShainHoken.ImportRow(row)
        Next
        Return ret
    End Function

#End Region

#Region " 社員等級履歴テーブル更新処理 "

    ''' <summary>
    ''' 社員等級履歴テーブル更新処理
    ''' </summary>
    ''' <param name="usercontext">ﾕｰｻﾞｰｺﾝﾃｷｽﾄ</param>
    ''' <param name="logic">更新ロジック</param>
    ''' <param name="ds">フラットテーブル</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <param name="komonsakiDs">顧問先テーブル</param>
    ''' <param name="shainDs">社員テーブル</param>
    ''' <returns>社員等級履歴テーブル更新データセット</returns>
    ''' <remarks>
    ''' <para type="create">20111200</para>
    ''' <para type="change">20111222</para>
    ''' </remarks>
    Private Function CreateShainToukyuRireki _
        (ByVal usercontext As NkyUserContextData, _
         ByVal logic As NkyCreateShainLogic, _
         ByVal ds As NkyDataIkoSelectData, _
         ByVal kanriID As Integer, _
         ByVal komonsakiDs As NkyCreateKomonsakiData, _
         ByVal zeiristuDs As NkyZeiritsuInfoResultData, _
         ByVal shainDs As NkyCreateShainData _
         ) As NkyShainToukyuRirekiData
        Dim ret As New NkyShainToukyuRirekiData
        ' Template grade history rows from the logic call, requested without a third argument.
        Dim staffDs As NkyShainToukyuRirekiData _
            = logic.CreateShainToukyuRireki( _
                  usercontext, _
                  New NkyShainToukyuRirekiData())

        For Each row As NkyShainToukyuRirekiData.M_NkyShainToukyuRirekiRow In staffDs.M_NkyShainToukyuRireki.Select()
            row.KanriID = kanriID
            ' HYOZYUN fills both KenpoHoushu and KounenHoushu with the same amount; if it is not
            ' numeric, both keep their template values. For example, "300000" sets each to 300000.
            If IsNumeric(KyuyoRow(0).HYOZYUN) Then
                row.KenpoHoushu = Decimal.Parse(KyuyoRow(0).HYOZYUN)
            End If
            If IsNumeric(KyuyoRow(0).HYOZYUN) Then
                row.KounenHoushu = Decimal.Parse(KyuyoRow(0).HYOZYUN)
            End If
            ' The grade columns and the remaining remuneration columns are cleared to null on
            ' every row, so no grade is imported.
            row.SetKenpoToukyuNull()
            row.SetKounenToukyuNull()
            row.SetHeikinHoushuNull()
            row.SetMikomiHoushuTsukaNull()
            row.SetMikomiHoushuGenbutsuNull()
            '社員等級履歴
            ret.M_NkyShainToukyuRireki.ImportRow(row)
        Next
        Return ret
    End Function

#End Region

#Region " 社員加入履歴テーブル更新処理 "

    ''' <summary>
    ''' 社員加入履歴テーブル更新処理
    ''' </summary>
    ''' <param name="usercontext">ﾕｰｻﾞｰｺﾝﾃｷｽﾄ</param>
    ''' <param name="logic">更新ロジック</param>
    ''' <param name="ds">フラットテーブル</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <param name="komonsakiDs">顧問先テーブル</param>
    ''' <param name="shainDs">社員テーブル</param>
    ''' <returns>社員加入履歴テーブル更新データセット</returns>
    ''' <remarks>
    ''' <para type="create">20111200</para>
    ''' <para type="change">20111222</para>
    ''' </remarks>
    Private Function CreateShainKanyuRireki _
    (ByVal usercontext As NkyUserContextData, _
     ByVal logic As NkyCreateShainLogic, _
     ByVal ds As NkyDataIkoSelectData, _
     ByVal kanriID As Integer, _
     ByVal komonsakiDs As NkyCreateKomonsakiData, _
     ByVal shainDs As NkyCreateShainData _
     ) As NkyShainKanyuRirekiData
        Dim ret As New NkyShainKanyuRirekiData
        ' The template enrollment rows depend on the client's NkyHokenData taken from komonsakiDs,
        ' not on a fixed argument as in the salary tables.
        Dim shainhokenKanyuRirekiDs As NkyShainKanyuRirekiData = logic.CreateShainKanyuRireki( _
                                                                 usercontext, _
                                                                 New NkyShainKanyuRirekiData(), _
                                                                 komonsakiDs.NkyHokenData)
        ' hihokenshaKbn is set in every branch of the Select before it is written to the row, so
        ' no value carries over from the previous row.
        Dim hihokenshaKbn As Boolean
        For Each row As NkyShainKanyuRirekiData.M_NkyShainKanyuRirekiRow In shainhokenKanyuRirekiDs.M_NkyShainKanyuRireki.Select()
            row.KanriID = kanriID
            ' The tests below use VB And, which evaluates both sides, so the KyuyoRow(0) field is
            ' read even when the ShainRow(0) test already fails.
            Select Case row.HokenShubetsu
                Case 1 '健康保険
                    ' Types 1 and 2 share the same health test: SYAHO_KENKOKU must be "1" and
                    ' KENHO anything but "0". For example, "1" with KENHO "1" gives True, and "1"
                    ' with KENHO "0" gives False.
                    If ShainRow(0).SYAHO_KENKOKU = "1" And KyuyoRow(0).KENHO <> "0" Then
                        '社会保険加入区分(健康)が［1］で、給与：健康保険に●ありの場合
                        hihokenshaKbn = True
                    Else
                        hihokenshaKbn = False
                    End If
                Case 2
                    If ShainRow(0).SYAHO_KENKOKU = "1" And KyuyoRow(0).KENHO <> "0" Then
                        '社会保険加入区分(健康)が［1］で、給与：健康保険に●ありの場合
                        hihokenshaKbn = True
                    Else
                        hihokenshaKbn = False
                    End If
                Case 3 '厚生年金
                    ' Type 3 needs SYAHO_KOUSEIKU "1" and a KOSEI other than "0".
                    If ShainRow(0).SYAHO_KOUSEIKU = "1" And KyuyoRow(0).KOSEI <> "0" Then
                        '社会保険加入区分(厚生)が［1］で、給与：厚生年金に●ありの場合
                        hihokenshaKbn = True
                    Else
                        hihokenshaKbn = False
                    End If
                Case 4 '年金基金  20111222 追加
                    ' Type 4 depends only on NENKIN, with no ShainRow check.
                    If KyuyoRow(0).NENKIN <> "0" Then
                        '給与：年金基金に●ありの場合
                        hihokenshaKbn = True
                    Else
                        hihokenshaKbn = False
                    End If
                Case 5 '雇用保険
                    ' Type 5 is True only for KOYOKU "2" or "3"; "1", "0" or blank gives False.
                    If KyuyoRow(0).KOYOKU = "2" Or KyuyoRow(0).KOYOKU = "3" Then
                        '給与：雇用区に●ありの場合
                        hihokenshaKbn = True
                    Else
                        hihokenshaKbn = False
                    End If
                ' Any other HokenShubetsu yields False.
                Case Else
                    hihokenshaKbn = False
            End Select
            row.HihokenshaKbn = hihokenshaKbn
            ' Every row is imported with ShikakuShutokuKbn "1" and RirekiUpdateKbn "0", whatever
            ' hihokenshaKbn turned out to be.
            row.ShikakuShutokuKbn = "1"
            row.RirekiUpdateKbn = "0"
            '社員加入履歴
            ret.M_NkyShainKanyuRireki.ImportRow(row)
        Next
        Return ret
    End Function

#End Region

End Class
