' Toggles or re-applies the override state of one row of payment-date inputs, choosing the row
' from whichever text box currently has focus. There are twelve salary rows and five bonus rows,
' and each row has a day box, a month box and a calendar button. The two boxes of a row are kept
' at one shared IsOverWrite value, and the row's calendar button is enabled only while that value
' is True. Switching the value off writes the stored date back through SetKyuyoShikyubi or
' SetShoyoShikyubi. m_changeFlg stays True for the whole body, so any code reached from those
' writers sees it set.
#Region "Imports"
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library.CSV
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.Library.InputValidate
#End Region

Partial Public Class frmNkyShainShikyuDateInfo
    Inherits frmNkyBase

#Region "プライベート関数定義"

    '''----------------------------------------------------------------------
    ''' <summary>
    '''     Change　支給日の上書き状態を設定する
    ''' </summary>
    ''' <param name="selfFlg">入力(デフォルト値:False)
    '''    False:ユーザー操作によるChangeイベントを契機に処理が呼び出された場合
    '''    True:処理内部より呼び出された場合
    ''' </param>
    '''----------------------------------------------------------------------
    Private Sub UwakagiChange(Optional selfFlg As Boolean = False)
        ' フラグをON
        m_changeFlg = True

        ' Salary rows are read by zero-based position: index 0 feeds the month 1 boxes and
        ' btnCalendar1, and index 11 feeds month 12 and btnCalendar12. Restoring month n reads
        ' index n-1, so the array must hold at least n rows when that branch runs. Month 12
        ' therefore needs twelve rows, or the index throws.
        Dim kyuyoShikyubiList() As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow = Me.nkyKyuyoShikyubi
        ' Bonus rows map the same way: index 0 is payment 1 with btnCalendar13, and index 4 is
        ' payment 5 with btnCalendar17. The calendar button number is the bonus number plus 12.
        ' Restoring payment n needs at least n elements here.
        Dim shoyoShikyuList() As NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow = Me.nkyShoyoShikyubi

        ' 支払日情報の参照元
        Select Case True

            '支払日情報．給与１月　参照日
            Case txtShikyubiDay1.Focused
                ' 参照日の制御
                If Not selfFlg Then
                    ' Select Case True runs only the first case whose box reports Focused. If none
                    ' of the 34 boxes has focus, only m_changeFlg is touched. Only a
                    ' user-triggered call flips the focused box; with selfFlg True the current
                    ' value is kept and just propagated. Example: Day1 is False, and a user change
                    ' makes it True; a second change makes it False again.
                    txtShikyubiDay1.IsOverWrite = Not txtShikyubiDay1.IsOverWrite
                End If
                ' 参照月の制御
                txtShikyubiMonth1.IsOverWrite = txtShikyubiDay1.IsOverWrite
                ' ボタンの制御
                If txtShikyubiDay1.IsOverWrite Then
                    ' The month box was synced on the line above, so both boxes of row 1 are now
                    ' in override mode and the row's calendar button is enabled.
                    btnCalendar1.Enabled = True
                Else
                    ' テキスト内容を戻す
                    SetKyuyoShikyubi(NullReplace.NInt(kyuyoShikyubiList(0).NTsuki), NullReplace.NStr(kyuyoShikyubiList(0).NShikyubi), False)
                    ' Override is off here. The stored month and date of element 0 have just been
                    ' written back with a third argument of False, and only then is the button
                    ' disabled. The month box was reset before that call, so SetKyuyoShikyubi
                    ' already sees both boxes out of override.
                    btnCalendar1.Enabled = False
                End If

            '支払日情報．給与２月　参照日
            Case txtShikyubiDay2.Focused
                ' 参照日の制御
                If Not selfFlg Then
                    ' The same toggle applies to salary month 2. selfFlg True skips it, so an
                    ' internal caller can re-run the sync and restore without inverting the state
                    ' a second time.
                    txtShikyubiDay2.IsOverWrite = Not txtShikyubiDay2.IsOverWrite
                End If
                ' 参照月の制御
                txtShikyubiMonth2.IsOverWrite = txtShikyubiDay2.IsOverWrite
                ' ボタンの制御
                If txtShikyubiDay2.IsOverWrite Then
                    ' Enabling follows the shared flag, never the focus itself, so a row whose box
                    ' loses focus keeps its button state until another call.
                    btnCalendar2.Enabled = True
                Else
                    ' テキスト内容を戻す
                    SetKyuyoShikyubi(NullReplace.NInt(kyuyoShikyubiList(1).NTsuki), NullReplace.NStr(kyuyoShikyubiList(1).NShikyubi), False)
                    ' Element 1 supplies the month-2 restore values; the array needs at least two
                    ' rows to reach this line.
                    btnCalendar2.Enabled = False
                End If

            '支払日情報．給与３月　参照日
            Case txtShikyubiDay3.Focused
                ' 参照日の制御
                If Not selfFlg Then
                    ' Worked example with selfFlg True and Day3 already False: no flip happens,
                    ' Month3 is set False, element 2 is rewritten into the row, and btnCalendar3
                    ' is disabled. Repeating the call gives the same result.
                    txtShikyubiDay3.IsOverWrite = Not txtShikyubiDay3.IsOverWrite
                End If
                ' 参照月の制御
                txtShikyubiMonth3.IsOverWrite = txtShikyubiDay3.IsOverWrite
                ' ボタンの制御
                If txtShikyubiDay3.IsOverWrite Then
                    ' Only the row-3 button changes here; the other sixteen calendar buttons keep
                    ' whatever state they had.
                    btnCalendar3.Enabled = True
                Else
                    ' テキスト内容を戻す
                    SetKyuyoShikyubi(NullReplace.NInt(kyuyoShikyubiList(2).NTsuki), NullReplace.NStr(kyuyoShikyubiList(2).NShikyubi), False)
                    ' The restore reads element 2 through NullReplace.NInt and NullReplace.NStr
                    ' before the button is locked.
                    btnCalendar3.Enabled = False
                End If

            '支払日情報．給与４月　参照日
            Case txtShikyubiDay4.Focused
                ' 参照日の制御
                If Not selfFlg Then
                    ' Month 4 follows the pattern: the focused day box decides, and its partner
                    ' month box copies it.
                    txtShikyubiDay4.IsOverWrite = Not txtShikyubiDay4.IsOverWrite
                End If
                ' 参照月の制御
                txtShikyubiMonth4.IsOverWrite = txtShikyubiDay4.IsOverWrite
                ' ボタンの制御
                If txtShikyubiDay4.IsOverWrite Then
                    ' The button for the same row number is enabled when the shared flag is True.
                    btnCalendar4.Enabled = True
                Else
                    ' テキスト内容を戻す
                    SetKyuyoShikyubi(NullReplace.NInt(kyuyoShikyubiList(3).NTsuki), NullReplace.NStr(kyuyoShikyubiList(3).NShikyubi), False)
                    ' Element 3 feeds the restore for month 4, so the salary array must hold at
                    ' least four rows when this runs.
                    btnCalendar4.Enabled = False
                End If

            '支払日情報．給与５月　参照日
            Case txtShikyubiDay5.Focused
                ' 参照日の制御
                If Not selfFlg Then
                    ' Salary month 5 is toggled only when the call comes from a user change.
                    txtShikyubiDay5.IsOverWrite = Not txtShikyubiDay5.IsOverWrite
                End If
                ' 参照月の制御
                txtShikyubiMonth5.IsOverWrite = txtShikyubiDay5.IsOverWrite
                ' ボタンの制御
                If txtShikyubiDay5.IsOverWrite Then
                    ' The calendar button mirrors the override flag just copied to both boxes.
                    btnCalendar5.Enabled = True
                Else
                    ' テキスト内容を戻す
                    SetKyuyoShikyubi(NullReplace.NInt(kyuyoShikyubiList(4).NTsuki), NullReplace.NStr(kyuyoShikyubiList(4).NShikyubi), False)
                    ' Element 4 of the salary array supplies month 5's stored values.
                    btnCalendar5.Enabled = False
                End If

            '支払日情報．給与６月　参照日
            Case txtShikyubiDay6.Focused
                ' 参照日の制御
                If Not selfFlg Then
                    ' Salary month 6 uses the same flip-then-mirror order: the partner box is set
                    ' from the focused one, never the reverse.
                    txtShikyubiDay6.IsOverWrite = Not txtShikyubiDay6.IsOverWrite
                End If
                ' 参照月の制御
                txtShikyubiMonth6.IsOverWrite = txtShikyubiDay6.IsOverWrite
                ' ボタンの制御
                If txtShikyubiDay6.IsOverWrite Then
                    btnCalendar6.Enabled = True
                Else
                    ' テキスト内容を戻す
                    SetKyuyoShikyubi(NullReplace.NInt(kyuyoShikyubiList(5).NTsuki), NullReplace.NStr(kyuyoShikyubiList(5).NShikyubi), False)
                    ' Element 5 feeds month 6 before its button is locked.
                    btnCalendar6.Enabled = False
                End If

            '支払日情報．給与７月　参照日
            Case txtShikyubiDay7.Focused
                ' 参照日の制御
                If Not selfFlg Then
                    ' Salary month 7 is toggled unless the call is internal.
                    txtShikyubiDay7.IsOverWrite = Not txtShikyubiDay7.IsOverWrite
                End If
                ' 参照月の制御
                txtShikyubiMonth7.IsOverWrite = txtShikyubiDay7.IsOverWrite
                ' ボタンの制御
                If txtShikyubiDay7.IsOverWrite Then
                    btnCalendar7.Enabled = True
                Else
                    ' テキスト内容を戻す
                    SetKyuyoShikyubi(NullReplace.NInt(kyuyoShikyubiList(6).NTsuki), NullReplace.NStr(kyuyoShikyubiList(6).NShikyubi), False)
                    ' Element 6 is restored for month 7.
                    btnCalendar7.Enabled = False
                End If

            '支払日情報．給与８月　参照日
            Case txtShikyubiDay8.Focused
                ' 参照日の制御
                If Not selfFlg Then
                    ' Salary month 8 follows the same sequence.
                    txtShikyubiDay8.IsOverWrite = Not txtShikyubiDay8.IsOverWrite
                End If
                ' 参照月の制御
                txtShikyubiMonth8.IsOverWrite = txtShikyubiDay8.IsOverWrite
                ' ボタンの制御
                If txtShikyubiDay8.IsOverWrite Then
                    btnCalendar8.Enabled = True
                Else
                    ' テキスト内容を戻す
                    SetKyuyoShikyubi(NullReplace.NInt(kyuyoShikyubiList(7).NTsuki), NullReplace.NStr(kyuyoShikyubiList(7).NShikyubi), False)
                    ' Element 7 supplies month 8's stored values.
                    btnCalendar8.Enabled = False
                End If

            '支払日情報．給与９月　参照日
            Case txtShikyubiDay9.Focused
                ' 参照日の制御
                If Not selfFlg Then
                    ' Salary month 9 is toggled from the focused day box.
                    txtShikyubiDay9.IsOverWrite = Not txtShikyubiDay9.IsOverWrite
                End If
                ' 参照月の制御
                txtShikyubiMonth9.IsOverWrite = txtShikyubiDay9.IsOverWrite
                ' ボタンの制御
                If txtShikyubiDay9.IsOverWrite Then
                    btnCalendar9.Enabled = True
                Else
                    ' テキスト内容を戻す
                    SetKyuyoShikyubi(NullReplace.NInt(kyuyoShikyubiList(8).NTsuki), NullReplace.NStr(kyuyoShikyubiList(8).NShikyubi), False)
                    ' Element 8 is restored for month 9.
                    btnCalendar9.Enabled = False
                End If

            '支払日情報．給与１０月　参照日
            Case txtShikyubiDay10.Focused
                ' 参照日の制御
                If Not selfFlg Then
                    ' Salary month 10: the box numbering is one higher than the array index, here
                    ' element 9.
                    txtShikyubiDay10.IsOverWrite = Not txtShikyubiDay10.IsOverWrite
                End If
                ' 参照月の制御
                txtShikyubiMonth10.IsOverWrite = txtShikyubiDay10.IsOverWrite
                ' ボタンの制御
                If txtShikyubiDay10.IsOverWrite Then
                    btnCalendar10.Enabled = True
                Else
                    ' テキスト内容を戻す
                    SetKyuyoShikyubi(NullReplace.NInt(kyuyoShikyubiList(9).NTsuki), NullReplace.NStr(kyuyoShikyubiList(9).NShikyubi), False)
                    ' Element 9 feeds the month 10 restore.
                    btnCalendar10.Enabled = False
                End If

            '支払日情報．給与１１月　参照日
            Case txtShikyubiDay11.Focused
                ' 参照日の制御
                If Not selfFlg Then
                    ' Salary month 11 is toggled in the same way.
                    txtShikyubiDay11.IsOverWrite = Not txtShikyubiDay11.IsOverWrite
                End If
                ' 参照月の制御
                txtShikyubiMonth11.IsOverWrite = txtShikyubiDay11.IsOverWrite
                ' ボタンの制御
                If txtShikyubiDay11.IsOverWrite Then
                    btnCalendar11.Enabled = True
                Else
                    ' テキスト内容を戻す
                    SetKyuyoShikyubi(NullReplace.NInt(kyuyoShikyubiList(10).NTsuki), NullReplace.NStr(kyuyoShikyubiList(10).NShikyubi), False)
                    ' Element 10 supplies month 11's stored values.
                    btnCalendar11.Enabled = False
                End If

            '支払日情報．給与１２月　参照日
            Case txtShikyubiDay12.Focused
                ' 参照日の制御
                If Not selfFlg Then
                    ' Salary month 12 is the last day-box case; the month-box cases are checked
                    ' only after all twelve day boxes report no focus.
                    txtShikyubiDay12.IsOverWrite = Not txtShikyubiDay12.IsOverWrite
                End If
                ' 参照月の制御
                txtShikyubiMonth12.IsOverWrite = txtShikyubiDay12.IsOverWrite
                ' ボタンの制御
                If txtShikyubiDay12.IsOverWrite Then
                    btnCalendar12.Enabled = True
                Else
                    ' テキスト内容を戻す
                    SetKyuyoShikyubi(NullReplace.NInt(kyuyoShikyubiList(11).NTsuki), NullReplace.NStr(kyuyoShikyubiList(11).NShikyubi), False)
                    ' Element 11 is the highest salary index read, so this branch needs the full
                    ' twelve rows.
                    btnCalendar12.Enabled = False
                End If

            '支払日情報．給与１月　参照月
            Case txtShikyubiMonth1.Focused
                ' 参照月の制御
                If Not selfFlg Then
                    ' The month-box cases mirror the day-box ones with the roles swapped: the
                    ' focused month box is toggled and the day box copies it. A row therefore ends
                    ' in the same state whichever of its two boxes had focus. The row and index
                    ' mapping is unchanged, so month 1 still restores element 0 and drives
                    ' btnCalendar1.
                    txtShikyubiMonth1.IsOverWrite = Not txtShikyubiMonth1.IsOverWrite
                End If
                ' 参照日の制御
                txtShikyubiDay1.IsOverWrite = txtShikyubiMonth1.IsOverWrite
                ' ボタンの制御
                If txtShikyubiMonth1.IsOverWrite Then
                    ' Both boxes now share the True flag, so row 1's calendar button is enabled
                    ' exactly as in the day-box case.
                    btnCalendar1.Enabled = True
                Else
                    ' テキスト内容を戻す
                    SetKyuyoShikyubi(NullReplace.NInt(kyuyoShikyubiList(0).NTsuki), NullReplace.NStr(kyuyoShikyubiList(0).NShikyubi), False)
                    ' The restore call is identical to the day-box branch for row 1, so the result
                    ' depends only on the row, not on which box was focused.
                    btnCalendar1.Enabled = False
                End If

            '支払日情報．給与２月　参照月
            Case txtShikyubiMonth2.Focused
                ' 参照月の制御
                If Not selfFlg Then
                    ' Focus on month box 2 flips its own flag; the day box is then overwritten
                    ' from it.
                    txtShikyubiMonth2.IsOverWrite = Not txtShikyubiMonth2.IsOverWrite
                End If
                ' 参照日の制御
                txtShikyubiDay2.IsOverWrite = txtShikyubiMonth2.IsOverWrite
                ' ボタンの制御
                If txtShikyubiMonth2.IsOverWrite Then
                    btnCalendar2.Enabled = True
                Else
                    ' テキスト内容を戻す
                    SetKyuyoShikyubi(NullReplace.NInt(kyuyoShikyubiList(1).NTsuki), NullReplace.NStr(kyuyoShikyubiList(1).NShikyubi), False)
                    ' Element 1 is written back for month 2.
                    btnCalendar2.Enabled = False
                End If

            '支払日情報．給与３月　参照月
            Case txtShikyubiMonth3.Focused
                ' 参照月の制御
                If Not selfFlg Then
                    ' Month box 3 is the source of the shared flag here.
                    txtShikyubiMonth3.IsOverWrite = Not txtShikyubiMonth3.IsOverWrite
                End If
                ' 参照日の制御
                txtShikyubiDay3.IsOverWrite = txtShikyubiMonth3.IsOverWrite
                ' ボタンの制御
                If txtShikyubiMonth3.IsOverWrite Then
                    btnCalendar3.Enabled = True
                Else
                    ' テキスト内容を戻す
                    SetKyuyoShikyubi(NullReplace.NInt(kyuyoShikyubiList(2).NTsuki), NullReplace.NStr(kyuyoShikyubiList(2).NShikyubi), False)
                    ' Element 2 is restored, the same element as the day-box 3 case.
                    btnCalendar3.Enabled = False
                End If

            '支払日情報．給与４月　参照月
            Case txtShikyubiMonth4.Focused
                ' 参照月の制御
                If Not selfFlg Then
                    ' Month box 4 is toggled for user-triggered calls only.
                    txtShikyubiMonth4.IsOverWrite = Not txtShikyubiMonth4.IsOverWrite
                End If
                ' 参照日の制御
                txtShikyubiDay4.IsOverWrite = txtShikyubiMonth4.IsOverWrite
                ' ボタンの制御
                If txtShikyubiMonth4.IsOverWrite Then
                    btnCalendar4.Enabled = True
                Else
                    ' テキスト内容を戻す
                    SetKyuyoShikyubi(NullReplace.NInt(kyuyoShikyubiList(3).NTsuki), NullReplace.NStr(kyuyoShikyubiList(3).NShikyubi), False)
                    ' Element 3 feeds the month 4 restore.
                    btnCalendar4.Enabled = False
                End If

            '支払日情報．給与５月　参照月
            Case txtShikyubiMonth5.Focused
                ' 参照月の制御
                If Not selfFlg Then
                    ' Month box 5 drives day box 5.
                    txtShikyubiMonth5.IsOverWrite = Not txtShikyubiMonth5.IsOverWrite
                End If
                ' 参照日の制御
                txtShikyubiDay5.IsOverWrite = txtShikyubiMonth5.IsOverWrite
                ' ボタンの制御
                If txtShikyubiMonth5.IsOverWrite Then
                    btnCalendar5.Enabled = True
                Else
                    ' テキスト内容を戻す
                    SetKyuyoShikyubi(NullReplace.NInt(kyuyoShikyubiList(4).NTsuki), NullReplace.NStr(kyuyoShikyubiList(4).NShikyubi), False)
                    ' Element 4 is restored for month 5.
                    btnCalendar5.Enabled = False
                End If

            '支払日情報．給与６月　参照月
            Case txtShikyubiMonth6.Focused
                ' 参照月の制御
                If Not selfFlg Then
                    ' Month box 6 drives day box 6.
                    txtShikyubiMonth6.IsOverWrite = Not txtShikyubiMonth6.IsOverWrite
                End If
                ' 参照日の制御
                txtShikyubiDay6.IsOverWrite = txtShikyubiMonth6.IsOverWrite
                ' ボタンの制御
                If txtShikyubiMonth6.IsOverWrite Then
                    btnCalendar6.Enabled = True
                Else
                    ' テキスト内容を戻す
                    SetKyuyoShikyubi(NullReplace.NInt(kyuyoShikyubiList(5).NTsuki), NullReplace.NStr(kyuyoShikyubiList(5).NShikyubi), False)
                    ' Element 5 is restored for month 6.
                    btnCalendar6.Enabled = False
                End If

            '支払日情報．給与７月　参照月
            Case txtShikyubiMonth7.Focused
                ' 参照月の制御
                If Not selfFlg Then
                    ' Month box 7 drives day box 7.
                    txtShikyubiMonth7.IsOverWrite = Not txtShikyubiMonth7.IsOverWrite
                End If
                ' 参照日の制御
                txtShikyubiDay7.IsOverWrite = txtShikyubiMonth7.IsOverWrite
                ' ボタンの制御
                If txtShikyubiMonth7.IsOverWrite Then
                    btnCalendar7.Enabled = True
                Else
                    ' テキスト内容を戻す
                    SetKyuyoShikyubi(NullReplace.NInt(kyuyoShikyubiList(6).NTsuki), NullReplace.NStr(kyuyoShikyubiList(6).NShikyubi), False)
                    ' Element 6 is restored for month 7.
                    btnCalendar7.Enabled = False
                End If

            '支払日情報．給与８月　参照月
            Case txtShikyubiMonth8.Focused
                ' 参照月の制御
                If Not selfFlg Then
                    ' Month box 8 drives day box 8.
                    txtShikyubiMonth8.IsOverWrite = Not txtShikyubiMonth8.IsOverWrite
                End If
                ' 参照日の制御
                txtShikyubiDay8.IsOverWrite = txtShikyubiMonth8.IsOverWrite
                ' ボタンの制御
                If txtShikyubiMonth8.IsOverWrite Then
                    btnCalendar8.Enabled = True
                Else
                    ' テキスト内容を戻す
                    SetKyuyoShikyubi(NullReplace.NInt(kyuyoShikyubiList(7).NTsuki), NullReplace.NStr(kyuyoShikyubiList(7).NShikyubi), False)
                    ' Element 7 is restored for month 8.
                    btnCalendar8.Enabled = False
                End If

            '支払日情報．給与９月　参照月
            Case txtShikyubiMonth9.Focused
                ' 参照月の制御
                If Not selfFlg Then
                    ' Month box 9 drives day box 9.
                    txtShikyubiMonth9.IsOverWrite = Not txtShikyubiMonth9.IsOverWrite
                End If
                ' 参照日の制御
                txtShikyubiDay9.IsOverWrite = txtShikyubiMonth9.IsOverWrite
                ' ボタンの制御
                If txtShikyubiMonth9.IsOverWrite Then
                    btnCalendar9.Enabled = True
                Else
                    ' テキスト内容を戻す
                    SetKyuyoShikyubi(NullReplace.NInt(kyuyoShikyubiList(8).NTsuki), NullReplace.NStr(kyuyoShikyubiList(8).NShikyubi), False)
                    ' Element 8 is restored for month 9.
                    btnCalendar9.Enabled = False
                End If

            '支払日情報．給与１０月　参照月
            Case txtShikyubiMonth10.Focused
                ' 参照月の制御
                If Not selfFlg Then
                    ' Month box 10 drives day box 10.
                    txtShikyubiMonth10.IsOverWrite = Not txtShikyubiMonth10.IsOverWrite
                End If
                ' 参照日の制御
                txtShikyubiDay10.IsOverWrite = txtShikyubiMonth10.IsOverWrite
                ' ボタンの制御
                If txtShikyubiMonth10.IsOverWrite Then
                    btnCalendar10.Enabled = True
                Else
                    ' テキスト内容を戻す
                    SetKyuyoShikyubi(NullReplace.NInt(kyuyoShikyubiList(9).NTsuki), NullReplace.NStr(kyuyoShikyubiList(9).NShikyubi), False)
                    ' Element 9 is restored for month 10.
                    btnCalendar10.Enabled = False
                End If

            '支払日情報．給与１１月　参照月
            Case txtShikyubiMonth11.Focused
                ' 参照月の制御
                If Not selfFlg Then
                    ' Month box 11 drives day box 11.
                    txtShikyubiMonth11.IsOverWrite = Not txtShikyubiMonth11.IsOverWrite
                End If
                ' 参照日の制御
                txtShikyubiDay11.IsOverWrite = txtShikyubiMonth11.IsOverWrite
                ' ボタンの制御
                If txtShikyubiMonth11.IsOverWrite Then
                    btnCalendar11.Enabled = True
                Else
                    ' テキスト内容を戻す
                    SetKyuyoShikyubi(NullReplace.NInt(kyuyoShikyubiList(10).NTsuki), NullReplace.NStr(kyuyoShikyubiList(10).NShikyubi), False)
                    ' Element 10 is restored for month 11.
                    btnCalendar11.Enabled = False
                End If

            '支払日情報．給与１２月　参照月
            Case txtShikyubiMonth12.Focused
                ' 参照月の制御
                If Not selfFlg Then
                    ' Month box 12 is the last salary case before the bonus boxes are checked.
                    txtShikyubiMonth12.IsOverWrite = Not txtShikyubiMonth12.IsOverWrite
                End If
                ' 参照日の制御
                txtShikyubiDay12.IsOverWrite = txtShikyubiMonth12.IsOverWrite
                ' ボタンの制御
                If txtShikyubiMonth12.IsOverWrite Then
                    btnCalendar12.Enabled = True
                Else
                    ' テキスト内容を戻す
                    SetKyuyoShikyubi(NullReplace.NInt(kyuyoShikyubiList(11).NTsuki), NullReplace.NStr(kyuyoShikyubiList(11).NShikyubi), False)
                    ' Element 11 is restored for month 12, so the full twelve-row array is needed
                    ' here too.
                    btnCalendar12.Enabled = False
                End If

            '支払日情報．賞与１回目　参照日
            Case txtShoyobiDay1.Focused
                ' 参照日の制御
                If Not selfFlg Then
                    ' Bonus rows follow the salary pattern but restore through SetShoyoShikyubi.
                    ' They pass the row's NKai value where salary rows pass NTsuki, and they use
                    ' buttons 13 to 17 instead of 1 to 12.
                    txtShoyobiDay1.IsOverWrite = Not txtShoyobiDay1.IsOverWrite
                End If
                ' 参照月の制御
                txtShoyobiMonth1.IsOverWrite = txtShoyobiDay1.IsOverWrite
                ' ボタンの制御
                If txtShoyobiDay1.IsOverWrite Then
                    ' Bonus payment 1 enables btnCalendar13, the first button after the twelve
                    ' salary buttons.
                    btnCalendar13.Enabled = True
                Else
                    ' テキスト内容を戻す
                    SetShoyoShikyubi(NullReplace.NInt(shoyoShikyuList(0).NKai), NullReplace.NStr(shoyoShikyuList(0).NShikyubi), False)
                    ' Element 0 of the bonus array is written back for payment 1, and the button
                    ' is then locked.
                    btnCalendar13.Enabled = False
                End If

            '支払日情報．賞与２回目　参照日
            Case txtShoyobiDay2.Focused
                ' 参照日の制御
                If Not selfFlg Then
                    ' Bonus payment 2 is toggled from its day box when a user change triggered the
                    ' call.
                    txtShoyobiDay2.IsOverWrite = Not txtShoyobiDay2.IsOverWrite
                End If
                ' 参照月の制御
                txtShoyobiMonth2.IsOverWrite = txtShoyobiDay2.IsOverWrite
                ' ボタンの制御
                If txtShoyobiDay2.IsOverWrite Then
                    btnCalendar14.Enabled = True
                Else
                    ' テキスト内容を戻す
                    SetShoyoShikyubi(NullReplace.NInt(shoyoShikyuList(1).NKai), NullReplace.NStr(shoyoShikyuList(1).NShikyubi), False)
                    ' Element 1 of the bonus array feeds payment 2, paired with btnCalendar14.
                    btnCalendar14.Enabled = False
                End If

            '支払日情報．賞与３回目　参照日
            Case txtShoyobiDay3.Focused
                ' 参照日の制御
                If Not selfFlg Then
                    ' Bonus payment 3 follows the same flip-then-mirror order.
                    txtShoyobiDay3.IsOverWrite = Not txtShoyobiDay3.IsOverWrite
                End If
                ' 参照月の制御
                txtShoyobiMonth3.IsOverWrite = txtShoyobiDay3.IsOverWrite
                ' ボタンの制御
                If txtShoyobiDay3.IsOverWrite Then
                    btnCalendar15.Enabled = True
                Else
                    ' テキスト内容を戻す
                    SetShoyoShikyubi(NullReplace.NInt(shoyoShikyuList(2).NKai), NullReplace.NStr(shoyoShikyuList(2).NShikyubi), False)
                    ' Element 2 is restored for payment 3 with btnCalendar15.
                    btnCalendar15.Enabled = False
                End If

            '支払日情報．賞与４回目　参照日
            Case txtShoyobiDay4.Focused
                ' 参照日の制御
                If Not selfFlg Then
                    ' Bonus payment 4 is toggled from its day box.
                    txtShoyobiDay4.IsOverWrite = Not txtShoyobiDay4.IsOverWrite
                End If
                ' 参照月の制御
                txtShoyobiMonth4.IsOverWrite = txtShoyobiDay4.IsOverWrite
                ' ボタンの制御
                If txtShoyobiDay4.IsOverWrite Then
                    btnCalendar16.Enabled = True
                Else
                    ' テキスト内容を戻す
                    SetShoyoShikyubi(NullReplace.NInt(shoyoShikyuList(3).NKai), NullReplace.NStr(shoyoShikyuList(3).NShikyubi), False)
                    ' Element 3 is restored for payment 4 with btnCalendar16.
                    btnCalendar16.Enabled = False
                End If

            '支払日情報．賞与５回目　参照日
            Case txtShoyobiDay5.Focused
                ' 参照日の制御
                If Not selfFlg Then
                    ' Bonus payment 5 is the last day-box case.
                    txtShoyobiDay5.IsOverWrite = Not txtShoyobiDay5.IsOverWrite
                End If
                ' 参照月の制御
                txtShoyobiMonth5.IsOverWrite = txtShoyobiDay5.IsOverWrite
                ' ボタンの制御
                If txtShoyobiDay5.IsOverWrite Then
                    btnCalendar17.Enabled = True
                Else
                    ' テキスト内容を戻す
                    SetShoyoShikyubi(NullReplace.NInt(shoyoShikyuList(4).NKai), NullReplace.NStr(shoyoShikyuList(4).NShikyubi), False)
                    ' Element 4 is the highest bonus index read, so five bonus rows are needed
                    ' here.
                    btnCalendar17.Enabled = False
                End If

            '支払日情報．賞与１回目　参照月
            Case txtShoyobiMonth1.Focused
                ' 参照月の制御
                If Not selfFlg Then
                    ' The bonus month-box cases swap the roles as in the salary section: the
                    ' focused month box is toggled and the day box copies it.
                    txtShoyobiMonth1.IsOverWrite = Not txtShoyobiMonth1.IsOverWrite
                End If
                ' 参照日の制御
                txtShoyobiDay1.IsOverWrite = txtShoyobiMonth1.IsOverWrite
                ' ボタンの制御
                If txtShoyobiMonth1.IsOverWrite Then
                    btnCalendar13.Enabled = True
                Else
                    ' テキスト内容を戻す
                    SetShoyoShikyubi(NullReplace.NInt(shoyoShikyuList(0).NKai), NullReplace.NStr(shoyoShikyuList(0).NShikyubi), False)
                    ' The restore is identical to the day-box case for payment 1, so the outcome
                    ' depends only on the row.
                    btnCalendar13.Enabled = False
                End If

            '支払日情報．賞与２回目　参照月
            Case txtShoyobiMonth2.Focused
                ' 参照月の制御
                If Not selfFlg Then
                    ' Bonus month box 2 drives day box 2.
                    txtShoyobiMonth2.IsOverWrite = Not txtShoyobiMonth2.IsOverWrite
                End If
                ' 参照日の制御
                txtShoyobiDay2.IsOverWrite = txtShoyobiMonth2.IsOverWrite
                ' ボタンの制御
                If txtShoyobiMonth2.IsOverWrite Then
                    btnCalendar14.Enabled = True
                Else
                    ' テキスト内容を戻す
                    SetShoyoShikyubi(NullReplace.NInt(shoyoShikyuList(1).NKai), NullReplace.NStr(shoyoShikyuList(1).NShikyubi), False)
                    ' Element 1 is restored for payment 2.
                    btnCalendar14.Enabled = False
                End If

            '支払日情報．賞与３回目　参照月
            Case txtShoyobiMonth3.Focused
                ' 参照月の制御
                If Not selfFlg Then
                    ' Bonus month box 3 drives day box 3.
                    txtShoyobiMonth3.IsOverWrite = Not txtShoyobiMonth3.IsOverWrite
                End If
                ' 参照日の制御
                txtShoyobiDay3.IsOverWrite = txtShoyobiMonth3.IsOverWrite
                ' ボタンの制御
                If txtShoyobiMonth3.IsOverWrite Then
                    btnCalendar15.Enabled = True
                Else
                    ' テキスト内容を戻す
                    SetShoyoShikyubi(NullReplace.NInt(shoyoShikyuList(2).NKai), NullReplace.NStr(shoyoShikyuList(2).NShikyubi), False)
                    ' Element 2 is restored for payment 3.
                    btnCalendar15.Enabled = False
                End If

            '支払日情報．賞与４回目　参照月
            Case txtShoyobiMonth4.Focused
                ' 参照月の制御
                If Not selfFlg Then
                    ' Bonus month box 4 drives day box 4.
                    txtShoyobiMonth4.IsOverWrite = Not txtShoyobiMonth4.IsOverWrite
                End If
                ' 参照日の制御
                txtShoyobiDay4.IsOverWrite = txtShoyobiMonth4.IsOverWrite
                ' ボタンの制御
                If txtShoyobiMonth4.IsOverWrite Then
                    btnCalendar16.Enabled = True
                Else
                    ' テキスト内容を戻す
                    SetShoyoShikyubi(NullReplace.NInt(shoyoShikyuList(3).NKai), NullReplace.NStr(shoyoShikyuList(3).NShikyubi), False)
                    ' Element 3 is restored for payment 4.
                    btnCalendar16.Enabled = False
                End If

            '支払日情報．賞与５回目　参照月
            Case txtShoyobiMonth5.Focused
                ' 参照月の制御
                If Not selfFlg Then
                    ' Bonus month box 5 is the final case; if it too lacks focus, the Select ends
                    ' without changing any row.
                    txtShoyobiMonth5.IsOverWrite = Not txtShoyobiMonth5.IsOverWrite
                End If
                ' 参照日の制御
                txtShoyobiDay5.IsOverWrite = txtShoyobiMonth5.IsOverWrite
                ' ボタンの制御
                If txtShoyobiMonth5.IsOverWrite Then
                    btnCalendar17.Enabled = True
                Else
                    ' テキスト内容を戻す
                    SetShoyoShikyubi(NullReplace.NInt(shoyoShikyuList(4).NKai), NullReplace.NStr(shoyoShikyuList(4).NShikyubi), False)
                    ' The bonus payment 5 restore reads element 4, so the bonus array must hold
                    ' five rows before this branch runs. After the Select, m_changeFlg drops back
                    ' to False.
                    btnCalendar17.Enabled = False
                End If
        End Select

        ' フラグをOFF
        m_changeFlg = False
    End Sub

#End Region

End Class
