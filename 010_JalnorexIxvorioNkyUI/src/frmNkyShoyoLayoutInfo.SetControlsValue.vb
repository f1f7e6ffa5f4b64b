' Maps the form's numbered combo and text editor controls for payment (支給), deduction (控除) and
' report-setting (帳票設定子) items into slot arrays, then fills and resets those slots. The other
' methods reach the controls only through these arrays, so they depend on SetControlsValue having
' run first. SetGamenItemData walks the layout rows and copies each into form-level fields, which
' SetDataOfShikyuItems and SetDataOfKojyoItems then read to choose which item rows are fed to
' SetComboData. With no layout rows, SetGamenItemData writes default texts into the slots instead.
' SetComboAndTextVaule later resets one slot, or moves its text to another combo's linked editor,
' and keeps the itemtable flags in step.
Option Strict On
Option Explicit On

Imports System
Imports System.Data.SqlTypes
Imports System.Web.Services.Protocols
Imports System.Collections.Generic

Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.CSV.Exceptions
Imports Jalnorex.Ixvorio.Framework.Library.CSV.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway.Wrapper

Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Data.NkyKoyouKbnData
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway.Wrapper

Imports GrapeCity.Win.MultiRow


Partial Public Class frmNkyShoyoLayoutInfo
    Inherits frmNkyTreePageBase

#Region "画面項目設定"

    ''' <summary>
    ''' コントロールと項目テーブル
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetControlsValue()

        '支給コントール
        cboShikyu(1) = cboShikyu01
        ' Slots are numbered from 1 and indices 6 to 12 are left unassigned here, so every loop
        ' over cboShikyu or txtShikyu must skip them.
        cboShikyu(2) = cboShikyu02
        cboShikyu(3) = cboShikyu03
        cboShikyu(4) = cboShikyu04
        cboShikyu(5) = cboShikyu05
        cboShikyu(13) = cboShikyu13
        cboShikyu(14) = cboShikyu14
        cboShikyu(15) = cboShikyu15
        cboShikyu(16) = cboShikyu16
        cboShikyu(17) = cboShikyu17
        cboShikyu(18) = cboShikyu18

        ' Text slots use the same indices as the combo slots, so index n pairs cboShikyu(n) with
        ' txtShikyu(n).
        txtShikyu(1) = txtShikyu01
        txtShikyu(2) = txtShikyu02
        txtShikyu(3) = txtShikyu03
        txtShikyu(4) = txtShikyu04
        txtShikyu(5) = txtShikyu05
        txtShikyu(13) = txtShikyu13
        txtShikyu(14) = txtShikyu14
        txtShikyu(15) = txtShikyu15
        txtShikyu(16) = txtShikyu16
        txtShikyu(17) = txtShikyu17
        txtShikyu(18) = txtShikyu18

        '控除コントール
        cboKojo(1) = cboKojo01
        ' Deduction slots leave 9 to 12 unassigned, and the loops over cboKojo and txtKojo skip
        ' that gap.
        cboKojo(2) = cboKojo02
        cboKojo(3) = cboKojo03
        cboKojo(4) = cboKojo04
        cboKojo(5) = cboKojo05
        cboKojo(6) = cboKojo06
        cboKojo(7) = cboKojo07
        cboKojo(8) = cboKojo08
        cboKojo(13) = cboKojo13
        cboKojo(14) = cboKojo14
        cboKojo(15) = cboKojo15
        cboKojo(16) = cboKojo16
        cboKojo(17) = cboKojo17
        cboKojo(18) = cboKojo18
        cboKojo(19) = cboKojo19
        cboKojo(20) = cboKojo20
        cboKojo(21) = cboKojo21

        txtKojo(1) = txtKojo01
        txtKojo(2) = txtKojo02
        txtKojo(3) = txtKojo03
        txtKojo(4) = txtKojo04
        txtKojo(5) = txtKojo05
        txtKojo(6) = txtKojo06
        txtKojo(7) = txtKojo07
        txtKojo(8) = txtKojo08
        txtKojo(13) = txtKojo13
        txtKojo(14) = txtKojo14
        txtKojo(15) = txtKojo15
        txtKojo(16) = txtKojo16
        txtKojo(17) = txtKojo17
        txtKojo(18) = txtKojo18
        txtKojo(19) = txtKojo19
        txtKojo(20) = txtKojo20
        txtKojo(21) = txtKojo21

        '帳票設定子コントール
        cboOther(1) = cboOther01
        ' Only two report-setting slots exist, and their loops run from 1 to 2 with no gaps.
        cboOther(2) = cboOther02

        txtOther(1) = txtOther01
        txtOther(2) = txtOther02

    End Sub

    ''' <summary>
    ''' 給与項目から値設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetComboAndTextVaule(ByVal controlsName As String, ByVal type As Integer, ByVal mode As Boolean, Optional combo As JalnorexComboEditor = Nothing)

        Dim itemIndex As Integer

        Dim targetText As JalnorexResultTextEditor

        ' Characters 3 to 5 of the name pick the group; for example "cboKojo05".Substring(3, 3)
        ' gives "Koj". A name shorter than six characters throws ArgumentOutOfRangeException.
        Select Case controlsName.Substring(3, 3)
            Case STR_SHI
                '支給
                For itemIndex = 1 To 18
                    Select Case itemIndex
                        ' 6 to 12 have no controls, and 18 holds the fixed TOTAL_PAID text set in
                        ' SetGamenItemData, so slot 18 is never changed here.
                        Case 6 To 12, 18
                            Continue For
                    End Select
                    ' Only the slot whose combo name equals controlsName is changed; the others
                    ' are passed over.
                    If controlsName.Equals(cboShikyu(itemIndex).Name) Then
                        If 1 = type OrElse 2 = type Then
                            ' The index is reset before Text is read, so the name written next
                            ' comes from item 0, not from the earlier selection.
                            cboShikyu(itemIndex).SelectedIndex = 0
                            '項目名表示
                            If False = mode Then
                                txtShikyu(itemIndex).DBValue = SplitString(cboShikyu(itemIndex).Text)
                            Else
                                txtShikyu(itemIndex).DBValue = String.Empty
                            End If
                            ' Removing first replaces any existing flag, because Add on its own
                            ' throws when the key is already present.
                            itemtable.Remove(cboShikyu(itemIndex).Name)
                            itemtable.Add(cboShikyu(itemIndex).Name, False)
                            SetRendoOnly(txtShikyu(itemIndex), True)
                        ElseIf 3 = type Then
                            ' Type 3 needs combo; if it is Nothing, combo.Name throws. The flag
                            ' moves from this slot (set False below) to combo (set True).
                            itemtable.Remove(combo.Name)
                            itemtable.Add(combo.Name, True)

                            ' The text must be copied to combo's linked text box before this
                            ' slot's text is cleared below, or it is lost. DirectCast throws if
                            ' the linked entry is not a JalnorexResultTextEditor.
                            targetText = DirectCast(cboControlsTable.Item(combo.Name), JalnorexResultTextEditor)
                            targetText.DBValue = txtShikyu(itemIndex).Text
                            ' The receiving editor gets SetRendoOnly False and the emptied slot
                            ' gets True, so the two editors end with opposite settings.
                            SetRendoOnly(targetText, False)

                            cboShikyu(itemIndex).SelectedIndex = 0
                            '項目名表示
                            txtShikyu(itemIndex).DBValue = String.Empty
                            itemtable.Remove(cboShikyu(itemIndex).Name)
                            itemtable.Add(cboShikyu(itemIndex).Name, False)
                            SetRendoOnly(txtShikyu(itemIndex), True)
                        Else
                            ' For any type other than 1, 2 or 3, only the text is refreshed from
                            ' the current combo text, and only when mode is False. itemtable and
                            ' SetRendoOnly are left unchanged.
                            If False = mode Then
                                txtShikyu(itemIndex).DBValue = SplitString(cboShikyu(itemIndex).Text)
                            End If
                        End If
                    End If
                Next itemIndex
            Case STR_KOJ
                '控除"
                For itemIndex = 1 To 21
                    Select Case itemIndex
                        ' 9 to 12 have no controls; 7 and 19 to 21 hold fixed texts from
                        ' SetGamenItemData, so only 1 to 6, 8 and 13 to 18 are handled.
                        Case 7, 9 To 12, 19, 20, 21
                            Continue For
                    End Select
                    If controlsName.Equals(cboKojo(itemIndex).Name) Then
                        If 1 = type OrElse 2 = type Then
                            cboKojo(itemIndex).SelectedIndex = 0
                            '項目名表示
                            If False = mode Then
                                txtKojo(itemIndex).DBValue = SplitString(cboKojo(itemIndex).Text)
                            Else
                                txtKojo(itemIndex).DBValue = String.Empty
                            End If
                            itemtable.Remove(cboKojo(itemIndex).Name)
                            itemtable.Add(cboKojo(itemIndex).Name, False)
                            SetRendoOnly(txtKojo(itemIndex), True)
                        ElseIf 3 = type Then
                            itemtable.Remove(combo.Name)
                            itemtable.Add(combo.Name, True)

                            ' As in the payment group, the text is copied out before this slot is
                            ' cleared, or it would be lost.
                            targetText = DirectCast(cboControlsTable.Item(combo.Name), JalnorexResultTextEditor)
                            targetText.DBValue = txtKojo(itemIndex).Text
                            SetRendoOnly(targetText, False)

                            cboKojo(itemIndex).SelectedIndex = 0
                            '項目名表示
                            txtKojo(itemIndex).DBValue = String.Empty
                            itemtable.Remove(cboKojo(itemIndex).Name)
                            itemtable.Add(cboKojo(itemIndex).Name, False)
                            SetRendoOnly(txtKojo(itemIndex), True)
                        Else
                            If False = mode Then
                                txtKojo(itemIndex).DBValue = SplitString(cboKojo(itemIndex).Text)
                            End If
                        End If
                    End If
                Next itemIndex

            Case STR_OTH
                '帳票設定子コード
                For itemIndex = 1 To 2
                    ' Both report-setting slots take part, since no index is skipped here.
                    If controlsName.Equals(cboOther(itemIndex).Name) Then
                        If 1 = type OrElse 2 = type Then
                            cboOther(itemIndex).SelectedIndex = 0
                            '項目名表示
                            If False = mode Then
                                txtOther(itemIndex).DBValue = SplitString(cboOther(itemIndex).Text)
                            Else
                                txtOther(itemIndex).DBValue = String.Empty
                            End If
                            itemtable.Remove(cboOther(itemIndex).Name)
                            itemtable.Add(cboOther(itemIndex).Name, False)
                            SetRendoOnly(txtOther(itemIndex), True)
                        ElseIf 3 = type Then
                            itemtable.Remove(combo.Name)
                            itemtable.Add(combo.Name, True)

                            targetText = DirectCast(cboControlsTable.Item(combo.Name), JalnorexResultTextEditor)
                            targetText.DBValue = txtOther(itemIndex).Text
                            SetRendoOnly(targetText, False)

                            cboOther(itemIndex).SelectedIndex = 0
                            '項目名表示
                            txtOther(itemIndex).DBValue = String.Empty
                            itemtable.Remove(cboOther(itemIndex).Name)
                            itemtable.Add(cboOther(itemIndex).Name, False)
                            SetRendoOnly(txtOther(itemIndex), True)
                        Else
                            If False = mode Then
                                txtOther(itemIndex).DBValue = SplitString(cboOther(itemIndex).Text)
                            End If
                        End If
                    End If
                Next itemIndex

            ' A name whose three-character group matches no constant is ignored without error.
            Case Else

        End Select

    End Sub

    ''' <summary>
    ''' コンボデータセット
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetKoyouKbnData()
        ' When there are no rows, the combo, layoutKoyouKbnID and selectIndex keep their earlier
        ' values.
        Dim row() As M_NkyKoyouKbnRow = NkyShoyoKbnRow
        '雇用区分コンボデータセット
        If 0 < row.Length Then
            For i = 0 To row.Length - 1
                ' Items are appended to whatever the combo already holds; the list is not cleared
                ' first.
                cboKoyouKbn.Items.Add(Nothing, NStr(row(i).NKoyouKbnName), NStr(row(i).NKoyouKbnID))
            Next
            ' The ID is taken from row 0 to match the first item, which is selected on the next
            ' line, so selectIndex becomes 0.
            layoutKoyouKbnID = NInt(row(0).NKoyouKbnID)
            cboKoyouKbn.SelectedIndex = 0
            selectIndex = cboKoyouKbn.SelectedIndex
        End If
    End Sub

    ''' <summary>
    ''' 画面を初期化する
    ''' </summary>
    ''' <param name="flag"></param>
    ''' <remarks></remarks>
    Private Sub SetGamenItemData(flag As Boolean)
        ' flag is passed unchanged to the item loaders. It affects only the branch that has layout
        ' rows.
        Dim row() As NkyShoyoLayoutData.M_NkyShoyoLayoutRow = NkyShoyoLayoutRow
        '基幹データがある時
        If 0 < row.Length Then

            Dim layouRow As NkyShoyoLayoutData.M_NkyShoyoLayoutRow

            For index As Integer = 0 To row.Length - 1

                layouRow = row(index)
                ' These form-level fields are the input that the SetDataOf methods read directly,
                ' so they must be set before the dispatch below. Each row overwrites the values
                ' left by the previous row.
                koumokuIDLayout = NInt(layouRow.NKoumokuID)
                koumokuLayoutKbn = NStr(layouRow.NKoumokuKbn)
                koumokuDisplayName = NStr(layouRow.NKoumokuDisplayName)
                koumokuHyojiNameKbn = NBool(layouRow.NKoumokuHyojiNameKbn)
                koumokuLayoutID = NInt(layouRow.NKoumokuLayoutID)
                '制御情報.レイアウトID が 201 から 218 であれば、基幹.表示項目設定 より支給項目データをセット
                If 201 <= koumokuLayoutID AndAlso koumokuLayoutID <= 218 Then
                    SetDataOfShikyuItems(flag)
                End If
                '制御情報.レイアウトID が 301 から 321 であれば、基幹.表示項目設定 より控除項目データをセット
                If 301 <= koumokuLayoutID AndAlso koumokuLayoutID <= 321 Then
                    SetDataOfKojyoItems(flag)
                End If

                '制御情報.項目コード  が 401、402の場合、項目データを取得する()
                If 401 = koumokuLayoutID OrElse 402 = koumokuLayoutID Then
                    ' The three ID ranges do not overlap, so each layout row triggers at most one
                    ' loader.
                    SetDataOfOtherItems(flag)
                End If
            Next index
            '基幹データがない時
        Else
            ' loadFalg is cleared only when there is no layout data.
            loadFalg = False

            For i = 1 To 18

                Select Case i
                    Case 6 To 12
                        Continue For

                    ' Slot 18 always gets the fixed total text. SetComboAndTextVaule skips this
                    ' slot, so the text stays.
                    Case 18
                        txtShikyu(i).DBValue = TOTAL_PAID

                    Case Else
                        txtShikyu(i).DBValue = String.Empty

                End Select
                cboShikyu(i).SelectedIndex = 0
                ' These Add calls are not preceded by Remove, so they throw if the names are
                ' already keys. This branch expects itemtable and txtControlsTable to hold none of
                ' them yet.
                itemtable.Add(cboShikyu(i).Name, False)
                ' txtControlsTable maps a text editor name back to its combo, the reverse of
                ' cboControlsTable, which maps a combo name to its text editor.
                txtControlsTable.Add(txtShikyu(i).Name, cboShikyu(i))
                SetRendoOnly(txtShikyu(i), True)

            Next i
            For i = 1 To 21
                Select Case i
                    Case 9 To 12
                        Continue For
                    Case 7
                        ' Slots 7, 19, 20 and 21 get fixed texts, and these are exactly the
                        ' deduction slots SetComboAndTextVaule skips.
                        txtKojo(i).DBValue = DELETE_BY_LAW
                    Case 19
                        txtKojo(i).DBValue = DELETE_TOTAL
                    Case 20
                        txtKojo(i).DBValue = ADJUST
                    Case 21
                        txtKojo(i).DBValue = DELETE_TOTAL_ALL
                    Case Else
                        txtKojo(i).DBValue = String.Empty
                End Select

                cboKojo(i).SelectedIndex = 0
                itemtable.Add(cboKojo(i).Name, False)
                txtControlsTable.Add(txtKojo(i).Name, cboKojo(i))
                SetRendoOnly(txtKojo(i), True)
            Next i

            ' Report-setting slots have no fixed texts and all start empty.
            For i = 1 To 2
                cboOther(i).SelectedIndex = 0
                txtOther(i).DBValue = String.Empty
                itemtable.Add(cboOther(i).Name, False)
                txtControlsTable.Add(txtOther(i).Name, cboOther(i))
                SetRendoOnly(txtOther(i), True)
            Next i
        End If
    End Sub

    ''' <summary>
    ''' 支給項目データ（201～218）をセットする
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetDataOfShikyuItems(flag As Boolean)
        ' The flag starts True, meaning no source rows were found. Any branch that finds rows
        ' clears it, which stops the blank fallback call at the end.
        Dim setNKoumokuName As Boolean = True
        Select Case koumokuLayoutID
            ' IDs 212 to 218 load no data and also skip the fallback call.
            Case Is > 211
                setNKoumokuName = False
            Case Else
                '基幹.支給項目
                '制御情報.項目コード  (control_details)基幹.表示項目設定より支給項目データを取得する
                Dim rowShikyuYotei() As NkyShoyoShikyuData.M_NkyShoyoShikyuRow = NkyShoyoShikyuYoteiRow
                '支給テーブルの場合
                If 0 < rowShikyuYotei.Length Then
                    '項目名が変わらない場合は項目コードは一回しか通ていない場合は名前を取得する
                    setNKoumokuName = False
                    For i = 0 To rowShikyuYotei.Length - 1

                        ' The display name is replaced only when koumokuHyojiNameKbn is False and
                        ' both ID and Kbn match. The last matching row wins, and SetComboData
                        ' calls made before that row see the earlier value.
                        If koumokuHyojiNameKbn = False Then
                            If koumokuIDLayout = NInt(rowShikyuYotei(i).NKoumokuID) AndAlso koumokuLayoutKbn.Equals(NStr(rowShikyuYotei(i).NKoumokuKbn)) Then
                                koumokuDisplayName = NStr(rowShikyuYotei(i).NKoumokuName)
                            End If
                        End If
                        ' "1" is passed for these rows and "2" for the user rows below, so
                        ' SetComboData receives the source of each row.
                        SetComboData(NInt(rowShikyuYotei(i).NKoumokuID), NStr(rowShikyuYotei(i).NKoumokuName), "1", NStr(rowShikyuYotei(i).NKoumokuKbn), flag)
                    Next

                End If
                '支給（ユーザー項目）用のデータ取得処理を行う
                Dim rowShikyu As NkyShoyoShikyuData.M_NkyShoyoShikyuRow() = NkyShoyoShikyuUserRow
                If 0 < rowShikyu.Length Then
                    setNKoumokuName = False

                    For i As Integer = 0 To rowShikyu.Length - 1

                        If koumokuHyojiNameKbn = False Then
                            If koumokuIDLayout = NInt(rowShikyu(i).NKoumokuID) AndAlso koumokuLayoutKbn.Equals(NStr(rowShikyu(i).NKoumokuKbn)) Then
                                koumokuDisplayName = NStr(rowShikyu(i).NKoumokuName)
                            End If
                        End If
                        ' hyojiJunjo is set only for user rows. The calls in the loop above
                        ' receive whatever value the field already held.
                        hyojiJunjo = NInt(rowShikyu(i).NHyojiJunjo)
                        SetComboData(NInt(rowShikyu(i).NKoumokuID), NStr(rowShikyu(i).NKoumokuName), "2", NStr(rowShikyu(i).NKoumokuKbn), flag)
                    Next

                End If
        End Select
        ' This runs only for IDs up to 211 when both row lists are empty. For example, ID 203 with
        ' no rows gives one call with ID 0, an empty name, "3" as the fourth argument and flag
        ' False, whatever the caller passed.
        If setNKoumokuName = True Then

            koumokuDisplayName = String.Empty
            hyojiJunjo = 0
            SetComboData(0, String.Empty, String.Empty, "3", False)

        End If
    End Sub

    ''' <summary>
    ''' 控除項目データをセットする
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetDataOfKojyoItems(flag As Boolean)
        ' Same pattern as the payment loader: the flag stays True only if the branch for this ID
        ' finds no rows.
        Dim setNKoumokuName As Boolean = True
        Select Case koumokuLayoutID
            '判定②に該当する場合
            Case 301, 302, 303, 304, 305, 306
                '基幹.社保等項目データセット

                Dim rowShakaiToh() As NkyShoyoKojoData.M_NkyShoyoKojoRow = NkyShoyoKojoShaHoRow
                ' IDs 301 to 306 load the social-insurance rows, passing "3".
                If 0 < rowShakaiToh.Length Then
                    setNKoumokuName = False
                    For i As Integer = 0 To rowShakaiToh.Length - 1

                        If koumokuHyojiNameKbn = False Then
                            If koumokuIDLayout = NInt(rowShakaiToh(i).NKoumokuID) AndAlso koumokuLayoutKbn.Equals(NStr(rowShakaiToh(i).NKoumokuKbn)) Then
                                koumokuDisplayName = NStr(rowShakaiToh(i).NKoumokuName)
                            End If
                        End If
                        SetComboData(NInt(rowShakaiToh(i).NKoumokuID), NStr(rowShakaiToh(i).NKoumokuName), "3", NStr(rowShakaiToh(i).NKoumokuKbn), flag)

                    Next
                End If
            '判定③に該当する場合
            Case 308
                ' Only ID 308 loads the tax rows, passing "4".
                Dim rowKojyoZei() As NkyShoyoKojoData.M_NkyShoyoKojoRow = NkyShoyoKojoZeiRow
                '税関連項目データセット
                If 0 < rowKojyoZei.Length Then
                    setNKoumokuName = False
                    For i As Integer = 0 To rowKojyoZei.Length - 1

                        If koumokuHyojiNameKbn = False Then
                            If koumokuIDLayout = NInt(rowKojyoZei(i).NKoumokuID) AndAlso koumokuLayoutKbn.Equals(NStr(rowKojyoZei(i).NKoumokuKbn)) Then

                                koumokuDisplayName = NStr(rowKojyoZei(i).NKoumokuName)

                            End If
                        End If
                        SetComboData(NInt(rowKojyoZei(i).NKoumokuID), NStr(rowKojyoZei(i).NKoumokuName), "4", NStr(rowKojyoZei(i).NKoumokuKbn), flag)

                    Next
                End If
            '基幹.控除項目
            Case 307, 309, 310, 311, 312, 313, 314, 315, 316, 317
                ' IDs 307 and 309 to 317 load two lists in turn. If either list is non-empty, the
                ' fallback call is suppressed.
                Dim rowOutZei() As NkyShoyoKojoData.M_NkyShoyoKojoRow = NkyShoyoKojoOutZeiRow
                If 0 < rowOutZei.Length Then
                    setNKoumokuName = False
                    For i As Integer = 0 To rowOutZei.Length - 1

                        If koumokuHyojiNameKbn = False Then
                            If koumokuIDLayout = NInt(rowOutZei(i).NKoumokuID) AndAlso koumokuLayoutKbn.Equals(NStr(rowOutZei(i).NKoumokuKbn)) Then

                                koumokuDisplayName = NStr(rowOutZei(i).NKoumokuName)

                            End If
                        End If
                        SetComboData(NInt(rowOutZei(i).NKoumokuID), NStr(rowOutZei(i).NKoumokuName), "5", NStr(rowOutZei(i).NKoumokuKbn), flag)

                    Next
                End If
                ' User deduction rows come after the rows above, so their SetComboData calls come
                ' later in the sequence.
                Dim rowKojo() As NkyShoyoKojoData.M_NkyShoyoKojoRow = NkyShoyoKojoUserRow
                If 0 < rowKojo.Length Then
                    setNKoumokuName = False

                    For i As Integer = 0 To rowKojo.Length - 1

                        If koumokuHyojiNameKbn = False Then
                            If koumokuIDLayout = NInt(rowKojo(i).NKoumokuID) AndAlso koumokuLayoutKbn.Equals(NStr(rowKojo(i).NKoumokuKbn)) Then
                                koumokuDisplayName = NStr(rowKojo(i).NKoumokuName)
                            End If
                        End If
                        ' As with payment user rows, hyojiJunjo is set before each user-row call
                        ' but not for the "5" rows.
                        hyojiJunjo = NInt(rowKojo(i).NHyojiJunjo)
                        SetComboData(NInt(rowKojo(i).NKoumokuID), NStr(rowKojo(i).NKoumokuName), "6", NStr(rowKojo(i).NKoumokuKbn), flag)

                    Next

                End If
            Case Else
                ' IDs 318 to 321 end here, for example 320: no rows are loaded and the fallback
                ' call is skipped.
                setNKoumokuName = False
        End Select
        If setNKoumokuName = True Then

            koumokuDisplayName = String.Empty
            hyojiJunjo = 0
            ' For example, ID 308 with an empty tax list gives one blank call. Here the fourth
            ' argument is "4", while the payment fallback passes "3" in the same position.
            SetComboData(0, String.Empty, String.Empty, "4", False)

        End If
    End Sub
#End Region

End Class
