' Turns per-employee source values held in class members into typed salary and bonus detail
' datasets. Each method asks the NkyCreateShainLogic passed in for a fresh template dataset, fills
' its rows, deletes the rows left unused and merges the rest into the dataset it returns.
' CreateShoyoMeisai builds up to five bonus rows from the ShoyoMeisaiRow member array and
' ShainInfoRow(0). The three bonus item methods then expand each bonus row already in
' shainDs.NkyShoyoMeisaiData, and CreateKyuyoMeisaiSonota does the same for each salary row and
' month. The member item tables, code lookups, SystemNendo and SystemKai are only read here, so
' they must be loaded first.
Option Strict On

Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class NkyDataIkoKomonsakiLogic
    Inherits Jalnorex.Ixvorio.Framework.BusinessLogic.BusinessLogicBase

#Region "変数定義"
    '------------------------------------------------------------
    ' 編集単位の変数定義
    '------------------------------------------------------------
    ' 賞与明細行格納用変数

    ' 社員情報格納用変数

    ' 雇用詳細区分名称格納用変数

    ' 部門名格納用変数

    ' 役職名格納用変数

    ' 給与その他項目属性コード格納用変数

    ' 賞与支給項目属性コード格納用変数

    ' 賞与控除項目属性コード格納用変数

    ' 賞与その他項目属性コード格納用変数

    ' システム設定格納用変数

    ' 給与明細その他項目格納用変数

    ' 賞与明細支給項目格納用変数

    ' 賞与明細控除項目格納用変数

    ' 賞与明細その他項目格納用変数
#End Region

#Region "給与明細その他作成メソッド"
    ''' <summary>
    ''' Builds the salary other-item rows. For each salary row of shainDs, ordered by JimushoID,
    ''' NaibuID, kanriID and Tsuki, it fills one template from logic with that month's settings from
    ''' KyuyoMeisaiSonota, then returns all filled templates merged together.
    ''' </summary>
    Private Function CreateKyuyoMeisaiSonota(ByVal usercontext As NkyUserContextData, ByVal logic As NkyCreateShainLogic, ByVal ds As NkyDataIkoSelectData, ByVal kanriID As Integer, _
ByVal komonsakiDs As NkyCreateKomonsakiData, ByVal shainDs As NkyCreateShainData) As NkyKyuyoMeisaiSonotaData

        '------------------------------------------------------------
        ' 変数定義
        '------------------------------------------------------------
        ' 給与明細その他
        Dim ReNkyKyuyoMeisaiSonotaDs As NkyKyuyoMeisaiSonotaData

        ' 給与明細その他
        Dim KyuyoMeisaiSonotaDs As NkyKyuyoMeisaiSonotaData
        Dim KyuyoMeisaiSonotaDr As NkyKyuyoMeisaiSonotaData.T_NkyKyuyoMeisaiSonotaRow

        '------------------------------------------------------------
        ' 初期化処理
        '------------------------------------------------------------
        ' 給与明細その他作成
        ReNkyKyuyoMeisaiSonotaDs = New NkyKyuyoMeisaiSonotaData()

        '------------------------------------------------------------
        ' データ設定
        '------------------------------------------------------------
        For Each kyuyoMeisaiRow As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow In DirectCast(shainDs.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai.Select("", "JimushoID ASC, NaibuID ASC, kanriID ASC, Tsuki ASC"), NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow())
            ' A new template is fetched for each salary row, so each month starts from its own
            ' full set of layout rows.
            KyuyoMeisaiSonotaDs = logic.CreateKyuyoMeisaiSonota(usercontext, New NkyKyuyoMeisaiSonotaData())
            ' Select() returns an array snapshot, so deleting rows inside this loop does not
            ' disturb the enumeration.
            For Each KyuyoMeisaiSonotaDr In DirectCast(KyuyoMeisaiSonotaDs.T_NkyKyuyoMeisaiSonota.Select(), NkyKyuyoMeisaiSonotaData.T_NkyKyuyoMeisaiSonotaRow())
                KyuyoMeisaiSonotaDr.Tsuki = kyuyoMeisaiRow.Tsuki
                KyuyoMeisaiSonotaDr.KanriID = kyuyoMeisaiRow.KanriID
                KyuyoMeisaiSonotaDr.KoyouKbnID = kyuyoMeisaiRow.KoyouKbnID
                ' The second index is the layout slot, so a template row with KoumokuLayoutID 403
                ' reads KyuyoMeisaiSonota(Tsuki, 3). An item is copied in only when that slot is
                ' flagged as used.
                If KyuyoMeisaiSonota(kyuyoMeisaiRow.Tsuki, KyuyoMeisaiSonotaDr.KoumokuLayoutID - 400).KoumokuUseFlg = True Then
                    KyuyoMeisaiSonotaDr.KoumokuKbn = KyuyoMeisaiSonota(kyuyoMeisaiRow.Tsuki, KyuyoMeisaiSonotaDr.KoumokuLayoutID - 400).KoumokuKbn
                    KyuyoMeisaiSonotaDr.KoumokuID = KyuyoMeisaiSonota(kyuyoMeisaiRow.Tsuki, KyuyoMeisaiSonotaDr.KoumokuLayoutID - 400).KoumokuID
                    KyuyoMeisaiSonotaDr.KoumokuDisplayName = KyuyoMeisaiSonota(kyuyoMeisaiRow.Tsuki, KyuyoMeisaiSonotaDr.KoumokuLayoutID - 400).KoumokuName
                    ' 項目設定値
                    Dim iKoumokuSetteichi As String
                    iKoumokuSetteichi = KyuyoMeisaiSonota(kyuyoMeisaiRow.Tsuki, KyuyoMeisaiSonotaDr.KoumokuLayoutID - 400).KoumokuSetteichi
                    ' Only non-empty numeric text is parsed; anything else leaves KoumokuSetteichi
                    ' as the template had it.
                    If iKoumokuSetteichi <> "" AndAlso IsNumeric(iKoumokuSetteichi) = True Then
                        KyuyoMeisaiSonotaDr.KoumokuSetteichi = Decimal.Parse(iKoumokuSetteichi)
                    End If

                    KyuyoMeisaiSonotaDr.KoumokuSetteichiKbn = True
                    ' The attribute code is looked up by the KoumokuID assigned a few lines above,
                    ' so that assignment must stay first.
                    KyuyoMeisaiSonotaDr.KoumokuZokuseiCode = CType(Me.KyuyoSonotaZokuseiCode.Item(KyuyoMeisaiSonotaDr.KoumokuID), String)
                    KyuyoMeisaiSonotaDr.TitlePrintKbn = "2"
                End If
                ' A row whose slot was not used never gets a KoumokuKbn, so it is deleted and is
                ' not kept as a filled item.
                If KyuyoMeisaiSonotaDr.IsKoumokuKbnNull() Then
                    KyuyoMeisaiSonotaDr.Delete()
                End If
            Next
            ' Merging adds this month's rows to the result; the template variable is replaced on
            ' the next pass.
            ReNkyKyuyoMeisaiSonotaDs.Merge(KyuyoMeisaiSonotaDs)
        Next

        ' Holds the filled rows for every salary row in shainDs, and is empty when that table has
        ' no rows.
        Return ReNkyKyuyoMeisaiSonotaDs

    End Function

#End Region

#Region "賞与明細データ作成メソッド"
    ''' <summary>
    ''' Builds up to five bonus rows for the employee in ShainInfoRow(0), one for each entry of the
    ''' ShoyoMeisaiRow member array, with amounts parsed from that entry's text fields.
    ''' </summary>
    Private Function CreateShoyoMeisai(ByVal usercontext As NkyUserContextData, ByVal logic As NkyCreateShainLogic, ByVal ds As NkyDataIkoSelectData, ByVal kanriID As Integer, _
    ByVal komonsakiDs As NkyCreateKomonsakiData, ByVal shainDs As NkyCreateShainData) As NkyShoyoMeisaiData

        Dim ReShoyoMeisaiDs As New NkyShoyoMeisaiData()
        ' These running totals live outside the round loop, so NenTotalShikyu accumulates across
        ' rounds. The totals are kept separately for payment dates before and after April 1 of
        ' SystemNendo.
        Dim iTotalShikyu As Decimal
        Dim iTotalShikyuIkou As Decimal

        iTotalShikyu = 0
        iTotalShikyuIkou = 0

        ' Rounds 1 to 5 map to ShoyoMeisaiRow(0) through ShoyoMeisaiRow(4); entries beyond the
        ' fifth are never read.
        For iCount As Integer = 1 To 5

            '賞与明細データ作成
            Dim ShoyoMeisaiDs As NkyShoyoMeisaiData = logic.CreateShoyoMeisai(usercontext, New NkyShoyoMeisaiData())

            ' A fresh template is fetched for each round, and every row in it is filled with that
            ' round's values.
            For Each ShoyoMeisaiDr As NkyShoyoMeisaiData.T_NkyShoyoMeisaiRow In DirectCast(ShoyoMeisaiDs.T_NkyShoyoMeisai.Select(), NkyShoyoMeisaiData.T_NkyShoyoMeisaiRow())

                '-----------------------------------------------------------------------
                '賞与明細テーブルの不足列を削除
                '-----------------------------------------------------------------------
                If ShoyoMeisaiRow.Length < iCount Then
                    ' When the member array has fewer entries than the round number, the template
                    ' rows are dropped. With three entries, rounds 4 and 5 delete all their rows
                    ' and add no filled rows.
                    ShoyoMeisaiDr.Delete()
                    Continue For
                End If

                '-----------------------------------------------------------------------
                'システム制御項目設定
                '-----------------------------------------------------------------------

                '回
                ShoyoMeisaiDr.Kai = ShoyoMeisaiRow(iCount - 1).Kai

                '管理ID
                ShoyoMeisaiDr.KanriID = ShainInfoRow(0).KanriID

                '-----------------------------------------------------------------------
                '賞与共通
                '-----------------------------------------------------------------------

                '社員情報編集
                'コード
                ShoyoMeisaiDr.ShainCode = ShainInfoRow(0).ShainCode

                '氏名
                ShoyoMeisaiDr.ShainName = ShainInfoRow(0).ShainName

                'フリガナ
                ShoyoMeisaiDr.ShainNameFurigana = ShainInfoRow(0).ShainNameFurigana

                '雇用区分ID
                ShoyoMeisaiDr.KoyouKbnID = ShainInfoRow(0).KoyouKbnID

                '雇用区分名称
                ShoyoMeisaiDr.KoyouKbnName = CType(Me.KoyouKbnName.Item(ShainInfoRow(0).KoyouKbnID), String)

                'コード
                ShoyoMeisaiDr.BukaCode = ConvertSpaceToNull(Me.ShoyoMeisaiRow(iCount - 1).SCODE)

                'コード名
                ShoyoMeisaiDr.BukaName = CType(Me.BukaName.Item(Me.ShoyoMeisaiRow(iCount - 1).SCODE), String)

                'ID
                ShoyoMeisaiDr.YakushokuID = ShainInfoRow(0).YakushokuID

                '名称
                ShoyoMeisaiDr.YakushokuName = CType(Me.YakushokuName.Item(ShainInfoRow(0).YakushokuID), String)

                ' 支給日
                If SystemNendo <> "" Then
                    If Me.ShoyoMeisaiRow(iCount - 1).SIKYU <> "" Then
                        Try
                            ' SIKYU is read as a month in its first two characters and a day in
                            ' the next two. These are joined to the year in SystemNendo and
                            ' converted with CType.
                            ShoyoMeisaiDr.Shikyubi = CType(SystemNendo & "/" & Me.ShoyoMeisaiRow(iCount - 1).SIKYU.Substring(0, 2) & "/" & Me.ShoyoMeisaiRow(iCount - 1).SIKYU.Substring(2, 2), Date)

                        Catch ex As Exception
                            ' A SIKYU shorter than four characters, or text that is not a valid
                            ' date, throws, and the payment date is then left null.
                            ShoyoMeisaiDr.SetShikyubiNull()
                        End Try

                    End If
                End If

                ' 生年月日
                If Not ShainInfoRow(0).IsBirthdayNull Then
                    ' Birthday is copied only when present, so a null source leaves the template's
                    ' value in place.
                    ShoyoMeisaiDr.Birthday = ShainInfoRow(0).Birthday
                End If

                ' 支払区分
                ShoyoMeisaiDr.ShiharaiKbn = ShainInfoRow(0).ShiharaiKbn

                'total支給額
                If IsNumeric(Me.ShoyoMeisaiRow(iCount - 1).SOSIKYU) Then
                    ' The single SOSIKYU value feeds TotalShikyu, KazeiTaisho and
                    ' HoushuShukeiTaisho, while HikazeiTaisho is fixed at 0.
                    ShoyoMeisaiDr.TotalShikyu = Decimal.Parse(Me.ShoyoMeisaiRow(iCount - 1).SOSIKYU)
                End If

                '課税対象
                If IsNumeric(Me.ShoyoMeisaiRow(iCount - 1).SOSIKYU) Then
                    ShoyoMeisaiDr.KazeiTaisho = Decimal.Parse(Me.ShoyoMeisaiRow(iCount - 1).SOSIKYU)
                End If

                '非課税対象
                ShoyoMeisaiDr.HikazeiTaisho = 0

                '健保料・介護保険料(厚生年金基金含む)
                If IsNumeric(Me.ShoyoMeisaiRow(iCount - 1).KOYOTAISYOGAKU) Then
                    ' ChinginShukeiTaisho comes from KOYOTAISYOGAKU, not from SOSIKYU.
                    ShoyoMeisaiDr.ChinginShukeiTaisho = Decimal.Parse(Me.ShoyoMeisaiRow(iCount - 1).KOYOTAISYOGAKU)
                End If

                '厚生年金保険料
                If IsNumeric(Me.ShoyoMeisaiRow(iCount - 1).SOSIKYU) Then
                    ShoyoMeisaiDr.HoushuShukeiTaisho = Decimal.Parse(Me.ShoyoMeisaiRow(iCount - 1).SOSIKYU)
                End If

                '扶養親族数
                If IsNumeric(Me.ShoyoMeisaiRow(iCount - 1).FUYO) Then
                    ' FUYO is parsed as an Integer, unlike the amounts, which are Decimal.
                    ShoyoMeisaiDr.Fuyosu = Integer.Parse(Me.ShoyoMeisaiRow(iCount - 1).FUYO)
                End If

                '社保計
                If IsNumeric(Me.ShoyoMeisaiRow(iCount - 1).KENHO) Then
                    ' ShahoKei starts from KENHO and adds KOUSEI, KOUNEN and KOYO when each is
                    ' numeric. KENHO 1000, KOUSEI 200, an empty KOUNEN and KOYO 50 give 1250; a
                    ' non-numeric part is simply skipped.
                    ShoyoMeisaiDr.ShahoKei = Decimal.Parse(Me.ShoyoMeisaiRow(iCount - 1).KENHO)
                End If

                If IsNumeric(Me.ShoyoMeisaiRow(iCount - 1).KOUSEI) Then
                    ShoyoMeisaiDr.ShahoKei += Decimal.Parse(Me.ShoyoMeisaiRow(iCount - 1).KOUSEI)
                End If

                If IsNumeric(Me.ShoyoMeisaiRow(iCount - 1).KOUNEN) Then
                    ShoyoMeisaiDr.ShahoKei += Decimal.Parse(Me.ShoyoMeisaiRow(iCount - 1).KOUNEN)
                End If

                If IsNumeric(Me.ShoyoMeisaiRow(iCount - 1).KOYO) Then
                    ShoyoMeisaiDr.ShahoKei += Decimal.Parse(Me.ShoyoMeisaiRow(iCount - 1).KOYO)
                End If

                '控除合計
                If IsNumeric(Me.ShoyoMeisaiRow(iCount - 1).KOZYOGAKU) Then
                    ' KojoGokei is KOZYOGAKU less HASUKIN, so KOZYOGAKU 5000 and HASUKIN 3 give
                    ' 4997.
                    ShoyoMeisaiDr.KojoGokei = Decimal.Parse(Me.ShoyoMeisaiRow(iCount - 1).KOZYOGAKU)
                End If

                If IsNumeric(Me.ShoyoMeisaiRow(iCount - 1).HASUKIN) Then
                    ShoyoMeisaiDr.KojoGokei -= Decimal.Parse(Me.ShoyoMeisaiRow(iCount - 1).HASUKIN)
                End If

                '調整
                ShoyoMeisaiDr.Chosei = 0

                '控除総額
                If IsNumeric(Me.ShoyoMeisaiRow(iCount - 1).KOZYOGAKU) Then
                    ' KojoSokei uses the same formula as KojoGokei, so the two match whenever both
                    ' source fields are numeric.
                    ShoyoMeisaiDr.KojoSokei = Decimal.Parse(Me.ShoyoMeisaiRow(iCount - 1).KOZYOGAKU)
                End If

                If IsNumeric(Me.ShoyoMeisaiRow(iCount - 1).HASUKIN) Then
                    ShoyoMeisaiDr.KojoSokei -= Decimal.Parse(Me.ShoyoMeisaiRow(iCount - 1).HASUKIN)
                End If

                'さし引き支給額
                If IsNumeric(Me.ShoyoMeisaiRow(iCount - 1).SASIHIKI) Then
                    ShoyoMeisaiDr.SashihikiShikyu = Decimal.Parse(Me.ShoyoMeisaiRow(iCount - 1).SASIHIKI)
                End If

                ' This runs only with a numeric SOSIKYU and a non-empty SystemNendo, because the
                ' cutoff date is built from that year.
                If IsNumeric(Me.ShoyoMeisaiRow(iCount - 1).SOSIKYU) AndAlso SystemNendo <> "" Then

                    Try
                        ' Payment dates before April 1 of SystemNendo add to iTotalShikyu and
                        ' later dates add to iTotalShikyuIkou. The row gets the running total of
                        ' its own side, so rounds with SOSIKYU 100 before the cutoff, then 200 and
                        ' 300 after it, get 100, 200 and 500.
                        If ShoyoMeisaiDr.Shikyubi.CompareTo(CType(SystemNendo & "/" & "04" & "/01", Date)) < 0 Then
                            iTotalShikyu = iTotalShikyu + (Decimal.Parse(Me.ShoyoMeisaiRow(iCount - 1).SOSIKYU))
                            ShoyoMeisaiDr.NenTotalShikyu = iTotalShikyu
                        Else
                            iTotalShikyuIkou = iTotalShikyuIkou + (Decimal.Parse(Me.ShoyoMeisaiRow(iCount - 1).SOSIKYU))
                            ShoyoMeisaiDr.NenTotalShikyu = iTotalShikyuIkou
                        End If
                    Catch ex As Exception
                        ' If the comparison throws, for example when Shikyubi was left null above,
                        ' the row gets only this round's SOSIKYU and neither running total
                        ' changes.
                        ShoyoMeisaiDr.NenTotalShikyu = Decimal.Parse(Me.ShoyoMeisaiRow(iCount - 1).SOSIKYU)
                    End Try

                End If

                '所得算出区分
                ShoyoMeisaiDr.ShotokuSanshutsuKbn = "0"

                '所得税率
                If IsNumeric(Me.ShoyoMeisaiRow(iCount - 1).ZEIRITU) Then
                    ' ZEIRITU is treated as a percentage, so a value of 5 becomes 0.05.
                    ShoyoMeisaiDr.ShotokuZeiRitsu = Decimal.Parse(Me.ShoyoMeisaiRow(iCount - 1).ZEIRITU) / 100
                End If

                'ロック更新区分
                If ShoyoMeisaiDr.Kai < Me.SystemKai Then
                    ' Rounds before SystemKai are locked. With SystemKai 3, rounds 1 and 2 get
                    ' LockFlg True and rounds 3 onward get False.
                    ShoyoMeisaiDr.LockFlg = True
                Else
                    ShoyoMeisaiDr.LockFlg = False
                End If

            Next

            ' Each round's template is merged into the one result, which gathers the bonus rows of
            ' all five rounds.
            ReShoyoMeisaiDs.Merge(ShoyoMeisaiDs)
        Next

        ' Contains the bonus rows of one employee only, since every round reads ShainInfoRow(0).
        Return ReShoyoMeisaiDs

    End Function

#End Region

#Region "賞与明細支給データ作成メソッド"
    ''' <summary>
    ''' Builds the bonus payment item rows for every bonus row in shainDs.NkyShoyoMeisaiData, taking
    ''' each item's settings from ShoyoMeisaiShikyu by round and layout slot. When shainDs has no
    ''' bonus rows, the returned dataset is empty.
    ''' </summary>
    Private Function CreateShoyoMeisaiShikyu(ByVal usercontext As NkyUserContextData, ByVal logic As NkyCreateShainLogic, ByVal ds As NkyDataIkoSelectData, ByVal kanriID As Integer, _
ByVal komonsakiDs As NkyCreateKomonsakiData, ByVal shainDs As NkyCreateShainData) As NkyShoyoMeisaiShikyuData

        '------------------------------------------------------------
        ' 変数定義
        '------------------------------------------------------------
        ' 賞与明細支給データ定義
        Dim ReNkyShoyoMeisaiShikyuDs As NkyShoyoMeisaiShikyuData
        Dim ShoyoMeisaiShikyuDs As NkyShoyoMeisaiShikyuData
        Dim ShoyoMeisaiShikyuDr As NkyShoyoMeisaiShikyuData.T_NkyShoyoMeisaiShikyuRow

        '------------------------------------------------------------
        ' データ設定
        '------------------------------------------------------------
        ' 賞与明細データ作成
        ReNkyShoyoMeisaiShikyuDs = New NkyShoyoMeisaiShikyuData()

        ' ShoyoMeisaiRow here is the loop row from shainDs, and it hides the member array of the
        ' same name that CreateShoyoMeisai reads.
        For Each ShoyoMeisaiRow As NkyShoyoMeisaiData.T_NkyShoyoMeisaiRow In DirectCast(shainDs.NkyShoyoMeisaiData.T_NkyShoyoMeisai.Select("", "JimushoID ASC, NaibuID ASC, kanriID ASC, Kai ASC"), NkyShoyoMeisaiData.T_NkyShoyoMeisaiRow())
            ShoyoMeisaiShikyuDs = logic.CreateShoyoMeisaiShikyu(usercontext, New NkyShoyoMeisaiShikyuData())
            For Each ShoyoMeisaiShikyuDr In DirectCast(ShoyoMeisaiShikyuDs.T_NkyShoyoMeisaiShikyu.Select(), NkyShoyoMeisaiShikyuData.T_NkyShoyoMeisaiShikyuRow())
                ShoyoMeisaiShikyuDr.Kai = ShoyoMeisaiRow.Kai
                ShoyoMeisaiShikyuDr.KanriID = ShoyoMeisaiRow.KanriID
                ShoyoMeisaiShikyuDr.KoyouKbnID = ShoyoMeisaiRow.KoyouKbnID
                ' Payment slots are numbered from 200, so KoumokuLayoutID 205 reads
                ' ShoyoMeisaiShikyu(Kai, 5) for this row's round.
                If ShoyoMeisaiShikyu(ShoyoMeisaiRow.Kai, ShoyoMeisaiShikyuDr.KoumokuLayoutID - 200).KoumokuUseFlg = True Then
                    ShoyoMeisaiShikyuDr.KoumokuKbn = ShoyoMeisaiShikyu(ShoyoMeisaiRow.Kai, ShoyoMeisaiShikyuDr.KoumokuLayoutID - 200).KoumokuKbn
                    ShoyoMeisaiShikyuDr.KoumokuID = ShoyoMeisaiShikyu(ShoyoMeisaiRow.Kai, ShoyoMeisaiShikyuDr.KoumokuLayoutID - 200).KoumokuID
                    ShoyoMeisaiShikyuDr.KoumokuDisplayName = ShoyoMeisaiShikyu(ShoyoMeisaiRow.Kai, ShoyoMeisaiShikyuDr.KoumokuLayoutID - 200).KoumokuName
                    ' 項目設定値
                    Dim iKoumokuSetteichi As String
                    iKoumokuSetteichi = ShoyoMeisaiShikyu(ShoyoMeisaiRow.Kai, ShoyoMeisaiShikyuDr.KoumokuLayoutID - 200).KoumokuSetteichi
                    If iKoumokuSetteichi <> "" AndAlso IsNumeric(iKoumokuSetteichi) = True Then
                        ShoyoMeisaiShikyuDr.KoumokuSetteichi = Decimal.Parse(iKoumokuSetteichi)
                    End If

                    ShoyoMeisaiShikyuDr.KoumokuSetteichiKbn = True
                    ' The attribute code is looked up by the KoumokuID assigned just above.
                    ShoyoMeisaiShikyuDr.KoumokuZokuseiCode = CType(Me.ShoyoShikyuZokuseiCode.Item(ShoyoMeisaiShikyuDr.KoumokuID), String)
                    ShoyoMeisaiShikyuDr.KoumokuKeisanKbn = "0"
                    ' Payment items also carry ChinginShukeiKbn, HoushuShukeiKbn and taxable and
                    ' non-taxable amounts from the slot; the deduction and other-item methods set
                    ' none of these.
                    ShoyoMeisaiShikyuDr.ChinginShukeiKbn = ShoyoMeisaiShikyu(ShoyoMeisaiRow.Kai, ShoyoMeisaiShikyuDr.KoumokuLayoutID - 200).ChinginShukeiKbn
                    ShoyoMeisaiShikyuDr.HoushuShukeiKbn = ShoyoMeisaiShikyu(ShoyoMeisaiRow.Kai, ShoyoMeisaiShikyuDr.KoumokuLayoutID - 200).HoushuShukeiKbn
                    ShoyoMeisaiShikyuDr.TitlePrintKbn = "2"
                    ' 項目設定値　課税対象
                    Dim iKazeiTaisho As String
                    ' KazeiTaisho and HikazeiTaisho are parsed like KoumokuSetteichi: only
                    ' non-empty numeric text replaces the template value.
                    iKazeiTaisho = ShoyoMeisaiShikyu(ShoyoMeisaiRow.Kai, ShoyoMeisaiShikyuDr.KoumokuLayoutID - 200).KazeiTaisho
                    If iKazeiTaisho <> "" AndAlso IsNumeric(iKazeiTaisho) = True Then
                        ShoyoMeisaiShikyuDr.KazeiTaisho = Decimal.Parse(iKazeiTaisho)
                    End If

                    ' 項目設定値　非課税対象
                    Dim iHikazeiTaisho As String
                    iHikazeiTaisho = ShoyoMeisaiShikyu(ShoyoMeisaiRow.Kai, ShoyoMeisaiShikyuDr.KoumokuLayoutID - 200).HikazeiTaisho
                    If iHikazeiTaisho <> "" AndAlso IsNumeric(iHikazeiTaisho) = True Then
                        ShoyoMeisaiShikyuDr.HikazeiTaisho = Decimal.Parse(iHikazeiTaisho)
                    End If
                End If
                ' Rows for unused slots have no KoumokuKbn and are deleted before the merge.
                If ShoyoMeisaiShikyuDr.IsKoumokuKbnNull() Then
                    ShoyoMeisaiShikyuDr.Delete()
                End If

            Next
            ' Results accumulate in the order JimushoID, NaibuID, kanriID and Kai of the bonus
            ' rows.
            ReNkyShoyoMeisaiShikyuDs.Merge(ShoyoMeisaiShikyuDs)
        Next

        Return ReNkyShoyoMeisaiShikyuDs

    End Function

#End Region

#Region "賞与明細控除データ作成メソッド"
    ''' <summary>
    ''' Builds the bonus deduction item rows for each bonus row in shainDs.NkyShoyoMeisaiData, with
    ''' settings taken from ShoyoMeisaiKojo by round and by a layout slot numbered from 300.
    ''' </summary>
    Private Function CreateShoyoMeisaiKojo(ByVal usercontext As NkyUserContextData, ByVal logic As NkyCreateShainLogic, ByVal ds As NkyDataIkoSelectData, ByVal kanriID As Integer, _
ByVal komonsakiDs As NkyCreateKomonsakiData, ByVal shainDs As NkyCreateShainData) As NkyShoyoMeisaiKojoData

        '------------------------------------------------------------
        ' 変数定義
        '------------------------------------------------------------
        ' 賞与明細控除
        Dim ReNkyShoyoMeisaiKojoDs As NkyShoyoMeisaiKojoData

        ' 賞与明細控除
        Dim ShoyoMeisaiKojoDs As NkyShoyoMeisaiKojoData
        Dim ShoyoMeisaiKojoDr As NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow

        '------------------------------------------------------------
        ' 初期化処理
        '------------------------------------------------------------
        ' 賞与明細控除作成
        ReNkyShoyoMeisaiKojoDs = New NkyShoyoMeisaiKojoData()

        '------------------------------------------------------------
        ' データ設定
        '------------------------------------------------------------
        For Each ShoyoMeisaiRow As NkyShoyoMeisaiData.T_NkyShoyoMeisaiRow In DirectCast(shainDs.NkyShoyoMeisaiData.T_NkyShoyoMeisai.Select("", "JimushoID ASC, NaibuID ASC, kanriID ASC, Kai ASC"), NkyShoyoMeisaiData.T_NkyShoyoMeisaiRow())
            ShoyoMeisaiKojoDs = logic.CreateShoyoMeisaiKojo(usercontext, New NkyShoyoMeisaiKojoData())
            For Each ShoyoMeisaiKojoDr In DirectCast(ShoyoMeisaiKojoDs.T_NkyShoyoMeisaiKojo.Select(), NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow())
                ShoyoMeisaiKojoDr.Kai = ShoyoMeisaiRow.Kai
                ShoyoMeisaiKojoDr.KanriID = ShoyoMeisaiRow.KanriID
                ShoyoMeisaiKojoDr.KoyouKbnID = ShoyoMeisaiRow.KoyouKbnID
                ' KoumokuLayoutID 301 reads ShoyoMeisaiKojo(Kai, 1) for this row's round.
                If ShoyoMeisaiKojo(ShoyoMeisaiRow.Kai, ShoyoMeisaiKojoDr.KoumokuLayoutID - 300).KoumokuUseFlg = True Then
                    ShoyoMeisaiKojoDr.KoumokuKbn = ShoyoMeisaiKojo(ShoyoMeisaiRow.Kai, ShoyoMeisaiKojoDr.KoumokuLayoutID - 300).KoumokuKbn
                    ShoyoMeisaiKojoDr.KoumokuID = ShoyoMeisaiKojo(ShoyoMeisaiRow.Kai, ShoyoMeisaiKojoDr.KoumokuLayoutID - 300).KoumokuID
                    ShoyoMeisaiKojoDr.KoumokuDisplayName = ShoyoMeisaiKojo(ShoyoMeisaiRow.Kai, ShoyoMeisaiKojoDr.KoumokuLayoutID - 300).KoumokuName
                    ' 項目設定値
                    Dim iKoumokuSetteichi As String
                    iKoumokuSetteichi = ShoyoMeisaiKojo(ShoyoMeisaiRow.Kai, ShoyoMeisaiKojoDr.KoumokuLayoutID - 300).KoumokuSetteichi
                    If iKoumokuSetteichi <> "" AndAlso IsNumeric(iKoumokuSetteichi) = True Then
                        ShoyoMeisaiKojoDr.KoumokuSetteichi = Decimal.Parse(iKoumokuSetteichi)
                    End If

                    ShoyoMeisaiKojoDr.KoumokuSetteichiKbn = True
                    ShoyoMeisaiKojoDr.KoumokuZokuseiCode = CType(Me.ShoyoKojoZokuseiCode.Item(ShoyoMeisaiKojoDr.KoumokuID), String)
                    ShoyoMeisaiKojoDr.KoumokuKeisanKbn = "0"
                    ' Deduction items with KoumokuID 1 to 7 get TitlePrintKbn 1 and all others get
                    ' 2, whereas payment and other items in this file are always set to 2.
                    Select Case ShoyoMeisaiKojoDr.KoumokuID
                        Case 1, 2, 3, 4, 5, 6, 7
                            ShoyoMeisaiKojoDr.TitlePrintKbn = "1"
                        Case Else
                            ShoyoMeisaiKojoDr.TitlePrintKbn = "2"
                    End Select
                End If
                ' Unused deduction slots never receive a KoumokuKbn and are deleted here.
                If ShoyoMeisaiKojoDr.IsKoumokuKbnNull() Then
                    ShoyoMeisaiKojoDr.Delete()
                End If
            Next
            ReNkyShoyoMeisaiKojoDs.Merge(ShoyoMeisaiKojoDs)
        Next

        Return ReNkyShoyoMeisaiKojoDs

    End Function

#End Region

#Region "賞与明細その他データ作成メソッド"
    ''' <summary>
    ''' Builds the bonus other-item rows for each bonus row in shainDs.NkyShoyoMeisaiData from
    ''' ShoyoMeisaiSonota. It follows CreateKyuyoMeisaiSonota but indexes by Kai instead of Tsuki.
    ''' </summary>
    Private Function CreateShoyoMeisaiSonota(ByVal usercontext As NkyUserContextData, ByVal logic As NkyCreateShainLogic, ByVal ds As NkyDataIkoSelectData, ByVal kanriID As Integer, _
ByVal komonsakiDs As NkyCreateKomonsakiData, ByVal shainDs As NkyCreateShainData) As NkyShoyoMeisaiSonotaData

        '------------------------------------------------------------
        ' 変数定義
        '------------------------------------------------------------
        ' 賞与明細その他データ定義
        Dim ReNkyShoyoMeisaiSonotaDs As NkyShoyoMeisaiSonotaData
        Dim ShoyoMeisaiSonotaDs As NkyShoyoMeisaiSonotaData
        Dim ShoyoMeisaiSonotaDr As NkyShoyoMeisaiSonotaData.T_NkyShoyoMeisaiSonotaRow

        '------------------------------------------------------------
        ' データ設定
        '------------------------------------------------------------
        ' 賞与明細データ作成
        ReNkyShoyoMeisaiSonotaDs = New NkyShoyoMeisaiSonotaData()

        For Each ShoyoMeisaiRow As NkyShoyoMeisaiData.T_NkyShoyoMeisaiRow In DirectCast(shainDs.NkyShoyoMeisaiData.T_NkyShoyoMeisai.Select("", "JimushoID ASC, NaibuID ASC, kanriID ASC, Kai ASC"), NkyShoyoMeisaiData.T_NkyShoyoMeisaiRow())
            ShoyoMeisaiSonotaDs = logic.CreateShoyoMeisaiSonota(usercontext, New NkyShoyoMeisaiSonotaData())
            For Each ShoyoMeisaiSonotaDr In DirectCast(ShoyoMeisaiSonotaDs.T_NkyShoyoMeisaiSonota.Select(), NkyShoyoMeisaiSonotaData.T_NkyShoyoMeisaiSonotaRow())
                ShoyoMeisaiSonotaDr.Kai = ShoyoMeisaiRow.Kai
                ShoyoMeisaiSonotaDr.KanriID = ShoyoMeisaiRow.KanriID
                ShoyoMeisaiSonotaDr.KoyouKbnID = ShoyoMeisaiRow.KoyouKbnID
                ' As in the salary version, slots are numbered from 400, so KoumokuLayoutID 402
                ' reads ShoyoMeisaiSonota(Kai, 2).
                If ShoyoMeisaiSonota(ShoyoMeisaiRow.Kai, ShoyoMeisaiSonotaDr.KoumokuLayoutID - 400).KoumokuUseFlg = True Then
                    ShoyoMeisaiSonotaDr.KoumokuKbn = ShoyoMeisaiSonota(ShoyoMeisaiRow.Kai, ShoyoMeisaiSonotaDr.KoumokuLayoutID - 400).KoumokuKbn
                    ShoyoMeisaiSonotaDr.KoumokuID = ShoyoMeisaiSonota(ShoyoMeisaiRow.Kai, ShoyoMeisaiSonotaDr.KoumokuLayoutID - 400).KoumokuID
                    ShoyoMeisaiSonotaDr.KoumokuDisplayName = ShoyoMeisaiSonota(ShoyoMeisaiRow.Kai, ShoyoMeisaiSonotaDr.KoumokuLayoutID - 400).KoumokuName
                    ' 項目設定値
                    Dim iKoumokuSetteichi As String
                    iKoumokuSetteichi = ShoyoMeisaiSonota(ShoyoMeisaiRow.Kai, ShoyoMeisaiSonotaDr.KoumokuLayoutID - 400).KoumokuSetteichi
                    If iKoumokuSetteichi <> "" AndAlso IsNumeric(iKoumokuSetteichi) = True Then
                        ShoyoMeisaiSonotaDr.KoumokuSetteichi = Decimal.Parse(iKoumokuSetteichi)
                    End If

                    ShoyoMeisaiSonotaDr.KoumokuSetteichiKbn = True
                    ' The bonus lookup ShoyoSonotaZokuseiCode is used here, not the salary
                    ' KyuyoSonotaZokuseiCode, even though the slot offset is the same.
                    ShoyoMeisaiSonotaDr.KoumokuZokuseiCode = CType(Me.ShoyoSonotaZokuseiCode.Item(ShoyoMeisaiSonotaDr.KoumokuID), String)
                    ' その他項目のタイトル印字区分は、”支給タイトルと同時に印字する”に固定
                    ShoyoMeisaiSonotaDr.TitlePrintKbn = "2"
                End If
                ' Unused other-item slots are deleted, as in the payment and deduction methods.
                If ShoyoMeisaiSonotaDr.IsKoumokuKbnNull() Then
                    ShoyoMeisaiSonotaDr.Delete()
                End If
            Next
            ReNkyShoyoMeisaiSonotaDs.Merge(ShoyoMeisaiSonotaDs)
        Next

        ' Holds the filled other-item rows of every bonus round, and is empty when shainDs has no
        ' bonus rows.
        Return ReNkyShoyoMeisaiSonotaDs

    End Function
#End Region
End Class
