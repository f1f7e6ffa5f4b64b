' Fills the payroll layout page from datasets handed over by the parent entry form. InitData
' stores each dataset in a form field, then SetData fills the employment-type combo, the item
' layout controls and the simple/general format option, in that order. The layout step walks the
' saved layout rows, copies each row's values into shared form fields and dispatches on its layout
' ID to per-category routines, which read those fields while passing every row of the matching
' master selections to SetComboData. With no saved layout rows, every position is fed the same way
' and the text boxes and combos are then reset to blanks, with the named total and adjustment
' labels on fixed rows. The read-only properties at the top build DataTable.Select filters over
' the master tables, each keeping in-use rows of one item category sorted by attribute code or
' display order.
Option Explicit On

Imports GrapeCity.Win.Input
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports GrapeCity.Win.MultiRow
Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinTree

Partial Public Class frmNkyKyuyoLayoutInfo
    Inherits frmNkyTreePageBase

    '========================================================================================
    ' 定数定義
    '========================================================================================
    '総支給額
    '法定控除計
    '控除合計
    '調整
    '控除総計

    '========================================================================================
    ' フィールド変数定義
    '========================================================================================
    '給与情報一覧バインド用
    '雇用区分マスタテーブルデータセット
    '給与レイアウト保存テーブルデータセット
    '給与勤怠マスタテーブルデータセット
    '給与単価マスタテーブルデータセット
    '給与支給マスタテーブルデータセット
    '給与控除マスタテーブルデータセット
    '給与その他マスタテーブルデータセット
    '給与有給マスタテーブルデータセット
    '給与項目属性マスタテーブルデータセット
    '基本情報保存テーブルデータセット
    '帳票表示保存テーブルデータセット
    '事務所情報テーブルデータセット

    '勤怠項目表示位置毎のテキストのコントロール名
    '勤怠項目表示位置毎のコンボのコントロール名
    '支給項目表示位置毎のテキストのコントロール名
    '支給項目表示位置毎のコンボのコントロール名
    '控除項目表示位置毎のテキストのコントロール名
    '控除項目表示位置毎のコンボのコントロール名
    'その他項目表示位置毎のコンボのコントロール名
    'その他項目表示位置毎のテキストのコントロール名

#Region "抽出データ"

    ''' <summary>
    ''' Statutory deductions: in-use category '4' rows whose attribute code is 001 to 006, sorted by
    ''' attribute code; Select returns an empty array when nothing matches, so callers can test
    ''' Length.
    ''' </summary>
    Private ReadOnly Property NkyKyuyoKojoShaHoRow As NkyKyuyoKojoData.M_NkyKyuyoKojoRow()
        Get
            Dim filter As String = "KoumokuKbn = '4' " & _
                                   "AND (KoumokuZokuseiCode = '001' " & _
                                   "OR KoumokuZokuseiCode = '002' " & _
                                   "OR KoumokuZokuseiCode = '003' " & _
                                   "OR KoumokuZokuseiCode = '004' " & _
                                   "OR KoumokuZokuseiCode = '005' " & _
                                   "OR KoumokuZokuseiCode = '006') " & _
                                   "AND KoumokuUseFlg = TRUE "
            Return Me.nkyKyuyoKojo.M_NkyKyuyoKojo.Select(filter, "KoumokuZokuseiCode")
        End Get
    End Property

    ''' <summary>
    ''' Tax deductions: in-use category '4' rows with attribute code 007 or 008, the two codes that
    ''' NkyKyuyoKojoOutZeiRow also excludes.
    ''' </summary>
    Private ReadOnly Property NkyKyuyoKojoZeiRow As NkyKyuyoKojoData.M_NkyKyuyoKojoRow()
        Get
            Dim filter As String = "KoumokuKbn = '4' " & _
                                   "AND (KoumokuZokuseiCode = '007' " & _
                                   "OR KoumokuZokuseiCode = '008') " & _
                                   "AND KoumokuUseFlg = TRUE"
            Return Me.nkyKyuyoKojo.M_NkyKyuyoKojo.Select(filter, "KoumokuZokuseiCode")
        End Get
    End Property

    ''' <summary>
    ''' Remaining coded deductions: in-use category '4' rows with an attribute code outside 001 to
    ''' 008, so together with the two properties above each coded in-use deduction row falls into
    ''' exactly one of the three sets.
    ''' </summary>
    Private ReadOnly Property NkyKyuyoKojoOutZeiRow As NkyKyuyoKojoData.M_NkyKyuyoKojoRow()
        Get
            Dim filter As String = "KoumokuKbn = '4' " & _
                                   "AND KoumokuZokuseiCode IS NOT NULL  " & _
                                   "AND KoumokuZokuseiCode <> '001' " & _
                                   "AND KoumokuZokuseiCode <> '002' " & _
                                   "AND KoumokuZokuseiCode <> '003' " & _
                                   "AND KoumokuZokuseiCode <> '004' " & _
                                   "AND KoumokuZokuseiCode <> '005' " & _
                                   "AND KoumokuZokuseiCode <> '006' " & _
                                   "AND KoumokuZokuseiCode <> '007' " & _
                                   "AND KoumokuZokuseiCode <> '008' " & _
                                   "AND KoumokuUseFlg = TRUE "
            Return Me.nkyKyuyoKojo.M_NkyKyuyoKojo.Select(filter, "KoumokuZokuseiCode")
        End Get
    End Property

    ''' <summary>
    ''' User-defined deductions are the in-use category '4' rows with no attribute code, ordered by
    ''' HyojiJunjo because there is no code to sort on; with the three coded sets this covers every
    ''' in-use deduction row.
    ''' </summary>
    Private ReadOnly Property NkyKyuyoKojoUserRow As NkyKyuyoKojoData.M_NkyKyuyoKojoRow()
        Get
            Dim filter As String = "KoumokuKbn = '4' " & _
                                   "AND KoumokuZokuseiCode IS NULL " & _
                                   "AND KoumokuUseFlg = TRUE "
            Return Me.nkyKyuyoKojo.M_NkyKyuyoKojo.Select(filter, "HyojiJunjo")
        End Get
    End Property

    ''' <summary>
    ''' Other items (category '5') that carry an attribute code, sorted by code;
    ''' NkyKyuyoSonotaUserRow takes the uncoded rest in display order.
    ''' </summary>
    Private ReadOnly Property NkyKyuyoSonotaYoteiRow As NkyKyuyoSonotaData.M_NkyKyuyoSonotaRow()
        Get
            Dim filter As String = "KoumokuKbn = '5' " & _
                                   "AND KoumokuZokuseiCode IS NOT NULL " & _
                                   "AND KoumokuUseFlg = TRUE"
            Return Me.nkyKyuyoSonota.M_NkyKyuyoSonota.Select(filter, "KoumokuZokuseiCode")
        End Get
    End Property

    Private ReadOnly Property NkyKyuyoSonotaUserRow As NkyKyuyoSonotaData.M_NkyKyuyoSonotaRow()
        Get
            Dim filter As String = "KoumokuKbn = '5' " & _
                                   "AND KoumokuZokuseiCode IS NULL " & _
                                   "AND KoumokuUseFlg = TRUE"
            Return Me.nkyKyuyoSonota.M_NkyKyuyoSonota.Select(filter, "HyojiJunjo")
        End Get
    End Property

    ''' <summary>
    ''' Paid-leave items (category '6') that carry an attribute code; this is the fifth source fed
    ''' into each attendance position by SetDataOfKinTaiItems.
    ''' </summary>
    Private ReadOnly Property NkyKyuyoYuukyuRow As NkyKyuyoYuukyuData.M_NkyKyuyoYuukyuRow()
        Get
            Dim filter As String = "KoumokuKbn = '6' AND KoumokuZokuseiCode IS NOT NULL AND KoumokuUseFlg = TRUE"
            Return Me.nkyKyuyoYukyuData.M_NkyKyuyoYuukyu.Select(filter, "KoumokuZokuseiCode")
        End Get
    End Property

    ''' <summary>
    ''' Finds the in-use attendance row (category '1') whose KoumokuID equals koumokuYukyuID,
    ''' inserted into the filter text as a quoted literal; an empty array means no such item exists.
    ''' </summary>
    Private ReadOnly Property NkyCheckKyuyoKintaiRow As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow()
        Get
            Dim filter As String = "KoumokuKbn = '1' AND KoumokuUseFlg = TRUE AND KoumokuID ='" & Me.koumokuYukyuID & "'"
            Return Me.nkyKyuyoKintai.M_NkyKyuyoKintai.Select(filter, "HyojiJunjo")
        End Get
    End Property

    ''' <summary>
    ''' Same lookup against the paid-leave table, additionally requiring an attribute code.
    ''' </summary>
    Private ReadOnly Property NkyCheckKyuyoYuukyuRow As NkyKyuyoYuukyuData.M_NkyKyuyoYuukyuRow()
        Get
            Dim filter As String = "KoumokuKbn = '6' AND KoumokuZokuseiCode IS NOT NULL AND KoumokuUseFlg = TRUE AND KoumokuID ='" & Me.koumokuYukyuID & "'"
            Return Me.nkyKyuyoYukyuData.M_NkyKyuyoYuukyu.Select(filter, "KoumokuZokuseiCode")
        End Get
    End Property
#End Region

#Region " 初期化処理 "

    ''' <summary>
    ''' データ初期化処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitData()
        Try
            ' If the parent form is not a frmNkyKyuyoInfoEntry, the cast or the following call
            ' throws, and the handler below shows the error with nothing loaded.
            Dim entryForm As frmNkyKyuyoInfoEntry = CType(Me.ParentForm, frmNkyKyuyoInfoEntry)
            resultData = entryForm.NkyKyuyoInfoEntryData()
            ' Each dataset is stored in a field before SetData runs, because the selection
            ' properties and the fill routines read these fields directly.
            Me.nkyKoyouKbn = resultData.NkyKoyouKbnData()
            Me.nkyKyuyoLayout = resultData.NkyKyuyoLayoutData()
            Me.nkyKyuyoKintai = resultData.NkyKyuyoKintaiData()
            Me.nkyKyuyoTanka = resultData.NkyKyuyoTankaData()
            Me.nkyKyuyoShikyu = resultData.NkyKyuyoShikyuData()
            Me.nkyKyuyoKojo = resultData.NkyKyuyoKojoData()
            Me.nkyKyuyoSonota = resultData.NkyKyuyoSonotaData()
            Me.nkyKyuyoYukyuData = resultData.NkyKyuyoYuukyuData()
            Me.nkyKyuyoKoumokuZokusei = resultData.NkyKyuyoKoumokuZokuseiData()
            Me.nkyBasicInfo = resultData.NkyBasicInfoData()
            Me.nkyOutputStyle = resultData.NkyOutputStyleData()
            Me.nkyJimushoInfo = resultData.NkyJimushoInfoData()

            '画面初期化
            Me.SetData()
        Catch ex As Exception
            ' Any failure during loading or filling ends here, so the screen can stay partly
            ' filled.
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 画面データ設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetData()
        '項目表示名コンボの初期表示をすべて表示とする。
        Me.InitCombo(False, 0)

        '雇用区分コンボ設定
        Me.SetKoyouKbnData()
        ' True is passed through every per-position routine to SetComboData; the no-data
        ' placeholders inside those routines pass False instead.
        Me.SetGamenItemData(True)
        ' Runs last, so the simple/general display switch is applied after all layout controls
        ' have been filled.
        Me.SetKaniYoshikiKbnData()
    End Sub
#End Region

#Region " 雇用区分データ設定 "

    ''' <summary>
    ''' 雇用区分コンボデータ設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetKoyouKbnData()
        ' With no employment types the combo stays empty and layoutKoyouKbnID and selectIndex keep
        ' their previous values.
        Dim koyouKbnRows As NkyKoyouKbnData.M_NkyKoyouKbnRow() = Me.NkyKoyouKbnRow
        If 0 < koyouKbnRows.Length Then
            For i As Integer = 0 To koyouKbnRows.Length - 1
                ' Each entry shows the type name and carries the type ID.
                Me.cboKoyouKbn.Items.Add(Nothing, NStr(koyouKbnRows(i).NKoyouKbnName), NStr(koyouKbnRows(i).NKoyouKbnID))
            Next
            ' The first row becomes the default: its ID is kept for the layout, index 0 is
            ' selected, and selectIndex records that index.
            Me.layoutKoyouKbnID = koyouKbnRows(0).KoyouKbnID
            Me.cboKoyouKbn.SelectedIndex = 0
            Me.selectIndex = Me.cboKoyouKbn.SelectedIndex
        End If
    End Sub

#End Region

#Region " レイアウトデータ設定 "

    ''' <summary>
    ''' レイアウトデータ設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetGamenItemData(ByVal flag As Boolean)
        ' Each saved layout row describes one screen position; its values go into shared fields
        ' that the SetDataOf* routines read, so they must be assigned before the dispatch below.
        Dim layoutRows As NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow() = Me.NkyKyuyoLayoutRow
        If 0 < layoutRows.Length Then
            For i As Integer = 0 To layoutRows.Length - 1
                Me.koumokuIDLayout = NInt(layoutRows(i).NKoumokuID)
                Me.koumokuLayoutKbn = NStr(layoutRows(i).NKoumokuKbn)
                Me.koumokuDisplayName = NStr(layoutRows(i).NKoumokuDisplayName)
                Me.koumokuHyojiNameKbn = NBool(layoutRows(i).NKoumokuHyojiNameKbn)
                Me.koumokuLayoutID = NInt(layoutRows(i).NKoumokuLayoutID)
                ' The layout ID picks the category by range: 101–136 attendance (36 positions),
                ' 201–224 payment (24), 301–336 deduction (36), 401–402 other; e.g. 215 goes to
                ' SetDataOfShikyuItems, and IDs outside every range, such as 137 or 400, are
                ' skipped.
                If (Me.koumokuLayoutID >= 101 AndAlso Me.koumokuLayoutID <= 136) Then
                    Me.SetDataOfKinTaiItems(flag)
                End If
                If (Me.koumokuLayoutID >= 201 AndAlso Me.koumokuLayoutID <= 224) Then
                    Me.SetDataOfShikyuItems(flag)
                End If
                If (Me.koumokuLayoutID >= 301 AndAlso Me.koumokuLayoutID <= 336) Then
                    Me.SetDataOfKojyoItems(flag)
                End If
                If (Me.koumokuLayoutID = 401 OrElse Me.koumokuLayoutID = 402) Then
                    Me.SetDataOfOtherItems(flag)
                End If
            Next
        Else
            ' No saved layout: every ID in each range is fed through the same routines; only
            ' koumokuLayoutID is assigned here, so the other shared fields keep whatever they
            ' held.
            loadFalg = False
            ' 勤怠項目の設定
            For koumokuLayoutID As Integer = 101 To 136
                Me.koumokuLayoutID = koumokuLayoutID
                Call SetDataOfKinTaiItems(flag)
            Next
            ' 支給項目の設定
            For koumokuLayoutID As Integer = 201 To 224
                Me.koumokuLayoutID = koumokuLayoutID
                Call SetDataOfShikyuItems(flag)
            Next
            ' 控除項目の設定
            For koumokuLayoutID As Integer = 301 To 336
                Me.koumokuLayoutID = koumokuLayoutID
                Call SetDataOfKojyoItems(flag)
            Next
            ' その他項目の設定
            For koumokuLayoutID As Integer = 401 To 402
                Me.koumokuLayoutID = koumokuLayoutID
                Call SetDataOfOtherItems(flag)
            Next

            ' 勤怠項目のブランクを設定
            For i As Integer = 1 To 36
                ' After the combos are filled, each attendance text box is cleared, its combo set
                ' to the first entry and SetRendoOnly called with True; the control arrays are
                ' indexed 1 to 36.
                txtKintai(i).DBValue = String.Empty
                cboKintai(i).SelectedIndex = 0
                '連動処理不可
                Me.SetRendoOnly(Me.txtKintai(i), True)
            Next

            ' 支給項目のブランクを設定
            For i As Integer = 1 To 24
                ' Payment position 24 gets the TOTAL_PAID label instead of a blank; positions 1 to
                ' 23 are cleared.
                If i = 24 Then
                    txtShikyu(i).DBValue = TOTAL_PAID
                Else
                    txtShikyu(i).DBValue = String.Empty
                End If

                cboShikyu(i).SelectedIndex = 0
                '連動処理不可
                Me.SetRendoOnly(Me.txtShikyu(i), True)
            Next

            ' 控除項目のブランクを設定
            For i As Integer = 1 To 36
                ' Deduction positions 10, 11, 12 and 24 are skipped entirely, so their text, combo
                ' selection and SetRendoOnly state are left as they are; of the rest, 7, 34, 35
                ' and 36 get the fixed labels and the others are cleared.
                If (i <> 10 AndAlso i <> 11 AndAlso i <> 12 AndAlso i <> 24) Then
                    '法定控除計
                    If (i = 7) Then
                        txtKojo(i).DBValue = DELETE_BY_LAW
                        '控除合計
                    ElseIf (i = 34) Then
                        txtKojo(i).DBValue = DELETE_TOTAL
                        '調整
                    ElseIf (i = 35) Then
                        txtKojo(i).DBValue = ADJUST
                        '控除総計
                    ElseIf (i = 36) Then
                        txtKojo(i).DBValue = DELETE_TOTAL_ALL
                    Else
                        txtKojo(i).DBValue = String.Empty
                    End If

                    cboKojo(i).SelectedIndex = 0
                    '連動処理不可
                    Me.SetRendoOnly(Me.txtKojo(i), True)
                End If
            Next

            ' その他項目のブランクを設定
            For i As Integer = 1 To 2
                ' Both other-item positions get combo index 0 and empty text, with no fixed label.
                cboOther(i).SelectedIndex = 0
                Me.txtOther(i).DBValue = String.Empty
                '連動処理不可
                Me.SetRendoOnly(Me.txtOther(i), True)
            Next
        End If
    End Sub

    ''' <summary>
    ''' 簡易・一般データ設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetKaniYoshikiKbnData()
        '初期表示
        If 0 < Me.nkyBasicInfo.M_NkyBasicInfo.Rows.Count Then
            ' Only the first basic-info row is read; with no rows neither option is checked and
            ' the display is not switched.
            Dim nkyBasicInfoRow As NkyBasicInfoData.M_NkyBasicInfoRow = CType(Me.nkyBasicInfo.M_NkyBasicInfo.Rows(0), NkyBasicInfoData.M_NkyBasicInfoRow)
            ' Calling Equals on the literal makes a Nothing value count as not '1'; any value
            ' other than '1' checks optKaniYoshikiKbn2 and switches the display with False.
            If "1".Equals(nkyBasicInfoRow.KaniYoshikiKbn) Then
                Me.optKaniYoshikiKbn1.Checked = True
                '簡易様式(1.簡易様式であればチェック)
                Me.SwitchDisplayByKaniYoshikiKbn(True)
            Else
                Me.optKaniYoshikiKbn2.Checked = True
                '簡易様式
                Me.SwitchDisplayByKaniYoshikiKbn(False)
            End If
        End If
    End Sub
#End Region

#Region " 勤怠項目データ設定処理 "

    ''' <summary>
    ''' 勤怠項目データを設定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetDataOfKinTaiItems(ByVal flag As Boolean)
        ' bFlg stays True only if all five sources return no rows, which triggers the placeholder
        ' call at the end.
        Dim bFlg As Boolean = True

        ' 予定項目を設定
        Dim kintaiYoteiRows As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow() = Me.NkyKyuyoKintaiYoteiRow
        If 0 < kintaiYoteiRows.Length Then
            bFlg = False
            For i As Integer = 0 To kintaiYoteiRows.Length - 1

                ' If the layout row does not keep its own name (koumokuHyojiNameKbn False) and
                ' this master row has the layout row's item ID and category, the master name
                ' replaces koumokuDisplayName before this row's SetComboData call, so that call
                ' and all later ones see it.
                If Me.koumokuHyojiNameKbn = False AndAlso Me.koumokuIDLayout = NInt(kintaiYoteiRows(i).NKoumokuID) AndAlso _
                       Me.koumokuLayoutKbn.Equals(NStr(kintaiYoteiRows(i).NKoumokuKbn)) Then
                    Me.koumokuDisplayName = NStr(kintaiYoteiRows(i).NKoumokuName)
                End If
                ' Every row is passed on, not only the matching one, so each of the 36 positions
                ' receives all rows; the source code is '1' here, '2' for NkyKyuyoKintaiUserRow,
                ' '3' for NkyKyuyoTankaYoteiRow, '4' for NkyKyuyoTankaUserRow and '6' for
                ' NkyKyuyoYuukyuRow.
                Call Me.SetComboData(NInt(kintaiYoteiRows(i).NKoumokuID), NStr(kintaiYoteiRows(i).NKoumokuName), _
                                     "1", NStr(kintaiYoteiRows(i).NKoumokuKbn), flag)
            Next
        End If

        ' 任意項目を設定
        Dim nkyKyuyoKintaiUserRows As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow() = Me.NkyKyuyoKintaiUserRow
        If 0 < nkyKyuyoKintaiUserRows.Length Then
            bFlg = False
            For j As Integer = 0 To nkyKyuyoKintaiUserRows.Length - 1

                If Me.koumokuHyojiNameKbn = False AndAlso Me.koumokuIDLayout = NInt(nkyKyuyoKintaiUserRows(j).NKoumokuID) AndAlso _
                   Me.koumokuLayoutKbn.Equals(NStr(nkyKyuyoKintaiUserRows(j).NKoumokuKbn)) Then
                    Me.koumokuDisplayName = NStr(nkyKyuyoKintaiUserRows(j).NKoumokuName)
                End If
                ' User rows set hyojiJunjo from their own display order before the call; the coded
                ' sources leave it at the last value assigned.
                Me.hyojiJunjo = NInt(nkyKyuyoKintaiUserRows(j).NHyojiJunjo)
                Call Me.SetComboData(NInt(nkyKyuyoKintaiUserRows(j).NKoumokuID), NStr(nkyKyuyoKintaiUserRows(j).NKoumokuName), _
                                     "2", NStr(nkyKyuyoKintaiUserRows(j).NKoumokuKbn), flag)
            Next
        End If

        ' 予定項目を設定
        Dim tankaYoteiRows As NkyKyuyoTankaData.M_NkyKyuyoTankaRow() = Me.NkyKyuyoTankaYoteiRow
        If 0 < tankaYoteiRows.Length Then
            bFlg = False
            For i As Integer = 0 To tankaYoteiRows.Length - 1

                If Me.koumokuHyojiNameKbn = False AndAlso Me.koumokuIDLayout = NInt(tankaYoteiRows(i).NKoumokuID) AndAlso _
                   Me.koumokuLayoutKbn.Equals(NStr(tankaYoteiRows(i).NKoumokuKbn)) Then
                    Me.koumokuDisplayName = NStr(tankaYoteiRows(i).NKoumokuName)
                End If
                Call Me.SetComboData(NInt(tankaYoteiRows(i).NKoumokuID), NStr(tankaYoteiRows(i).NKoumokuName), _
                                     "3", NStr(tankaYoteiRows(i).NKoumokuKbn), flag)
            Next
        End If

        ' 任意項目を設定
        Dim nkyKyuyoTankaUserRows As NkyKyuyoTankaData.M_NkyKyuyoTankaRow() = Me.NkyKyuyoTankaUserRow
        If 0 < nkyKyuyoTankaUserRows.Length Then
            bFlg = False
            For j As Integer = 0 To nkyKyuyoTankaUserRows.Length - 1

                If Me.koumokuHyojiNameKbn = False AndAlso Me.koumokuIDLayout = NInt(nkyKyuyoTankaUserRows(j).NKoumokuID) AndAlso _
                   Me.koumokuLayoutKbn.Equals(NStr(nkyKyuyoTankaUserRows(j).NKoumokuKbn)) Then
                    Me.koumokuDisplayName = NStr(nkyKyuyoTankaUserRows(j).NKoumokuName)
                End If
                Me.hyojiJunjo = NInt(nkyKyuyoTankaUserRows(j).NHyojiJunjo)
                Call Me.SetComboData(NInt(nkyKyuyoTankaUserRows(j).NKoumokuID), NStr(nkyKyuyoTankaUserRows(j).NKoumokuName), _
                                     "4", NStr(nkyKyuyoTankaUserRows(j).NKoumokuKbn), flag)
            Next
        End If

        ' 項目を設定
        Dim nkyKyuyoYuukyuRows As NkyKyuyoYuukyuData.M_NkyKyuyoYuukyuRow() = Me.NkyKyuyoYuukyuRow
        If 0 < nkyKyuyoYuukyuRows.Length Then
            bFlg = False
            For j As Integer = 0 To nkyKyuyoYuukyuRows.Length - 1

                If Me.koumokuHyojiNameKbn = False AndAlso Me.koumokuIDLayout = NInt(nkyKyuyoYuukyuRows(j).NKoumokuID) AndAlso _
                   Me.koumokuLayoutKbn.Equals(NStr(nkyKyuyoYuukyuRows(j).NKoumokuKbn)) Then
                    Me.koumokuDisplayName = NStr(nkyKyuyoYuukyuRows(j).NKoumokuName)
                End If

                Call Me.SetComboData(NInt(nkyKyuyoYuukyuRows(j).NKoumokuID), NStr(nkyKyuyoYuukyuRows(j).NKoumokuName), _
                                     "6", NStr(nkyKyuyoYuukyuRows(j).NKoumokuKbn), flag)
            Next
        End If

        ' データがない場合
        If (bFlg = True) Then
            ' Placeholder when every source is empty: name and order are reset, and SetComboData
            ' gets ID 0, an empty source code, '1' in the category argument and False as the flag.
            Me.koumokuDisplayName = String.Empty
            Me.hyojiJunjo = 0
            Call Me.SetComboData(0, String.Empty, String.Empty, "1", False)
        End If
    End Sub

    ''' <summary>
    ''' 支給項目データを設定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetDataOfShikyuItems(ByVal flag As Boolean)
        ' Same scheme as SetDataOfKinTaiItems with two sources, coded '5' for
        ' NkyKyuyoShikyuYoteiRow and '7' for NkyKyuyoShikyuUserRow.
        Dim bFlg As Boolean = True

        ' 予定項目を設定
        Dim shikyuYoteiRows As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow() = Me.NkyKyuyoShikyuYoteiRow
        If 0 < shikyuYoteiRows.Length Then
            bFlg = False
            For i As Integer = 0 To shikyuYoteiRows.Length - 1

                ' As in the attendance version, a matching row overrides koumokuDisplayName only
                ' when the layout row does not keep its own name.
                If Me.koumokuHyojiNameKbn = False AndAlso Me.koumokuIDLayout = NInt(shikyuYoteiRows(i).NKoumokuID) AndAlso _
                   Me.koumokuLayoutKbn.Equals(NStr(shikyuYoteiRows(i).NKoumokuKbn)) Then
                    Me.koumokuDisplayName = NStr(shikyuYoteiRows(i).NKoumokuName)
                End If
                Call Me.SetComboData(NInt(shikyuYoteiRows(i).NKoumokuID), NStr(shikyuYoteiRows(i).NKoumokuName), _
                                     "5", NStr(shikyuYoteiRows(i).NKoumokuKbn), flag)
            Next
        End If

        ' 任意項目を設定
        Dim nkyKyuyoShikyuUserRows As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow() = Me.NkyKyuyoShikyuUserRow
        If 0 < nkyKyuyoShikyuUserRows.Length Then
            bFlg = False
            For j As Integer = 0 To nkyKyuyoShikyuUserRows.Length - 1

                If Me.koumokuHyojiNameKbn = False AndAlso Me.koumokuIDLayout = NInt(nkyKyuyoShikyuUserRows(j).NKoumokuID) AndAlso _
                   Me.koumokuLayoutKbn.Equals(NStr(nkyKyuyoShikyuUserRows(j).NKoumokuKbn)) Then
                    Me.koumokuDisplayName = NStr(nkyKyuyoShikyuUserRows(j).NKoumokuName)
                End If
                ' Only user payment rows update hyojiJunjo; planned rows reuse the last assigned
                ' value.
                Me.hyojiJunjo = NInt(nkyKyuyoShikyuUserRows(j).NHyojiJunjo)
                Call Me.SetComboData(NInt(nkyKyuyoShikyuUserRows(j).NKoumokuID), NStr(nkyKyuyoShikyuUserRows(j).NKoumokuName), _
                                     "7", NStr(nkyKyuyoShikyuUserRows(j).NKoumokuKbn), flag)
            Next
        End If

        ' データがない場合
        If bFlg = True Then
            Me.koumokuDisplayName = String.Empty
            Me.hyojiJunjo = 0
            ' This placeholder passes '3' in the category argument, where the attendance version
            ' passes '1'.
            Call Me.SetComboData(0, String.Empty, String.Empty, "3", False)
        End If
    End Sub

#End Region

End Class
