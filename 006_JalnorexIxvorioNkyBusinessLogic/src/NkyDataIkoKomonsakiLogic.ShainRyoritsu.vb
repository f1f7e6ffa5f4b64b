' Converts migrated source records into four employee detail datasets: insurance rates, resident
' tax, monthly commuter passes and transfer accounts. Each method asks the NkyCreateShainLogic
' instance for a template dataset, stamps every template row with kanriID, and fills it from
' ShainRow(0), KyuyoRow(0) and the client masters in komonsakiDs. The filled row is then copied
' into a fresh dataset with ImportRow. The methods read element 0 of ShainRow and KyuyoRow, so
' those arrays need a row at index 0 first. CreateShainTsukinTeiki also writes to ShainInfoRow(0),
' changing its commute-cost fields for any later reader.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

Partial Public Class NkyDataIkoKomonsakiLogic
    Inherits BusinessLogicBase

    '保険料率
    Private Function CreateShainRyoritsu(ByVal usercontext As NkyUserContextData, ByVal logic As NkyCreateShainLogic, ByVal ds As NkyDataIkoSelectData, ByVal kanriID As Integer, _
                                         ByVal komonsakiDs As NkyCreateKomonsakiData, ByVal shainDs As NkyCreateShainData) As NkyShainRyoritsuData
        ' Template rows are edited in place and then copied into newDs by ImportRow, so only edits
        ' made before the import reach the result.
        Dim newDs As New NkyShainRyoritsuData
        Dim qHokenMaster As String
        Dim hokenTableID As Integer

        Dim KanyuRirekis As NkyShainKanyuRirekiData.M_NkyShainKanyuRirekiRow()

        Dim dr() As NkyDataIkoESHTBL2Data.ESHTBL2Row

        Dim SelRyoritsuR() As NkyRyoritsuData.M_NkyRyoritsuRow

        Dim shainRyotitsuRow As NkyShainRyoritsuData.M_NkyShainRyoritsuRow
        Dim shainRyoritsuDs As NkyShainRyoritsuData

        ' Rate master rows for this office and client with ShahoToukyu = 0 are sorted by
        ' HokenShubetsu, and the loop reads them by position: position k-1 is taken as the rate
        ' for table ID k.
        qHokenMaster = String.Format("JimushoID = '{0}' AND NaibuID = {1} AND ShahoToukyu = 0", _
            usercontext.JimushoID, usercontext.Komonsaki.NaibuID)

        SelRyoritsuR = CType(komonsakiDs.NkyRyoritsuData.M_NkyRyoritsu.Select(qHokenMaster, "HokenShubetsu ASC"), NkyRyoritsuData.M_NkyRyoritsuRow())


        '国保税率
        qHokenMaster = String.Format("JimushoID = '{0}' AND NaibuID = {1}", _
            usercontext.JimushoID, usercontext.Komonsaki.NaibuID)

        ' No sort order is given here, so the positions chosen later by koseinenkin depend on the
        ' table's own row order.
        dr = CType(ds.NkyDataIkoESHTBL2Data.ESHTBL2.Select(qHokenMaster), NkyDataIkoESHTBL2Data.ESHTBL2Row())

        qHokenMaster = String.Format("JimushoID = '{0}' AND NaibuID = {1}", _
            usercontext.JimushoID, usercontext.Komonsaki.NaibuID)
        ' Sorted by HokenShubetsu, because the loop later reads this array at index HokenShubetsu
        ' - 1.
        KanyuRirekis = CType(shainDs.NkyShainKanyuRirekiData.M_NkyShainKanyuRireki.Select(qHokenMaster, "HokenShubetsu ASC"), NkyShainKanyuRirekiData.M_NkyShainKanyuRirekiRow())

        '社員保険料率テーブル
        shainRyoritsuDs = logic.CreateShainRyoritsu(usercontext, New NkyShainRyoritsuData(), komonsakiDs.NkyRyoritsuData)

        For Each shainRyotitsuRow In shainRyoritsuDs.M_NkyShainRyoritsu.Select

            shainRyotitsuRow.KanriID = kanriID

            '料率マスタの保険種別にて
            '保険種別の設定
            If shainRyotitsuRow.HokenShubetsu = 4 Then
                hokenTableID = 5
            ElseIf shainRyotitsuRow.HokenShubetsu = 5 Then
                hokenTableID = 6
            Else
                hokenTableID = shainRyotitsuRow.HokenShubetsu
            End If

            ' The rates are copied only when the array holds at least hokenTableID rows; e.g. with
            ' five rate rows, kind 5 (table 6) keeps its template rates.
            If SelRyoritsuR.Length >= hokenTableID Then
                shainRyotitsuRow.ZentaiRyoritsu = SelRyoritsuR(hokenTableID - 1).ZentaiRyoritsu
                shainRyotitsuRow.Ryoritsu = SelRyoritsuR(hokenTableID - 1).Ryoritsu
            End If

            Dim koseinenkin As Integer

            ' koseinenkin chooses the ESHTBL2 row that supplies the reward bounds: kind 1 uses row
            ' 0, kind 2 row 3, kind 3 row 1 and kind 4 row 2. Any other kind gets -1, which skips
            ' the premium calculation.
            Select Case shainRyotitsuRow.HokenShubetsu
                Case 1
                    koseinenkin = 0

                Case 2
                    koseinenkin = 3

                Case 3
                    koseinenkin = 1

                Case 4
                    koseinenkin = 2

                Case Else
                    koseinenkin = -1

            End Select

            ' Only kinds 1 to 4 get a premium and a deduction. Other rows are imported with only
            ' KanriID and the rates changed.
            If (shainRyotitsuRow.HokenShubetsu >= 1 And shainRyotitsuRow.HokenShubetsu <= 4) Then

                '保険料の計算
                Dim Syotoku As Decimal

                ' If the ESHTBL2 array does not reach index koseinenkin, the computed premium
                ' becomes 0.
                If koseinenkin <> -1 AndAlso dr.Length > koseinenkin Then

                    ' HYOZYUN is clamped into the UNDER..UPPER range of the chosen row, and each
                    ' bound applies only when it is numeric. For example, 50000 with UNDER 58000
                    ' gives 58000, 700000 with UPPER 650000 gives 650000, and a non-numeric
                    ' HYOZYUN gives 0.
                    If IsNumeric(KyuyoRow(0).HYOZYUN) AndAlso IsNumeric(dr(koseinenkin).STANDARDREWARDMONTHLYSUM_UNDER) AndAlso _
                        Decimal.Parse(KyuyoRow(0).HYOZYUN) < Decimal.Parse(dr(koseinenkin).STANDARDREWARDMONTHLYSUM_UNDER) Then
                        Syotoku = Decimal.Parse(dr(koseinenkin).STANDARDREWARDMONTHLYSUM_UNDER)

                    ElseIf IsNumeric(KyuyoRow(0).HYOZYUN) AndAlso IsNumeric(dr(koseinenkin).STANDARDREWARDMONTHLYSUM_UPPER) AndAlso _
                        Decimal.Parse(KyuyoRow(0).HYOZYUN) > Decimal.Parse(dr(koseinenkin).STANDARDREWARDMONTHLYSUM_UPPER) Then
                        Syotoku = Decimal.Parse(dr(koseinenkin).STANDARDREWARDMONTHLYSUM_UPPER)

                    ElseIf IsNumeric(KyuyoRow(0).HYOZYUN) Then
                        Syotoku = Decimal.Parse(KyuyoRow(0).HYOZYUN)
                    Else
                        Syotoku = 0
                    End If

                    ' Premium is Syotoku × Ryoritsu / 1000. A fractional part of 0.5 or less takes
                    ' RoundDown, and anything above takes RoundUp. For example, 98000 × 45.55 /
                    ' 1000 = 4463.9 gives 4464, while 4463.5 would give 4463.
                    If Syotoku * shainRyotitsuRow.Ryoritsu / 1000 - Math.RoundDown(Syotoku * shainRyotitsuRow.Ryoritsu / 1000, 0) <= 0.5 Then
                        shainRyotitsuRow.SanteiHokenryo = Math.RoundDown(Syotoku * shainRyotitsuRow.Ryoritsu / 1000, 0)
                    Else
                        shainRyotitsuRow.SanteiHokenryo = Math.RoundUp(Syotoku * shainRyotitsuRow.Ryoritsu / 1000, 0)
                    End If
                Else
                    shainRyotitsuRow.SanteiHokenryo = 0
                End If

                ' Kinds 1, 3 and 4 take KENHO, KOSEI or NENKIN from KyuyoRow(0) when numeric, and
                ' otherwise keep the template deduction. Kind 2 takes the computed premium.
                Select Case shainRyotitsuRow.HokenShubetsu
                    Case 1
                        '保険料（控除額)
                        If IsNumeric(KyuyoRow(0).KENHO) Then
                            shainRyotitsuRow.Hokenryo = Decimal.Parse(KyuyoRow(0).KENHO)
                        End If
                    Case 2
                        '保険料（控除額)
                        shainRyotitsuRow.Hokenryo = shainRyotitsuRow.SanteiHokenryo

                    Case 3
                        '保険料（控除額)
                        If IsNumeric(KyuyoRow(0).KOSEI) Then
                            shainRyotitsuRow.Hokenryo = Decimal.Parse(KyuyoRow(0).KOSEI)
                        End If

                    Case 4
                        '保険料（控除額)
                        If IsNumeric(KyuyoRow(0).NENKIN) Then
                            shainRyotitsuRow.Hokenryo = Decimal.Parse(KyuyoRow(0).NENKIN)
                        End If

                    Case Else
                        '保険料（控除額)
                        shainRyotitsuRow.Hokenryo = 0

                End Select

                '保険料計算区分
                If shainRyotitsuRow.SanteiHokenryo = shainRyotitsuRow.Hokenryo Then
                    ' HokenryoKbn records whether the deduction differs from the computed premium;
                    ' e.g. computed 4464 against KENHO 4500 gives True.
                    shainRyotitsuRow.HokenryoKbn = False
                Else
                    shainRyotitsuRow.HokenryoKbn = True
                End If

                '介護のフラグが0の時
                If ShainRow(0).KAIGO_JIKKO_F = "0" Then
                    Select Case shainRyotitsuRow.HokenShubetsu
                        Case 1
                            shainRyotitsuRow.HokenryoKbn = True
                            Exit Select
                        Case 2
                            shainRyotitsuRow.Hokenryo = 0
                            shainRyotitsuRow.HokenryoKbn = True
                            Exit Select
                    End Select

                End If

                ' This is the last override, so it wins over both earlier steps: when the
                ' enrollment row for this kind has HihokenshaKbn False, kinds 1 and 3 end with
                ' HokenryoKbn False. KanyuRirekis needs at least HokenShubetsu rows here.
                If KanyuRirekis(shainRyotitsuRow.HokenShubetsu - 1).HihokenshaKbn = False Then
                    If shainRyotitsuRow.HokenShubetsu = 1 Or shainRyotitsuRow.HokenShubetsu = 3 Then
                        shainRyotitsuRow.HokenryoKbn = False
                    End If
                End If

            End If

            ' Every template row is imported, including kinds outside 1 to 4 that skipped the
            ' calculation.
            newDs.M_NkyShainRyoritsu.ImportRow(shainRyotitsuRow)

        Next


        Return newDs

    End Function

    '住民税
    Private Function CreateShainJyuminzei(ByVal usercontext As NkyUserContextData, ByVal logic As NkyCreateShainLogic, ByVal ds As NkyDataIkoSelectData, ByVal kanriID As Integer, _
                                         ByVal komonsakiDs As NkyCreateKomonsakiData, ByVal shainDs As NkyCreateShainData) As NkyShainJyuminzeiData
        ' Fills each template resident-tax row with the municipality code and twelve monthly
        ' amounts taken from the migrated employee and salary rows.
        Dim newDs As New NkyShainJyuminzeiData
        Dim shainJyuminzeiRow As NkyShainJyuminzeiData.M_NkyShainJyuminzeiRow
        Dim shainJyuminzeiDs As NkyShainJyuminzeiData

        shainJyuminzeiDs = logic.CreateShainJyuminzei(usercontext, New NkyShainJyuminzeiData())

        For Each shainJyuminzeiRow In shainJyuminzeiDs.M_NkyShainJyuminzei.Select

            shainJyuminzeiRow.KanriID = kanriID

            '管理台帳に自治体コードを設定する、
            If ShainRow(0).YAKSHC <> "000000" Then

                shainJyuminzeiRow.ShichosonCode = ShainRow(0).YAKSHC
            Else
                shainJyuminzeiRow.ShichosonCode = ""
            End If

            ' The same ZYUMINZEI amount goes into every month, and month 6 adds ROKUSA when it is
            ' numeric. For example, ZYUMINZEI 5000 and ROKUSA 300 give 5300 in Jyuminzei6 and 5000
            ' in the other months. A non-numeric ZYUMINZEI leaves all twelve months at their
            ' template values.
            If IsNumeric(KyuyoRow(0).ZYUMINZEI) Then
                shainJyuminzeiRow.Jyuminzei1 = Decimal.Parse(KyuyoRow(0).ZYUMINZEI)
                shainJyuminzeiRow.Jyuminzei2 = Decimal.Parse(KyuyoRow(0).ZYUMINZEI)
                shainJyuminzeiRow.Jyuminzei3 = Decimal.Parse(KyuyoRow(0).ZYUMINZEI)
                shainJyuminzeiRow.Jyuminzei4 = Decimal.Parse(KyuyoRow(0).ZYUMINZEI)
                shainJyuminzeiRow.Jyuminzei5 = Decimal.Parse(KyuyoRow(0).ZYUMINZEI)
                If IsNumeric(KyuyoRow(0).ROKUSA) Then
                    shainJyuminzeiRow.Jyuminzei6 = Decimal.Parse(KyuyoRow(0).ZYUMINZEI) + Decimal.Parse(KyuyoRow(0).ROKUSA)
                Else
                    shainJyuminzeiRow.Jyuminzei6 = Decimal.Parse(KyuyoRow(0).ZYUMINZEI)
                End If
                shainJyuminzeiRow.Jyuminzei7 = Decimal.Parse(KyuyoRow(0).ZYUMINZEI)
                shainJyuminzeiRow.Jyuminzei8 = Decimal.Parse(KyuyoRow(0).ZYUMINZEI)
                shainJyuminzeiRow.Jyuminzei9 = Decimal.Parse(KyuyoRow(0).ZYUMINZEI)
                shainJyuminzeiRow.Jyuminzei10 = Decimal.Parse(KyuyoRow(0).ZYUMINZEI)
                shainJyuminzeiRow.Jyuminzei11 = Decimal.Parse(KyuyoRow(0).ZYUMINZEI)
                shainJyuminzeiRow.Jyuminzei12 = Decimal.Parse(KyuyoRow(0).ZYUMINZEI)
            End If

            newDs.M_NkyShainJyuminzei.ImportRow(shainJyuminzeiRow)

        Next

        Return newDs

    End Function

    '月額定期
    Private Function CreateShainTsukinTeiki(ByVal usercontext As NkyUserContextData, ByVal logic As NkyCreateShainLogic, ByVal ds As NkyDataIkoSelectData, ByVal kanriID As Integer, _
                                         ByVal komonsakiDs As NkyCreateKomonsakiData, ByVal shainDs As NkyCreateShainData) As NkyShainTsukinTeikiData
        ' Fills up to three commuter-pass rows from the numbered commute fields. When a pass
        ' exists and Tsukinhi is nonzero, it may also turn one empty row into a one-month pass.
        Dim newDs As New NkyShainTsukinTeikiData
        Dim shainTsukinTeiRow As NkyShainTsukinTeikiData.M_NkyShainTsukinTeikiRow
        Dim shainTsukinTeikiDs As NkyShainTsukinTeikiData

        Dim tukisu As String
        Dim sikyutuki As String
        Dim kingaku As String
        Dim biko As String

        shainTsukinTeikiDs = logic.CreateShainTsukinTeiki(usercontext, New NkyShainTsukinTeikiData())

        For Each shainTsukinTeiRow In shainTsukinTeikiDs.M_NkyShainTsukinTeiki.Select

            shainTsukinTeiRow.KanriID = kanriID

            ' Template rows with ID 1 to 3 take the matching numbered field set. Other IDs get an
            ' amount of "0", so the next test skips them.
            Select Case shainTsukinTeiRow.TsukinTeikiID
                Case 1
                    tukisu = ShainRow(0).TUKIN_TUKISU1
                    sikyutuki = ShainRow(0).TUKIN_SIKYUTUKI1
                    kingaku = ShainRow(0).TUKIN_KINGAKU1
                    biko = ShainRow(0).TUKIN_BIKOU1
                Case 2
                    tukisu = ShainRow(0).TUKIN_TUKISU2
                    sikyutuki = ShainRow(0).TUKIN_SIKYUTUKI2
                    kingaku = ShainRow(0).TUKIN_KINGAKU2
                    biko = ShainRow(0).TUKIN_BIKOU2
                Case 3
                    tukisu = ShainRow(0).TUKIN_TUKISU3
                    sikyutuki = ShainRow(0).TUKIN_SIKYUTUKI3
                    kingaku = ShainRow(0).TUKIN_KINGAKU3
                    biko = ShainRow(0).TUKIN_BIKOU3
                Case Else
                    tukisu = ""
                    sikyutuki = ""
                    kingaku = "0"
                    biko = ""
            End Select

            ' Only trailing spaces are trimmed, so "0  " counts as no pass. Any other amount,
            ' including empty or non-numeric text, enters the block and switches ShainInfoRow(0)
            ' to calculation type "2" with a null commute cost.
            If kingaku.TrimEnd <> "0" Then

                ShainInfoRow(0).TsukinhiKeisanKbn = "2"
                ShainInfoRow(0).SetTsukinhiNull()

                If IsNumeric(tukisu) Then
                    shainTsukinTeiRow.TeikiTsukisu = Integer.Parse(tukisu)
                Else
                    shainTsukinTeiRow.SetTeikiTsukisuNull()
                End If
                ' Month "0" is replaced by SystemTsuki. Any other non-numeric text stores null.
                If sikyutuki = "0" Then
                    shainTsukinTeiRow.TeikiShikyuTsuki = SystemTsuki
                ElseIf IsNumeric(sikyutuki) Then
                    shainTsukinTeiRow.TeikiShikyuTsuki = Integer.Parse(sikyutuki)
                Else
                    shainTsukinTeiRow.SetTeikiShikyuTsukiNull()
                End If

                If IsNumeric(kingaku) Then
                    shainTsukinTeiRow.TeikiShikyu = Integer.Parse(kingaku)
                Else
                    shainTsukinTeiRow.SetTeikiShikyuNull()
                End If

                ' TeikiShikyuKbn is "0" only for month "0". Every other value, including one
                ' stored as null above, gives "1".
                If sikyutuki = "0" Then
                    shainTsukinTeiRow.TeikiShikyuKbn = "0"
                Else
                    shainTsukinTeiRow.TeikiShikyuKbn = "1"
                End If

                ' An empty remark is stored as null rather than as an empty string.
                If biko = "" Then
                    shainTsukinTeiRow.SetBikoNull()
                Else
                    shainTsukinTeiRow.Biko = biko
                End If
            End If

            newDs.M_NkyShainTsukinTeiki.ImportRow(shainTsukinTeiRow)

        Next

        ' The Tsukinhi fallback runs when calculation type "2" is set and Tsukinhi is nonzero. The
        ' first row in newDs with a null month count becomes a one-month pass for Tsukinhi in
        ' SystemTsuki, and Exit For limits this to one row. The rows are edited in newDs directly,
        ' so the change is returned.
        If ShainInfoRow(0).TsukinhiKeisanKbn = "2" AndAlso Tsukinhi <> 0 Then

            For Each shainTsukinTeiRow In newDs.M_NkyShainTsukinTeiki.Select
                If shainTsukinTeiRow.IsTeikiTsukisuNull Then

                    shainTsukinTeiRow.TeikiTsukisu = 1
                    shainTsukinTeiRow.TeikiShikyuTsuki = SystemTsuki
                    shainTsukinTeiRow.TeikiShikyu = Tsukinhi
                    shainTsukinTeiRow.TeikiShikyuKbn = "1"
                    Exit For

                End If
            Next

        End If

        Return newDs

    End Function

    '振込口座
    Private Function CreateShainFurikomiKoza(ByVal usercontext As NkyUserContextData, ByVal logic As NkyCreateShainLogic, ByVal ds As NkyDataIkoSelectData, ByVal kanriID As Integer, _
                                         ByVal komonsakiDs As NkyCreateKomonsakiData, ByVal shainDs As NkyCreateShainData) As NkyShainFurikomiKozaData
        ' For every template account row, it sets the paying-bank ID. Row 1 also gets the
        ' destination bank, branch, account type, number and holder from the migrated employee
        ' row.
        Dim newDs As New NkyShainFurikomiKozaData
        Dim shainFurikomiKozaRow As NkyShainFurikomiKozaData.M_NkyShainFurikomiKozaRow
        Dim shainFurikomiKozaDs As NkyShainFurikomiKozaData
        Dim qFurikomiMaster As String
        Dim SelFurikomiBank() As NkyFurikomiBankData.M_NkyFurikomiBankRow
        Dim SelBankShiten() As NkyBankShitenData.M_NkyBankShitenRow


        shainFurikomiKozaDs = logic.CreateShainFurikomiKoza(usercontext, New NkyShainFurikomiKozaData())

        For Each shainFurikomiKozaRow In shainFurikomiKozaDs.M_NkyShainFurikomiKoza.Select

            shainFurikomiKozaRow.KanriID = kanriID
            ' The filter concatenates BankCode and ShitenCode and compares the result with
            ' IRAIBUNKC inserted as a quoted string. The paying bank matches on IRAIBUNKC, and the
            ' destination branch below matches on FURIKOMIBUNKC. The lowest ID wins.
            qFurikomiMaster = String.Format("JimushoID = '{0}' AND NaibuID = {1} AND BankCode + ShitenCode = '{2}'", _
                usercontext.JimushoID, usercontext.Komonsaki.NaibuID, Strings.EscapeQ(ShainRow(0).IRAIBUNKC, False))
            SelFurikomiBank = CType(komonsakiDs.NkyFurikomiBankData.M_NkyFurikomiBank.Select(qFurikomiMaster, "FurikomiBankID ASC"), NkyFurikomiBankData.M_NkyFurikomiBankRow())


            qFurikomiMaster = String.Format("JimushoID = '{0}' AND NaibuID = {1} AND BankCode + ShitenCode = '{2}'", _
                usercontext.JimushoID, usercontext.Komonsaki.NaibuID, Strings.EscapeQ(ShainRow(0).FURIKOMIBUNKC, False))
            SelBankShiten = CType(komonsakiDs.NkyBankShitenData.M_NkyBankShiten.Select(qFurikomiMaster, "BankShitenID ASC"), NkyBankShitenData.M_NkyBankShitenRow())

            ' When no paying bank matches, the template FurikomiBankID is kept. This applies to
            ' every account row, not only row 1.
            If SelFurikomiBank.Length > 0 Then
                shainFurikomiKozaRow.FurikomiBankID = SelFurikomiBank(0).FurikomiBankID
            End If

            ' Destination details are filled only for account row 1 and only when a branch
            ' matched, so other rows keep their template values.
            If shainFurikomiKozaRow.FurikomiKozaID = 1 Then
                If SelBankShiten.Length > 0 Then
                    shainFurikomiKozaRow.BankCode = SelBankShiten(0).BankCode
                    shainFurikomiKozaRow.BankName = SelBankShiten(0).BankName
                    shainFurikomiKozaRow.BankNameFurigana = SelBankShiten(0).BankNameFurigana
                    shainFurikomiKozaRow.ShitenCode = SelBankShiten(0).ShitenCode
                    shainFurikomiKozaRow.ShitenName = SelBankShiten(0).ShitenName
                    shainFurikomiKozaRow.ShitenNameFurigana = SelBankShiten(0).ShitenNameFurigana

                    ' Only "1" and "2" are copied to KozaShubetsu. Other values leave the template
                    ' account type.
                    If ShainRow(0).YOKINKUBUN = "1" Then

                        shainFurikomiKozaRow.KozaShubetsu = "1"
                    ElseIf ShainRow(0).YOKINKUBUN = "2" Then
                        shainFurikomiKozaRow.KozaShubetsu = "2"

                    End If

                    ' The rightmost seven characters of KOUZANO are kept; e.g. "0012345678"
                    ' becomes "2345678". The holder name and furigana come straight from SNAME and
                    ' FURIGANE.
                    shainFurikomiKozaRow.KozaCode = Strings.Right(ShainRow(0).KOUZANO, 7)
                    shainFurikomiKozaRow.KozaName = ShainRow(0).SNAME
                    shainFurikomiKozaRow.KozaNameFurigana = ShainRow(0).FURIGANE

                End If
            End If

            ' Every row is imported, including rows that matched no bank or branch.
            newDs.M_NkyShainFurikomiKoza.ImportRow(shainFurikomiKozaRow)

        Next

        Return newDs

    End Function

End Class
