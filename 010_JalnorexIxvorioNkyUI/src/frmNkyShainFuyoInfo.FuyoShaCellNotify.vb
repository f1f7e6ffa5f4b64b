' Reacts to cell notifications from the dependents sheet shtFuyoSha, keeping each row's birth
' date, age and category columns in step with the matching row of
' fuyoShaCalcResultDataNky.FuyoshaCalcResult. The handler branches first on the notification name
' and then on the column of the active cell, which it treats as the edited cell. The birth date is
' split over columns 7 (era), 8 (year), 10 (month) and 12 (day). ShainInfoInfo(0).BirthdayInputKbn
' decides whether column 8 holds a Western year or a year within the era in column 7. Most
' accepted edits call EditFuyoshaCalcLogicPara, update the result row, then call FuyoShaCalc and
' SetFuyoInfo in that order.
Imports System.Windows.Forms
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Nky.UI.ServiceGateway
Imports GrapeCity.Win.ElTabelle

Partial Public Class frmNkyShainFuyoInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface, NkyJalnorexGuide2Interface

#Region "Events"
    '''--------------------------------------------------------------------------------
    ''' <summary>
    '''     [扶養申告書兼所得者申告書]のセル変更子の処理を行います。 </summary>
    ''' <param name="sender">コントロール</param>
    ''' <param name="e">イベントパラメータ</param>
    '''--------------------------------------------------------------------------------
    Private Sub shtFuyoSha_CellNotify(sender As Object, e As CellNotifyEventArgs) Handles shtFuyoSha.CellNotify
        ' Every branch runs inside this Try, so an exception from a sheet access, from Date.Parse
        ' or from a called method is reported by NkyCommon.ShowExceptionMessage instead of leaving
        ' the event handler; nothing is rethrown.
        Try
            ' Row and column come from the sheet's active position, not from the event arguments,
            ' and are captured once, so later code keeps using these values even after it moves
            ' ActivePosition on a validation failure.
            Dim selectColumn As Integer = shtFuyoSha.ActivePosition.Column
            Dim selectRow As Integer = shtFuyoSha.ActivePosition.Row

            ' One DateUtil instance serves every era-to-Western conversion done during this
            ' notification.
            Dim wkDateUtil As New DateUtil
            ' nowYear is reset on every notification, whatever its name, before any branch runs.
            nowYear = 0
            ' Only DependentsNotify, BeforeValueCommit and ModeChange are handled; any other
            ' notification name leaves through Case Else without touching the sheet or the result
            ' table.
            Select Case e.Name
                ' DependentsNotify handles columns 0, 8, 10 and 12; for any other column nothing
                ' happens on this notification.
                Case CellNotifyEvents.DependentsNotify
                    Select Case selectColumn
                        ' An edit in column 0 recalculates without checking any date.
                        Case 0
                            'セルのデータが変更(0列目)の時
                            Call EditFuyoshaCalcLogicPara(2, selectColumn, selectRow, 0)
                            ' Unlike the other branches, the recalculation here is called with
                            ' False and row 0 rather than True and the edited row.
                            Call FuyoShaCalc(False, 0)
                            Call SetFuyoInfo(chkFuyosuHyoji.Checked, False)
                            Exit Sub

                        ' Year cell. In Western mode (BirthdayInputKbn True) it holds the full
                        ' year; in era mode it holds the year inside the era chosen in column 7.
                        Case 8
                            '扶養者 生年月日和暦年 西暦変換処理(最新西暦年を使う)
                            If ShainInfoInfo(0).BirthdayInputKbn = True Then
                                ' In Western mode, a blank year or a literal 0 counts as clearing
                                ' the date, so month and day are cleared along with the year
                                ' before recalculating.
                                If shtFuyoSha.ActiveCell.Text.Equals(String.Empty) _
                                    OrElse shtFuyoSha.ActiveCell.Text.Equals("0") Then
                                    ' Columns 8, 10 and 12 are the year, month and day parts; the
                                    ' two Boolean arguments and the message text are the same in
                                    ' every SetDBValue call in this handler.
                                    Me.shtFuyoSha.SetDBValue(New Position(8, selectRow), DBNull.Value, False, False, "オーバーフローが発生しました。")
                                    Me.shtFuyoSha.SetDBValue(New Position(10, selectRow), DBNull.Value, False, False, "オーバーフローが発生しました。")
                                    Me.shtFuyoSha.SetDBValue(New Position(12, selectRow), DBNull.Value, False, False, "オーバーフローが発生しました。")

                                    ' There is no Exit Sub after this recalculation, so the era
                                    ' and date checks below still run against the cleared cells.
                                    Call EditFuyoshaCalcLogicPara(2, selectColumn, selectRow, 0)
                                    Call FuyoShaCalc(True, selectRow)
                                    Call SetFuyoInfo(chkFuyosuHyoji.Checked, False)
                                End If
                            End If

                            ' In era mode, the era cell is filled in and the year is range-checked
                            ' against that era before any full-date check.
                            If ShainInfoInfo(0).BirthdayInputKbn = False Then
                                ' When a year has been typed but the era cell text is still empty,
                                ' m_DefaultEra is written into the era cell so that the reads of
                                ' column 7 below find a value.
                                If Not String.Empty.Equals(NullReplace.NStr(shtFuyoSha(8, selectRow).Text)) _
                                    AndAlso String.Empty.Equals(shtFuyoSha(7, selectRow).Text) Then
                                    '入力された年数が入ったら、元号を補完する
                                    shtFuyoSha(7, selectRow).Text = m_DefaultEra
                                End If

                                ' The era cell holds a zero-based index, while checkYear,
                                ' checkDate and ToChristianEra take it plus one. For example, an
                                ' era value of 4 with year 7 calls checkYear(5, 7). The check is
                                ' skipped when the year is not positive.
                                If 0 <= NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(7, selectRow))) _
                                    AndAlso 0 < NullReplace.NInt(shtFuyoSha.ActiveCell.Value) Then
                                    If Not Me.checkYear(
                                        NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(7, selectRow))) + 1,
                                        NullReplace.NInt(shtFuyoSha.ActiveCell.Value)) Then
                                        ' On an out-of-range year, the cursor goes back to the
                                        ' year cell, the error flag is raised and focus returns to
                                        ' the sheet; nothing is written to the result table and no
                                        ' recalculation runs.
                                        Me.shtFuyoSha.ActivePosition = New Position(8, selectRow)

                                        Me.elDateErrFlag = True
                                        Me.shtFuyoSha.Focus()

                                        Exit Sub
                                    End If
                                End If
                            End If
                            ' In era mode a negative era value means the date cannot be converted,
                            ' so only the age cell (column 14) is cleared and the handler stops.
                            If ShainInfoInfo(0).BirthdayInputKbn = False _
                                AndAlso 0 > NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(7, selectRow))) Then
                                Me.shtFuyoSha.SetDBValue(New Position(14, selectRow), DBNull.Value, False, False, "オーバーフローが発生しました。")
                                Exit Sub

                            End If

                            ' The full date is validated and stored only when year, month and day
                            ' are all positive; if any of them is missing, control falls through
                            ' to clearing the age cell.
                            If 0 < NullReplace.NInt(shtFuyoSha.ActiveCell.Value) Then
                                ' Month comes from column 10 and day from column 12 of the same
                                ' row, since the active cell here is the year.
                                If 0 < NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(10, selectRow))) _
                                    AndAlso 0 < NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(12, selectRow))) Then

                                    ' Because AndAlso binds tighter than OrElse, this reads as
                                    ' (Western mode and ChristianEraCheckDate fails) or (era mode
                                    ' and checkDate fails), so exactly one validator is consulted,
                                    ' depending on BirthdayInputKbn.
                                    If ShainInfoInfo(0).BirthdayInputKbn = True AndAlso
                                        Not Me.ChristianEraCheckDate(
                                                NullReplace.NInt(shtFuyoSha.ActiveCell.Value),
                                                NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(10, selectRow))),
                                                NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(12, selectRow)))) _
                                        OrElse
                                        (ShainInfoInfo(0).BirthdayInputKbn = False AndAlso
                                        Not Me.checkDate(
                                            NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(7, selectRow))) + 1,
                                            NullReplace.NInt(shtFuyoSha.ActiveCell.Value),
                                            NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(10, selectRow))),
                                            NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(12, selectRow))))) Then
                                        ' An invalid date sets elDateErrFlag and leaves the stored
                                        ' birthday, the age cell and the calculation as they were.
                                        Me.elDateErrFlag = True
                                        Exit Sub
                                    Else
                                        ' A valid date clears elDateErrFlag. Only this year branch
                                        ' passes the entered year as the last argument of
                                        ' EditFuyoshaCalcLogicPara; the month and day branches
                                        ' pass 0.
                                        Me.elDateErrFlag = False

                                        'セルのデータが変更(8,9,10,11,12列目の時)
                                        Call EditFuyoshaCalcLogicPara(2, selectColumn, selectRow, NullReplace.NInt(shtFuyoSha.ActiveCell.Value))
                                        '和暦から西暦に変換し、誕生日（和暦）に設定
                                        If ShainInfoInfo(0).BirthdayInputKbn = False Then
                                            ' Era mode converts era index plus one, year, month
                                            ' and day into a Western date with
                                            ' DateUtil.ToChristianEra and stores it in the
                                            ' FuyoBirthday field of the edited row.
                                            fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(selectRow)("FuyoBirthday") =
                                            wkDateUtil.ToChristianEra(
                                                    NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(7, selectRow))) + 1,
                                                    NullReplace.NInt(shtFuyoSha.ActiveCell.Value),
                                                    NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(10, selectRow))),
                                                    NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(12, selectRow))))
                                        Else
                                            ' Western mode joins the three cells with slashes and
                                            ' lets Date.Parse read them, so year 1985, month 4 and
                                            ' day 12 become the string 1985/4/12. A combination
                                            ' that cannot be parsed throws and is reported by the
                                            ' Catch block.
                                            fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(selectRow)("FuyoBirthday") =
                                                Date.Parse(NullReplace.NStr(shtFuyoSha.ActiveCell.Value) & "/" &
                                                NullReplace.NStr(Me.shtFuyoSha.GetDBValue(New Position(10, selectRow))) & "/" &
                                                    NullReplace.NStr(Me.shtFuyoSha.GetDBValue(New Position(12, selectRow))))
                                        End If
                                        ' The recalculation and display refresh run after
                                        ' FuyoBirthday has been written, and then the handler
                                        ' ends.
                                        Call FuyoShaCalc(True, selectRow)

                                        Call SetFuyoInfo(chkFuyosuHyoji.Checked, False)
                                        Exit Sub
                                    End If
                                End If
                            End If
                            ' Reached when year, month or day is not positive, or when the era
                            ' test above skipped the date block: the age cell is emptied because
                            ' no complete birth date exists.
                            Me.shtFuyoSha.SetDBValue(New Position(14, selectRow), DBNull.Value, False, False, "オーバーフローが発生しました。")
                        ' Month cell. In era mode with a negative era, neither branch of the first
                        ' test runs and control goes straight to clearing the age cell; otherwise
                        ' a positive year is required before anything else.
                        Case 10
                            'セルのデータが変更(10列目)の時
                            '和暦年数のチェック
                            If ShainInfoInfo(0).BirthdayInputKbn = False AndAlso
                                0 > NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(7, selectRow))) Then
                            ElseIf 0 < NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(8, selectRow))) Then
                                ' The month is the active cell's value; year and day are read from
                                ' columns 8 and 12 of the same row.
                                If 0 < NullReplace.NInt(shtFuyoSha.ActiveCell.Value) Then
                                    ' Without a positive day the date is incomplete, and the age
                                    ' cell is cleared below.
                                    If 0 < NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(12, selectRow))) Then

                                        '和暦月数のチェック
                                        If ShainInfoInfo(0).BirthdayInputKbn = True AndAlso
                                            Not Me.ChristianEraCheckDate(
                                                    NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(8, selectRow))),
                                                    NullReplace.NInt(shtFuyoSha.ActiveCell.Value),
                                                    NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(12, selectRow)))) _
                                            OrElse
                                                (ShainInfoInfo(0).BirthdayInputKbn = False AndAlso
                                                Not Me.checkDate(
                                                NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(7, selectRow))) + 1,
                                        NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(8, selectRow))),
                                                NullReplace.NInt(shtFuyoSha.ActiveCell.Value),
                                                NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(12, selectRow))))) Then
                                            ' Failure is handled as in the year branch: the flag
                                            ' is raised, nothing is stored and no recalculation
                                            ' runs.
                                            Me.elDateErrFlag = True
                                            Exit Sub
                                        Else
                                            ' Here EditFuyoshaCalcLogicPara gets 0 as its last
                                            ' argument.
                                            Me.elDateErrFlag = False

                                            'セルのデータが変更(8,9,10,11,12列目の時)
                                            Call EditFuyoshaCalcLogicPara(2, selectColumn, selectRow, 0)
                                            '和暦から西暦に変換し、誕生日（和暦）に設定
                                            If ShainInfoInfo(0).BirthdayInputKbn = False Then
                                                ' The conversion receives era index plus one, the
                                                ' year from column 8, the new month, and the day
                                                ' from column 12.
                                                fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(selectRow)("FuyoBirthday") =
                                                    wkDateUtil.ToChristianEra(NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(7, selectRow))) + 1,
                                                    NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(8, selectRow))),
                                                    NullReplace.NInt(shtFuyoSha.ActiveCell.Value),
                                                    NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(12, selectRow))))
                                            Else
                                                ' Western mode builds year/month/day text with the
                                                ' new month in the middle; for example 2001, 11 and
                                                ' 3 give 2001/11/3 for Date.Parse.
                                                fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(selectRow)("FuyoBirthday") =
                                                Date.Parse(NullReplace.NStr(Me.shtFuyoSha.GetDBValue(New Position(8, selectRow))) & "/" &
                                                    NullReplace.NStr(shtFuyoSha.ActiveCell.Value) & "/" &
                                                    NullReplace.NStr(Me.shtFuyoSha.GetDBValue(New Position(12, selectRow))))
                                            End If
                                            ' Recalculate and refresh with the new birthday, then
                                            ' stop so that the age clearing below is skipped.
                                            Call FuyoShaCalc(True, selectRow)

                                            Call SetFuyoInfo(chkFuyosuHyoji.Checked, False)
                                            Exit Sub
                                        End If
                                    End If
                                End If
                            End If
                            ' Any incomplete or unconvertible date leaves the age cell empty.
                            Me.shtFuyoSha.SetDBValue(New Position(14, selectRow), DBNull.Value, False, False, "オーバーフローが発生しました。")
                        ' Day cell. It mirrors the month branch, with the day now taken from the
                        ' active cell and the month from column 10.
                        Case 12
                            'セルのデータが変更(12列目)の時
                            '和暦日付のチェック
                            If ShainInfoInfo(0).BirthdayInputKbn = False AndAlso
                                0 > NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(7, selectRow))) Then
                            ElseIf 0 < NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(8, selectRow))) Then
                                ' The year in column 8 and the month in column 10 must both be
                                ' positive before the day can complete a date.
                                If 0 < NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(10, selectRow))) Then
                                    If 0 < NullReplace.NInt(shtFuyoSha.ActiveCell.Value) Then

                                        ' Same grouping as in the year branch: Western mode uses
                                        ' ChristianEraCheckDate, and era mode uses checkDate with
                                        ' the era index shifted by one.
                                        If ShainInfoInfo(0).BirthdayInputKbn = True AndAlso
                                            Not Me.ChristianEraCheckDate(
                                                    NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(8, selectRow))),
                                                    NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(10, selectRow))),
                                                    NullReplace.NInt(shtFuyoSha.ActiveCell.Value)) _
                                    OrElse (ShainInfoInfo(0).BirthdayInputKbn = False AndAlso
                                        Not Me.checkDate(
                                            NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(7, selectRow))) + 1,
                                    NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(8, selectRow))),
                                            NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(10, selectRow))),
                                            NullReplace.NInt(shtFuyoSha.ActiveCell.Value))) Then
                                            ' A day that is invalid for the given month and year
                                            ' sets the flag and leaves the stored birthday
                                            ' unchanged.
                                            Me.elDateErrFlag = True
                                            Exit Sub
                                        Else
                                            ' A valid date clears the flag, then runs the usual
                                            ' parameter edit, birthday store, recalculation and
                                            ' refresh.
                                            Me.elDateErrFlag = False

                                            'セルのデータが変更(8,9,10,11,12列目の時)
                                            Call EditFuyoshaCalcLogicPara(2, selectColumn, selectRow, 0)
                                            '和暦から西暦に変換し、誕生日（和暦）に設定
                                            If ShainInfoInfo(0).BirthdayInputKbn = False Then
                                                ' For example, era index 1, year 10, month 2 and day
                                                ' 28 call ToChristianEra(2, 10, 2, 28).
                                                fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(selectRow)("FuyoBirthday") =
                                                    wkDateUtil.ToChristianEra(NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(7, selectRow))) + 1,
                                                    NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(8, selectRow))),
                                                    NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(10, selectRow))),
                                                    NullReplace.NInt(shtFuyoSha.ActiveCell.Value))
                                            Else
                                                ' Western mode parses year/month/day text, with the
                                                ' day coming from the active cell.
                                                fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(selectRow)("FuyoBirthday") =
                                                Date.Parse(NullReplace.NStr(Me.shtFuyoSha.GetDBValue(New Position(8, selectRow))) & "/" &
                                                    NullReplace.NStr(Me.shtFuyoSha.GetDBValue(New Position(10, selectRow))) & "/" &
                                                    NullReplace.NStr(shtFuyoSha.ActiveCell.Value))
                                            End If
                                            Call FuyoShaCalc(True, selectRow)

                                            Call SetFuyoInfo(chkFuyosuHyoji.Checked, False)
                                            Exit Sub
                                        End If
                                    End If
                                End If
                            End If
                            ' This fall-through for an incomplete date clears only the age cell;
                            ' the birthday already in the result table is left as it is.
                            Me.shtFuyoSha.SetDBValue(New Position(14, selectRow), DBNull.Value, False, False, "オーバーフローが発生しました。")
                    End Select
                ' BeforeValueCommit handles the era cell and the category columns 15 to 19; other
                ' columns are ignored.
                Case CellNotifyEvents.BeforeValueCommit '9
                    Select Case selectColumn
                        ' Era cell. A change of era can make the existing year, month and day
                        ' invalid, so they are re-checked together here.
                        Case 7
                            ' A blank era empties year, month and day and recalculates; execution
                            ' then continues into the checks below.
                            If shtFuyoSha.ActiveCell.Text.Equals(String.Empty) Then
                                Me.shtFuyoSha.SetDBValue(New Position(8, selectRow), DBNull.Value, False, False, "オーバーフローが発生しました。")
                                Me.shtFuyoSha.SetDBValue(New Position(10, selectRow), DBNull.Value, False, False, "オーバーフローが発生しました。")
                                Me.shtFuyoSha.SetDBValue(New Position(12, selectRow), DBNull.Value, False, False, "オーバーフローが発生しました。")

                                Call EditFuyoshaCalcLogicPara(2, selectColumn, selectRow, 0)
                                Call FuyoShaCalc(True, selectRow)
                                Call SetFuyoInfo(chkFuyosuHyoji.Checked, False)
                            End If

                            ' When the era is non-negative and a year exists, the year must fit
                            ' the new era. checkYear gets the era index plus one, so era 2 with
                            ' year 15 gives checkYear(3, 15).
                            If 0 <= NullReplace.NInt(shtFuyoSha.ActiveCell.Value) _
                                AndAlso 0 < NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(8, selectRow))) Then
                                If Not Me.checkYear(NullReplace.NInt(shtFuyoSha.ActiveCell.Value) + 1,
                                    NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(8, selectRow)))) Then
                                    ' On failure the cursor stays on the era cell and focus
                                    ' returns to the sheet, so the user corrects the value there.
                                    Me.shtFuyoSha.ActivePosition = New Position(7, selectRow)

                                    Me.elDateErrFlag = True
                                    Me.shtFuyoSha.Focus()

                                    Exit Sub
                                End If
                            End If
                            ' The full date is checked only when year, month and day are all
                            ' positive; otherwise the age cell is cleared at the end of this
                            ' branch.
                            If 0 <= NullReplace.NInt(shtFuyoSha.ActiveCell.Value) _
                                AndAlso 0 < NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(8, selectRow))) Then
                                If 0 < NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(10, selectRow))) _
                                    AndAlso 0 < NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(12, selectRow))) Then

                                    ' iCheckEra is the one-based era passed to checkDate and
                                    ' ToChristianEra, so an era cell value of 3 gives 4.
                                    Dim iCheckEra As Integer = NullReplace.NInt(shtFuyoSha.ActiveCell.Value) + 1
                                    ' If the era cell text is blank, m_DefaultEraNumber replaces
                                    ' the computed value.
                                    If shtFuyoSha.ActiveCell.Text = "" Then iCheckEra = m_DefaultEraNumber

                                    ' This branch validates with checkDate and converts with
                                    ' ToChristianEra whatever the value of BirthdayInputKbn.
                                    If Not Me.checkDate(
                                         iCheckEra,
                                         NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(8, selectRow))),
                                         NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(10, selectRow))),
                                         NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(12, selectRow)))) Then
                                        Me.elDateErrFlag = True
                                        Exit Sub
                                    Else
                                        ' A valid date clears the flag, edits the parameters and
                                        ' stores FuyoBirthday from the same era-based values that
                                        ' checkDate accepted.
                                        Me.elDateErrFlag = False

                                        'セルのデータが変更(8,9,10,11,12列目の時)
                                        Call EditFuyoshaCalcLogicPara(2, selectColumn, selectRow, 0)
                                        '和暦から西暦に変換し、誕生日（和暦）に設定
                                        fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(selectRow)("FuyoBirthday") =
                                            wkDateUtil.ToChristianEra(iCheckEra,
                                                NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(8, selectRow))),
                                                NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(10, selectRow))),
                                                NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(12, selectRow))))
                                        Call FuyoShaCalc(True, selectRow)

                                        ' After the refresh, the age is computed: the converted
                                        ' date is formatted with STR_FORMATYMD, turned into an
                                        ' integer by NullReplace.NInt and passed to AgeCalc.
                                        Call SetFuyoInfo(chkFuyosuHyoji.Checked, False)
                                        '年齢を設定
                                        Dim inYear As Integer = Me.AgeCalc(NullReplace.NInt(
                                            Format(
                                                wkDateUtil.ToChristianEra(iCheckEra,
                                                    NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(8, selectRow))),
                                                    NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(10, selectRow))),
                                                    NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(12, selectRow)))) _
                                                , STR_FORMATYMD)))
                                        ' The age is written into column 14 as a string; this is
                                        ' the only place in the handler that writes an age value
                                        ' instead of clearing it.
                                        Me.shtFuyoSha.SetDBValue(New Position(14, selectRow), NullReplace.NStr(inYear), False, False, "オーバーフローが発生しました。")

                                        Exit Sub
                                    End If
                                End If
                            End If
                            ' An incomplete date after an era change empties the age cell.
                            Me.shtFuyoSha.SetDBValue(New Position(14, selectRow), DBNull.Value, False, False, "オーバーフローが発生しました。")

                        ' Column 15 is the category whose stored FuyoKbn is one less than the cell
                        ' value; it also decides whether column 17 can be edited.
                        Case 15
                            ' A blank cell is given the value 1 before any test, so the rules
                            ' below see 1 rather than a blank.
                            If shtFuyoSha.ActiveCell.Text = "" Then
                                shtFuyoSha.ActiveCell.Value = 1
                            End If

                            '配偶者の場合、区分を設定
                            If NullReplace.NInt(shtFuyoSha.ActiveCell.Value) <> 4 AndAlso
                                NullReplace.NInt(shtFuyoSha.ActiveCell.Value) <> 1 Then
                                '選択肢以外の場合、配偶者特定所得区分クリア
                                shtFuyoSha(17, selectRow).Enabled = False
                                ' Values other than 1 and 4 disable column 17 and reset it to 0.
                                Me.shtFuyoSha.SetDBValue(New Position(17, selectRow), 0, False, False, "オーバーフローが発生しました。")
                            Else
                                ' For values 1 and 4, column 17 is disabled and zeroed when column
                                ' 0 is empty and the date is incomplete. Because AndAlso binds
                                ' tighter than OrElse, the era test applies only in era mode,
                                ' while the year, month and day tests apply in both modes.
                                If String.Empty.Equals(NullReplace.NStr(Me.shtFuyoSha.GetDBValue(New Position(0, selectRow)))) AndAlso
                                    (ShainInfoInfo(0).BirthdayInputKbn = False AndAlso
                                    0 > NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(7, selectRow))) OrElse
                                    0 >= NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(8, selectRow))) OrElse
                                    0 >= NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(10, selectRow))) OrElse
                                    0 >= NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(12, selectRow)))) Then
                                    shtFuyoSha(17, selectRow).Enabled = False
                                    Me.shtFuyoSha.SetDBValue(New Position(17, selectRow), 0, False, False, "オーバーフローが発生しました。")
                                Else
                                    ' Otherwise column 17 is enabled; for value 1, the age test
                                    ' below may disable it again.
                                    shtFuyoSha(17, selectRow).Enabled = True
                                End If
                            End If

                            ' Value 1 adds an age rule: column 17 stays editable only when the
                            ' birth date is complete and the age is at least 70.
                            If 1 = NullReplace.NInt(shtFuyoSha.ActiveCell.Value) Then
                                ' Same grouping as above: (era mode and a negative era) or any
                                ' non-positive year, month or day leaves column 17 as the previous
                                ' step set it.
                                If ShainInfoInfo(0).BirthdayInputKbn = False AndAlso
                                    0 > NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(7, selectRow))) OrElse
                                    0 >= NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(8, selectRow))) OrElse
                                    0 >= NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(10, selectRow))) OrElse
                                    0 >= NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(12, selectRow))) Then
                                    'すべての条件を満たさない場合、スルー
                                Else
                                    '年齢が70歳以上の場合は、敬老区分選択可
                                    Dim inYear As Integer
                                    ' In era mode, the age comes from the era-based date, using
                                    ' era index plus one, formatted with STR_FORMATYMD for
                                    ' AgeCalc.
                                    If ShainInfoInfo(0).BirthdayInputKbn = False Then
                                        inYear = Me.AgeCalc(NullReplace.NInt(
                                            Format(
                                                wkDateUtil.ToChristianEra(
                                                    NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(7, selectRow))) + 1,
                                                    NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(8, selectRow))),
                                                    NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(10, selectRow))),
                                                    NullReplace.NInt(Me.shtFuyoSha.GetDBValue(New Position(12, selectRow)))) _
                                                , STR_FORMATYMD)))
                                    Else
                                        ' In Western mode, the age comes from year/month/day text
                                        ' parsed by Date.Parse.
                                        inYear = Me.AgeCalc(NullReplace.NInt(
                                            Format(
                                                Date.Parse(
                                                    NullReplace.NStr(Me.shtFuyoSha.GetDBValue(New Position(8, selectRow))) & "/" &
                                                    NullReplace.NStr(Me.shtFuyoSha.GetDBValue(New Position(10, selectRow))) & "/" &
                                                    NullReplace.NStr(Me.shtFuyoSha.GetDBValue(New Position(12, selectRow)))) _
                                                , STR_FORMATYMD)))
                                    End If

                                    ' An age under 70 (for example 69) disables column 17 and sets
                                    ' it to 0; 70 or more enables it. The age is not written to
                                    ' column 14 here.
                                    If 70 > inYear Then
                                        '70歳未満の時は、敬老区分を変更できない
                                        shtFuyoSha(17, selectRow).Enabled = False
                                        Me.shtFuyoSha.SetDBValue(New Position(17, selectRow), 0, False, False, "オーバーフローが発生しました。")
                                    Else
                                        shtFuyoSha(17, selectRow).Enabled = True
                                    End If
                                End If
                            End If

                            ' The parameter edit runs after the state of column 17 is decided and
                            ' before FuyoKbn is stored.
                            Call EditFuyoshaCalcLogicPara(2, selectColumn, selectRow, 0)

                            '配偶者の場合、区分を設定
                            If NullReplace.NInt(shtFuyoSha.ActiveCell.Value) <> 0 Then
                                ' The stored category is the cell value minus one, so 4 becomes 3;
                                ' a value of 0 is stored as DBNull instead of -1.
                                fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(selectRow)("FuyoKbn") = NullReplace.NInt(shtFuyoSha.ActiveCell.Value) - 1
                            Else
                                fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(selectRow)("FuyoKbn") = DBNull.Value
                            End If
                            Call FuyoShaCalc(True, selectRow)

                            Call SetFuyoInfo(chkFuyosuHyoji.Checked, False)
                            Exit Sub
                        ' Column 16 stores its value into FuyoTokuteiSpecialKojoKbn without the
                        ' minus-one shift used by columns 15 and 18.
                        Case 16
                            '配偶者特定区分
                            If shtFuyoSha.ActiveCell.Text = "" Then
                                ' A blank cell defaults to 1 before the value is stored.
                                shtFuyoSha.ActiveCell.Value = 1
                            End If

                            Call EditFuyoshaCalcLogicPara(2, selectColumn, selectRow, 0)

                            If NullReplace.NInt(shtFuyoSha.ActiveCell.Value) <> 0 Then
                                fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(selectRow)("FuyoTokuteiSpecialKojoKbn") = NullReplace.NInt(shtFuyoSha.ActiveCell.Value)
                            Else
                                ' A value of 0 stores the Boolean False in this field rather than
                                ' DBNull.
                                fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(selectRow)("FuyoTokuteiSpecialKojoKbn") = False
                            End If
                            Call FuyoShaCalc(True, selectRow)

                            Call SetFuyoInfo(chkFuyosuHyoji.Checked, False)
                            Exit Sub
                        ' Column 17 stores its value unchanged into FuyoDokyoKbn; unlike columns
                        ' 15, 16, 18 and 19, it gives no default to a blank cell.
                        Case 17
                            Call EditFuyoshaCalcLogicPara(2, selectColumn, selectRow, 0)

                            If NullReplace.NInt(shtFuyoSha.ActiveCell.Value) <> 0 Then
                                fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(selectRow)("FuyoDokyoKbn") = NullReplace.NInt(shtFuyoSha.ActiveCell.Value)
                            Else
                                ' A value of 0 clears the field to DBNull.
                                fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(selectRow)("FuyoDokyoKbn") = DBNull.Value
                            End If
                            Call FuyoShaCalc(True, selectRow)

                            Call SetFuyoInfo(chkFuyosuHyoji.Checked, False)
                            Exit Sub
                        ' Column 18 follows the column 15 pattern: a blank becomes 1, and the
                        ' stored value is the cell value minus one.
                        Case 18
                            '障害区分
                            If shtFuyoSha.ActiveCell.Text = "" Then
                                shtFuyoSha.ActiveCell.Value = 1
                            End If

                            Call EditFuyoshaCalcLogicPara(2, selectColumn, selectRow, 0)

                            If NullReplace.NInt(shtFuyoSha.ActiveCell.Value) <> 0 Then
                                ' For example, a cell value of 2 stores 1 in FuyoShogaiKbn.
                                fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(selectRow)("FuyoShogaiKbn") = NullReplace.NInt(shtFuyoSha.ActiveCell.Value) - 1
                            Else
                                fuyoShaCalcResultDataNky.FuyoshaCalcResult.Tables(0).Rows(selectRow)("FuyoShogaiKbn") = DBNull.Value
                            End If
                            Call FuyoShaCalc(True, selectRow)

                            Call SetFuyoInfo(chkFuyosuHyoji.Checked, False)
                            Exit Sub
                        ' Column 19 writes nothing to the result table. After defaulting a blank
                        ' to 1, it performs the EnterCell_Right key action and recalculates.
                        Case 19
                            If shtFuyoSha.ActiveCell.Text = "" Then
                                shtFuyoSha.ActiveCell.Value = 1
                            End If

                            ' The key action runs before the parameter edit, the recalculation and
                            ' the refresh.
                            shtFuyoSha.KeyAction(KeyAction.EnterCell_Right)
                            Call EditFuyoshaCalcLogicPara(2, selectColumn, selectRow, 0)
                            Call FuyoShaCalc(True, selectRow)
                            Call SetFuyoInfo(chkFuyosuHyoji.Checked, False)
                            Exit Sub

                        Case Else
                    End Select
                ' ModeChange on column 4 offers to clear the dependent's My Number link.
                Case CellNotifyEvents.ModeChange '10
                    ' The position is read again from ActivePosition, the same source as
                    ' selectColumn.
                    Dim checkArea As Position = Me.shtFuyoSha.ActivePosition
                    If checkArea.Column = 4 Then
                        ' Without the permission checked by ValidateMyNumberExistPermission, no
                        ' message is shown and nothing is cleared.
                        If Not Me.ValidateMyNumberExistPermission() Then
                            Exit Sub
                        End If
                        'セル移動時にマイナンバーがある場合はクリア確認メッセージを表示
                        Dim result As DialogResult = Me.ShowMyNumberClearMessage()
                        ' Only a Yes answer clears; any other result leaves the data unchanged.
                        If result = Windows.Forms.DialogResult.Yes Then
                            '「はい」が選択された時解除処理を行う
                            Me.ShainFuyoshaData(selectRow).SetFuyoMyNumberIDNull()
                            ' The ID in ShainFuyoshaData, the entry in fuyoNumberIDList and the
                            ' cell status are cleared together for this row, so all three agree.
                            Me.fuyoNumberIDList(selectRow) = 0
                            Me.SetCellMyNumberStatus(selectRow, False)
                        End If
                    End If
                ' Every other notification name returns without effect.
                Case Else
                    Exit Sub
            End Select
        Catch ex As Exception
            ' Exceptions are shown to the user and not rethrown, so the sheet keeps whatever
            ' values were set before the failure.
            Call NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region
End Class
