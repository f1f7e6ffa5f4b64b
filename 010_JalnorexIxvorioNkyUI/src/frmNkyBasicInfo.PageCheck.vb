' Loads the basic payroll settings held by the parent entry form into this page's controls: option
' buttons, combo boxes, text boxes and two name sheets. It also checks the page before it is left.
' InitData reads the first basic-info row plus the employment-kind and payment-kind tables, and
' saves the loaded names in member arrays. PageCheck compares the controls with the same
' parent-form tables. It flags duplicate names, guards changes of the employee kind, asks before a
' code-type change, and shows a one-time notice for a payment-kind name typed into a row that
' loaded empty. Flags such as ShainCodeFlg, IsNkyNenchoAutoRendoEnable and
' IsShownMessageShikyuKbnChanged are set on the parent form for its later use.
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data
Imports GrapeCity.Win.ElTabelle


Partial Public Class frmNkyBasicInfo
    Inherits frmNkyTreePageBase

    '削除時の前画面の項目内容
    '削除時の前画面の項目内容

    ''' -------------------------------------------------------------------------------------
    ''' <summary>
    ''' 初始化数据
    ''' </summary>
    ''' -------------------------------------------------------------------------------------
    Private Sub InitData()
        Try
            ' The page must be hosted by frmNkyBasicInfoEntry; if the cast fails, the exception is
            ' shown by the Catch block.
            Dim mainForm As frmNkyBasicInfoEntry = CType(Me.ParentForm, frmNkyBasicInfoEntry)
            Dim nkyBasicInfoData As Data.NkyBasicInfoData = mainForm.NkyBasicInfoResultData.NkyBasicInfoData

            ' With no settings row nothing is loaded and the controls keep their current values;
            ' the Finally block still runs on this exit.
            If 0 = nkyBasicInfoData.M_NkyBasicInfo.Rows.Count Then
                Exit Sub
            End If

            ' Both name sheets are opened for editing before any value is written and closed in
            ' the Finally block, so they are closed even when loading throws.
            SheetEditStrat(Nothing, Me.shtKoyouKbn)
            SheetEditStrat(Nothing, Me.shtSikyu)

            ' Only the first row is read; the table is treated as holding a single settings row.
            Dim nkyBasicInfoRow As Data.NkyBasicInfoData.M_NkyBasicInfoRow = DirectCast(nkyBasicInfoData.M_NkyBasicInfo.Rows(0), Data.NkyBasicInfoData.M_NkyBasicInfoRow)

            '社員区分
            If (IsDBNull(nkyBasicInfoRow.NShainKbn)) Then
                Me.optShainKbn1.Checked = True
            Else
                ' Stored codes map to buttons out of numeric order: 0 selects option 3, 1 selects
                ' option 1 and 2 selects option 2. A null selects option 1, and any other code
                ' leaves the buttons unchanged. PageCheck relies on this same mapping.
                Select Case Framework.Library.NullReplace.NInt(nkyBasicInfoRow.NShainKbn)
                    Case Framework.Library.NullReplace.NInt("0")
                        Me.optShainKbn3.Checked = True
                    Case Framework.Library.NullReplace.NInt("1")
                        Me.optShainKbn1.Checked = True
                    Case Framework.Library.NullReplace.NInt("2")
                        Me.optShainKbn2.Checked = True
                End Select
            End If
            '社員一覧表示順
            SetComboxSelectItem(cboShainHyojiJunKbn, nkyBasicInfoRow.ShainHyojiJunKbn)
            '明細区分
            If "0".Equals(nkyBasicInfoRow.MeisaiKbn) Then
                ' Only the exact string "0" selects option 1; any other value, including a null,
                ' selects option 2.
                Me.optMeisaiKbn1.Checked = True
            Else
                Me.optMeisaiKbn2.Checked = True
            End If
            '所定外計算区分
            If (IsDBNull(nkyBasicInfoRow.NJikanKbn) OrElse "0".Equals(Framework.Library.NullReplace.NStr(nkyBasicInfoRow.NJikanKbn))) Then
                ' A null or "0" selects option 1 and any other code selects option 2; the
                ' resident-tax payment kind below follows the same rule.
                Me.optJikanKbn1.Checked = True
            Else
                Me.optJikanKbn2.Checked = True
            End If
            '住民税納付区分
            If (IsDBNull(nkyBasicInfoRow.IkoKbn) OrElse "0".Equals(Framework.Library.NullReplace.NStr(nkyBasicInfoRow.IkoKbn))) Then
                Me.optJuminzeiNouhuKbn1.Checked = True
            Else
                Me.optJuminzeiNouhuKbn2.Checked = True
            End If
            '給与締日
            txtKyuyoSimeDay.DBValue = nkyBasicInfoRow.NKyuyoShimebi
            '給与支払区分
            SetComboxSelectItem(cboKyuyoShiharaiKbn, nkyBasicInfoRow.NKyuyoShiharaiKbn)
            '給与支払日
            txtKyuyoShiharaiDay.DBValue = nkyBasicInfoRow.NKyuyoShiharaibi
            '保険料賞与控除区分
            If (IsDBNull(nkyBasicInfoRow.NHokenChoshuKbn) OrElse "1".Equals(Framework.Library.NullReplace.NStr(nkyBasicInfoRow.NHokenChoshuKbn))) Then
                ' Here the null default is reversed: a null or "1" selects option 2, and only
                ' other codes select option 1.
                Me.optHokenChoshuKbn2.Checked = True
            Else
                Me.optHokenChoshuKbn1.Checked = True
            End If
            '特定適用事業所区分
            Me.chkTokuteiTekiyoJigyosho.Checked = nkyBasicInfoRow.TokuteiTekiyoJigyoshoKbn
            '住民税開始徴収区分
            Me.optJyuminChoshuKbn1.Text = "当月徴収" & vbCrLf & "（6月住民税を6月に徴収）"
            Me.optJyuminChoshuKbn2.Text = "翌月徴収" & vbCrLf & "（6月住民税を7月に徴収）"
            If (IsDBNull(nkyBasicInfoRow.NJyuminzeiChoshuStartKbn) OrElse "1".Equals(Framework.Library.NullReplace.NStr(nkyBasicInfoRow.NJyuminzeiChoshuStartKbn))) Then
                ' A null or "1" selects the next-month button; any other code selects the
                ' current-month button.
                Me.optJyuminChoshuKbn2.Checked = True
            Else
                Me.optJyuminChoshuKbn1.Checked = True
            End If
            '支給端数処理区分
            If (IsDBNull(nkyBasicInfoRow.NShikyuHasuShori)) Then
                Me.optShikyuHasuShori1.Checked = True
            Else
                ' This uses the same mapping as the employee kind: 0 selects option 3, 1 selects
                ' option 1, 2 selects option 2 and a null selects option 1.
                Select Case Framework.Library.NullReplace.NInt(nkyBasicInfoRow.NShikyuHasuShori)
                    Case Framework.Library.NullReplace.NInt("0")
                        Me.optShikyuHasuShori3.Checked = True
                    Case Framework.Library.NullReplace.NInt("1")
                        Me.optShikyuHasuShori1.Checked = True
                    Case Framework.Library.NullReplace.NInt("2")
                        Me.optShikyuHasuShori2.Checked = True
                End Select
            End If
            '控除端数処理区分
            If (IsDBNull(nkyBasicInfoRow.NKojoHasuShori)) Then
                Me.optKojoHasuShori1.Checked = True
            Else
                Select Case Framework.Library.NullReplace.NInt(nkyBasicInfoRow.NKojoHasuShori)
                    Case Framework.Library.NullReplace.NInt("0")
                        Me.optKojoHasuShori3.Checked = True
                    Case Framework.Library.NullReplace.NInt("1")
                        Me.optKojoHasuShori1.Checked = True
                    Case Framework.Library.NullReplace.NInt("2")
                        Me.optKojoHasuShori2.Checked = True
                End Select
            End If

            '雇用区分

            Dim nkyKoyouKbnData As Data.NkyKoyouKbnData = mainForm.NkyBasicInfoResultData.NkyKoyouKbnData


            Dim koyouKbnMR As Data.NkyKoyouKbnData.M_NkyKoyouKbnRow
            Dim seleString As String = "1 = 1"
            ' The filter "1 = 1" keeps every row; Select is used only to get the rows sorted by
            ' KoyouKbnID.
            Dim selectKoyouKbnRows As DataRow() = nkyKoyouKbnData.M_NkyKoyouKbn.Select(seleString, "KoyouKbnID")

            If (selectKoyouKbnRows.Length > 0) Then
                Dim endKoyouKbn As Integer
                ' At most seven names are loaded. For example, with 10 rows only the first 7 by ID
                ' fill sheet rows 0 to 6, and the rest are not shown.
                If (selectKoyouKbnRows.Length > 7) Then
                    endKoyouKbn = 7
                Else
                    endKoyouKbn = selectKoyouKbnRows.Length
                End If


                For indexKoyouKbn As Integer = 0 To endKoyouKbn - 1
                    koyouKbnMR = DirectCast(selectKoyouKbnRows(indexKoyouKbn), Data.NkyKoyouKbnData.M_NkyKoyouKbnRow)

                    '取得前削除前状態
                    m_deleteMaeKoyoKbnName(indexKoyouKbn) = Framework.Library.NullReplace.NStr(koyouKbnMR.NKoyouKbnName).Trim
                    ' The raw column value is written to the sheet, while the copy kept in
                    ' m_deleteMaeKoyoKbnName is null-replaced and trimmed.
                    Me.shtKoyouKbn.Controller.SetDBValue(New Position(0, indexKoyouKbn), koyouKbnMR.NKoyouKbnName)

                Next indexKoyouKbn
            End If

            '支給区分
            Dim nkyShikyuKbnData As Data.NkyShikyuKbnData = mainForm.NkyBasicInfoResultData.NkyShikyuKbnData
            Dim shikyuKbnMR As Data.NkyShikyuKbnData.M_NkyShikyuKbnRow
            ' Rows with ShikyuKbnID 0 are excluded, so only rows with nonzero IDs fill the sheet,
            ' in ID order, up to three.
            Dim seleShikyuString As String = "ShikyuKbnID <> 0"
            Dim selectShikyuKbnRows As DataRow() = nkyShikyuKbnData.M_NkyShikyuKbn.Select(seleShikyuString, "ShikyuKbnID")

            If (selectShikyuKbnRows.Length > 0) Then
                Dim endShikyuKbn As Integer
                If (selectShikyuKbnRows.Length > 3) Then
                    endShikyuKbn = 3
                Else
                    endShikyuKbn = selectShikyuKbnRows.Length
                End If


                For indexShikyuKbn As Integer = 0 To endShikyuKbn - 1
                    shikyuKbnMR = DirectCast(selectShikyuKbnRows(indexShikyuKbn), Data.NkyShikyuKbnData.M_NkyShikyuKbnRow)

                    '取得前削除前状態
                    m_deleteMaeShikyuKbnName(indexShikyuKbn) = Framework.Library.NullReplace.NStr(shikyuKbnMR.NShikyuKbnName).Trim
                    Me.shtSikyu.Controller.SetDBValue(New Position(0, indexShikyuKbn), shikyuKbnMR.NShikyuKbnName)
                    ' m_InitShikyuKbnName keeps each name as loaded. PageCheck treats a sheet row
                    ' whose saved name is blank as a newly added name.
                    m_InitShikyuKbnName(indexShikyuKbn) = m_deleteMaeShikyuKbnName(indexShikyuKbn)

                Next indexShikyuKbn
            End If

            '「支給区分」の名称変更を行った場合、変更されたことを伝えるメッセージを１度だけ表示する。
            mainForm.IsShownMessageShikyuKbnChanged = False

            '賞与定期の回数
            Me.txtShoyoKiteiKaisu.DBValue = nkyBasicInfoRow.NShoyoKiteiKaisu
            '賞与期間月数
            Me.txtShoyoKikanTsukisu.DBValue = nkyBasicInfoRow.NShoyoKikanTsukisu
            ' The stored code is used directly as the list index, so a stored 1 selects the second
            ' item. A value outside the list's range throws, and the Catch block reports it.
            Me.cboShoyoShahoChoshuKbn.SelectedIndex = Convert.ToInt32(nkyBasicInfoRow.ShoyoShahoChoshuKbn)

        Catch ex As Exception
            ' Errors are shown to the user and not rethrown, so the page stays open with whatever
            ' had been loaded before the failure.
            ShowExceptionMessage(ex)
        Finally
            ' This runs on every exit path, including the early Exit Sub and an exception.
            SheetEditEnd(Me.shtKoyouKbn, False)
            SheetEditEnd(Me.shtSikyu, False)
        End Try
    End Sub '  -- InitData()

    ''' -------------------------------------------------------------------------------------
    ''' <summary>
    ''' ページチェック
    ''' </summary>
    ''' <returns>True:正常 False:異常</returns>
    ''' -------------------------------------------------------------------------------------
    Protected Overrides Function PageCheck() As Boolean
        Dim nkyBasicInfoData As Data.NkyBasicInfoData
        Try
            ' Every early exit below returns True; False is returned only after all checks have
            ' passed. A True from the base check ends the method at once.
            If MyBase.PageCheck() Then
                PageCheck = True
                Exit Function
            End If

            ' m_hasErr acts as a one-shot flag. When it is set, it is cleared and True is returned
            ' without running the checks, so the next call checks normally.
            If True = m_hasErr Then
                m_hasErr = False
                PageCheck = True
                Exit Function
            End If

            '雇用区分チェックフラグ
            Dim checkKoyouKbnFlg As Boolean = False
            Dim koyouKbnHast As Hashtable = New Hashtable
            For indexKoyou As Integer = 0 To Me.shtKoyouKbn.MaxRows - 1
                ' Errors from a previous pass are cleared on every row first, so only duplicates
                ' found in this pass stay marked.
                Me.shtKoyouKbn.Controller.ClearCellError(New Position(0, indexKoyou))

                '１行目が入力されている場合
                If Not Me.shtKoyouKbn.Controller.GetDBValue(New Position(0, indexKoyou)) Is DBNull.Value Then

                    '削除されていない場合
                    If String.Empty = Framework.Library.NullReplace.NStr(Me.shtKoyouKbn.Controller.GetDBValue(New Position(0, indexKoyou))).Trim Then Continue For

                    If (koyouKbnHast.Contains(Framework.Library.NullReplace.NStr(Me.shtKoyouKbn.Controller.GetDBValue(New Position(0, indexKoyou))).Replace(" ", String.Empty).Replace("　", String.Empty))) Then

                        ' The hashtable maps each normalized name to the first row that used it.
                        ' On a duplicate, both that first row and the current row are marked and
                        ' the active cell moves to the current row; in the example, rows 1 and 4
                        ' are marked.
                        Me.shtKoyouKbn.Controller.SetCellError(New Position(0, Framework.Library.NullReplace.NInt(koyouKbnHast.Item((Framework.Library.NullReplace.NStr(Me.shtKoyouKbn.Controller.GetDBValue(New Position(0, indexKoyou))).Replace(" ", String.Empty).Replace("　", String.Empty))))))

                        '出力エリア指定
                        Me.shtKoyouKbn.Controller.SetCellError(New Position(0, indexKoyou))
                        Me.shtKoyouKbn.ActivePosition = New Position(0, indexKoyou)

                        checkKoyouKbnFlg = True

                    Else

                        ' Only the first occurrence is stored, so a third copy of a name is again
                        ' paired with that first row.
                        koyouKbnHast.Add(Framework.Library.NullReplace.NStr(Me.shtKoyouKbn.Controller.GetDBValue(New Position(0, indexKoyou))).Replace(" ", String.Empty).Replace("　", String.Empty), indexKoyou)

                    End If
                End If
            Next indexKoyou

            '支給区分チェックフラグ
            Dim checkShikyuKbnFlg As Boolean = False
            Dim shikyuKbnHast As Hashtable = New Hashtable
            ' The payment-kind sheet gets the same duplicate check, with its own table and flag.
            For indexShikyu As Integer = 0 To Me.shtSikyu.MaxRows - 1
                Me.shtSikyu.Controller.ClearCellError(New Position(0, indexShikyu))

                '１行目が入力されている場合
                If Not Me.shtSikyu.Controller.GetDBValue(New Position(0, indexShikyu)) Is DBNull.Value Then

                    '削除されていない場合
                    If String.Empty = Framework.Library.NullReplace.NStr(Me.shtSikyu.Controller.GetDBValue(New Position(0, indexShikyu))).Trim Then Continue For

                    If (shikyuKbnHast.Contains(Framework.Library.NullReplace.NStr(Me.shtSikyu.Controller.GetDBValue(New Position(0, indexShikyu))).Replace(" ", String.Empty).Replace("　", String.Empty))) Then

                        Me.shtSikyu.Controller.SetCellError(New Position(0, Framework.Library.NullReplace.NInt(shikyuKbnHast.Item((Framework.Library.NullReplace.NStr(Me.shtSikyu.Controller.GetDBValue(New Position(0, indexShikyu))).Replace(" ", String.Empty).Replace("　", String.Empty))))))

                        '出力エリア指定
                        Me.shtSikyu.Controller.SetCellError(New Position(0, indexShikyu))
                        Me.shtSikyu.ActivePosition = New Position(0, indexShikyu)

                        checkShikyuKbnFlg = True

                    Else

                        shikyuKbnHast.Add(Framework.Library.NullReplace.NStr(Me.shtSikyu.Controller.GetDBValue(New Position(0, indexShikyu))).Replace(" ", String.Empty).Replace("　", String.Empty), indexShikyu)

                    End If
                End If
            Next indexShikyu

            ' Employment-kind duplicates are reported first. When both sheets have duplicates,
            ' only this message appears, although cells are marked in both sheets.
            If (checkKoyouKbnFlg) Then
                Framework.UI.UIUtil.ShowMessage(CType(Me.ParentForm, frmNkyBasicInfoEntry).UserContext, "Nky_Err_KoyouKbnChofuku", "", "", "", "", "", "")

                Me.shtKoyouKbn.Focus()
                PageCheck = True

                Exit Function
            ElseIf (checkShikyuKbnFlg) Then
                Framework.UI.UIUtil.ShowMessage(CType(Me.ParentForm, frmNkyBasicInfoEntry).UserContext, "Nky_Err_ShikyuKbnChofuku", "", "", "", "", "", "")

                Me.shtSikyu.Focus()
                PageCheck = True

                Exit Function
            End If

            Dim mainForm As frmNkyBasicInfoEntry = CType(Me.ParentForm, frmNkyBasicInfoEntry)
            nkyBasicInfoData = mainForm.NkyBasicInfoResultData.NkyBasicInfoData
            ' The stored employee kind is read from the data row, not from the buttons that
            ' InitData set, and is compared with the buttons as they are now.
            Dim nkyBasicInfoRow As Data.NkyBasicInfoData.M_NkyBasicInfoRow = DirectCast(nkyBasicInfoData.M_NkyBasicInfo.Rows(0), Data.NkyBasicInfoData.M_NkyBasicInfoRow)

            Dim IsShainCodeTypeChange As Boolean = False
            ' A code-type change means the stored kind is 0, shown as option 3, and option 1 or
            ' option 2 is now checked.
            If (Framework.Library.NullReplace.NInt("0") = Framework.Library.NullReplace.NInt(nkyBasicInfoRow.NShainKbn)) Then
                If (optShainKbn1.Checked = True) Then
                    IsShainCodeTypeChange = True
                End If
            End If
            If (Framework.Library.NullReplace.NInt("0") = Framework.Library.NullReplace.NInt(nkyBasicInfoRow.NShainKbn)) Then
                If (optShainKbn2.Checked = True) Then
                    IsShainCodeTypeChange = True
                End If
            End If


            ' When the stored kind is null, none of the checks in this block run.
            If (Not (DBNull.Value Is nkyBasicInfoRow.NShainKbn)) Then
                Dim shainKbnCheckFlag As Boolean = False

                ' shainKbnCheckFlag is set when the checked button no longer matches the stored
                ' code under the mapping 0→option 3, 1→option 1, 2→option 2. Codes outside 0 to 2
                ' never set it.
                Select Case Framework.Library.NullReplace.NInt(nkyBasicInfoRow.NShainKbn)
                    Case Framework.Library.NullReplace.NInt("0")
                        If (optShainKbn3.Checked <> True) Then

                            ''DA,PT,ARの社員区分を変更するレコードがあったら、新規された年調自動連動区分をチェックして、
                            ''「DA,PT,ARだしか設定できない」というエラーをポップされます。
                            shainKbnCheckFlag = True

                        End If

                    Case Framework.Library.NullReplace.NInt("1")
                        If (optShainKbn1.Checked <> True) Then

                            ''全員を変更するレコードがあったら、新規された年調自動連動区分をチェックして、
                            ''「全員だしか設定できない」というエラーをポップされます。
                            shainKbnCheckFlag = True

                        End If

                    Case Framework.Library.NullReplace.NInt("2")
                        If (optShainKbn2.Checked <> True) Then

                            ''DA,PTの社員区分を変更するレコードがあったら、新規された年調自動連動区分をチェックして、
                            ''「DA,PTだしか設定できない」というエラーをポップされます。
                            shainKbnCheckFlag = True

                        End If
                    Case Else
                End Select

                ' When nenchoAutoRendoKbn is on, the kind may change only if nenUserContext exists
                ' and has the same Komonsaki.NaibuID as this page's context. Otherwise an error is
                ' shown, the button is reset to the stored code and True is returned.
                If (nenchoAutoRendoKbn) Then
                    If (shainKbnCheckFlag) Then
                        If ((nenUserContext Is Nothing) OrElse Me.UserContext.Komonsaki.NaibuID <> nenUserContext.Komonsaki.NaibuID) Then
                            Framework.UI.UIUtil.ShowMessage(Me.UserContext, "Nky_Err_NenMatchDataRequired", "", "", "", "", "", "")
                            Select Case Framework.Library.NullReplace.NInt(nkyBasicInfoRow.NShainKbn)
                                Case Framework.Library.NullReplace.NInt("0")
                                    Me.optShainKbn3.Checked = True
                                Case Framework.Library.NullReplace.NInt("1")
                                    Me.optShainKbn1.Checked = True
                                Case Framework.Library.NullReplace.NInt("2")
                                    Me.optShainKbn2.Checked = True
                            End Select
                            PageCheck = True
                            Exit Function
                        End If
                        ' This is reached only when the two contexts match. The flag set on the
                        ' parent form stays set even if a later check returns True.
                        mainForm.IsNkyNenchoAutoRendoEnable = True
                    End If
                End If
            End If

            If (Not (DBNull.Value Is nkyBasicInfoRow.NShainKbn)) Then
                ' The confirmation is asked only when the parent form already holds at least one
                ' employee row; with no rows, the change goes through without a prompt.
                If (IsShainCodeTypeChange AndAlso mainForm.NkyBasicInfoResultData.NkyShainInfoData.M_NkyShainInfo.Rows.Count() >= 1) Then
                    '確認ダイアログを表示する。 
                    If (UIUtil.ShowMessage(CType(Me.ParentForm, frmNkyBasicInfoEntry).UserContext, "Nky_Con_CodeTypeChange", "", "", "", "", "", "") = DialogResult.Yes) Then
                        'YES:社員コードタイプ（半角数字か、または半角数字文字列か）となり、planval1.社員コードにマイグレーションする。 

                        mainForm.ShainCodeFlg = 1
                    Else
                        'None：変更は元に戻す。 
                        Me.optShainKbn3.Checked = True

                        ' On any answer other than Yes, the buttons were reset to option 3, the
                        ' stored kind 0 that IsShainCodeTypeChange requires, and the page is kept.
                        PageCheck = True
                        Exit Function
                    End If
                End If
            End If

            ' The notice is shown at most once per load, because InitData clears this flag and the
            ' block below sets it after the first notice.
            If mainForm.IsShownMessageShikyuKbnChanged = False Then
                For indexShikyu As Integer = 0 To Me.shtSikyu.MaxRows - 1
                    ' Rows with no text, ignoring spaces, are skipped. A row counts as new when
                    ' the name loaded into it was blank. For example, if only two names were
                    ' loaded and one is typed into row 2, the notice appears.
                    If (String.IsNullOrEmpty(Framework.Library.Strings.RemoveSpace(Me.shtSikyu(0, indexShikyu).Text))) Then
                        Continue For
                    End If
                    '削除前の名称がない場合
                    If (String.IsNullOrEmpty(Framework.Library.Strings.RemoveSpace(m_InitShikyuKbnName(indexShikyu)))) Then
                        '新しい名称が追加された場合
                        Framework.UI.UIUtil.ShowMessage(Me.UserContext, "Nky_Inf_ShikyuKbnChanged", "", "", "", "", "", "")
                        mainForm.IsShownMessageShikyuKbnChanged = True
                        Exit For
                    End If
                Next indexShikyu
            End If

            ' The notice is only informational; after it is shown, the method still returns False.
            PageCheck = False

            Exit Function

        Catch ex As Exception
            ShowExceptionMessage(ex)
            ' An exception is shown to the user and True is returned, so the page is treated as
            ' having failed the check.
            PageCheck = True
        End Try

    End Function ' PageCheck() As Boolean

End Class
