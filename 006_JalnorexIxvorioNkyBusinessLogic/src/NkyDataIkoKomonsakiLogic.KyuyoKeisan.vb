' Builds a new client's payroll master tables during data migration: paid-leave items, item
' attributes, calculation formulas, formula breakdowns and formula elements. Each method selects
' the basic info rows that match the office ID and internal ID in the user context. For each
' matching row it asks NkyCreateKomonsakiLogic for freshly generated default rows, then imports
' them into a new dataset that it returns. The paid-leave method also fills the class-level
' lookups KintaiInputKbn and KyuyoYuukyuZokuseiCode, and the formula method rewrites operand
' settings from the class-level KyuyoTeate and KyuyoKojo arrays. The breakdown method reads
' KaishaRow, so these members must already be loaded when those methods run.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class NkyDataIkoKomonsakiLogic
    Inherits BusinessLogicBase

#Region "Data"
    'データ移行で使用する会社情報

    '給与有給の項目属性コードを保持（キー：項目ID）

    '勤怠入力区分を保持

    'ESCからの入力で使用する給与項目データ
    'ESCからの入力で使用する給与項目データ
#End Region


#Region "顧問先作成_勤怠有給関連テーブルの作成"

    ' <summary>
    ' 勤怠有給（M_NkyKintaiYuukyu）の作成
    ' </summary>
    ' <param name="usercontext">ユーザーコンテキスト。</param>
    Private Function CreateKyuyoYuukyu(ByVal usercontext As UserContextData, ByVal logic As NkyCreateKomonsakiLogic, ByVal ds As NkyDataIkoSelectData, ByVal komonsakiDs As NkyCreateKomonsakiData) As NkyKyuyoYuukyuData
        ' Collects the default paid-leave rows into one dataset and records two lookups along the
        ' way: the input kind per category-and-item key, and the attribute code per item ID.
        Dim kyuyoYuukyuData As New NkyKyuyoYuukyuData
        ' A new Hashtable is created on every call, so attribute codes from an earlier call do not
        ' carry over. KintaiInputKbn is not recreated here and only receives Add calls.
        KyuyoYuukyuZokuseiCode = New Hashtable
        ' JimushoID is quoted as a string literal and NaibuID is left unquoted as a number in the
        ' DataTable.Select expression. If no basic info row matches, the loops do nothing and an
        ' empty dataset is returned.
        Dim filterString As String = String.Format("JimushoID = '{0}' AND NaibuID = {1}", usercontext.JimushoID, usercontext.Komonsaki.NaibuID)
        For Each basicInfoRow In CType(komonsakiDs.NkyBasicInfoData.M_NkyBasicInfo.Select(filterString), NkyBasicInfoData.M_NkyBasicInfoRow())

            ' The defaults are generated again for each matching basic info row, from the user
            ' context alone, because the row itself is not passed in.
            Dim kyuyoYuukyuDefaultData As NkyKyuyoYuukyuData = logic.CreateKyuyoYuukyu(usercontext, New NkyKyuyoYuukyuData)
            For Each kyuyoYuukyuDefaultRow In CType(kyuyoYuukyuDefaultData.M_NkyKyuyoYuukyu.Select(), NkyKyuyoYuukyuData.M_NkyKyuyoYuukyuRow())

                ' The key joins the category and the item ID. For example, KoumokuKbn "3" with
                ' KoumokuID 9 gives the key "3-9".
                KintaiInputKbn.Add(kyuyoYuukyuDefaultRow.KoumokuKbn & "-" & kyuyoYuukyuDefaultRow.KoumokuID, kyuyoYuukyuDefaultRow.YuukyuInputKbn)

                ' This lookup is keyed by item ID alone, so when two categories share an ID, the
                ' first row's attribute code is kept. The Contains check avoids the exception that
                ' Hashtable.Add raises on a duplicate key.
                If Not KyuyoYuukyuZokuseiCode.Contains(kyuyoYuukyuDefaultRow.KoumokuID) Then
                    KyuyoYuukyuZokuseiCode.Add(kyuyoYuukyuDefaultRow.KoumokuID, kyuyoYuukyuDefaultRow.KoumokuZokuseiCode)
                End If

                ' ImportRow copies the row into the result table, and the generated default
                ' dataset is left as it was.
                kyuyoYuukyuData.M_NkyKyuyoYuukyu.ImportRow(kyuyoYuukyuDefaultRow)
            Next
        Next
        Return kyuyoYuukyuData

    End Function

    ' <summary>
    ' 給与項目属性（M_NkyKyuyoKoumokuZokusei）の作成
    ' </summary>
    ' <param name="usercontext">ユーザーコンテキスト。</param>
    Private Function CreateKyuyoKoumokuZokusei(ByVal usercontext As UserContextData, ByVal logic As NkyCreateKomonsakiLogic, ByVal ds As NkyDataIkoSelectData, ByVal komonsakiDs As NkyCreateKomonsakiData) As NkyKyuyoKoumokuZokuseiData

        ' Copies the default item-attribute rows unchanged, once per matching basic info row.
        Dim kyuyoKoumokuZokuseiData As New NkyKyuyoKoumokuZokuseiData
        Dim filterString As String = String.Format("JimushoID = '{0}' AND NaibuID = {1}", usercontext.JimushoID, usercontext.Komonsaki.NaibuID)
        For Each basicInfoRow In CType(komonsakiDs.NkyBasicInfoData.M_NkyBasicInfo.Select(filterString), NkyBasicInfoData.M_NkyBasicInfoRow())

            Dim kyuyoKoumokuZokuseiDefaultData As NkyKyuyoKoumokuZokuseiData = logic.CreateKyuyoKoumokuZokusei(usercontext, New NkyKyuyoKoumokuZokuseiData)
            For Each kyuyoKoumokuZokuseiDefaultRow In CType(kyuyoKoumokuZokuseiDefaultData.M_NkyKyuyoKoumokuZokusei.Select(), NkyKyuyoKoumokuZokuseiData.M_NkyKyuyoKoumokuZokuseiRow())
                kyuyoKoumokuZokuseiData.M_NkyKyuyoKoumokuZokusei.ImportRow(kyuyoKoumokuZokuseiDefaultRow)
            Next
        Next
        Return kyuyoKoumokuZokuseiData

    End Function

    ' <summary>
    ' 計算式（M_NkyKyuyoKeisanShiki）の作成
    ' </summary>
    ' <param name="usercontext">ユーザーコンテキスト。</param>
    Private Function CreateKyuyoKeisanShiki(ByVal usercontext As UserContextData, ByVal logic As NkyCreateKomonsakiLogic, ByVal ds As NkyDataIkoSelectData, ByVal komonsakiDs As NkyCreateKomonsakiData) As NkyKyuyoKeisanShikiData

        ' Generates the default formula rows and then rewrites the operand settings of attendance
        ' (KoumokuKbn "3") and deduction (KoumokuKbn "4") rows before importing them.
        Dim kyuyoKeisanShikiData As New NkyKyuyoKeisanShikiData
        Dim filterString As String = String.Format("JimushoID = '{0}' AND NaibuID = {1}", usercontext.JimushoID, usercontext.Komonsaki.NaibuID)
        For Each basicInfoRow In CType(komonsakiDs.NkyBasicInfoData.M_NkyBasicInfo.Select(filterString), NkyBasicInfoData.M_NkyBasicInfoRow())

            ' 基本情報テーブルから事務所ID、内部IDをコンテキストに保持
            usercontext.JimushoID = basicInfoRow.JimushoID
            usercontext.Komonsaki.NaibuID = basicInfoRow.NaibuID

            ' The defaults are generated after the context has been set from the basic info row
            ' above.
            Dim kyuyoKeisanShikiDefaultData As NkyKyuyoKeisanShikiData = logic.CreateKyuyoKeisanShiki(usercontext, New NkyKyuyoKeisanShikiData)

            ' Tracks the employment category of the previous row. Starting at 0 means the first
            ' row with any nonzero category triggers a reset.
            Dim kaishaKoyouKbnID As Integer = 0
            ' teateIndex and kojoIndex are positions in KyuyoTeate and KyuyoKojo, which advance as
            ' allowance and deduction items are passed.
            Dim teateIndex As Integer = 0
            Dim kojoIndex As Integer = 0

            ' The index tracking depends on row order: rows must come grouped by KoyouKbnID, and
            ' each item's formula rows must end with KeisanShikiID 5. Otherwise the indexes pair
            ' rows with the wrong KyuyoTeate or KyuyoKojo entry.
            For Each kyuyoKeisanShikiDefaultRow In CType(kyuyoKeisanShikiDefaultData.M_NkyKyuyoKeisanShiki.Select(), NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow())

                '雇用区分の先頭なら、給与手当、給与控除のINDEXを0に戻す
                If kaishaKoyouKbnID <> kyuyoKeisanShikiDefaultRow.KoyouKbnID Then
                    ' Every employment category numbers its allowance and deduction entries from
                    ' the start of the arrays again.
                    teateIndex = 0
                    kojoIndex = 0
                End If
                ' Rows whose KoyouKbnID falls outside 1 to 3 skip every rewrite below and are
                ' imported as generated.
                kaishaKoyouKbnID = kyuyoKeisanShikiDefaultRow.KoyouKbnID

                ' 雇用区分IDが1～3の場合
                If kyuyoKeisanShikiDefaultRow.KoyouKbnID >= 1 AndAlso kyuyoKeisanShikiDefaultRow.KoyouKbnID <= 3 Then


                    '項目区分が"3"：勤怠
                    If kyuyoKeisanShikiDefaultRow.KoumokuKbn = "3" Then
                        ' For attendance item 9, formula 1 takes item 9-1 with no operator and
                        ' formula 2 takes item 9-2 with operator "1". Other formula IDs of this
                        ' item, and attendance items below 9, stay as generated.
                        If kyuyoKeisanShikiDefaultRow.KoumokuID = 9 Then
                            '項目IDが9の場合（欠勤）
                            If kyuyoKeisanShikiDefaultRow.KeisanShikiID = 1 Then
                                kyuyoKeisanShikiDefaultRow.SetParameterEnzanshiKbnNull()
                                kyuyoKeisanShikiDefaultRow.ParameterKbn = "1"
                                kyuyoKeisanShikiDefaultRow.ParameterKoumokuKbn = "9"
                                kyuyoKeisanShikiDefaultRow.ParameterKoumokuID = 1
                            ElseIf kyuyoKeisanShikiDefaultRow.KeisanShikiID = 2 Then
                                kyuyoKeisanShikiDefaultRow.ParameterEnzanshiKbn = "1"
                                kyuyoKeisanShikiDefaultRow.ParameterKbn = "1"
                                kyuyoKeisanShikiDefaultRow.ParameterKoumokuKbn = "9"
                                kyuyoKeisanShikiDefaultRow.ParameterKoumokuID = 2
                            End If
                        ElseIf kyuyoKeisanShikiDefaultRow.KoumokuID = 10 OrElse kyuyoKeisanShikiDefaultRow.KoumokuID = 23 Then
                            '項目IDが10,23の場合, オペランド区分を"0"（なし）に変換

                            kyuyoKeisanShikiDefaultRow.ParameterKbn = "0"
                            ' Clearing ParameterKoumokuKbn and ParameterKoumokuID to null matches
                            ' ParameterKbn "0", which means the row has no item operand.
                            kyuyoKeisanShikiDefaultRow.SetParameterKoumokuKbnNull()
                            kyuyoKeisanShikiDefaultRow.SetParameterKoumokuIDNull()

                        ElseIf kyuyoKeisanShikiDefaultRow.KoumokuID >= 11 Then

                            '項目IDが11以上の場合
                            kyuyoKeisanShikiDefaultRow.ParameterKbn = "0"
                            ' Item 23 is caught by the branch above, so it never reaches this
                            ' branch and neither reads KyuyoTeate nor advances teateIndex.
                            kyuyoKeisanShikiDefaultRow.SetParameterKoumokuKbnNull()
                            kyuyoKeisanShikiDefaultRow.SetParameterKoumokuIDNull()

                            '手当の場合は0時間の欠勤の計算式を入れる
                            If KyuyoTeate.Length > teateIndex AndAlso KyuyoTeate(teateIndex).KoumokuUseFlg AndAlso KyuyoTeate(teateIndex).BuaiKbn = "1" Then
                                '条件付きの場合、欠勤0時間の計算式に変換

                                '手当の場合は規定時間がある
                                If kyuyoKeisanShikiDefaultRow.KeisanShikiID = 1 Then
                                    kyuyoKeisanShikiDefaultRow.SetParameterEnzanshiKbnNull()
                                    kyuyoKeisanShikiDefaultRow.ParameterKbn = "1"
                                    ' For example, an entry with KintaiKoumokuKbn "9" and
                                    ' KintaiKoumokuID 1 gives formula 1 the operand item 9-1.
                                    ' Formula 2 instead gets operator "3" and the entry's
                                    ' unit-price item.
                                    kyuyoKeisanShikiDefaultRow.ParameterKoumokuKbn = KyuyoTeate(teateIndex).KintaiKoumokuKbn
                                    kyuyoKeisanShikiDefaultRow.ParameterKoumokuID = KyuyoTeate(teateIndex).KintaiKoumokuID
                                ElseIf kyuyoKeisanShikiDefaultRow.KeisanShikiID = 2 Then
                                    kyuyoKeisanShikiDefaultRow.ParameterEnzanshiKbn = "3"
                                    kyuyoKeisanShikiDefaultRow.ParameterKbn = "1"
                                    kyuyoKeisanShikiDefaultRow.ParameterKoumokuKbn = KyuyoTeate(teateIndex).TankaKoumokuKbn
                                    kyuyoKeisanShikiDefaultRow.ParameterKoumokuID = KyuyoTeate(teateIndex).TankaKoumokuID
                                End If

                            End If

                            ' For example, items 11 and 12, each with formulas 1 to 5, use
                            ' KyuyoTeate(0) and then KyuyoTeate(1), because formula 5 of item 11
                            ' moves the index from 0 to 1.
                            If kyuyoKeisanShikiDefaultRow.KeisanShikiID = 5 Then
                                '手当INDEXを加算
                                teateIndex += 1
                            End If

                        End If


                    ElseIf kyuyoKeisanShikiDefaultRow.KoumokuKbn = "4" Then

                        'オペランド区分を"0"（なし）に変換
                        kyuyoKeisanShikiDefaultRow.ParameterKbn = "0"
                        ' For deductions the operand is cleared for every item ID, not only for 9
                        ' and above as with attendance items.
                        kyuyoKeisanShikiDefaultRow.SetParameterKoumokuKbnNull()
                        kyuyoKeisanShikiDefaultRow.SetParameterKoumokuIDNull()

                        If kyuyoKeisanShikiDefaultRow.KoumokuID >= 9 Then
                            ' Works like the allowance case, using KyuyoKojo and kojoIndex. An
                            ' entry that is unused, whose BuaiKbn is not "1", or that lies past
                            ' the end of the array leaves the operand cleared.
                            If KyuyoKojo.Length > kojoIndex AndAlso KyuyoKojo(kojoIndex).KoumokuUseFlg AndAlso KyuyoKojo(kojoIndex).BuaiKbn = "1" Then
                                '計算式の1-2の時欠勤0時間に設定

                                '控除の場合は規定はない
                                If kyuyoKeisanShikiDefaultRow.KeisanShikiID = 1 Then
                                    kyuyoKeisanShikiDefaultRow.SetParameterEnzanshiKbnNull()
                                    kyuyoKeisanShikiDefaultRow.ParameterKbn = "1"
                                    kyuyoKeisanShikiDefaultRow.ParameterKoumokuKbn = KyuyoKojo(kojoIndex).KintaiKoumokuKbn
                                    kyuyoKeisanShikiDefaultRow.ParameterKoumokuID = KyuyoKojo(kojoIndex).KintaiKoumokuID
                                ElseIf kyuyoKeisanShikiDefaultRow.KeisanShikiID = 2 Then
                                    kyuyoKeisanShikiDefaultRow.ParameterEnzanshiKbn = "3"
                                    kyuyoKeisanShikiDefaultRow.ParameterKbn = "1"
                                    kyuyoKeisanShikiDefaultRow.ParameterKoumokuKbn = KyuyoKojo(kojoIndex).TankaKoumokuKbn
                                    kyuyoKeisanShikiDefaultRow.ParameterKoumokuID = KyuyoKojo(kojoIndex).TankaKoumokuID
                                End If
                            End If

                            ' kojoIndex is advanced separately from teateIndex, so allowance and
                            ' deduction entries are paired independently.
                            If kyuyoKeisanShikiDefaultRow.KeisanShikiID = 5 Then
                                '控除INDEXを加算
                                kojoIndex += 1
                            End If

                        End If
                    End If

                End If
                ' Every generated row is imported, whether or not it was rewritten above.
                kyuyoKeisanShikiData.M_NkyKyuyoKeisanShiki.ImportRow(kyuyoKeisanShikiDefaultRow)
            Next
        Next
        Return kyuyoKeisanShikiData
    End Function


    ' <summary>
    ' 計算式内訳（M_NkyKyuyoKeisanUchiwake）の作成
    ' </summary>
    ' <param name="usercontext">ユーザーコンテキスト。</param>
    Private Function CreateKyuyoKeisanUchiwake(ByVal usercontext As UserContextData, ByVal logic As NkyCreateKomonsakiLogic, ByVal ds As NkyDataIkoSelectData, ByVal komonsakiDs As NkyCreateKomonsakiData) As NkyKyuyoKeisanUchiwakeData

        ' Builds breakdown rows from scratch rather than copying them. Per matching basic info row
        ' it produces 3 employment categories × 2 items × 5 formulas, which is 30 rows, all in
        ' attendance category "3".
        Dim kyuyoKeisanShikiData As New NkyKyuyoKeisanUchiwakeData
        Dim filterString As String = String.Format("JimushoID = '{0}' AND NaibuID = {1}", usercontext.JimushoID, usercontext.Komonsaki.NaibuID)
        For Each basicInfoRow In CType(komonsakiDs.NkyBasicInfoData.M_NkyBasicInfo.Select(filterString), NkyBasicInfoData.M_NkyBasicInfoRow())
            For koyouKbnID As Integer = 1 To 3
                For koumokuID As Integer = 1 To 2
                    For keisanShikiID As Integer = 1 To 5
                        ' A fresh default dataset is generated for each combination because its
                        ' first row is edited in place and then imported.
                        Dim kyuyoKeisanShikiDefaultData As NkyKyuyoKeisanUchiwakeData = logic.CreateKyuyoKeisanUchiwake(usercontext, New NkyKyuyoKeisanUchiwakeData)


                        ' Only the first generated row is used, so the default data must contain
                        ' at least one row, or the index below fails.
                        Dim kyuyoKeisanShikiDefaultRows() As NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow = _
                            CType(kyuyoKeisanShikiDefaultData.M_NkyKyuyoKeisanUchiwake.Select(), NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow())

                        ' Item 1 is named absence (欠勤) and item 2 non-working time (不就労).
                        kyuyoKeisanShikiDefaultRows(0).KoyouKbnID = koyouKbnID
                        kyuyoKeisanShikiDefaultRows(0).KoumokuKbn = "3"
                        kyuyoKeisanShikiDefaultRows(0).KoumokuID = koumokuID
                        kyuyoKeisanShikiDefaultRows(0).KeisanShikiID = keisanShikiID
                        If koumokuID = 1 Then
                            kyuyoKeisanShikiDefaultRows(0).UchiwakeName = "欠勤"
                        Else
                            kyuyoKeisanShikiDefaultRows(0).UchiwakeName = "不就労"
                        End If
                        ' Formula 2 uses operator "3" and every other formula uses "1". The
                        ' fixed-value parameter is always cleared.
                        If keisanShikiID = 2 Then
                            kyuyoKeisanShikiDefaultRows(0).ParameterEnzanshiKbn = "3"
                        Else
                            kyuyoKeisanShikiDefaultRows(0).ParameterEnzanshiKbn = "1"
                        End If
                        kyuyoKeisanShikiDefaultRows(0).ParameterKbn = "1"
                        kyuyoKeisanShikiDefaultRows(0).SetParameterKoteichiNull()
                        ' Only formulas 1 and 2 get an operand category ("1" and "2"); formulas 3
                        ' to 5 have none.
                        If keisanShikiID = 1 Then
                            kyuyoKeisanShikiDefaultRows(0).ParameterKoumokuKbn = "1"
                        ElseIf keisanShikiID = 2 Then
                            kyuyoKeisanShikiDefaultRows(0).ParameterKoumokuKbn = "2"
                        Else
                            kyuyoKeisanShikiDefaultRows(0).SetParameterKoumokuKbnNull()
                        End If
                        ' For example, koyouKbnID 2, koumokuID 1, keisanShikiID 2 gives operator
                        ' "3", ParameterKoumokuKbn "2" and ParameterKoumokuID 8. With koumokuID 2
                        ' and the same formula, the operand is item 9.
                        If koumokuID = 1 Then
                            If keisanShikiID = 1 Then
                                kyuyoKeisanShikiDefaultRows(0).ParameterKoumokuID = 9
                            ElseIf keisanShikiID = 2 Then
                                kyuyoKeisanShikiDefaultRows(0).ParameterKoumokuID = 8
                            Else
                                kyuyoKeisanShikiDefaultRows(0).SetParameterKoumokuIDNull()
                            End If
                        ElseIf koumokuID = 2 Then
                            If keisanShikiID = 1 Then
                                kyuyoKeisanShikiDefaultRows(0).ParameterKoumokuID = 10
                            ElseIf keisanShikiID = 2 Then
                                kyuyoKeisanShikiDefaultRows(0).ParameterKoumokuID = 9
                            Else
                                kyuyoKeisanShikiDefaultRows(0).SetParameterKoumokuIDNull()
                            End If
                        Else
                            kyuyoKeisanShikiDefaultRows(0).SetParameterKoumokuIDNull()
                        End If
                        If koumokuID = 1 OrElse koumokuID = 2 Then
                            ' The company setting in KaishaRow(0).KEISANHASU4 is translated with
                            ' "0" and "1" swapped and "2" kept. Any other value leaves
                            ' ShikyuHasuShori as generated. The loop only yields item IDs 1 and 2,
                            ' so this mapping applies to every row.
                            Select Case KaishaRow(0).KEISANHASU4
                                Case "0"
                                    kyuyoKeisanShikiDefaultRows(0).ShikyuHasuShori = "1"
                                Case "1"
                                    kyuyoKeisanShikiDefaultRows(0).ShikyuHasuShori = "0"
                                Case "2"
                                    kyuyoKeisanShikiDefaultRows(0).ShikyuHasuShori = "2"
                            End Select
                        Else
                            kyuyoKeisanShikiDefaultRows(0).ShikyuHasuShori = "3"
                        End If
                        ' The edited row is copied into the result, so the next combination starts
                        ' from newly generated defaults.
                        kyuyoKeisanShikiData.M_NkyKyuyoKeisanUchiwake.ImportRow(kyuyoKeisanShikiDefaultRows(0))
                    Next
                Next
            Next
        Next
        Return kyuyoKeisanShikiData
    End Function


    ' <summary>
    ' 計算式要素（M_NkyKyuyoKeisanTable）の作成
    ' </summary>
    ' <param name="usercontext">ユーザーコンテキスト。</param>
    Private Function CreateKyuyoKeisanTable(ByVal usercontext As UserContextData, ByVal logic As NkyCreateKomonsakiLogic, ByVal ds As NkyDataIkoSelectData, ByVal komonsakiDs As NkyCreateKomonsakiData) As NkyKyuyoKeisanTableData

        ' Copies the default formula-element rows unchanged, once per matching basic info row.
        Dim kyuyoKeisanTableData As New NkyKyuyoKeisanTableData
        Dim filterString As String = String.Format("JimushoID = '{0}' AND NaibuID = {1}", usercontext.JimushoID, usercontext.Komonsaki.NaibuID)
        For Each basicInfoRow In CType(komonsakiDs.NkyBasicInfoData.M_NkyBasicInfo.Select(filterString), NkyBasicInfoData.M_NkyBasicInfoRow())

            Dim kyuyoKeisanShikiDefaultData As NkyKyuyoKeisanTableData = logic.CreateKyuyoKeisanTable(usercontext, New NkyKyuyoKeisanTableData)
            For Each kyuyoKeisanShikiDefaultRow In CType(kyuyoKeisanShikiDefaultData.M_NkyKyuyoKeisanTable.Select(), NkyKyuyoKeisanTableData.M_NkyKyuyoKeisanTableRow())
                kyuyoKeisanTableData.M_NkyKyuyoKeisanTable.ImportRow(kyuyoKeisanShikiDefaultRow)
            Next
        Next
        Return kyuyoKeisanTableData
    End Function

#End Region

End Class
