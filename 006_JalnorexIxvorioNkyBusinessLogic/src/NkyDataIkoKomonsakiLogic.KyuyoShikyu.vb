' Builds the payroll item master tables (attendance, unit price, payment, deduction and other) for
' the office and client in the user context by cloning default rows and overwriting them from
' company settings and item slot arrays. Each Create method filters the NkyBasicInfo rows on
' JimushoID and NaibuID, asks NkyCreateKomonsakiLogic for a fresh default table per matching row,
' adjusts each row, and imports it into the returned dataset. The methods share class state:
' KaishaRow(0) supplies names, rates and rounding codes, and the KyuyoBuai, KyuyoTeate and
' KyuyoKojo arrays supply per-slot item settings. CreateKyuyoKintai and CreateKyuyoTanka write
' attendance and unit-price item keys into KyuyoBuai, which CreateKyuyoShikyu and CreateKyuyoKojo
' then copy through BuaiCounter, so those two must run first. Each method also rebuilds its own
' KoumokuID-to-ZokuseiCode Hashtable field as a side result.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Data

Partial Public Class NkyDataIkoKomonsakiLogic
    Inherits Framework.BusinessLogic.BusinessLogicBase

#Region " メンバー宣言 "

#End Region

    ''' <summary>
    ''' Builds the attendance item table: IDs 4 to 7 are renamed from the company's ZANNAME1 to
    ''' ZANNAME4, and rows with display order 1 to 14 are filled from KyuyoBuai slots in order. It
    ''' also rebuilds KintaiInputKbn and KyuyoKintaiZokuseiCode, and stores each used slot's
    ''' attendance item key in KyuyoBuai.
    ''' </summary>
    Private Function CreateKyuyoKintai( _
            ByVal usercontext As UserContextData, _
            ByVal logic As NkyCreateKomonsakiLogic, _
            ByVal ds As NkyDataIkoSelectData, _
            ByVal komonsakiDs As NkyCreateKomonsakiData) As NkyKyuyoKintaiData

        Dim kyuyokintaiDs As New NkyKyuyoKintaiData
        ' The attribute map is rebuilt on every call, so an earlier call's entries are discarded;
        ' with no matching basic info row it stays empty.
        KyuyoKintaiZokuseiCode = New Hashtable
        ' JimushoID is quoted as text and NaibuID is inserted as a number in the DataTable filter
        ' expression.
        Dim where As String = String.Format("JimushoID = '{0}' AND NaibuID = {1}" _
                , usercontext.JimushoID, usercontext.Komonsaki.NaibuID)

        ' With no matching rows the loop body never runs, and an empty dataset is returned.
        Dim basicInfos As NkyBasicInfoData.M_NkyBasicInfoRow() = CType(komonsakiDs.NkyBasicInfoData.M_NkyBasicInfo.Select(where), NkyBasicInfoData.M_NkyBasicInfoRow())

        For Each basicInfo As NkyBasicInfoData.M_NkyBasicInfoRow In basicInfos

            Dim kyuyokintaiDs2 As NkyKyuyoKintaiData
            ' Each matching basic info row gets its own default table, so two matches would import
            ' every item twice.
            kyuyokintaiDs2 = logic.CreateKyuyoKintai(usercontext, New NkyKyuyoKintaiData)

            ' The slot index restarts at 0 for each default table, so the nth row in the display
            ' order range always maps to KyuyoBuai(n - 1).
            Dim buaiIndex As Integer = 0

            ' Recreated per basic info row, so after the loop it describes only the last default
            ' table.
            KintaiInputKbn = New Hashtable

            For Each kyuyoKintaiRow As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow In kyuyokintaiDs2.M_NkyKyuyoKintai.Select()

                ' Hashtable.Add throws on a duplicate key, so each KoumokuKbn-KoumokuID pair must
                ' be unique within one default table.
                KintaiInputKbn.Add(kyuyoKintaiRow.KoumokuKbn & "-" & kyuyoKintaiRow.KoumokuID, kyuyoKintaiRow.KintaiInputKbn)

                'ESCNAME2の各項目名を従業員用Dsにセット
                Dim categoryName As String
                ' The ID check comes first, so a row with ID 4 to 7 never consumes a KyuyoBuai
                ' slot even if its display order is 1 to 14. Example: ID 5 takes ZANNAME2.
                If kyuyoKintaiRow.KoumokuID >= 4 And kyuyoKintaiRow.KoumokuID <= 7 Then
                    Select Case kyuyoKintaiRow.KoumokuID
                        Case 4
                            categoryName = KaishaRow(0).ZANNAME1
                        Case 5
                            categoryName = KaishaRow(0).ZANNAME2
                        Case 6
                            categoryName = KaishaRow(0).ZANNAME3
                        Case 7
                            categoryName = KaishaRow(0).ZANNAME4
                    End Select
                    ' An empty company name keeps the default item name.
                    If categoryName <> "" Then
                        kyuyoKintaiRow.KoumokuName = categoryName
                    End If
                    '1216Add-Begin
                ElseIf kyuyoKintaiRow.HyojiJunjo >= 1 And kyuyoKintaiRow.HyojiJunjo <= 14 Then
                    ' KyuyoBuai needs an entry for every row with display order 1 to 14. The index
                    ' advances whether or not the slot is used, so unused slots still keep their
                    ' positions.
                    If KyuyoBuai(buaiIndex).KoumokuUseFlg = True Then

                        kyuyoKintaiRow.KoumokuName = KyuyoBuai(buaiIndex).KoumokuName '名前
                        kyuyoKintaiRow.KoumokuUseFlg = True '表示
                        kyuyoKintaiRow.KintaiInputKbn = "0" '勤怠入力区分

                        ' Keeps the lookup in step with the input class just written to the row.
                        KintaiInputKbn.Item(kyuyoKintaiRow.KoumokuKbn & "-" & kyuyoKintaiRow.KoumokuID) = 0

                        kyuyoKintaiRow.TitlePrintKbn = "1" 'タイトル行表示区分
                        kyuyoKintaiRow.KeisanLevel = 1 '計算レベル

                        ' Records which attendance item this slot became; the payment and
                        ' deduction builders read it back through BuaiCounter.
                        KyuyoBuai(buaiIndex).KintaiKoumokuKbn = kyuyoKintaiRow.KoumokuKbn
                        KyuyoBuai(buaiIndex).KintaiKoumokuID = kyuyoKintaiRow.KoumokuID

                    End If
                    '1216Add-End
                    buaiIndex += 1

                End If

                ' Keyed by KoumokuID only, so when IDs repeat the first row's attribute code is
                ' kept.
                If Not KyuyoKintaiZokuseiCode.Contains(kyuyoKintaiRow.KoumokuID) Then
                    KyuyoKintaiZokuseiCode.Add(kyuyoKintaiRow.KoumokuID, kyuyoKintaiRow.KoumokuZokuseiCode)
                End If


                ' ImportRow copies the adjusted row into the result table; the default table
                ' itself is not returned.
                kyuyokintaiDs.M_NkyKyuyoKintai.ImportRow(kyuyoKintaiRow)

            Next

        Next

        Return kyuyokintaiDs

    End Function

    ''' <summary>
    ''' Builds the unit price item table. IDs 3 to 9 get names, premium rates and rounding settings
    ''' from the company row. Rows with display order 1 to 11 are filled from KyuyoBuai slots, and
    ''' each used slot's unit price item key is recorded there.
    ''' </summary>
    Private Function CreateKyuyoTanka( _
            ByVal usercontext As UserContextData, _
            ByVal logic As NkyCreateKomonsakiLogic, _
            ByVal ds As NkyDataIkoSelectData, _
            ByVal komonsakiDs As NkyCreateKomonsakiData) As NkyKyuyoTankaData

        Dim kyuyotankaDs As New NkyKyuyoTankaData
        KyuyoTankaZokuseiCode = New Hashtable

        Dim where As String = String.Format("JimushoID = '{0}' AND NaibuID = {1}" _
                , usercontext.JimushoID, usercontext.Komonsaki.NaibuID)

        Dim basicInfos As NkyBasicInfoData.M_NkyBasicInfoRow() = CType(komonsakiDs.NkyBasicInfoData.M_NkyBasicInfo.Select(where), NkyBasicInfoData.M_NkyBasicInfoRow())

        For Each basicInfo As NkyBasicInfoData.M_NkyBasicInfoRow In basicInfos

            Dim kyuyotankaDs2 As NkyKyuyoTankaData
            kyuyotankaDs2 = logic.CreateKyuyoTanka(usercontext, New NkyKyuyoTankaData)

            Dim buaiIndex As Integer = 0

            For Each kyuyoTankaRow As NkyKyuyoTankaData.M_NkyKyuyoTankaRow In kyuyotankaDs2.M_NkyKyuyoTanka.Select()

                'ESCNAME2の各項目名を従業員用Dsにセット
                Dim categoryName As String
                Dim warimashiRitsu As String
                ' And binds tighter than Or, so this reads as IDs 3 to 7 or IDs 8 to 9, which is 3
                ' to 9 together.
                If kyuyoTankaRow.KoumokuID >= 3 And kyuyoTankaRow.KoumokuID <= 7 Or _
                        kyuyoTankaRow.KoumokuID >= 8 And kyuyoTankaRow.KoumokuID <= 9 Then
                    ' IDs 3 to 6 take ZANNAME1 to ZANNAME4 with rates ZANHF, ZANHS, ZANKF and
                    ' ZANKS. IDs 7 to 9 keep their own name, while 8 and 9 take rates KEKKIN and
                    ' FUSYURO.
                    Select Case kyuyoTankaRow.KoumokuID
                        Case 3
                            categoryName = KaishaRow(0).ZANNAME1
                            warimashiRitsu = KaishaRow(0).ZANHF
                        Case 4
                            categoryName = KaishaRow(0).ZANNAME2
                            warimashiRitsu = KaishaRow(0).ZANHS
                        Case 5
                            categoryName = KaishaRow(0).ZANNAME3
                            warimashiRitsu = KaishaRow(0).ZANKF
                        Case 6
                            categoryName = KaishaRow(0).ZANNAME4
                            warimashiRitsu = KaishaRow(0).ZANKS
                        Case 7
                            categoryName = kyuyotankaRow.KoumokuName
                            ' ID 7 keeps its own rate: it is scaled to thousandths here and
                            ' divided back below. Example: 1.25 becomes "1250", then 1.25 again.
                            warimashiRitsu = kyuyotankaRow.WarimashiRitsu * 1000
                        Case 8
                            categoryName = kyuyotankaRow.KoumokuName
                            warimashiRitsu = KaishaRow(0).KEKKIN
                        Case 9
                            categoryName = kyuyotankaRow.KoumokuName
                            warimashiRitsu = KaishaRow(0).FUSYURO
                    End Select
                    If categoryName <> "" Then
                        kyuyotankaRow.KoumokuName = categoryName
                    End If
                    ' Rates are read as thousandths. "1250" gives 1.25, a value above 10000 such
                    ' as "12000" clears the rate to null, and a non-numeric value such as "" sets
                    ' 1.
                    If IsNumeric(warimashiRitsu) Then
                        If Decimal.Parse(warimashiRitsu) > 10000 Then
                            kyuyotankaRow.SetWarimashiRitsuNull()
                        Else
                            kyuyotankaRow.WarimashiRitsu = Decimal.Parse(warimashiRitsu) / 1000
                        End If
                    Else
                        kyuyotankaRow.WarimashiRitsu = 1
                    End If
                    ' Rounding codes map from KEISANHASU1 for IDs 3 to 7 and KEISANHASU3 for IDs 8
                    ' to 9. "0" and "1" swap to class "1" and "0", "2" stays "2", and "3" becomes
                    ' unit "2" with class "1". Any other code leaves the defaults.
                    If kyuyotankaRow.KoumokuID >= 3 And kyuyotankaRow.KoumokuID <= 7 Then
                        Select Case KaishaRow(0).KEISANHASU1
                            Case "0"
                                kyuyotankaRow.TankaHasuShoriTanni = "0"
                                kyuyotankaRow.TankaHasuShoriKbn = "1"
                            Case "1"
                                kyuyotankaRow.TankaHasuShoriTanni = "0"
                                kyuyotankaRow.TankaHasuShoriKbn = "0"
                            Case "2"
                                kyuyotankaRow.TankaHasuShoriTanni = "0"
                                kyuyotankaRow.TankaHasuShoriKbn = "2"
                            Case "3"
                                kyuyotankaRow.TankaHasuShoriTanni = "2"
                                kyuyotankaRow.TankaHasuShoriKbn = "1"
                        End Select
                    ElseIf kyuyotankaRow.KoumokuID >= 8 And kyuyotankaRow.KoumokuID <= 9 Then
                        Select Case KaishaRow(0).KEISANHASU3
                            Case "0"
                                kyuyotankaRow.TankaHasuShoriTanni = "0"
                                kyuyotankaRow.TankaHasuShoriKbn = "1"
                            Case "1"
                                kyuyotankaRow.TankaHasuShoriTanni = "0"
                                kyuyotankaRow.TankaHasuShoriKbn = "0"
                            Case "2"
                                kyuyotankaRow.TankaHasuShoriTanni = "0"
                                kyuyotankaRow.TankaHasuShoriKbn = "2"
                            Case "3"
                                kyuyotankaRow.TankaHasuShoriTanni = "2"
                                kyuyotankaRow.TankaHasuShoriKbn = "1"
                        End Select
                    End If
                ElseIf kyuyotankaRow.HyojiJunjo >= 1 And kyuyotankaRow.HyojiJunjo <= 11 Then
                    ' Same slot walk as the attendance builder, starting again at KyuyoBuai(0) but
                    ' only over display order 1 to 11.
                    If KyuyoBuai(buaiIndex).KoumokuUseFlg = True Then

                        kyuyotankaRow.KoumokuName = KyuyoBuai(buaiIndex).KoumokuName '名前
                        kyuyotankaRow.KoumokuUseFlg = True '表示

                        ' Slot tax class "2" gives Hikazei 4000; every other class gives 0.
                        If KyuyoBuai(buaiIndex).KazeiKbn = "2" Then
                            kyuyotankaRow.Hikazei = 4000
                        Else
                            kyuyotankaRow.Hikazei = 0
                        End If

                        kyuyotankaRow.KeisanShikiUseFlg = False '採用する計算式

                        kyuyotankaRow.KeisanLevel = 3 '計算レベル

                        ' Records this slot's unit price item for the payment and deduction
                        ' builders.
                        KyuyoBuai(buaiIndex).TankaKoumokuKbn = kyuyotankaRow.KoumokuKbn
                        KyuyoBuai(buaiIndex).TankaKoumokuID = kyuyotankaRow.KoumokuID

                    End If
                    buaiIndex += 1
                End If


                If Not KyuyoTankaZokuseiCode.Contains(kyuyotankaRow.KoumokuID) Then
                    KyuyoTankaZokuseiCode.Add(kyuyotankaRow.KoumokuID, kyuyotankaRow.KoumokuZokuseiCode)
                End If

                kyuyotankaDs.M_NkyKyuyoTanka.ImportRow(kyuyotankaRow)

            Next

        Next

        Return kyuyotankaDs

    End Function

    ''' <summary>
    ''' Builds the payment item table. It first shifts the display order of rows 20 to 27, then
    ''' configures overtime, absence and allowance rows from the company row and the KyuyoTeate
    ''' slots. Each used allowance is linked to the attendance and unit price items of its KyuyoBuai
    ''' slot.
    ''' </summary>
    Private Function CreateKyuyoShikyu( _
            ByVal usercontext As UserContextData, _
            ByVal logic As NkyCreateKomonsakiLogic, _
            ByVal ds As NkyDataIkoSelectData, _
            ByVal komonsakiDs As NkyCreateKomonsakiData) As NkyKyuyoShikyuData

        Dim kyuyoshikyuDs As New NkyKyuyoShikyuData
        KyuyoShikyuZokuseiCode = New Hashtable

        Dim where As String = String.Format("JimushoID = '{0}' AND NaibuID = {1}" _
                , usercontext.JimushoID, usercontext.Komonsaki.NaibuID)

        Dim basicInfos As NkyBasicInfoData.M_NkyBasicInfoRow() = CType(komonsakiDs.NkyBasicInfoData.M_NkyBasicInfo.Select(where), NkyBasicInfoData.M_NkyBasicInfoRow())

        For Each basicInfo As NkyBasicInfoData.M_NkyBasicInfoRow In basicInfos

            ' The row matched the filter built from these same fields, so the context keeps
            ' equivalent values while the defaults are created for it.
            usercontext.JimushoID = basicInfo.JimushoID
            usercontext.Komonsaki.NaibuID = basicInfo.NaibuID

            Dim kyuyoshikyuDs2 As NkyKyuyoShikyuData
            kyuyoshikyuDs2 = logic.CreateKyuyoShikyu(usercontext, New NkyKyuyoShikyuData)

            ' Allowance slots are consumed in display order, starting at KyuyoTeate(0) for each
            ' default table.
            Dim teateIndex As Integer = 0

            For Each kyuyoShikyuRow As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow In kyuyoshikyuDs2.M_NkyKyuyoShikyu.Select()

                '支給の表示順序テーブル参照
                Select Case kyuyoShikyuRow.HyojiJunjo
                    ' Moves orders 20 to 25 up by two and sends 26 and 27 to 20 and 21. Example:
                    ' 25 becomes 27, the absence row below. Later branches test the new value.
                    Case 20
                        kyuyoShikyuRow.HyojiJunjo = 22
                    Case 21
                        kyuyoShikyuRow.HyojiJunjo = 23
                    Case 22
                        kyuyoShikyuRow.HyojiJunjo = 24
                    Case 23
                        kyuyoShikyuRow.HyojiJunjo = 25
                    Case 24
                        kyuyoShikyuRow.HyojiJunjo = 26
                    Case 25
                        kyuyoShikyuRow.HyojiJunjo = 27
                    Case 26
                        kyuyoShikyuRow.HyojiJunjo = 20
                    Case 27
                        kyuyoShikyuRow.HyojiJunjo = 21
                End Select

                ' The branches use the remapped order: 22 to 26 are overtime rows, 27 is absence,
                ' 1 to 17 are allowance slots, and 18 to 21 are blank spare rows.
                Dim categoryName As String
                'ESCNAME2の各項目名を従業員用Dsにセット

                If kyuyoShikyuRow.HyojiJunjo >= 22 And kyuyoShikyuRow.HyojiJunjo <= 26 Then
                    Select Case kyuyoShikyuRow.HyojiJunjo
                        ' Orders 22 to 25 take ZANNAME1 to ZANNAME4, while 26 gets an empty name
                        ' and so keeps its default.
                        Case 22
                            categoryName = KaishaRow(0).ZANNAME1
                        Case 23
                            categoryName = KaishaRow(0).ZANNAME2
                        Case 24
                            categoryName = KaishaRow(0).ZANNAME3
                        Case 25
                            categoryName = KaishaRow(0).ZANNAME4
                        Case 26
                            categoryName = ""

                    End Select
                    If categoryName <> "" Then
                        kyuyoShikyuRow.KoumokuName = categoryName
                    End If

                    ' KEISANHASU2 maps "0" to "1", "1" to "0" and "2" to "2"; any other code
                    ' leaves ShikyuHasuShori unchanged.
                    Select Case KaishaRow(0).KEISANHASU2
                        Case "0"
                            kyuyoShikyuRow.ShikyuHasuShori = "1"
                        Case "1"
                            kyuyoShikyuRow.ShikyuHasuShori = "0"
                        Case "2"
                            kyuyoShikyuRow.ShikyuHasuShori = "2"
                    End Select


                    '条件付き項目処理

                ElseIf kyuyoShikyuRow.HyojiJunjo = 27 Then

                    ' Order 27 is always switched on as a fixed absence item with calculation
                    ' level 7. It uses KEISANHASU4, mapped the same way as the overtime rows.
                    kyuyoShikyuRow.KoumokuName = "欠勤不就労"
                    kyuyoShikyuRow.KoumokuUseFlg = True
                    kyuyoShikyuRow.KagenKbn = "0"
                    kyuyoShikyuRow.KazeiKbn = True
                    kyuyoShikyuRow.KoteiHendouKbn = "1"
                    kyuyoShikyuRow.KoteigakuHendouKbn = "0"
                    kyuyoShikyuRow.ChinginShukeiKbn = "1"
                    kyuyoShikyuRow.HoushuShukeiKbn = "1"
                    kyuyoShikyuRow.ZangyouFushurouKbn = "2"
                    kyuyoShikyuRow.ZangyouTankaKbn = False
                    kyuyoShikyuRow.FushurouTankaKbn = False

                    kyuyoShikyuRow.TitlePrintKbn = "1"
                    kyuyoShikyuRow.KeisanShikiUseFlg = True
                    kyuyoShikyuRow.KeisanLevel = 7

                    Select Case KaishaRow(0).KEISANHASU4
                        Case "0"
                            kyuyoShikyuRow.ShikyuHasuShori = "1"
                        Case "1"
                            kyuyoShikyuRow.ShikyuHasuShori = "0"
                        Case "2"
                            kyuyoShikyuRow.ShikyuHasuShori = "2"
                    End Select

                    '1216Add-Begin
                ElseIf kyuyoShikyuRow.HyojiJunjo >= 1 And kyuyoShikyuRow.HyojiJunjo <= 17 Then
                    ' KyuyoTeate needs an entry for each row with display order 1 to 17, and the
                    ' index advances whether or not the slot is used.
                    If KyuyoTeate(teateIndex).KoumokuUseFlg = True Then

                        kyuyoShikyuRow.KoumokuName = KyuyoTeate(teateIndex).KoumokuName '名前
                        kyuyoShikyuRow.KoumokuUseFlg = True '表示
                        kyuyoShikyuRow.KagenKbn = "1" '加減区分

                        '課税区分
                        If KyuyoTeate(teateIndex).KazeiKbn = "0" Or KyuyoTeate(teateIndex).KazeiKbn = "2" Then
                            ' Tax class "0" or "2" marks the item taxable and "1" marks it
                            ' non-taxable; any other class keeps the default.
                            kyuyoShikyuRow.KazeiKbn = True
                        ElseIf KyuyoTeate(teateIndex).KazeiKbn = "1" Then
                            kyuyoShikyuRow.KazeiKbn = False
                        End If

                        ' When BuaiKbn is "1" the item is always fixed; otherwise the slot's own
                        ' fixed or variable class is copied. The amount class below follows
                        ' whatever results.
                        If KyuyoTeate(teateIndex).BuaiKbn = "1" Then
                            kyuyoShikyuRow.KoteiHendouKbn = "1" '固定変動区分
                        Else
                            kyuyoShikyuRow.KoteiHendouKbn = KyuyoTeate(teateIndex).KoteiHendouKbn '固定変動区分
                        End If

                        If kyuyoShikyuRow.KoteiHendouKbn = "1" Then
                            kyuyoShikyuRow.KoteigakuHendouKbn = "1" '固定変動区分
                        Else
                            kyuyoShikyuRow.KoteigakuHendouKbn = "0" '固定変動区分
                        End If

                        kyuyoShikyuRow.ChinginShukeiKbn = KyuyoTeate(teateIndex).KoyouKbn '賃金集計区分
                        kyuyoShikyuRow.HoushuShukeiKbn = KyuyoTeate(teateIndex).HoushuShukeiKbn '報酬集計区分

                        kyuyoShikyuRow.ZangyouFushurouKbn = "0" '残業不就労区分
                        ' ZangyouKbn "0" clears both price flags, "1" sets only the overtime flag,
                        ' and "2" sets both; other codes leave the defaults.
                        If KyuyoTeate(teateIndex).ZangyouKbn = "0" Then '残業単価区分
                            kyuyoShikyuRow.ZangyouTankaKbn = False
                            kyuyoShikyuRow.FushurouTankaKbn = False '不就労単価区分
                        ElseIf KyuyoTeate(teateIndex).ZangyouKbn = "1" Then '残業単価区分
                            kyuyoShikyuRow.ZangyouTankaKbn = True
                            kyuyoShikyuRow.FushurouTankaKbn = False '不就労単価区分
                        ElseIf KyuyoTeate(teateIndex).ZangyouKbn = "2" Then '残業単価区分
                            kyuyoShikyuRow.ZangyouTankaKbn = True
                            kyuyoShikyuRow.FushurouTankaKbn = True '不就労単価区分
                        End If

                        kyuyoShikyuRow.TitlePrintKbn = "2" 'タイトル行表示区分
                        ' BuaiKbn "1" items use a formula at level 5 with ShikyuHasuShori "1"; the
                        ' rest are entered at level 4.
                        If KyuyoTeate(teateIndex).BuaiKbn = "1" Then
                            kyuyoShikyuRow.KeisanShikiUseFlg = True '採用する計算式
                            kyuyoShikyuRow.KeisanLevel = 5 '計算レベル

                            kyuyoShikyuRow.ShikyuHasuShori = "1"

                        Else
                            kyuyoShikyuRow.KeisanShikiUseFlg = False '採用する計算式
                            kyuyoShikyuRow.KeisanLevel = 4 '計算レベル
                        End If

                        KyuyoTeate(teateIndex).ShikyuKoumokuKbn = kyuyoShikyuRow.KoumokuKbn
                        KyuyoTeate(teateIndex).ShikyuKoumokuID = kyuyoShikyuRow.KoumokuID

                        ' These values are filled only if CreateKyuyoKintai and CreateKyuyoTanka
                        ' ran earlier on this object and the BuaiCounter slot was in use.
                        ' BuaiCounter must also be a valid KyuyoBuai index.
                        KyuyoTeate(teateIndex).KintaiKoumokuKbn = KyuyoBuai(KyuyoTeate(teateIndex).BuaiCounter).KintaiKoumokuKbn
                        KyuyoTeate(teateIndex).KintaiKoumokuID = KyuyoBuai(KyuyoTeate(teateIndex).BuaiCounter).KintaiKoumokuID
                        KyuyoTeate(teateIndex).TankaKoumokuKbn = KyuyoBuai(KyuyoTeate(teateIndex).BuaiCounter).TankaKoumokuKbn
                        KyuyoTeate(teateIndex).TankaKoumokuID = KyuyoBuai(KyuyoTeate(teateIndex).BuaiCounter).TankaKoumokuID

                    Else
                        ' An unused slot is reset to a blank, hidden, taxable variable item at
                        ' level 4, the same as spare rows 18 to 21.
                        kyuyoShikyuRow.KoumokuName = ""
                        kyuyoShikyuRow.KoumokuUseFlg = False
                        kyuyoShikyuRow.KagenKbn = "1"
                        kyuyoShikyuRow.KazeiKbn = True
                        kyuyoShikyuRow.KoteiHendouKbn = "0" '固定変動区分
                        kyuyoShikyuRow.KoteigakuHendouKbn = "0" '固定変動区分
                        kyuyoShikyuRow.ChinginShukeiKbn = "1" '賃金集計区分
                        kyuyoShikyuRow.HoushuShukeiKbn = "1" '報酬集計区分

                        kyuyoShikyuRow.ZangyouFushurouKbn = "0" '残業不就労区分
                        kyuyoShikyuRow.ZangyouTankaKbn = True '残業単価区分
                        kyuyoShikyuRow.FushurouTankaKbn = True '不就労単価区分

                        kyuyoShikyuRow.TitlePrintKbn = "2" 'タイトル行表示区分
                        kyuyoShikyuRow.KeisanShikiUseFlg = False '採用する計算式
                        kyuyoShikyuRow.KeisanLevel = 4 '計算レベル

                    End If
                    '1216Add-End
                    teateIndex += 1
                ElseIf kyuyoShikyuRow.HyojiJunjo >= 18 And kyuyoShikyuRow.HyojiJunjo <= 21 Then

                    ' Spare rows, including the two moved from 26 and 27, are always blank and
                    ' hidden whatever the defaults held.
                    kyuyoShikyuRow.KoumokuName = ""
                    kyuyoShikyuRow.KoumokuUseFlg = False
                    kyuyoShikyuRow.KagenKbn = "1"
                    kyuyoShikyuRow.KazeiKbn = True
                    kyuyoShikyuRow.KoteiHendouKbn = "0"
                    kyuyoShikyuRow.KoteigakuHendouKbn = "0"
                    kyuyoShikyuRow.ChinginShukeiKbn = "1"
                    kyuyoShikyuRow.HoushuShukeiKbn = "1"
                    kyuyoShikyuRow.ZangyouFushurouKbn = "0"
                    kyuyoShikyuRow.ZangyouTankaKbn = True
                    kyuyoShikyuRow.FushurouTankaKbn = True
                    kyuyoShikyuRow.TitlePrintKbn = "2"
                    kyuyoShikyuRow.KeisanShikiUseFlg = False '採用する計算式
                    kyuyoShikyuRow.KeisanLevel = 4 '計算レベル

                End If

                ' As in the other builders, the first row seen for a KoumokuID supplies its
                ' attribute code.
                If Not KyuyoShikyuZokuseiCode.Contains(kyuyoShikyuRow.KoumokuID) Then
                    KyuyoShikyuZokuseiCode.Add(kyuyoShikyuRow.KoumokuID, kyuyoShikyuRow.KoumokuZokuseiCode)
                End If

                kyuyoshikyuDs.M_NkyKyuyoShikyu.ImportRow(kyuyoShikyuRow)

            Next

        Next


        Return kyuyoshikyuDs

    End Function

    ''' <summary>
    ''' Builds the deduction item table. Rows with display order 1 to 20 are filled from KyuyoKojo
    ''' slots and linked to the KyuyoBuai attendance and unit price items of each slot.
    ''' </summary>
    Private Function CreateKyuyoKojo( _
                    ByVal usercontext As UserContextData, _
                    ByVal logic As NkyCreateKomonsakiLogic, _
                    ByVal ds As NkyDataIkoSelectData, _
                    ByVal komonsakiDs As NkyCreateKomonsakiData) As NkyKyuyoKojoData

        Dim kyuyokojoDs As New NkyKyuyoKojoData
        KyuyoKojoZokuseiCode = New Hashtable

        Dim where As String = String.Format("JimushoID = '{0}' AND NaibuID = {1}" _
                , usercontext.JimushoID, usercontext.Komonsaki.NaibuID)

        Dim basicInfos As NkyBasicInfoData.M_NkyBasicInfoRow() = CType(komonsakiDs.NkyBasicInfoData.M_NkyBasicInfo.Select(where), NkyBasicInfoData.M_NkyBasicInfoRow())

        For Each basicInfo As NkyBasicInfoData.M_NkyBasicInfoRow In basicInfos

            Dim kyuyokojoDs2 As NkyKyuyoKojoData
            kyuyokojoDs2 = logic.CreateKyuyoKojo(usercontext, New NkyKyuyoKojoData)


            Dim kojoIndex As Integer = 0

            For Each kyuyokojoRow As NkyKyuyoKojoData.M_NkyKyuyoKojoRow In kyuyokojoDs2.M_NkyKyuyoKojo.Select()

                ' KyuyoKojo needs an entry for each row with display order 1 to 20. The index
                ' advances for unused slots too, and rows outside that range are imported
                ' unchanged.
                If kyuyokojoRow.HyojiJunjo >= 1 And kyuyokojoRow.HyojiJunjo <= 20 Then
                    If KyuyoKojo(kojoIndex).KoumokuUseFlg = True Then

                        kyuyokojoRow.KoumokuName = KyuyoKojo(kojoIndex).KoumokuName '名前
                        kyuyokojoRow.KoumokuUseFlg = True '表示

                        ' BuaiKbn "1" forces a fixed item that uses a formula; other slots copy
                        ' their own fixed or variable class and are entered without a formula.
                        If KyuyoKojo(kojoIndex).BuaiKbn = "1" Then
                            kyuyokojoRow.KoteiHendouKbn = "1" '固定変動区分
                        Else
                            kyuyokojoRow.KoteiHendouKbn = KyuyoKojo(kojoIndex).KoteiHendouKbn '固定変動区分
                        End If

                        If kyuyokojoRow.KoteiHendouKbn = "1" Then
                            kyuyokojoRow.KoteigakuHendouKbn = "1" '固定変動区分
                        Else
                            kyuyokojoRow.KoteigakuHendouKbn = "0" '固定変動区分
                        End If

                        If KyuyoKojo(kojoIndex).BuaiKbn = "1" Then
                            kyuyokojoRow.KeisanShikiUseFlg = True '採用する計算式
                        Else
                            kyuyokojoRow.KeisanShikiUseFlg = False '採用する計算式
                        End If

                        ' Every used deduction slot gets calculation level 9, whatever its
                        ' BuaiKbn.
                        kyuyokojoRow.KeisanLevel = 9 '計算レベル

                        KyuyoKojo(kojoIndex).KojoKoumokuKbn = kyuyokojoRow.KoumokuKbn
                        KyuyoKojo(kojoIndex).KojoKoumokuID = kyuyokojoRow.KoumokuID

                        ' Depends on the attendance and unit price builders having already filled
                        ' this KyuyoBuai slot, as for allowances.
                        KyuyoKojo(kojoIndex).KintaiKoumokuKbn = KyuyoBuai(KyuyoKojo(kojoIndex).BuaiCounter).KintaiKoumokuKbn
                        KyuyoKojo(kojoIndex).KintaiKoumokuID = KyuyoBuai(KyuyoKojo(kojoIndex).BuaiCounter).KintaiKoumokuID
                        KyuyoKojo(kojoIndex).TankaKoumokuKbn = KyuyoBuai(KyuyoKojo(kojoIndex).BuaiCounter).TankaKoumokuKbn
                        KyuyoKojo(kojoIndex).TankaKoumokuID = KyuyoBuai(KyuyoKojo(kojoIndex).BuaiCounter).TankaKoumokuID

                    End If
                    kojoIndex += 1
                End If

                If Not KyuyoKojoZokuseiCode.Contains(kyuyokojoRow.KoumokuID) Then
                    KyuyoKojoZokuseiCode.Add(kyuyokojoRow.KoumokuID, kyuyokojoRow.KoumokuZokuseiCode)
                End If

                kyuyokojoDs.M_NkyKyuyoKojo.ImportRow(kyuyokojoRow)

            Next

        Next


        Return kyuyokojoDs

    End Function

    ''' <summary>
    ''' Builds the other item table; only the row with display order 1 is renamed and switched on,
    ''' and every row is copied through.
    ''' </summary>
    Private Function CreateKyuyoSonota( _
            ByVal usercontext As UserContextData, _
            ByVal logic As NkyCreateKomonsakiLogic, _
            ByVal ds As NkyDataIkoSelectData, _
            ByVal komonsakiDs As NkyCreateKomonsakiData) As NkyKyuyoSonotaData

        Dim kyuyosonotaDs As New NkyKyuyoSonotaData
        KyuyoSonotaZokuseiCode = New Hashtable

        Dim where As String = String.Format("JimushoID = '{0}' AND NaibuID = {1}" _
                , usercontext.JimushoID, usercontext.Komonsaki.NaibuID)

        Dim basicInfos As NkyBasicInfoData.M_NkyBasicInfoRow() = CType(komonsakiDs.NkyBasicInfoData.M_NkyBasicInfo.Select(where), NkyBasicInfoData.M_NkyBasicInfoRow())

        For Each basicInfo As NkyBasicInfoData.M_NkyBasicInfoRow In basicInfos

            Dim kyuyosonotaDs2 As NkyKyuyoSonotaData
            kyuyosonotaDs2 = logic.CreateKyuyoSonota(usercontext, New NkyKyuyoSonotaData)

            For Each kyuyosonotaRow As NkyKyuyoSonotaData.M_NkyKyuyoSonotaRow In kyuyosonotaDs2.M_NkyKyuyoSonota.Select()

                Dim categoryName As String

                ' Only display order 1 gets a fixed name; every other row keeps its default name
                ' and use flag.
                Select Case kyuyosonotaRow.HyojiJunjo
                    Case 1
                        categoryName = "端数預金"
                    Case Else
                        categoryName = ""
                End Select

                ' Blank names leave the row untouched, so only the order 1 row is changed here.
                If categoryName.Trim() <> "" Then
                    kyuyosonotaRow.KoumokuName = categoryName
                    kyuyosonotaRow.KoumokuUseFlg = True
                End If

                ' The first attribute code seen for each KoumokuID is kept.
                If Not KyuyoSonotaZokuseiCode.Contains(kyuyosonotaRow.KoumokuID) Then
                    KyuyoSonotaZokuseiCode.Add(kyuyosonotaRow.KoumokuID, kyuyosonotaRow.KoumokuZokuseiCode)
                End If

                kyuyosonotaDs.M_NkyKyuyoSonota.ImportRow(kyuyosonotaRow)

            Next

        Next


        Return kyuyosonotaDs

    End Function

End Class
