' Converts source rows for one client into eight master datasets: insurance, rates, employment
' categories, payment categories, departments, positions, municipalities and transfer banks. Each
' function asks NkyCreateKomonsakiLogic for a freshly initialised template dataset, overwrites
' chosen columns from the source tables in ds or from the KaishaRow and ZeiritsuRow arrays, and
' copies the rows into a new result dataset with ImportRow. Most source rows are picked with
' DataTable.Select on the JimushoID and NaibuID in usercontext, so the context must already point
' at the client being converted. CreateKoyouKbn, CreateBuka and CreateYakushoku also replace the
' KoyouKbnName, BukaName, YakushokuCode and YakushokuName hashtables, so these lookups hold only
' the results of the latest call.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.BusinessLogic

Partial Public Class NkyDataIkoKomonsakiLogic
    Inherits BusinessLogicBase

#Region "移行処理"

    ''' <summary>
    ''' 保険
    ''' </summary>
    ''' <param name="usercontext"></param>
    ''' <param name="logic"></param>
    ''' <param name="ds"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CreateHoken(ByVal usercontext As UserContextData, ByVal logic As NkyCreateKomonsakiLogic, ByVal ds As NkyDataIkoSelectData, ByVal komonsakiDs As NkyCreateKomonsakiData) As NkyHokenData
        ' Collects the imported rows; it stays empty when no basic-info row matches the filter
        ' below.
        Dim retDs As New NkyHokenData
        Dim row As NkyHokenData.M_NkyHokenRow

        ' JimushoID is quoted as a string literal and NaibuID is inserted bare, so the DataTable
        ' filter compares NaibuID as a number.
        Dim selectCondition As String = String.Format("JimushoID = '{0}' AND NaibuID = {1}", usercontext.JimushoID, usercontext.Komonsaki.NaibuID)
        ' One template set is added for each matching basic-info row; the row's own values are not
        ' read, so the number of matches alone decides how many copies of the insurance rows are
        ' returned.
        For Each basicInfoRow As NkyBasicInfoData.M_NkyBasicInfoRow In CType(komonsakiDs.NkyBasicInfoData.M_NkyBasicInfo.Select(selectCondition), NkyBasicInfoData.M_NkyBasicInfoRow())
            ' A new empty NkyHokenData is passed on each pass, so every pass gets its own template
            ' rows to edit.
            Dim tmpDs As NkyHokenData = logic.CreateHoken(usercontext, New NkyHokenData)

            ' Select() with no filter returns every template row; each is edited in place and then
            ' copied into retDs. KaishaRow must hold at least one element, since its first element
            ' is read without a length check.
            For Each row In CType(tmpDs.M_NkyHoken.Select(), NkyHokenData.M_NkyHokenRow())

                '★UserContextDataより組織・作成事務所ＩＤをセット
                '★その他項目ＩＤは、初期値（NkyCommon.CreateInitDataで読み込まれる項目初期値ＣＳＶ参照）
                '★DBに設定されている初期値とCSVの差異はコメントを残さない

                '-----------------------------------------------------------------
                ' 健保整理番号１、健保整理番号記号
                '-----------------------------------------------------------------
                row.KenpoSeiriCode1 = MidB2(KaishaRow(0).SAN_KENHOKIGO, 1, 6).Value
                ' Both code parts come from the first KaishaRow element, passed to MidB2 with
                ' start 1 and lengths 6 and 8; only the Value of the result is stored.
                row.KenpoSeiriCode2 = MidB2(KaishaRow(0).SAN_KENHOKIGO2, 1, 8).Value

                '-----------------------------------------------------------------
                ' 厚年整理番号記号
                '-----------------------------------------------------------------
                row.KounenSeiriCode1 = MidB2(KaishaRow(0).SAN_KENHOKIGO, 1, 6).Value
                ' Filled from the same source columns and lengths as the health-insurance pair
                ' above, so both pairs end up with identical values.
                row.KounenSeiriCode2 = MidB2(KaishaRow(0).SAN_KENHOKIGO2, 1, 8).Value

                '-----------------------------------------------------------------
                ' 企業年金基金加入区分
                '-----------------------------------------------------------------
                Select Case KaishaRow(0).SAN_KIKINKANYU
                    ' Only "48" and "49" are mapped, to False and True; any other code leaves
                    ' KikinKanyuKbn at its template value.
                    Case "48"
                        row.KikinKanyuKbn = False
                    Case "49"
                        row.KikinKanyuKbn = True
                End Select

                '-----------------------------------------------------------------
                ' 労働保険事業所区分
                '-----------------------------------------------------------------
                '初期値
                row.RouhoJigyoshoKbn = "1"

                ' Rebuilds the same client filter, this time applied to the ESKYMAST2 rows scanned
                ' below.
                selectCondition = String.Format("JimushoID = '{0}' AND NaibuID = {1}", usercontext.JimushoID, usercontext.Komonsaki.NaibuID)
                ' The first matching row whose KOYOKU is "3" switches the category to "3" and ends
                ' the scan; with no such row the default "1" stays.
                For Each KoyouRow As NkyDataIkoESKYMAST2Data.ESKYMAST2Row In CType(ds.NkyDataIkoESKYMAST2Data.ESKYMAST2.Select(selectCondition), NkyDataIkoESKYMAST2Data.ESKYMAST2Row())
                    If KoyouRow.KOYOKU = "3" Then
                        row.RouhoJigyoshoKbn = "3"
                        Exit For
                    End If
                Next KoyouRow

                '-----------------------------------------------------------------
                ' 労働保険端数処理
                '-----------------------------------------------------------------
                Select Case KaishaRow(0).KEISANHASU6
                    ' Source rounding codes are renumbered rather than copied: source "0" is
                    ' stored as "1" and source "1" as "0", while "2" and "3" keep their numbers.
                    ' Codes outside 0 to 3 leave the template value.
                    Case "0" '切り上げ⇒「切り捨て」
                        row.RouhoHasuShori = "1"
                    Case "1" '切り捨て⇒「四捨五入」
                        row.RouhoHasuShori = "0"
                    Case "2" '四捨五入⇒「切り上げ」
                        row.RouhoHasuShori = "2"
                    Case "3" '該当なし⇒「端数処理なし」
                        row.RouhoHasuShori = "3"
                End Select
                'リターンデータセットへ追加
                retDs.M_NkyHoken.ImportRow(row)
            Next row
        Next basicInfoRow
        ' Holds every template row for every matching basic-info row, in import order.
        Return retDs
    End Function

    ''' <summary>
    ''' 料率
    ''' </summary>
    ''' <param name="usercontext"></param>
    ''' <param name="logic"></param>
    ''' <param name="ds"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CreateRyoritsu(ByVal usercontext As UserContextData, ByVal logic As NkyCreateKomonsakiLogic, ByVal ds As NkyDataIkoSelectData, ByVal zeiristuDs As NkyZeiritsuInfoResultData, ByVal komonsakiDs As NkyCreateKomonsakiData) As NkyRyoritsuData
        Dim retDs As New NkyRyoritsuData
        Dim row As NkyRyoritsuData.M_NkyRyoritsuRow

        '★UserContextDataより組織・作成事務所ＩＤをセット
        '★その他項目ＩＤは、初期値（NkyCommon.CreateInitDataで読み込まれる項目初期値ＣＳＶ参照）
        '★DBに設定されている初期値とCSVの差異はコメントを残さない
        Dim selectCondition As String = String.Format("JimushoID = '{0}' AND NaibuID = {1}", usercontext.JimushoID, usercontext.Komonsaki.NaibuID)
        ' As in CreateHoken, each matching basic-info row adds a full set of template rate rows,
        ' and the basic-info row itself is not read.
        For Each basicInfoRow As NkyBasicInfoData.M_NkyBasicInfoRow In CType(komonsakiDs.NkyBasicInfoData.M_NkyBasicInfo.Select(selectCondition), NkyBasicInfoData.M_NkyBasicInfoRow())
            Dim tmpDs As NkyRyoritsuData = logic.CreateRyoritsu(usercontext, New NkyRyoritsuData)

            ' Rows are visited sorted by HokenShubetsu, JigyoshoID and ShahoToukyu, which fixes
            ' the order in which they are imported into retDs.
            For Each row In CType(tmpDs.M_NkyRyoritsu.Select("", "HokenShubetsu ASC, JigyoshoID ASC, ShahoToukyu ASC"), NkyRyoritsuData.M_NkyRyoritsuRow())

                ' -1 means no ZeiritsuRow element applies. sendIndex picks the element whose
                ' HMANPERCENT becomes Ryoritsu, and tokyoIndex picks the element whose
                ' STANDARDREWARDMONTHLYSUM_UPPER becomes ShoyoJyogen; for example, HokenShubetsu 2
                ' reads elements 3 and 7.
                Dim sendIndex As Integer = -1
                Dim tokyoIndex As Integer = -1
                Select Case row.HokenShubetsu
                    Case 1    '健康保険
                        sendIndex = 0   '前期
                        tokyoIndex = 4 '全体
                    Case 2    '厚生年金
                        sendIndex = 3   '前期
                        tokyoIndex = 7 '全体
                    Case 3    '雇用保険
                        sendIndex = 1   '前期
                        tokyoIndex = 5 '全体
                    ' Type 4 sets neither index, so it reaches the common-rate branch below; type
                    ' 5 reads its rate from element 2 and has no upper-limit element.
                    Case 4    '一般拠出金
                    Case 5    '子ども・子育て拠出金
                        sendIndex = 2   '前期
                    Case Else
                End Select

                '前期ある時
                If sendIndex <> -1 AndAlso ZeiritsuRow.Length > sendIndex Then
                    '保険料率
                    row.ZentaiRyoritsu = Decimal.Zero
                    ' A non-numeric HMANPERCENT leaves Ryoritsu at its template value, although
                    ' ZentaiRyoritsu has already been zeroed. If ZeiritsuRow is shorter than the
                    ' index, the rate step is skipped for types 1, 2, 3 and 5.
                    If IsNumeric(ZeiritsuRow(sendIndex).HMANPERCENT) Then
                        row.Ryoritsu = Decimal.Parse(ZeiritsuRow(sendIndex).HMANPERCENT)
                    End If
                ElseIf row.HokenShubetsu = 4 Then
                    '一般拠出金
                    Dim comRyoritsuRows As NkyCommonRyoritsuData.M_NkyCommonRyoritsuRow() = _
                        CType(zeiristuDs.NkyCommonRyoritsuData.M_NkyCommonRyoritsu.Select("HokenShubetsu = '4'"), NkyCommonRyoritsuData.M_NkyCommonRyoritsuRow())
                    ' The rate is taken from the first common-rate row with HokenShubetsu '4';
                    ' when there is none, Ryoritsu keeps its template value.
                    row.ZentaiRyoritsu = Decimal.Zero
                    If comRyoritsuRows.Length > 0 Then
                        row.Ryoritsu = comRyoritsuRows(0).Ryoritsu
                    End If
                End If

                '後期ある時
                If tokyoIndex <> -1 AndAlso ZeiritsuRow.Length > tokyoIndex AndAlso _
                    IsNumeric(ZeiritsuRow(tokyoIndex).STANDARDREWARDMONTHLYSUM_UPPER) Then
                    ' The upper limit is written only when the element exists and holds a number;
                    ' types 4 and 5 never receive one here.
                    row.ShoyoJyogen = Decimal.Parse(ZeiritsuRow(tokyoIndex).STANDARDREWARDMONTHLYSUM_UPPER)
                End If

                'リターンデータセットへ追加
                retDs.M_NkyRyoritsu.ImportRow(row)
            Next row
        Next basicInfoRow
        Return retDs
    End Function

    ''' <summary>
    ''' 雇用区分
    ''' </summary>
    ''' <param name="usercontext"></param>
    ''' <param name="logic"></param>
    ''' <param name="ds"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CreateKoyouKbn(ByVal usercontext As UserContextData, ByVal logic As NkyCreateKomonsakiLogic, ByVal ds As NkyDataIkoSelectData, ByVal komonsakiDs As NkyCreateKomonsakiData) As NkyKoyouKbnData
        Dim retDs As New NkyKoyouKbnData
        Dim row As NkyKoyouKbnData.M_NkyKoyouKbnRow

        ' Replaced on every call, which drops names from earlier calls; for each KoyouKbnID the
        ' first name seen is kept.
        KoyouKbnName = New Hashtable

        '★UserContextDataより組織・作成事務所ＩＤをセット
        '★その他項目ＩＤは、初期値（NkyCommon.CreateInitDataで読み込まれる項目初期値ＣＳＶ参照）
        '★DBに設定されている初期値とCSVの差異はコメントを残さない
        For Each kaishaRowInfo As NkyDataIkoESCNAME2Data.ESCNAME2Row In KaishaRow
            ' Loops over every KaishaRow element rather than filtered basic-info rows, adding one
            ' template set per company row.
            Dim tmpDs As NkyKoyouKbnData = logic.CreateKoyouKbn(usercontext, New NkyKoyouKbnData)

            For Each row In tmpDs.M_NkyKoyouKbn
                '区分名のコレクション作成
                If Not KoyouKbnName.Contains(row.KoyouKbnID) Then
                    KoyouKbnName.Add(row.KoyouKbnID, row.KoyouKbnName)
                End If
                '雇用区分別に値を残す
                Select Case row.KoyouKbnID
                    ' Monthly hours and days are taken only when positive, and daily hours only
                    ' when below 100; a non-numeric or out-of-range value keeps the template
                    ' value. Example: GETUKYU "160" and NITIKYU "8" set 160 monthly and 8 daily
                    ' hours with TsukiShoteiRoudouJikanKbn True, while NITIKYU "120" is ignored.
                    Case 1  '月給
                        If IsNumeric(kaishaRowInfo.GETUKYU) Then
                            If CType(kaishaRowInfo.GETUKYU, Decimal) > 0 Then
                                row.TsukiShoteiRoudouJikan = CType(kaishaRowInfo.GETUKYU, Decimal)
                                row.TsukiShoteiRoudouJikanKbn = True
                            End If
                        End If
                        If IsNumeric(kaishaRowInfo.NITIKYU) Then
                            If CType(kaishaRowInfo.NITIKYU, Decimal) < 100 Then
                                row.NichiShoteiRoudouJikan = CType(kaishaRowInfo.NITIKYU, Decimal)
                            End If
                        End If
                        If IsNumeric(kaishaRowInfo.NKYUSYA) Then
                            If CType(kaishaRowInfo.NKYUSYA, Decimal) > 0 Then
                                row.TsukiShoteiRoudouNissu = CType(kaishaRowInfo.NKYUSYA, Decimal)
                                row.TsukiShoteiRoudouNissuKbn = True
                            End If
                        End If

                    ' Only the daily hours are carried over, with the same below-100 limit as the
                    ' monthly case.
                    Case 2  '日給
                        If IsNumeric(kaishaRowInfo.NITIKYU) Then
                            If CType(kaishaRowInfo.NITIKYU, Decimal) < 100 Then
                                row.NichiShoteiRoudouJikan = CType(kaishaRowInfo.NITIKYU, Decimal)
                            End If
                        End If

                    ' When ZIKYU is positive it goes into the monthly-hours column and sets that
                    ' column's flag, as GETUKYU does for type 1.
                    Case 3  '時給

                        If IsNumeric(kaishaRowInfo.ZIKYU) Then
                            If CType(kaishaRowInfo.ZIKYU, Decimal) > 0 Then
                                row.TsukiShoteiRoudouJikan = CType(kaishaRowInfo.ZIKYU, Decimal)
                                row.TsukiShoteiRoudouJikanKbn = True
                            End If
                        End If
                End Select
                'リターンデータセットへ追加
                retDs.M_NkyKoyouKbn.ImportRow(row)
            Next row
        Next kaishaRowInfo
        Return retDs
    End Function

    ''' <summary>
    ''' 支給区分
    ''' </summary>
    ''' <param name="usercontext"></param>
    ''' <param name="logic"></param>
    ''' <param name="ds"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CreateShikyuKbn(ByVal usercontext As UserContextData, ByVal logic As NkyCreateKomonsakiLogic, ByVal ds As NkyDataIkoSelectData, ByVal komonsakiDs As NkyCreateKomonsakiData) As NkyShikyuKbnData
        Dim retDs As New NkyShikyuKbnData
        Dim row As NkyShikyuKbnData.M_NkyShikyuKbnRow

        '★UserContextDataより組織・作成事務所ＩＤをセット
        '★その他項目ＩＤは、初期値（NkyCommon.CreateInitDataで読み込まれる項目初期値ＣＳＶ参照）
        '★DBに設定されている初期値とCSVの差異はコメントを残さない
        Dim selectCondition As String = String.Format("JimushoID = '{0}' AND NaibuID = {1}", usercontext.JimushoID, usercontext.Komonsaki.NaibuID)
        ' No source values are applied here: each matching basic-info row adds an unchanged copy
        ' of the template rows, so the result depends only on logic and on the number of matches.
        For Each basicInfoRow As NkyBasicInfoData.M_NkyBasicInfoRow In CType(komonsakiDs.NkyBasicInfoData.M_NkyBasicInfo.Select(selectCondition), NkyBasicInfoData.M_NkyBasicInfoRow())
            Dim tmpDs As NkyShikyuKbnData = logic.CreateShikyuKbn(usercontext, New NkyShikyuKbnData)

            For Each row In CType(tmpDs.M_NkyShikyuKbn.Select(), NkyShikyuKbnData.M_NkyShikyuKbnRow())
                'リターンデータセットへ追加
                retDs.M_NkyShikyuKbn.ImportRow(row)
            Next row
        Next basicInfoRow
        Return retDs
    End Function

    ''' <summary>
    ''' 部課
    ''' </summary>
    ''' <param name="usercontext"></param>
    ''' <param name="logic"></param>
    ''' <param name="ds"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CreateBuka(ByVal usercontext As UserContextData, ByVal logic As NkyCreateKomonsakiLogic, ByVal ds As NkyDataIkoSelectData, ByVal komonsakiDs As NkyCreateKomonsakiData) As NkyBukaData
        Dim retDs As New NkyBukaData
        ' Running BukaID; it advances only for rows with a non-empty CODE, so the IDs run 1, 2, 3
        ' without gaps.
        Dim id As Integer = 1

        ' Reset on each call; maps source CODE to NAME and keeps the first name when a code
        ' repeats.
        BukaName = New Hashtable

        Dim selectCondition As String = String.Format("JimushoID = '{0}' AND NaibuID = {1}", usercontext.JimushoID, usercontext.Komonsaki.NaibuID)
        ' Rows are taken in ascending CODE order, and this order decides which source row receives
        ' which BukaID.
        For Each esvmastRow As NkyDataIkoESVMASTData.ESVMASTRow In CType(ds.NkyDataIkoESVMASTData.ESVMAST.Select(selectCondition, "CODE ASC"), NkyDataIkoESVMASTData.ESVMASTRow())

            If esvmastRow.CODE <> "" Then
                Dim tmpDs As NkyBukaData = logic.CreateBuka(usercontext, New NkyBukaData)
                ' Only the first template row is used and overwritten, so the template must
                ' contain at least one row.
                tmpDs.M_NkyBuka(0).BukaID = id
                id += 1
                tmpDs.M_NkyBuka(0).BukaCode = esvmastRow.CODE
                tmpDs.M_NkyBuka(0).BukaName = esvmastRow.NAME

                '部名のコレクション作成
                If Not BukaName.Contains(esvmastRow.CODE) Then
                    BukaName.Add(esvmastRow.CODE, esvmastRow.NAME)
                End If

                ' A repeated CODE still gets its own row and ID; only the name lookup ignores the
                ' repeat.
                retDs.M_NkyBuka.ImportRow(tmpDs.M_NkyBuka(0))
            End If
        Next esvmastRow
        Return retDs
    End Function

    ''' <summary>
    ''' 役職
    ''' </summary>
    ''' <param name="usercontext"></param>
    ''' <param name="logic"></param>
    ''' <param name="ds"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CreateYakushoku(ByVal usercontext As UserContextData, ByVal logic As NkyCreateKomonsakiLogic, ByVal ds As NkyDataIkoSelectData, ByVal komonsakiDs As NkyCreateKomonsakiData) As NkyYakushokuData
        Dim retDs As New NkyYakushokuData
        Dim id As Integer = 1

        ' Both lookups are rebuilt on each call: YakushokuCode maps the source CODE to the new ID,
        ' and YakushokuName maps that ID to the name.
        YakushokuCode = New Hashtable
        YakushokuName = New Hashtable

        Dim selectCondition As String = String.Format("JimushoID = '{0}' AND NaibuID = {1}", usercontext.JimushoID, usercontext.Komonsaki.NaibuID)
        For Each esimast As NkyDataIkoESIMASTData.ESIMASTRow In CType(ds.NkyDataIkoESIMASTData.ESIMAST.Select(selectCondition, "CODE ASC"), NkyDataIkoESIMASTData.ESIMASTRow())
            If esimast.CODE <> "" Then
                Dim tmpDs As NkyYakushokuData = logic.CreateYakushoku(usercontext, New NkyYakushokuData)
                tmpDs.M_NkyYakushoku(0).YakushokuID = id
                ' The stored code is the new sequential ID, not the source CODE. For example,
                ' source codes "01", "05" and "07" become IDs and codes 1, 2 and 3, and
                ' YakushokuCode("05") gives 2.
                tmpDs.M_NkyYakushoku(0).YakushokuCode = id
                tmpDs.M_NkyYakushoku(0).YakushokuName = esimast.NAME
                '残業区分
                If esimast.ZANGYOKBN = "0" Then
                    tmpDs.M_NkyYakushoku(0).ZangyouKeisanFlg = True
                ElseIf esimast.ZANGYOKBN = "1" Then
                    tmpDs.M_NkyYakushoku(0).ZangyouKeisanFlg = False
                End If
                '不就労区分
                If esimast.FUSYUROKBN = "0" Then
                    tmpDs.M_NkyYakushoku(0).FushurouKeisanFlg = True
                ElseIf esimast.FUSYUROKBN = "1" Then
                    tmpDs.M_NkyYakushoku(0).FushurouKeisanFlg = False
                End If
                If Not YakushokuCode.Contains(esimast.CODE) Then
                    YakushokuCode.Add(esimast.CODE, id)
                End If
                If Not YakushokuName.Contains(id) Then
                    YakushokuName.Add(id, esimast.NAME)
                End If
                ' id is advanced only after both lookups have used it, so each lookup entry
                ' matches the row just built.
                id += 1
                retDs.M_NkyYakushoku.ImportRow(tmpDs.M_NkyYakushoku(0))

            End If
        Next esimast

        Return retDs
    End Function

    ''' <summary>
    ''' 市町村
    ''' </summary>
    ''' <param name="usercontext"></param>
    ''' <param name="logic"></param>
    ''' <param name="ds"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CreateShichoson(ByVal usercontext As UserContextData, ByVal logic As NkyCreateKomonsakiLogic, ByVal ds As NkyDataIkoSelectData, ByVal komonsakiDs As NkyCreateKomonsakiData) As NkyShichosonData
        Dim retDs As New NkyShichosonData
        ' Sequential ShichosonID starting at 1; rows with an empty CODE do not consume an ID.
        Dim id As Integer = 1

        Dim selectCondition As String = String.Format("JimushoID = '{0}' AND NaibuID = {1}", usercontext.JimushoID, usercontext.Komonsaki.NaibuID)
        For Each esyaMastRow As NkyDataIkoESYAMASTData.ESYAMASTRow In CType(ds.NkyDataIkoESYAMASTData.ESYAMAST.Select(selectCondition, "CODE ASC"), NkyDataIkoESYAMASTData.ESYAMASTRow())
            If esyaMastRow.CODE <> "" Then
                Dim tmpDs As NkyShichosonData = logic.CreateShichoson(usercontext, New NkyShichosonData)
                tmpDs.M_NkyShichoson(0).ShichosonID = id
                id += 1
                tmpDs.M_NkyShichoson(0).ShichosonCode = esyaMastRow.CODE
                ' The suffix test uses the trimmed text, but Replace works on the untrimmed value
                ' and removes every occurrence of the suffix, not only the last one. The remainder
                ' then goes to MidB2 with length 20.
                If esyaMastRow.YAKUSYO.TrimEnd.EndsWith("役所") Then
                    tmpDs.M_NkyShichoson(0).ShichosonName = MidB2(esyaMastRow.YAKUSYO.Replace("役所", ""), 1, 20).Value
                ElseIf esyaMastRow.YAKUSYO.TrimEnd.EndsWith("役場") Then
                    tmpDs.M_NkyShichoson(0).ShichosonName = MidB2(esyaMastRow.YAKUSYO.Replace("役場", ""), 1, 20).Value
                Else
                    tmpDs.M_NkyShichoson(0).ShichosonName = MidB2(esyaMastRow.YAKUSYO, 1, 20).Value
                End If
                ' Reading suffixes are removed the same way, with both the small and the full-size
                ' ﾖ spellings checked; unlike the name, the reading is stored with no length cut.
                If esyaMastRow.FURIGANA.TrimEnd.EndsWith("ﾔｸｼｮ") Then
                    tmpDs.M_NkyShichoson(0).ShichosonNameFurigana = esyaMastRow.FURIGANA.Replace("ﾔｸｼｮ", "")
                ElseIf esyaMastRow.FURIGANA.TrimEnd.EndsWith("ﾔｸｼﾖ") Then
                    tmpDs.M_NkyShichoson(0).ShichosonNameFurigana = esyaMastRow.FURIGANA.Replace("ﾔｸｼﾖ", "")
                ElseIf esyaMastRow.FURIGANA.TrimEnd.EndsWith("ﾔｸﾊﾞ") Then
                    tmpDs.M_NkyShichoson(0).ShichosonNameFurigana = esyaMastRow.FURIGANA.Replace("ﾔｸﾊﾞ", "")
                Else
                    tmpDs.M_NkyShichoson(0).ShichosonNameFurigana = esyaMastRow.FURIGANA
                End If
                ' Account and designation numbers are passed to MidB2 with lengths 10 and 15.
                tmpDs.M_NkyShichoson(0).KozaCode = MidB2(esyaMastRow.KOUZANO, 1, 10).Value
                tmpDs.M_NkyShichoson(0).ShiteiCode = MidB2(esyaMastRow.SITEINO, 1, 15).Value
                retDs.M_NkyShichoson.ImportRow(tmpDs.M_NkyShichoson(0))
            End If
        Next esyaMastRow
        Return retDs
    End Function

    ''' <summary>
    ''' 振込銀行
    ''' </summary>
    ''' <param name="usercontext"></param>
    ''' <param name="logic"></param>
    ''' <param name="ds"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CreateFurikomiBank(ByVal usercontext As UserContextData, ByVal logic As NkyCreateKomonsakiLogic, ByVal ds As NkyDataIkoSelectData, ByVal komonsakiDs As NkyCreateKomonsakiData) As NkyFurikomiBankData
        Dim retDs As New NkyFurikomiBankData

        ' Sequential FurikomiBankID that advances only for rows with a non-empty BANKCODE.
        Dim id As Integer = 1
        Dim selectCondition As String = String.Format("JimushoID = '{0}' AND NaibuID = {1}", usercontext.JimushoID, usercontext.Komonsaki.NaibuID)
        ' The account rows are fixed when this Select runs, so reassigning selectCondition inside
        ' the loop does not change which rows are visited.
        For Each kozaRow As NkyDataIkoESBKOZAData.ESBKOZARow In CType(ds.NkyDataIkoESBKOZAData.ESBKOZA.Select(selectCondition, "BANKCODE ASC"), NkyDataIkoESBKOZAData.ESBKOZARow())
            If kozaRow.BANKCODE = "" Then
                Continue For
            End If
            Dim tmpDs As NkyFurikomiBankData = logic.CreateFurikomiBank(usercontext, New NkyFurikomiBankData)
            ' This filter takes JimushoID and NaibuID from the account row itself and inserts
            ' BANKCODE without quotes, so GCODE is matched against it as a numeric literal.
            selectCondition = String.Format("JimushoID = '{0}' AND NaibuID = {1} AND GCODE = {2}", kozaRow.JimushoID, kozaRow.NaibuID, kozaRow.BANKCODE)

            Dim bmastRowAry As NkyDataIkoESBMASTData.ESBMASTRow() = CType(ds.NkyDataIkoESBMASTData.ESBMAST.Select(selectCondition), NkyDataIkoESBMASTData.ESBMASTRow())

            tmpDs.M_NkyFurikomiBank(0).FurikomiBankID = id
            id += 1
            ' BANKCODE holds the bank and branch codes together: the first four characters are the
            ' bank code and the rest are the branch code. Example: "0001123" gives BankCode "0001"
            ' and ShitenCode "123", while "12" gives BankCode "12" and an empty ShitenCode.
            If kozaRow.BANKCODE.Length >= 4 Then
                tmpDs.M_NkyFurikomiBank(0).BankCode = kozaRow.BANKCODE.Substring(0, 4)
            Else
                tmpDs.M_NkyFurikomiBank(0).BankCode = kozaRow.BANKCODE
            End If
            ' Bank and branch names and readings come from the first matching ESBMAST row; when
            ' nothing matches, they keep their template values.
            If bmastRowAry.Length > 0 Then
                tmpDs.M_NkyFurikomiBank(0).BankName = bmastRowAry(0).GNAME1
            End If
            If bmastRowAry.Length > 0 Then
                tmpDs.M_NkyFurikomiBank(0).BankNameFurigana = bmastRowAry(0).GNAMEKANA1
            End If
            If kozaRow.BANKCODE.Length > 4 Then
                tmpDs.M_NkyFurikomiBank(0).ShitenCode = kozaRow.BANKCODE.Substring(4)
            Else
                tmpDs.M_NkyFurikomiBank(0).ShitenCode = ""
            End If
            If bmastRowAry.Length > 0 Then
                tmpDs.M_NkyFurikomiBank(0).ShitenName = bmastRowAry(0).GNAME2
            End If
            If bmastRowAry.Length > 0 Then
                tmpDs.M_NkyFurikomiBank(0).ShitenNameFurigana = bmastRowAry(0).GNAMEKANA2
            End If
            ' Only "1" and "2" are copied; any other YOKINKBN leaves KozaShubetsu as the template
            ' set it.
            If kozaRow.YOKINKBN = "1" Then
                tmpDs.M_NkyFurikomiBank(0).KozaShubetsu = "1"
            ElseIf kozaRow.YOKINKBN = "2" Then
                tmpDs.M_NkyFurikomiBank(0).KozaShubetsu = "2"
            End If
            tmpDs.M_NkyFurikomiBank(0).KozaCode = kozaRow.KOZANUM
            ' The client name and its reading come from the first KaishaRow element, and only when
            ' at least one element exists.
            If KaishaRow.Length > 0 Then
                tmpDs.M_NkyFurikomiBank(0).KomonsakiName = KaishaRow(0).KNAME
                tmpDs.M_NkyFurikomiBank(0).KomonsakiNameFurigana = KaishaRow(0).FURIGANA
            End If
            ' CAMPANYNUM is passed to MidB with start 1 and length 10, and that result is stored
            ' as FBCode.
            tmpDs.M_NkyFurikomiBank(0).FBCode = MidB(kozaRow.CAMPANYNUM, 1, 10)
            retDs.M_NkyFurikomiBank.ImportRow(tmpDs.M_NkyFurikomiBank(0))
        Next kozaRow
        Return retDs
    End Function

#End Region

End Class
