' Builds the pay-slip layout, bonus pay and bonus deduction master data for the client being
' migrated. It starts from default rows supplied by NkyCreateKomonsakiLogic and overwrites their
' names and item keys with items already loaded into the client management dataset. Each method
' filters the client's basic-info rows by the logged-in user's JimushoID and the current client's
' NaibuID. For each match it asks the logic object for a fresh default dataset, patches its rows,
' and imports them into a result dataset that it returns. The layout method picks item names by
' fixed positions in sorted item lists and from the first KaishaRow entry. The two bonus methods
' consume the ShoyoTeate and ShoyoKojo entries in order, write the assigned item keys back into
' them, and rebuild the ShoyoShikyuZokuseiCode and ShoyoKojoZokuseiCode tables, so those entries
' must be filled before the calls.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Common.DataAccess
Imports Jalnorex.Ixvorio.Common.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

Partial Public Class NkyDataIkoKomonsakiLogic
    Inherits BusinessLogicBase

#Region "項目レイアウト"
    ''' <summary>
    ''' 項目レイアウト項目レイアウト(M_NkyKyuyoLayout)
    ''' </summary>
    ''' <param name="usercontext">ログインユーザー情報</param>
    ''' <param name="logic">顧問先管理ロジッククラス</param>
    ''' <param name="ds">データ移行処理(顧問先管理:税奉行)選択画面で選択した顧問先の情報を格納するデータセット</param>
    ''' <param name="komonsakiDs">顧問先管理画面で使用するデータセット</param>
    ''' <returns>項目レイアウトデータ</returns>
    ''' <remarks>
    ''' </remarks>
    Private Function CreateKyuyoLayout(ByVal usercontext As UserContextData _
                                      , ByVal logic As NkyCreateKomonsakiLogic _
                                      , ByVal ds As NkyDataIkoSelectData _
                                      , ByVal komonsakiDs As NkyCreateKomonsakiData) As NkyKyuyoLayoutData

        ' index is the position of the first attendance row copied into layout slots 125 to 136;
        ' the client loop sets it to 10 or 11 before any slot reads it.
        Dim index As Integer
        Dim mykyuyoLayoutData As New NkyKyuyoLayoutData
        ' koumokuKbn and koumokuID hold the class and ID of the item picked for the current slot;
        ' they are read only when result is non-empty, and result is set in the same branch that
        ' sets them.
        Dim koumokuKbn As String
        Dim koumokuID As Integer
        ' The three offsets are fixed starting positions into the sorted pay, deduction and
        ' other-item lists, added to a per-slot step in the Select Case blocks below.
        Dim shikyuOffset As Integer
        Dim shokumuOffset As Integer
        Dim sonotaOffset As Integer


        index = 10
        ' With shikyuOffset 3, bonus slot 218 reads pay row 3 and slot 202 reads pay row 9 (3 +
        ' 6).
        shikyuOffset = 3
        ' With shokumuOffset 8, deduction slots 310 to 329 read deduction rows 8 to 27.
        shokumuOffset = 8
        ' With sonotaOffset 1, slot 402 reads the second row of the other-items list.
        sonotaOffset = 1

        ' The office ID is quoted as a string and NaibuID is left as a number in this DataTable
        ' filter expression; the same variable is reused for the item-table filter inside the
        ' loop.
        Dim strFilter As String
        ' 処理あり
        strFilter = String.Format("JimushoID = '{0}' AND NaibuID = {1}" _
                                    , usercontext.JimushoID _
                                    , usercontext.Komonsaki.NaibuID)

        ' Each matching basic-info row gets its own default layout, and all patched rows from
        ' every match are imported into the one result table.
        For Each komonsakiRow As NkyBasicInfoData.M_NkyBasicInfoRow In _
        komonsakiDs.NkyBasicInfoData.M_NkyBasicInfo.Select(strFilter)

            ' Declared outside the inner For Each, which uses it as its control variable.
            Dim kyuyoLayoutRow As NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow
            ' The default layout is requested anew for each client; its rows are edited in place
            ' and then imported into mykyuyoLayoutData.
            Dim mykyuyoLayoutDs As NkyKyuyoLayoutData = logic.CreateKyuyoLayout(usercontext, New NkyKyuyoLayoutData)
            ' Only items that have an attribute code or are switched on are kept, so leaving out
            ' an unused, uncoded item shifts every later position in the lists below. Sorting by
            ' KoumokuKbn then KoumokuID fixes the order, so position n is the n-th qualifying item
            ' in key order.
            strFilter = String.Format("JimushoID = '{0}' AND NaibuID = {1} AND (KoumokuZokuseiCode IS NOT NULL OR KoumokuUseFlg = 1)", komonsakiRow.JimushoID, komonsakiRow.NaibuID)
            ' result holds the item name chosen for the current layout row; an empty string means
            ' no item was found and the row's name and keys are set to null.
            Dim result As String
            ' Attendance items feed the pay-amount slots 125 to 136.
            Dim NkyKyuyoKintaiRows() As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow = _
                            CType(komonsakiDs.NkyKyuyoKintaiData.M_NkyKyuyoKintai.Select(strFilter, "KoumokuKbn ASC, KoumokuID ASC"), NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow())
            ' Row 10 is read only when the filtered, sorted attendance list holds at least eleven
            ' rows. If that row is "45超残業" the twelve pay slots start one row
            ' later and that row is skipped. Otherwise they start at row 10.
            If NkyKyuyoKintaiRows.Length > 10 AndAlso NkyKyuyoKintaiRows(10).KoumokuName = "45超残業" Then
                ' Example: with 23 rows where row 10 is named 45超残業, slots 125 to 136 read rows 11
                ' to 22.
                index = 11
            Else
                ' Example: with 15 rows and index 10, slots 125 to 129 get rows 10 to 14 and slots
                ' 130 to 136 are set to null.
                index = 10
            End If
            ' Pay items feed the bonus slots 201 to 223 through a fixed position map built on
            ' shikyuOffset.
            Dim NkyKyuyoShikyuRows() As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow = _
                          CType(komonsakiDs.NkyKyuyoShikyuData.M_NkyKyuyoShikyu.Select(strFilter, "KoumokuKbn ASC, KoumokuID ASC"), NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow())
            ' Deduction items feed slots 310 to 329, starting at shokumuOffset.
            Dim NkyKyuyoKojoRows() As NkyKyuyoKojoData.M_NkyKyuyoKojoRow = _
                         CType(komonsakiDs.NkyKyuyoKojoData.M_NkyKyuyoKojo.Select(strFilter, "KoumokuKbn ASC, KoumokuID ASC"), NkyKyuyoKojoData.M_NkyKyuyoKojoRow())
            ' Other items feed only slot 402.
            Dim NkyKyuyoSonotaRows() As NkyKyuyoSonotaData.M_NkyKyuyoSonotaRow = _
                         CType(komonsakiDs.NkyKyuyoSonotaData.M_NkyKyuyoSonota.Select(strFilter, "KoumokuKbn ASC, KoumokuID ASC"), NkyKyuyoSonotaData.M_NkyKyuyoSonotaRow())
            ' Every row of the default layout is visited and imported at the end of the loop body,
            ' including rows whose employment class or layout ID is not handled; those pass
            ' through unchanged.
            For Each kyuyoLayoutRow In mykyuyoLayoutDs.M_NkyKyuyoLayout.Select()
                ' Reset for each row so a name found for the previous slot cannot carry into this
                ' one; koumokuKbn and koumokuID are not reset, but they are only written out
                ' together with a fresh result.
                result = ""
                ' Only employment class IDs 1 to 3 are patched; rows with other IDs keep their
                ' default names and keys.
                If kyuyoLayoutRow.KoyouKbnID >= 1 AndAlso kyuyoLayoutRow.KoyouKbnID <= 3 Then
                    ' 項目名称
                    If kyuyoLayoutRow.KoumokuLayoutID >= 101 And kyuyoLayoutRow.KoumokuLayoutID <= 124 Then
                        ' Slots 109 to 112 and 121 to 124 take the four ZANNAME values of the
                        ' first KaishaRow entry, in the same order in both blocks. Slots 101 to
                        ' 108 match no case and keep their defaults. A blank or all-space ZANNAME
                        ' leaves the default name, and unlike the other ranges these slots never
                        ' set anything to null.
                        Select Case kyuyoLayoutRow.KoumokuLayoutID
                            Case 109
                                If KaishaRow(0).ZANNAME1.TrimEnd() <> "" Then

                                    ' The untrimmed value is stored, so trailing spaces stay in
                                    ' the display name; TrimEnd is used only for the blank test.
                                    kyuyoLayoutRow.KoumokuDisplayName = KaishaRow(0).ZANNAME1

                                End If

                            Case 110
                                If KaishaRow(0).ZANNAME2.TrimEnd() <> "" Then

                                    kyuyoLayoutRow.KoumokuDisplayName = KaishaRow(0).ZANNAME2

                                End If


                            Case 111
                                If KaishaRow(0).ZANNAME3.TrimEnd() <> "" Then

                                    kyuyoLayoutRow.KoumokuDisplayName = KaishaRow(0).ZANNAME3

                                End If

                            Case 112
                                If KaishaRow(0).ZANNAME4.TrimEnd() <> "" Then

                                    kyuyoLayoutRow.KoumokuDisplayName = KaishaRow(0).ZANNAME4

                                End If

                            ' Slots 113 to 120 match here and do nothing, so they keep their
                            ' default names.
                            Case 113 To 120

                            Case 121
                                ' Slots 121 to 124 repeat the 109 to 112 pattern, so each ZANNAME
                                ' value can appear in two slots.
                                If KaishaRow(0).ZANNAME1.TrimEnd() <> "" Then

                                    kyuyoLayoutRow.KoumokuDisplayName = KaishaRow(0).ZANNAME1

                                End If

                            Case 122
                                If KaishaRow(0).ZANNAME2.TrimEnd() <> "" Then

                                    kyuyoLayoutRow.KoumokuDisplayName = KaishaRow(0).ZANNAME2
                                End If

                            Case 123
                                If KaishaRow(0).ZANNAME3.TrimEnd() <> "" Then

                                    kyuyoLayoutRow.KoumokuDisplayName = KaishaRow(0).ZANNAME3
                                End If

                            Case 124
                                If KaishaRow(0).ZANNAME4.TrimEnd() <> "" Then

                                    kyuyoLayoutRow.KoumokuDisplayName = KaishaRow(0).ZANNAME4
                                End If

                        End Select

                        ' 支給額
                    ElseIf kyuyoLayoutRow.KoumokuLayoutID >= 125 And kyuyoLayoutRow.KoumokuLayoutID <= 136 Then
                        ' Slot 125 + n reads attendance row index + n, for n from 0 to 11. Each
                        ' length check keeps the read inside the list; when the list is shorter,
                        ' result stays empty and the slot is nulled after the Select Case.
                        Select Case kyuyoLayoutRow.KoumokuLayoutID
                            Case 125
                                ' Example: with index 11, this needs at least 12 rows to read row
                                ' 11.
                                If NkyKyuyoKintaiRows.Length > index + 0 Then
                                    result = NkyKyuyoKintaiRows(index + 0).KoumokuName
                                    koumokuKbn = NkyKyuyoKintaiRows(index + 0).KoumokuKbn
                                    koumokuID = NkyKyuyoKintaiRows(index + 0).KoumokuID
                                End If
                            Case 126
                                ' Each following case moves one row further, in the same pattern
                                ' through slot 136.
                                If NkyKyuyoKintaiRows.Length > index + 1 Then
                                    result = NkyKyuyoKintaiRows(index + 1).KoumokuName
                                    koumokuKbn = NkyKyuyoKintaiRows(index + 1).KoumokuKbn
                                    koumokuID = NkyKyuyoKintaiRows(index + 1).KoumokuID
                                End If
                            Case 127
                                If NkyKyuyoKintaiRows.Length > index + 2 Then
                                    result = NkyKyuyoKintaiRows(index + 2).KoumokuName
                                    koumokuKbn = NkyKyuyoKintaiRows(index + 2).KoumokuKbn
                                    koumokuID = NkyKyuyoKintaiRows(index + 2).KoumokuID
                                End If
                            Case 128
                                If NkyKyuyoKintaiRows.Length > index + 3 Then
                                    result = NkyKyuyoKintaiRows(index + 3).KoumokuName
                                    koumokuKbn = NkyKyuyoKintaiRows(index + 3).KoumokuKbn
                                    koumokuID = NkyKyuyoKintaiRows(index + 3).KoumokuID
                                End If
                            Case 129
                                If NkyKyuyoKintaiRows.Length > index + 4 Then
                                    result = NkyKyuyoKintaiRows(index + 4).KoumokuName
                                    koumokuKbn = NkyKyuyoKintaiRows(index + 4).KoumokuKbn
                                    koumokuID = NkyKyuyoKintaiRows(index + 4).KoumokuID
                                End If
                            Case 130
                                If NkyKyuyoKintaiRows.Length > index + 5 Then
                                    result = NkyKyuyoKintaiRows(index + 5).KoumokuName
                                    koumokuKbn = NkyKyuyoKintaiRows(index + 5).KoumokuKbn
                                    koumokuID = NkyKyuyoKintaiRows(index + 5).KoumokuID
                                End If
                            Case 131
                                If NkyKyuyoKintaiRows.Length > index + 6 Then
                                    result = NkyKyuyoKintaiRows(index + 6).KoumokuName
                                    koumokuKbn = NkyKyuyoKintaiRows(index + 6).KoumokuKbn
                                    koumokuID = NkyKyuyoKintaiRows(index + 6).KoumokuID
                                End If
                            Case 132
                                If NkyKyuyoKintaiRows.Length > index + 7 Then
                                    result = NkyKyuyoKintaiRows(index + 7).KoumokuName
                                    koumokuKbn = NkyKyuyoKintaiRows(index + 7).KoumokuKbn
                                    koumokuID = NkyKyuyoKintaiRows(index + 7).KoumokuID
                                End If
                            Case 133
                                If NkyKyuyoKintaiRows.Length > index + 8 Then
                                    result = NkyKyuyoKintaiRows(index + 8).KoumokuName
                                    koumokuKbn = NkyKyuyoKintaiRows(index + 8).KoumokuKbn
                                    koumokuID = NkyKyuyoKintaiRows(index + 8).KoumokuID
                                End If
                            Case 134
                                If NkyKyuyoKintaiRows.Length > index + 9 Then
                                    result = NkyKyuyoKintaiRows(index + 9).KoumokuName
                                    koumokuKbn = NkyKyuyoKintaiRows(index + 9).KoumokuKbn
                                    koumokuID = NkyKyuyoKintaiRows(index + 9).KoumokuID
                                End If
                            Case 135
                                If NkyKyuyoKintaiRows.Length > index + 10 Then
                                    result = NkyKyuyoKintaiRows(index + 10).KoumokuName
                                    koumokuKbn = NkyKyuyoKintaiRows(index + 10).KoumokuKbn
                                    koumokuID = NkyKyuyoKintaiRows(index + 10).KoumokuID
                                End If
                            Case 136
                                ' With index 11, slot 136 reads row 22, the furthest this block
                                ' reaches, so filling every slot then takes 23 attendance rows.
                                If NkyKyuyoKintaiRows.Length > index + 11 Then
                                    result = NkyKyuyoKintaiRows(index + 11).KoumokuName
                                    koumokuKbn = NkyKyuyoKintaiRows(index + 11).KoumokuKbn
                                    koumokuID = NkyKyuyoKintaiRows(index + 11).KoumokuID
                                End If

                        End Select
                        ' The name decides: an item whose KoumokuName is empty is treated like a
                        ' missing one, and its keys are not copied either.
                        If result <> "" Then
                            ' Name, class and ID are copied together so the slot refers to the
                            ' same item it displays.
                            kyuyoLayoutRow.KoumokuDisplayName = result
                            kyuyoLayoutRow.KoumokuKbn = koumokuKbn
                            kyuyoLayoutRow.KoumokuID = koumokuID
                        Else
                            ' Nulling all three fields clears whatever item the default layout
                            ' held for this slot, so an unfilled slot shows no default name.
                            kyuyoLayoutRow.SetKoumokuDisplayNameNull()

                            kyuyoLayoutRow.SetKoumokuKbnNull()
                            kyuyoLayoutRow.SetKoumokuIDNull()

                        End If

                        ' 賞与
                    ElseIf kyuyoLayoutRow.KoumokuLayoutID >= 201 And kyuyoLayoutRow.KoumokuLayoutID <= 223 Then
                        ' Bonus slots use a non-linear map over the pay list: 201 reads row 0, 223
                        ' reads row 1, 218 to 221 read rows 3 to 6, 222 reads row 8, and 202 to
                        ' 217 read rows 9 to 24. No slot reads rows 2 and 7.
                        Select Case kyuyoLayoutRow.KoumokuLayoutID
                            Case 201
                                ' 基本給・定額手当の項目名を使用する
                                If NkyKyuyoShikyuRows.Length > 0 Then
                                    ' Row 0 needs only a non-empty list, since the check is Length
                                    ' > 0.
                                    result = NkyKyuyoShikyuRows(0).KoumokuName
                                    koumokuKbn = NkyKyuyoShikyuRows(0).KoumokuKbn
                                    koumokuID = NkyKyuyoShikyuRows(0).KoumokuID
                                End If
                            Case 202
                                ' Example: slot 202 reads row 3 + 6 = 9, so it needs at least 10
                                ' pay rows.
                                If NkyKyuyoShikyuRows.Length > shikyuOffset + 6 Then
                                    result = NkyKyuyoShikyuRows(shikyuOffset + 6).KoumokuName
                                    koumokuKbn = NkyKyuyoShikyuRows(shikyuOffset + 6).KoumokuKbn
                                    koumokuID = NkyKyuyoShikyuRows(shikyuOffset + 6).KoumokuID
                                End If
                            Case 203
                                If NkyKyuyoShikyuRows.Length > shikyuOffset + 7 Then
                                    result = NkyKyuyoShikyuRows(shikyuOffset + 7).KoumokuName
                                    koumokuKbn = NkyKyuyoShikyuRows(shikyuOffset + 7).KoumokuKbn
                                    koumokuID = NkyKyuyoShikyuRows(shikyuOffset + 7).KoumokuID
                                End If
                            Case 204
                                If NkyKyuyoShikyuRows.Length > shikyuOffset + 8 Then
                                    result = NkyKyuyoShikyuRows(shikyuOffset + 8).KoumokuName
                                    koumokuKbn = NkyKyuyoShikyuRows(shikyuOffset + 8).KoumokuKbn
                                    koumokuID = NkyKyuyoShikyuRows(shikyuOffset + 8).KoumokuID
                                End If
                            Case 205
                                If NkyKyuyoShikyuRows.Length > shikyuOffset + 9 Then
                                    result = NkyKyuyoShikyuRows(shikyuOffset + 9).KoumokuName
                                    koumokuKbn = NkyKyuyoShikyuRows(shikyuOffset + 9).KoumokuKbn
                                    koumokuID = NkyKyuyoShikyuRows(shikyuOffset + 9).KoumokuID
                                End If
                            Case 206
                                If NkyKyuyoShikyuRows.Length > shikyuOffset + 10 Then
                                    result = NkyKyuyoShikyuRows(shikyuOffset + 10).KoumokuName
                                    koumokuKbn = NkyKyuyoShikyuRows(shikyuOffset + 10).KoumokuKbn
                                    koumokuID = NkyKyuyoShikyuRows(shikyuOffset + 10).KoumokuID
                                End If
                            Case 207
                                If NkyKyuyoShikyuRows.Length > shikyuOffset + 11 Then
                                    result = NkyKyuyoShikyuRows(shikyuOffset + 11).KoumokuName
                                    koumokuKbn = NkyKyuyoShikyuRows(shikyuOffset + 11).KoumokuKbn
                                    koumokuID = NkyKyuyoShikyuRows(shikyuOffset + 11).KoumokuID
                                End If
                            Case 208
                                If NkyKyuyoShikyuRows.Length > shikyuOffset + 12 Then
                                    result = NkyKyuyoShikyuRows(shikyuOffset + 12).KoumokuName
                                    koumokuKbn = NkyKyuyoShikyuRows(shikyuOffset + 12).KoumokuKbn
                                    koumokuID = NkyKyuyoShikyuRows(shikyuOffset + 12).KoumokuID
                                End If
                            Case 209
                                If NkyKyuyoShikyuRows.Length > shikyuOffset + 13 Then
                                    result = NkyKyuyoShikyuRows(shikyuOffset + 13).KoumokuName
                                    koumokuKbn = NkyKyuyoShikyuRows(shikyuOffset + 13).KoumokuKbn
                                    koumokuID = NkyKyuyoShikyuRows(shikyuOffset + 13).KoumokuID
                                End If
                            Case 210
                                If NkyKyuyoShikyuRows.Length > shikyuOffset + 14 Then
                                    result = NkyKyuyoShikyuRows(shikyuOffset + 14).KoumokuName
                                    koumokuKbn = NkyKyuyoShikyuRows(shikyuOffset + 14).KoumokuKbn
                                    koumokuID = NkyKyuyoShikyuRows(shikyuOffset + 14).KoumokuID
                                End If
                            Case 211
                                If NkyKyuyoShikyuRows.Length > shikyuOffset + 15 Then
                                    result = NkyKyuyoShikyuRows(shikyuOffset + 15).KoumokuName
                                    koumokuKbn = NkyKyuyoShikyuRows(shikyuOffset + 15).KoumokuKbn
                                    koumokuID = NkyKyuyoShikyuRows(shikyuOffset + 15).KoumokuID
                                End If
                            Case 212
                                If NkyKyuyoShikyuRows.Length > shikyuOffset + 16 Then
                                    result = NkyKyuyoShikyuRows(shikyuOffset + 16).KoumokuName
                                    koumokuKbn = NkyKyuyoShikyuRows(shikyuOffset + 16).KoumokuKbn
                                    koumokuID = NkyKyuyoShikyuRows(shikyuOffset + 16).KoumokuID
                                End If
                            Case 213
                                If NkyKyuyoShikyuRows.Length > shikyuOffset + 17 Then
                                    result = NkyKyuyoShikyuRows(shikyuOffset + 17).KoumokuName
                                    koumokuKbn = NkyKyuyoShikyuRows(shikyuOffset + 17).KoumokuKbn
                                    koumokuID = NkyKyuyoShikyuRows(shikyuOffset + 17).KoumokuID
                                End If
                            Case 214
                                If NkyKyuyoShikyuRows.Length > shikyuOffset + 18 Then
                                    result = NkyKyuyoShikyuRows(shikyuOffset + 18).KoumokuName
                                    koumokuKbn = NkyKyuyoShikyuRows(shikyuOffset + 18).KoumokuKbn
                                    koumokuID = NkyKyuyoShikyuRows(shikyuOffset + 18).KoumokuID
                                End If
                            Case 215
                                If NkyKyuyoShikyuRows.Length > shikyuOffset + 19 Then
                                    result = NkyKyuyoShikyuRows(shikyuOffset + 19).KoumokuName
                                    koumokuKbn = NkyKyuyoShikyuRows(shikyuOffset + 19).KoumokuKbn
                                    koumokuID = NkyKyuyoShikyuRows(shikyuOffset + 19).KoumokuID
                                End If
                            Case 216
                                If NkyKyuyoShikyuRows.Length > shikyuOffset + 20 Then
                                    result = NkyKyuyoShikyuRows(shikyuOffset + 20).KoumokuName
                                    koumokuKbn = NkyKyuyoShikyuRows(shikyuOffset + 20).KoumokuKbn
                                    koumokuID = NkyKyuyoShikyuRows(shikyuOffset + 20).KoumokuID
                                End If
                            Case 217
                                ' Slot 217 reads row 3 + 21 = 24, the highest pay row any slot
                                ' uses, so it needs 25 rows.
                                If NkyKyuyoShikyuRows.Length > shikyuOffset + 21 Then
                                    result = NkyKyuyoShikyuRows(shikyuOffset + 21).KoumokuName
                                    koumokuKbn = NkyKyuyoShikyuRows(shikyuOffset + 21).KoumokuKbn
                                    koumokuID = NkyKyuyoShikyuRows(shikyuOffset + 21).KoumokuID
                                End If
                            Case 218
                                ' Slots 218 to 221 go back to the start of the offset block and
                                ' read rows 3 to 6, while the lower-numbered slots 202 to 217 read
                                ' rows 9 onward.
                                If NkyKyuyoShikyuRows.Length > shikyuOffset + 0 Then
                                    result = NkyKyuyoShikyuRows(shikyuOffset + 0).KoumokuName
                                    koumokuKbn = NkyKyuyoShikyuRows(shikyuOffset + 0).KoumokuKbn
                                    koumokuID = NkyKyuyoShikyuRows(shikyuOffset + 0).KoumokuID
                                End If
                            Case 219
                                If NkyKyuyoShikyuRows.Length > shikyuOffset + 1 Then
                                    result = NkyKyuyoShikyuRows(shikyuOffset + 1).KoumokuName
                                    koumokuKbn = NkyKyuyoShikyuRows(shikyuOffset + 1).KoumokuKbn
                                    koumokuID = NkyKyuyoShikyuRows(shikyuOffset + 1).KoumokuID
                                End If
                            Case 220
                                If NkyKyuyoShikyuRows.Length > shikyuOffset + 2 Then
                                    result = NkyKyuyoShikyuRows(shikyuOffset + 2).KoumokuName
                                    koumokuKbn = NkyKyuyoShikyuRows(shikyuOffset + 2).KoumokuKbn
                                    koumokuID = NkyKyuyoShikyuRows(shikyuOffset + 2).KoumokuID
                                End If
                            Case 221
                                If NkyKyuyoShikyuRows.Length > shikyuOffset + 3 Then
                                    result = NkyKyuyoShikyuRows(shikyuOffset + 3).KoumokuName
                                    koumokuKbn = NkyKyuyoShikyuRows(shikyuOffset + 3).KoumokuKbn
                                    koumokuID = NkyKyuyoShikyuRows(shikyuOffset + 3).KoumokuID
                                End If

                            Case 222
                                ' 基本給・定額手当の項目名を使用する
                                If NkyKyuyoShikyuRows.Length > shikyuOffset + 5 Then
                                    result = NkyKyuyoShikyuRows(shikyuOffset + 5).KoumokuName
                                    koumokuKbn = NkyKyuyoShikyuRows(shikyuOffset + 5).KoumokuKbn
                                    koumokuID = NkyKyuyoShikyuRows(shikyuOffset + 5).KoumokuID
                                End If
                            Case 223
                                ' 基本給・定額手当の項目名を使用する
                                If NkyKyuyoShikyuRows.Length > 1 Then
                                    result = NkyKyuyoShikyuRows(1).KoumokuName
                                    koumokuKbn = NkyKyuyoShikyuRows(1).KoumokuKbn
                                    koumokuID = NkyKyuyoShikyuRows(1).KoumokuID
                                End If
                        End Select
                        ' The same write-or-null rule as in the pay-amount block applies to every
                        ' slot from 201 to 223.
                        If result <> "" Then
                            kyuyoLayoutRow.KoumokuDisplayName = result
                            kyuyoLayoutRow.KoumokuKbn = koumokuKbn
                            kyuyoLayoutRow.KoumokuID = koumokuID
                        Else
                            kyuyoLayoutRow.SetKoumokuDisplayNameNull()

                            kyuyoLayoutRow.SetKoumokuKbnNull()
                            kyuyoLayoutRow.SetKoumokuIDNull()

                        End If
                        ' 控除
                    ElseIf kyuyoLayoutRow.KoumokuLayoutID >= 310 And kyuyoLayoutRow.KoumokuLayoutID <= 329 Then
                        ' Slot 310 + n reads deduction row 8 + n, for n from 0 to 19, so rows 0 to
                        ' 7 of the deduction list never reach the layout.
                        Select Case kyuyoLayoutRow.KoumokuLayoutID
                            Case 310
                                ' 所得税(本人)の項目名を使用する
                                If NkyKyuyoKojoRows.Length > shokumuOffset + 0 Then

                                    result = NkyKyuyoKojoRows(shokumuOffset + 0).KoumokuName
                                    koumokuKbn = NkyKyuyoKojoRows(shokumuOffset + 0).KoumokuKbn
                                    koumokuID = NkyKyuyoKojoRows(shokumuOffset + 0).KoumokuID

                                End If
                            Case 311
                                If NkyKyuyoKojoRows.Length > shokumuOffset + 1 Then
                                    result = NkyKyuyoKojoRows(shokumuOffset + 1).KoumokuName
                                    koumokuKbn = NkyKyuyoKojoRows(shokumuOffset + 1).KoumokuKbn
                                    koumokuID = NkyKyuyoKojoRows(shokumuOffset + 1).KoumokuID
                                End If
                            Case 312
                                If NkyKyuyoKojoRows.Length > shokumuOffset + 2 Then
                                    result = NkyKyuyoKojoRows(shokumuOffset + 2).KoumokuName
                                    koumokuKbn = NkyKyuyoKojoRows(shokumuOffset + 2).KoumokuKbn
                                    koumokuID = NkyKyuyoKojoRows(shokumuOffset + 2).KoumokuID
                                End If
                            Case 313
                                If NkyKyuyoKojoRows.Length > shokumuOffset + 3 Then
                                    result = NkyKyuyoKojoRows(shokumuOffset + 3).KoumokuName
                                    koumokuKbn = NkyKyuyoKojoRows(shokumuOffset + 3).KoumokuKbn
                                    koumokuID = NkyKyuyoKojoRows(shokumuOffset + 3).KoumokuID
                                End If
                            Case 314
                                If NkyKyuyoKojoRows.Length > shokumuOffset + 4 Then
                                    result = NkyKyuyoKojoRows(shokumuOffset + 4).KoumokuName
                                    koumokuKbn = NkyKyuyoKojoRows(shokumuOffset + 4).KoumokuKbn
                                    koumokuID = NkyKyuyoKojoRows(shokumuOffset + 4).KoumokuID
                                End If
                            Case 315
                                If NkyKyuyoKojoRows.Length > shokumuOffset + 5 Then
                                    result = NkyKyuyoKojoRows(shokumuOffset + 5).KoumokuName
                                    koumokuKbn = NkyKyuyoKojoRows(shokumuOffset + 5).KoumokuKbn
                                    koumokuID = NkyKyuyoKojoRows(shokumuOffset + 5).KoumokuID
                                End If
                            Case 316
                                If NkyKyuyoKojoRows.Length > shokumuOffset + 6 Then
                                    result = NkyKyuyoKojoRows(shokumuOffset + 6).KoumokuName
                                    koumokuKbn = NkyKyuyoKojoRows(shokumuOffset + 6).KoumokuKbn
                                    koumokuID = NkyKyuyoKojoRows(shokumuOffset + 6).KoumokuID
                                End If
                            Case 317
                                If NkyKyuyoKojoRows.Length > shokumuOffset + 7 Then
                                    result = NkyKyuyoKojoRows(shokumuOffset + 7).KoumokuName
                                    koumokuKbn = NkyKyuyoKojoRows(shokumuOffset + 7).KoumokuKbn
                                    koumokuID = NkyKyuyoKojoRows(shokumuOffset + 7).KoumokuID
                                End If
                            Case 318
                                If NkyKyuyoKojoRows.Length > shokumuOffset + 8 Then
                                    result = NkyKyuyoKojoRows(shokumuOffset + 8).KoumokuName
                                    koumokuKbn = NkyKyuyoKojoRows(shokumuOffset + 8).KoumokuKbn
                                    koumokuID = NkyKyuyoKojoRows(shokumuOffset + 8).KoumokuID
                                End If
                            Case 319
                                If NkyKyuyoKojoRows.Length > shokumuOffset + 9 Then
                                    result = NkyKyuyoKojoRows(shokumuOffset + 9).KoumokuName
                                    koumokuKbn = NkyKyuyoKojoRows(shokumuOffset + 9).KoumokuKbn
                                    koumokuID = NkyKyuyoKojoRows(shokumuOffset + 9).KoumokuID
                                End If
                            Case 320
                                If NkyKyuyoKojoRows.Length > shokumuOffset + 10 Then
                                    result = NkyKyuyoKojoRows(shokumuOffset + 10).KoumokuName
                                    koumokuKbn = NkyKyuyoKojoRows(shokumuOffset + 10).KoumokuKbn
                                    koumokuID = NkyKyuyoKojoRows(shokumuOffset + 10).KoumokuID
                                End If
                            Case 321
                                If NkyKyuyoKojoRows.Length > shokumuOffset + 11 Then
                                    result = NkyKyuyoKojoRows(shokumuOffset + 11).KoumokuName
                                    koumokuKbn = NkyKyuyoKojoRows(shokumuOffset + 11).KoumokuKbn
                                    koumokuID = NkyKyuyoKojoRows(shokumuOffset + 11).KoumokuID
                                End If
                            Case 322
                                If NkyKyuyoKojoRows.Length > shokumuOffset + 12 Then
                                    result = NkyKyuyoKojoRows(shokumuOffset + 12).KoumokuName
                                    koumokuKbn = NkyKyuyoKojoRows(shokumuOffset + 12).KoumokuKbn
                                    koumokuID = NkyKyuyoKojoRows(shokumuOffset + 12).KoumokuID
                                End If
                            Case 323
                                If NkyKyuyoKojoRows.Length > shokumuOffset + 13 Then
                                    result = NkyKyuyoKojoRows(shokumuOffset + 13).KoumokuName
                                    koumokuKbn = NkyKyuyoKojoRows(shokumuOffset + 13).KoumokuKbn
                                    koumokuID = NkyKyuyoKojoRows(shokumuOffset + 13).KoumokuID
                                End If
                            Case 324
                                If NkyKyuyoKojoRows.Length > shokumuOffset + 14 Then
                                    result = NkyKyuyoKojoRows(shokumuOffset + 14).KoumokuName
                                    koumokuKbn = NkyKyuyoKojoRows(shokumuOffset + 14).KoumokuKbn
                                    koumokuID = NkyKyuyoKojoRows(shokumuOffset + 14).KoumokuID
                                End If
                            Case 325
                                If NkyKyuyoKojoRows.Length > shokumuOffset + 15 Then
                                    result = NkyKyuyoKojoRows(shokumuOffset + 15).KoumokuName
                                    koumokuKbn = NkyKyuyoKojoRows(shokumuOffset + 15).KoumokuKbn
                                    koumokuID = NkyKyuyoKojoRows(shokumuOffset + 15).KoumokuID
                                End If
                            Case 326
                                If NkyKyuyoKojoRows.Length > shokumuOffset + 16 Then
                                    result = NkyKyuyoKojoRows(shokumuOffset + 16).KoumokuName
                                    koumokuKbn = NkyKyuyoKojoRows(shokumuOffset + 16).KoumokuKbn
                                    koumokuID = NkyKyuyoKojoRows(shokumuOffset + 16).KoumokuID
                                End If
                            Case 327
                                If NkyKyuyoKojoRows.Length > shokumuOffset + 17 Then
                                    result = NkyKyuyoKojoRows(shokumuOffset + 17).KoumokuName
                                    koumokuKbn = NkyKyuyoKojoRows(shokumuOffset + 17).KoumokuKbn
                                    koumokuID = NkyKyuyoKojoRows(shokumuOffset + 17).KoumokuID
                                End If
                            Case 328
                                If NkyKyuyoKojoRows.Length > shokumuOffset + 18 Then
                                    result = NkyKyuyoKojoRows(shokumuOffset + 18).KoumokuName
                                    koumokuKbn = NkyKyuyoKojoRows(shokumuOffset + 18).KoumokuKbn
                                    koumokuID = NkyKyuyoKojoRows(shokumuOffset + 18).KoumokuID
                                End If
                            Case 329
                                ' Slot 329 reads row 8 + 19 = 27 and needs 28 deduction rows.
                                If NkyKyuyoKojoRows.Length > shokumuOffset + 19 Then
                                    result = NkyKyuyoKojoRows(shokumuOffset + 19).KoumokuName
                                    koumokuKbn = NkyKyuyoKojoRows(shokumuOffset + 19).KoumokuKbn
                                    koumokuID = NkyKyuyoKojoRows(shokumuOffset + 19).KoumokuID
                                End If
                        End Select
                        ' Deduction slots without an item lose their default name and keys, as in
                        ' the other item blocks.
                        If result <> "" Then
                            kyuyoLayoutRow.KoumokuDisplayName = result
                            kyuyoLayoutRow.KoumokuKbn = koumokuKbn
                            kyuyoLayoutRow.KoumokuID = koumokuID
                        Else
                            kyuyoLayoutRow.SetKoumokuDisplayNameNull()

                            kyuyoLayoutRow.SetKoumokuKbnNull()
                            kyuyoLayoutRow.SetKoumokuIDNull()

                        End If

                        'その他
                    ElseIf kyuyoLayoutRow.KoumokuLayoutID = 402 Then
                        ' The Select Case holds only the 402 case, so the outcome here depends
                        ' only on the length check.
                        Select Case kyuyoLayoutRow.KoumokuLayoutID
                            Case 402
                                ' その他(0～3)の項目名を使用する
                                If NkyKyuyoSonotaRows.Length > sonotaOffset + 0 Then
                                    result = NkyKyuyoSonotaRows(sonotaOffset + 0).KoumokuName
                                    koumokuKbn = NkyKyuyoSonotaRows(sonotaOffset + 0).KoumokuKbn
                                    koumokuID = NkyKyuyoSonotaRows(sonotaOffset + 0).KoumokuID
                                End If
                        End Select
                        ' If fewer than two other-item rows qualify, slot 402 is nulled.
                        If result <> "" Then
                            kyuyoLayoutRow.KoumokuDisplayName = result
                            kyuyoLayoutRow.KoumokuKbn = koumokuKbn
                            kyuyoLayoutRow.KoumokuID = koumokuID
                        Else
                            kyuyoLayoutRow.SetKoumokuDisplayNameNull()

                            kyuyoLayoutRow.SetKoumokuKbnNull()
                            kyuyoLayoutRow.SetKoumokuIDNull()

                        End If

                    End If
                End If

                ' Each visited row is imported, whether edited or not. DataTable.ImportRow copies
                ' the row's current values and row state into the result table, so the edits made
                ' above carry over.
                mykyuyoLayoutData.M_NkyKyuyoLayout.ImportRow(kyuyoLayoutRow)
            Next
        Next

        ' The result holds the layout rows of every matching client; it is empty when no
        ' basic-info row matches the filter.
        Return mykyuyoLayoutData

    End Function
#End Region


#Region "賞与支給"
    ''' <summary>
    ''' 賞与支給マスタ(M_NkyShoyoShikyu)
    ''' </summary>
    ''' <param name="usercontext">ログインユーザー情報</param>
    ''' <param name="logic">顧問先管理ロジッククラス</param>
    ''' <param name="ds">データ移行処理(顧問先管理:税奉行)選択画面で選択した顧問先の情報を格納するデータセット</param>
    ''' <param name="komonsakiDs">顧問先管理画面で使用するデータセット</param>
    ''' <remarks>
    ''' </remarks>
    Private Function CreateShoyoShikyu(ByVal usercontext As UserContextData _
                                      , ByVal logic As NkyCreateKomonsakiLogic _
                                      , ByVal ds As NkyDataIkoSelectData _
                                      , ByVal komonsakiDs As NkyCreateKomonsakiData) As NkyShoyoShikyuData

        ' Builds the bonus pay master from the logic object's defaults. Rows with display order 2
        ' to 5 are named after ShoyoTeate entries, and each row's attribute code is recorded under
        ' its item ID.
        Dim shoyoShikyutRow As NkyShoyoShikyuData.M_NkyShoyoShikyuRow
        ' teateCount is the position in ShoyoTeate; it moves forward once for each row whose
        ' HyojiJunjo is 2 to 5, in the order Select returns the rows.
        Dim teateCount As Integer
        Dim shoyoShikyuDs As New NkyShoyoShikyuData
        ' The table is replaced on every call, so afterwards it holds only the codes gathered by
        ' this call.
        ShoyoShikyuZokuseiCode = New Hashtable

        ' Same office-and-client filter as in the layout method.
        Dim strFilter As String = String.Format("JimushoID = '{0}' AND NaibuID = {1}" _
                                    , usercontext.JimushoID _
                                    , usercontext.Komonsaki.NaibuID)

        For Each komonsakiRow As NkyBasicInfoData.M_NkyBasicInfoRow In _
        komonsakiDs.NkyBasicInfoData.M_NkyBasicInfo.Select(strFilter)
            ' Each matching client gets its own default dataset, and teateCount restarts at 0 so
            ' the first row in display orders 2 to 5 again pairs with ShoyoTeate(0).
            Dim mykyuyoShoyoShikyuDs As NkyShoyoShikyuData = logic.CreateShoyoShikyu(usercontext, New NkyShoyoShikyuData)
            teateCount = 0

            For Each shoyoShikyutRow In mykyuyoShoyoShikyuDs.M_NkyShoyoShikyu.Select
                ' ShoyoTeate must hold an entry at every position this range reaches; with four
                ' distinct display orders that means positions 0 to 3.
                If shoyoShikyutRow.HyojiJunjo >= 2 And shoyoShikyutRow.HyojiJunjo <= 5 Then
                    ' Only switched-on entries rename the row; an unused entry still takes up its
                    ' position, so within one client the n-th row in the range pairs with entry n.
                    If ShoyoTeate(teateCount).KoumokuUseFlg = True Then
                        shoyoShikyutRow.KoumokuName = ShoyoTeate(teateCount).KoumokuName
                        shoyoShikyutRow.KoumokuUseFlg = True
                        ' The entry's KoyouKbn is copied into ChinginShukeiKbn, and KeisanLevel is
                        ' set to 4 for every renamed row.
                        shoyoShikyutRow.ChinginShukeiKbn = ShoyoTeate(teateCount).KoyouKbn
                        shoyoShikyutRow.KeisanLevel = 4
                        ' Writing the row's KoumokuKbn and KoumokuID back into the entry means
                        ' ShoyoTeate holds the bonus pay item keys of each used entry after the
                        ' call.
                        ShoyoTeate(teateCount).ShikyuKoumokuKbn = shoyoShikyutRow.KoumokuKbn
                        ShoyoTeate(teateCount).ShikyuKoumokuID = shoyoShikyutRow.KoumokuID
                    End If
                    ' Counted whether or not the entry was used.
                    teateCount = teateCount + 1
                End If

                ' Checking first keeps Hashtable.Add from throwing on a repeated ID. The first
                ' code seen for an ID is kept, including across several matching clients, because
                ' the table is reset per call and not per client.
                If Not ShoyoShikyuZokuseiCode.Contains(shoyoShikyutRow.KoumokuID) Then
                    ShoyoShikyuZokuseiCode.Add(shoyoShikyutRow.KoumokuID, shoyoShikyutRow.KoumokuZokuseiCode)
                End If
                ' The edited row is copied into the result table.
                shoyoShikyuDs.M_NkyShoyoShikyu.ImportRow(shoyoShikyutRow)
            Next
            ' Merge also brings the whole per-client dataset into the result; DataSet.Merge
            ' matches rows by primary key where the table defines one, and adds them otherwise.
            shoyoShikyuDs.Merge(mykyuyoShoyoShikyuDs)
        Next

        ' Returns the combined rows for all matching clients.
        Return shoyoShikyuDs

    End Function
#End Region


#Region "賞与控除項目"
    ''' <summary>
    ''' 賞与控除項目マスタ(M_NkyShoyoKojo)
    ''' </summary>
    ''' <param name="usercontext">ログインユーザー情報</param>
    ''' <param name="logic">顧問先管理ロジッククラス</param>
    ''' <param name="ds">データ移行処理(顧問先管理:税奉行)選択画面で選択した顧問先の情報を格納するデータセット</param>
    ''' <param name="komonsakiDs">顧問先管理画面で使用するデータセット</param>
    ''' <remarks>
    ''' </remarks>
    Private Function CreateShoyoKojo(ByVal usercontext As UserContextData _
                                      , ByVal logic As NkyCreateKomonsakiLogic _
                                      , ByVal ds As NkyDataIkoSelectData _
                                      , ByVal komonsakiDs As NkyCreateKomonsakiData) As NkyShoyoKojoData

        ' Builds the bonus deduction master the same way as the bonus pay master, pairing rows
        ' with display order 1 to 4 with ShoyoKojo entries in order.
        Dim shoyoKojoRow As NkyShoyoKojoData.M_NkyShoyoKojoRow
        ' kojoCount moves forward once for each row with HyojiJunjo 1 to 4, used or not, so the
        ' n-th such row pairs with ShoyoKojo(n).
        Dim kojoCount As Integer
        Dim shoyoKojoDs As New NkyShoyoKojoData

        ' Replaced on every call, so it holds only this call's pairs of item ID and attribute
        ' code.
        ShoyoKojoZokuseiCode = New Hashtable
        Dim strFilter As String = String.Format("JimushoID = '{0}' AND NaibuID = {1}" _
                                    , usercontext.JimushoID _
                                    , usercontext.Komonsaki.NaibuID)

        For Each komonsakiRow As NkyBasicInfoData.M_NkyBasicInfoRow In _
        komonsakiDs.NkyBasicInfoData.M_NkyBasicInfo.Select(strFilter)
            ' A fresh default dataset is requested for each matching client, and kojoCount resets
            ' to 0 so pairing restarts at ShoyoKojo(0).
            Dim mykyuyoShoyoKojoDs As NkyShoyoKojoData = logic.CreateShoyoKojo(usercontext, New NkyShoyoKojoData)
            kojoCount = 0

            For Each shoyoKojoRow In mykyuyoShoyoKojoDs.M_NkyShoyoKojo.Select
                ' Example: if rows arrive in display order 1, 2, 3, 4 they pair with entries 0 to
                ' 3; a row at order 5 or above is copied without renaming.
                If shoyoKojoRow.HyojiJunjo >= 1 And shoyoKojoRow.HyojiJunjo <= 4 Then
                    If ShoyoKojo(kojoCount).KoumokuUseFlg = True Then
                        shoyoKojoRow.KoumokuName = ShoyoKojo(kojoCount).KoumokuName
                        shoyoKojoRow.KoumokuUseFlg = True
                        ' KeisanLevel is set to 9 here, where the bonus pay method uses 4; no
                        ' ChinginShukeiKbn is copied for deductions.
                        shoyoKojoRow.KeisanLevel = 9
                        ' The row's keys are written back into the ShoyoKojo entry, so after the
                        ' call each used entry holds the keys of the deduction item it was placed
                        ' in.
                        ShoyoKojo(kojoCount).KojoKoumokuKbn = shoyoKojoRow.KoumokuKbn
                        ShoyoKojo(kojoCount).KojoKoumokuID = shoyoKojoRow.KoumokuID
                    End If
                    kojoCount = kojoCount + 1
                End If
                ' The first code for each item ID is kept, across all matching clients of this
                ' call.
                If Not ShoyoKojoZokuseiCode.Contains(shoyoKojoRow.KoumokuID) Then
                    ShoyoKojoZokuseiCode.Add(shoyoKojoRow.KoumokuID, shoyoKojoRow.KoumokuZokuseiCode)
                End If
                ' Unlike the bonus pay method, no Merge follows the loop, so only the imported
                ' rows reach the result.
                shoyoKojoDs.M_NkyShoyoKojo.ImportRow(shoyoKojoRow)
            Next
        Next

        ' Returns the imported rows; the result is empty when no basic-info row matches.
        Return shoyoKojoDs

    End Function
#End Region


End Class
