' Writes per-employee pay amounts and calculation categories from the unit-price, payment and
' deduction grids into the data set held by the parent input form. It also loads those grids for
' salary or bonus mode and checks the employee code before it is used. Each save routine sets the
' parent's management ID, then picks a path by kyuyoShoyoSelectionFlg: salary walks months
' initMonth through 12 with Kai fixed at '1', and bonus walks rounds initKai through 5 with Tsuki
' fixed at '0'. The master row at nowPos supplies the item keys, and the same index is the grid
' row read, so grid rows and master rows must line up.
Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI.PageEx
Imports Jalnorex.Ixvorio.Nky.Data
Imports GrapeCity.Win.ElTabelle

Partial Public Class frmNkyShainTankaInfo
    Inherits frmNkyTreePageBase

#Region " Member "

    '20130118 Add ↓
    '20130118 Add ↑

#End Region

#Region " 単価金額保存処理 "

    ''' <summary>
    ''' 単価保存処理
    ''' </summary>
    ''' <param name="nowPos">現在行位置</param>
    ''' <param name="activeTanka">有効単価</param>
    ''' <remarks></remarks>
    Private Sub tankaSave(ByVal nowPos As Integer, ByVal activeTanka As Integer)

        ' All writes go to tables owned by the parent form, so this control must be hosted by
        ' frmNkyShainInfoInput or the cast throws InvalidCastException before anything is saved.
        With CType(ParentForm, frmNkyShainInfoInput)
            '親フォームの管理ＩＤに値設定
            .parKanriID = kanriId

            ' False selects the salary path; when the flag is set this routine does nothing beyond
            ' setting parKanriID, because the unit-price grid has no bonus counterpart here.
            If Not kyuyoShoyoSelectionFlg Then '給与選択の場合
                '給与単価情報
                Dim komokuRows As NkyKyuyoTankaData.M_NkyKyuyoTankaRow() = KyukoTanka
                ' Every month from initMonth through December is updated with the same value. For
                ' example, initMonth = 4 runs the loop nine times, for months 4 to 12.
                For i As Integer = initMonth To NInt("12")
                    ' The filter is kept in the shared whereCondition field, so after the loop it
                    ' still holds the text for month 12. The item keys come from
                    ' komokuRows(nowPos), so nowPos must be a valid index into KyukoTanka.
                    Me.whereCondition =
                    "Tsuki = '" & i & _
                    "' AND Kai = '1' AND KoumokuKbn = '" & NStr(komokuRows(nowPos).NKoumokuKbn) & _
                    "' AND KoumokuID = '" & NStr(komokuRows(nowPos).NKoumokuID) & "'"

                    ' DataTable.Select returns the matching rows as an array; an empty array means
                    ' this employee has no row for that month and item, and the month is skipped.
                    Dim drs As NkyShainKyuyoTankaData.M_NkyShainKyuyoTankaRow() = _
                    .NkyShainInfoInputData.NkyShainKyuyoTankaData.M_NkyShainKyuyoTanka.Select(Me.whereCondition)
                    ' Only the first match is written, so any further duplicate rows for the same
                    ' month and item keep their old values.
                    If drs.Length > 0 Then
                        ' Column 1 of the grid row at nowPos holds the amount. Only an empty
                        ' String counts as blank here; any other value, including Nothing, is
                        ' passed to NDec.
                        If String.Empty.Equals(Me.shtTanka.Controller.GetDBValue(New Position(1, nowPos))) Then
                            ' A blank cell clears the stored amount to DBNull instead of writing
                            ' zero.
                            drs(0).NTanka = DBNull.Value
                        Else
                            drs(0).NTanka = NDec(Me.shtTanka.Controller.GetDBValue(New Position(1, nowPos)))
                        End If

                        ' Maps the selector to the stored calculation category: 0 writes "2" and 1
                        ' writes "1". Any other value leaves NKoumokuKeisanKbn as it was and
                        ' updates only the amount.
                        Select Case activeTanka

                            Case 0 '任意

                                '計算区分
                                drs(0).NKoumokuKeisanKbn = "2"

                            Case 1 '固定

                                '計算区分
                                drs(0).NKoumokuKeisanKbn = "1"

                        End Select


                    End If
                Next

            End If

        End With

    End Sub

    ''' <summary>
    ''' 指定された給与項目の固定支給変更の場合
    ''' </summary>
    ''' <param name="nowPos"></param>
    ''' <remarks></remarks>
    Private Sub shikyuSave(ByVal nowPos As Integer, ByVal activeShikyu As String)

        ' Unlike the Integer overload, this overload takes the amount itself as text and never
        ' touches NKoumokuKeisanKbn.
        With CType(ParentForm, frmNkyShainInfoInput)
            '親フォームの管理ＩＤに値設定
            .parKanriID = kanriId


            ' Salary rows are keyed by month with Kai '1'. The Else branch handles bonus rows,
            ' which are keyed by round with Tsuki '0'.
            If Not kyuyoShoyoSelectionFlg Then '給与選択の場合

                '給与支給情報
                Dim komokuRows As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow() = KyuyoShikyu
                ' The same amount is copied into each month from initMonth to 12, so one edit
                ' fills the rest of the year.
                For i As Integer = initMonth To NInt("12")

                    '20130118 Add ↓
                    Me.whereCondition = _
                    "Tsuki = '" & i & _
                    "' AND Kai = '1' AND KoumokuKbn = '" & NStr(komokuRows(nowPos).NKoumokuKbn) & _
                    "' AND KoumokuID = '" & NStr(komokuRows(nowPos).NKoumokuID) & "'"

                    Dim drs As NkyShainKyuyoShikyuData.M_NkyShainKyuyoShikyuRow() = _
                    .NkyShainInfoInputData.NkyShainKyuyoShikyuData.M_NkyShainKyuyoShikyu.Select(Me.whereCondition)
                    If drs.Length > 0 Then
                        ' An empty string clears the amount to DBNull. Any other text goes through
                        ' NDec.
                        If String.Empty.Equals(activeShikyu) Then
                            drs(0).NShikyu = DBNull.Value
                        Else
                            drs(0).NShikyu = NDec(activeShikyu)
                        End If
                    End If
                    '20130118 Add ↑
                Next '月の数

            Else '賞与選択の場合

                '賞与金額情報
                Dim komokuRows As NkyShoyoShikyuData.M_NkyShoyoShikyuRow() = ShoyoShikyu
                '賞与支給情報
                For i As Integer = initKai To NInt("5")
                    ' The bonus filter swaps the roles of the two keys: Kai carries the round
                    ' number and Tsuki is fixed at '0'.
                    Me.whereCondition = _
                     "Kai = '" & i & _
                     "' AND Tsuki = '0' AND KoumokuKbn = '" & NStr(komokuRows(nowPos).NKoumokuKbn) & _
                    "' AND KoumokuID = '" & NStr(komokuRows(nowPos).NKoumokuID) & "'"

                    Dim drs As NkyShainShoyoShikyuData.M_NkyShainShoyoShikyuRow() = ShainShoyoShikyu
                    If drs.Length > 0 Then
                        If String.Empty.Equals(activeShikyu) Then
                            drs(0).NShikyu = DBNull.Value
                        Else
                            drs(0).NShikyu = NDec(activeShikyu)
                        End If
                    End If
                Next '賞与回の数

            End If

        End With '親フォームのValue   

    End Sub

    ''' <summary>
    ''' 支給の作成
    ''' </summary>
    ''' <param name="nowPos">現在行位置</param>
    ''' <param name="activeShikyu">0:任意/1:固定</param>
    ''' <remarks></remarks>
    Private Sub shikyuSave(ByVal nowPos As Integer, ByVal activeShikyu As Integer)

        ' Reads the amount from the payment grid at row nowPos and also sets the calculation
        ' category, so the grid cell must hold the value to save before this is called.
        With CType(ParentForm, frmNkyShainInfoInput)
            '親フォームの管理ＩＤに値設定
            .parKanriID = kanriId

            If Not kyuyoShoyoSelectionFlg Then '給与選択の場合

                '給与支給情報
                Dim komokuRows As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow() = KyuyoShikyu
                For i As Integer = initMonth To NInt("12")

                    Me.whereCondition = _
                    "Tsuki = '" & i & _
                    "' AND Kai = '1' AND KoumokuKbn = '" & NStr(komokuRows(nowPos).NKoumokuKbn) & _
                    "' AND KoumokuID = '" & NStr(komokuRows(nowPos).NKoumokuID) & "'"

                    Dim drs As NkyShainKyuyoShikyuData.M_NkyShainKyuyoShikyuRow() = _
                    .NkyShainInfoInputData.NkyShainKyuyoShikyuData.M_NkyShainKyuyoShikyu.Select(Me.whereCondition)
                    If drs.Length > 0 Then
                        ' The same cell is read for every month, so each month from initMonth to
                        ' 12 receives one identical amount.
                        If String.Empty.Equals(Me.shtShikyu.Controller.GetDBValue(New Position(1, nowPos))) Then
                            drs(0).NShikyu = DBNull.Value
                        Else
                            drs(0).NShikyu = NDec(Me.shtShikyu.Controller.GetDBValue(New Position(1, nowPos)))
                        End If

                        ' Row 0 of the salary payment grid is always stored with category "1",
                        ' whatever activeShikyu says. The bonus branch below has no such
                        ' exception.
                        If nowPos = 0 Then
                            '計算区分
                            drs(0).NKoumokuKeisanKbn = "1"
                        Else
                            ' 0 writes "2", 1 writes "1" and 2 writes "3". For example,
                            ' activeShikyu = 2 stores "3". Values outside 0 to 2 change only the
                            ' amount.
                            Select Case activeShikyu

                                Case 0 '任意

                                    '計算区分
                                    drs(0).NKoumokuKeisanKbn = "2"

                                Case 1 '固定

                                    '計算区分
                                    drs(0).NKoumokuKeisanKbn = "1"

                                Case 2 '特別

                                    '計算区分
                                    drs(0).NKoumokuKeisanKbn = "3"

                            End Select
                        End If
                    End If
                Next

            Else '賞与選択の場合

                '賞与金額情報
                Dim komokuRows As NkyShoyoShikyuData.M_NkyShoyoShikyuRow() = ShoyoShikyu
                '賞与支給情報
                For i As Integer = initKai To NInt("5")
                    Me.whereCondition = _
                     "Kai = '" & i & _
                     "' AND Tsuki = '0' AND KoumokuKbn = '" & NStr(komokuRows(nowPos).NKoumokuKbn) & _
                    "' AND KoumokuID = '" & NStr(komokuRows(nowPos).NKoumokuID) & "'"

                    Dim drs As NkyShainShoyoShikyuData.M_NkyShainShoyoShikyuRow() = ShainShoyoShikyu
                    If drs.Length > 0 Then
                        ' Reads the payment grid here as well, so in bonus mode shtShikyu must
                        ' hold the bonus item rows loaded by ShoyoGridDataSet.
                        If String.Empty.Equals(Me.shtShikyu.Controller.GetDBValue(New Position(1, nowPos))) Then
                            drs(0).NShikyu = DBNull.Value
                        Else
                            drs(0).NShikyu = NDec(Me.shtShikyu.Controller.GetDBValue(New Position(1, nowPos)))
                        End If

                        ' Uses the same category mapping as the salary branch, including 2 to "3",
                        ' but row 0 gets no special treatment.
                        Select Case activeShikyu

                            Case 0 '任意

                                '計算区分
                                drs(0).NKoumokuKeisanKbn = "2"

                            Case 1 '固定

                                '計算区分
                                drs(0).NKoumokuKeisanKbn = "1"

                            Case 2 '特別

                                '計算区分
                                drs(0).NKoumokuKeisanKbn = "3"

                        End Select
                    End If
                Next '賞与回の数


            End If

        End With

    End Sub

    ''' <summary>
    ''' 控除の作成
    ''' </summary>
    ''' <param name="nowPos">現在行位置</param>
    ''' <param name="activeKojo">控除金額</param>
    ''' <remarks></remarks>
    Private Sub kojoSave(ByVal nowPos As Integer, ByVal activeKojo As String)

        ' Deduction counterpart of the String shikyuSave. The amount comes in as text, and the
        ' calculation category is left alone.
        With CType(ParentForm, frmNkyShainInfoInput)
            '親フォームの管理ＩＤに値設定
            .parKanriID = kanriId

            If Not kyuyoShoyoSelectionFlg Then '給与選択の場合
                '給与控除情報
                Dim komokuRows As NkyKyuyoKojoData.M_NkyKyuyoKojoRow() = KyuyoKojo
                ' Runs once per month from initMonth to 12 with Kai fixed at '1'.
                For i As Integer = initMonth To NInt("12")
                    Me.whereCondition =
                    "Tsuki = '" & i & _
                    "' AND Kai = '1' AND KoumokuKbn = '" & NStr(komokuRows(nowPos).NKoumokuKbn) & _
                    "' AND KoumokuID = '" & NStr(komokuRows(nowPos).NKoumokuID) & "'"

                    Dim drs As NkyShainKyuyoKojoData.M_NkyShainKyuyoKojoRow() = ShainKyuyoKojo
                    If drs.Length > 0 Then
                        ' An empty string stores DBNull. Anything else is converted with NDec and
                        ' stored as the deduction amount.
                        If String.Empty.Equals(activeKojo) Then
                            drs(0).NKojo = DBNull.Value
                        Else
                            drs(0).NKojo = NDec(activeKojo)
                        End If
                    End If
                Next

            Else '賞与選択の場合

                '賞与金額情報
                Dim komokuRows As NkyShoyoKojoData.M_NkyShoyoKojoRow() = ShoyoKojo
                '賞与控除情報
                For i As Integer = initKai To NInt("5")
                    Me.whereCondition = _
                     "Kai = '" & i & _
                     "' AND Tsuki = '0' AND KoumokuKbn = '" & NStr(komokuRows(nowPos).NKoumokuKbn) & _
                    "' AND KoumokuID = '" & NStr(komokuRows(nowPos).NKoumokuID) & "'"

                    Dim drs As NkyShainShoyoKojoData.M_NkyShainShoyoKojoRow() = ShainShoyoKojo
                    If drs.Length > 0 Then
                        If String.Empty.Equals(activeKojo) Then
                            drs(0).NKojo = DBNull.Value
                        Else
                            drs(0).NKojo = NDec(activeKojo)
                        End If
                    End If
                Next
            End If

        End With

    End Sub

    ''' <summary>
    ''' 控除の作成
    ''' </summary>
    ''' <param name="nowPos">現在行位置</param>
    ''' <param name="activeKojo">0:任意/1:固定</param>
    ''' <remarks></remarks>
    Private Sub kojoSave(ByVal nowPos As Integer, ByVal activeKojo As Integer)

        ' Deduction counterpart of the Integer shikyuSave. The amount is read from shtKojo at row
        ' nowPos, and only selectors 0 and 1 are mapped.
        With CType(ParentForm, frmNkyShainInfoInput)
            '親フォームの管理ＩＤに値設定
            .parKanriID = kanriId

            If Not kyuyoShoyoSelectionFlg Then '給与選択の場合
                '給与控除情報
                Dim komokuRows As NkyKyuyoKojoData.M_NkyKyuyoKojoRow() = KyuyoKojo
                For i As Integer = initMonth To NInt("12")
                    Me.whereCondition =
                    "Tsuki = '" & i & _
                    "' AND Kai = '1' AND KoumokuKbn = '" & NStr(komokuRows(nowPos).NKoumokuKbn) & _
                    "' AND KoumokuID = '" & NStr(komokuRows(nowPos).NKoumokuID) & "'"

                    Dim drs As NkyShainKyuyoKojoData.M_NkyShainKyuyoKojoRow() = ShainKyuyoKojo
                    If drs.Length > 0 Then
                        ' Only an empty String from the grid clears the deduction. Other values
                        ' are converted by NDec.
                        If String.Empty.Equals(Me.shtKojo.Controller.GetDBValue(New Position(1, nowPos))) Then
                            drs(0).NKojo = DBNull.Value
                        Else
                            drs(0).NKojo = NDec(Me.shtKojo.Controller.GetDBValue(New Position(1, nowPos)))
                        End If

                        ' 0 writes category "2" and 1 writes "1". There is no case for 2, so a
                        ' deduction row never receives "3" from this routine.
                        Select Case activeKojo

                            Case 0 '任意

                                '計算区分
                                drs(0).NKoumokuKeisanKbn = "2"

                            Case 1 '固定

                                '計算区分
                                drs(0).NKoumokuKeisanKbn = "1"

                        End Select

                    End If
                Next

            Else '賞与選択の場合

                '賞与金額情報
                Dim komokuRows As NkyShoyoKojoData.M_NkyShoyoKojoRow() = ShoyoKojo
                '賞与控除情報
                For i As Integer = initKai To NInt("5")
                    Me.whereCondition = _
                     "Kai = '" & i & _
                     "' AND Tsuki = '0' AND KoumokuKbn = '" & NStr(komokuRows(nowPos).NKoumokuKbn) & _
                    "' AND KoumokuID = '" & NStr(komokuRows(nowPos).NKoumokuID) & "'"

                    Dim drs As NkyShainShoyoKojoData.M_NkyShainShoyoKojoRow() = ShainShoyoKojo
                    If drs.Length > 0 Then
                        If String.Empty.Equals(Me.shtKojo.Controller.GetDBValue(New Position(1, nowPos))) Then
                            drs(0).NKojo = DBNull.Value
                        Else
                            drs(0).NKojo = NDec(Me.shtKojo.Controller.GetDBValue(New Position(1, nowPos)))
                        End If

                        ' Bonus deductions use the same 0 and 1 mapping as the salary deductions
                        ' above.
                        Select Case activeKojo

                            Case 0 '任意

                                '計算区分
                                drs(0).NKoumokuKeisanKbn = "2"

                            Case 1 '固定

                                '計算区分
                                drs(0).NKoumokuKeisanKbn = "1"

                        End Select

                    End If
                Next
            End If

        End With

    End Sub

#End Region

#Region " 給与単価・支給・控除パタンシートデータ設定 "

    ''' <summary>
    ''' 単価項目レイアウト制御
    ''' 1.×データクリア
    ''' 2.単価支給項目データ列名設定。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub KyuyoGridDataSet()

        ' Each SheetEditStrat is paired with a SheetEditEnd in the Finally block, so all three
        ' grids leave edit mode even when loading one of them throws.
        Try
            '単価項目データ.....単価項目データ列名設定
            NkyCommon.SheetEditStrat(Nothing, Me.shtTanka)

            '支給項目データ.....支給項目データ列名設定
            NkyCommon.SheetEditStrat(Nothing, Me.shtShikyu)

            '控除項目データ.....控除項目データ列名設定
            NkyCommon.SheetEditStrat(Nothing, Me.shtKojo)

            '給与単価項目データセット処理
            KyuyoTankaKomokuInfo()

            '給与支給項目データセット処理
            KyuyoShikyuKomokuInfo()


            '給与控除項目データセット処理
            KyuyoKojoKomokuInfo()


        Catch ex As Exception
            '例外の時
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            '単価項目データ.....単価項目データ列名設定
            NkyCommon.SheetEditEnd(Me.shtTanka, False)

            '支給項目データ.....支給項目データ列名設定
            NkyCommon.SheetEditEnd(Me.shtShikyu, False)

            '控除項目データ.....控除項目データ列名設定
            NkyCommon.SheetEditEnd(Me.shtKojo, False)
        End Try

    End Sub


#End Region

#Region " 賞与支給・控除パタンシートデータ設定 "

    ''' <summary>
    ''' 賞与支給項目レイアウト制御
    ''' 1.×データクリア
    ''' 2.支給項目データ列名設定。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ShoyoGridDataSet()

        ' Bonus mode loads only the payment and deduction grids; the unit-price grid is neither
        ' opened nor ended here. An exception is shown to the user rather than rethrown.
        Try
            '支給項目データ.....支給項目データ列名設定
            NkyCommon.SheetEditStrat(Nothing, Me.shtShikyu)

            '控除項目データ.....控除項目データ列名設定
            NkyCommon.SheetEditStrat(Nothing, Me.shtKojo)

            '賞与支給項目データセット処理
            ShoyoShikyuKomokuInfo()

            '給与控除項目データセット処理
            ShoyoKojoKomokuInfo()

        Catch ex As Exception
            '例外の時
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            '支給項目データ.....支給項目データ列名設定
            NkyCommon.SheetEditEnd(Me.shtShikyu, False)

            '控除項目データ.....控除項目データ列名設定
            NkyCommon.SheetEditEnd(Me.shtKojo, False)
        End Try

    End Sub


#End Region

#Region " 個人番号と項目コードのチェック "
    ''' <summary>
    ''' Returns True only when the employee code passes every check in order. Each failure marks the
    ''' code box as an error, shows one message, puts Code back into the box and moves focus there.
    ''' </summary>
    Private Function KomokuChk() As Boolean

        With CType(ParentForm, frmNkyShainInfoInput)
            ' Any exception raised by the checks returns False without showing a message or
            ' restoring the text box.
            Try

                '----取消で戻ってくる場合----
                If processMode = 1 Then
                    ' When processMode is 1, the code must already exist in the first table of the
                    ' parent's employee data. Single quotes are doubled so the typed code cannot
                    ' break the Select filter text.
                    Dim drs_0 As System.Data.DataRow() = _
                  .NkyShainInfoInputData.NkyShainInfoData.Tables(0).Select("ShainCode ='" + NStr(Me.txtShainCode.DBValue).TrimEnd().Replace("'", "''") + "'")

                    ' No matching row fails the check. This is the only branch that looks the code
                    ' up in the data.
                    If drs_0.Length = 0 Then
                        Me.txtShainCode.SetError()
                        'レコードが存在しません
                        UIUtil.ShowMessage(.UserContext, "Nky_Err_ShainCodeDuplicate", "", "", "", "", "", "")
                        Me.txtShainCode.Text = Code
                        Me.txtShainCode.Focus()
                        Return False
                    End If
                Else                        '----一覧で選択したデータをチェック開始----
                    ' In every other mode only emptiness is checked; trailing spaces are trimmed
                    ' first, so a code made only of spaces counts as empty.
                    If String.Empty.Equals(RTrim(NStr(Me.txtShainCode.DBValue))) Then
                        Me.txtShainCode.SetError()
                        'レコードが存在しません
                        UIUtil.ShowMessage(.UserContext, "Nky_Err_ShainCodeNotExist", "", "", "", "", "", "")
                        Me.txtShainCode.Text = Code
                        Me.txtShainCode.Focus()
                        Return False
                    End If
                End If

                '★20131003 社員コード体系が"1"の場合は、
                '相対性不能文字が入っていない（0001～999999’）
                If "1".Equals(Me.syaYinNyuyokuKodoHosiki) AndAlso _
                999999 < NInt(RTrim(NStr(txtShainCode.DBValue))) Then
                    ' Under code scheme "1", a value above 999999 is rejected. For example,
                    ' "1000000" gives NInt 1000000, which fails, while "999999" passes.
                    Me.txtShainCode.SetError()
                    UIUtil.ShowMessage(.UserContext, "Nky_Err_ShainCodeNumbering", "", "", "", "", "", "")
                    Me.txtShainCode.Text = Code
                    Me.txtShainCode.Focus()
                    Return False
                End If

                '20130320 Add ↓
                '社員コードは数字のみのチェック
                If ("1".Equals(Me.syaYinNyuyokuKodoHosiki) Or "2".Equals(Me.syaYinNyuyokuKodoHosiki)) _
                    AndAlso NkyCommon.IsValidNumericShainCode(RTrim(NStr(txtShainCode.DBValue))) = False Then

                    ' Under scheme "1" or "2", the trimmed code must also satisfy
                    ' NkyCommon.IsValidNumericShainCode. This check runs after the range check, so
                    ' the range message appears first when both would fail.
                    Me.txtShainCode.SetError()
                    UIUtil.ShowMessage(.UserContext, "Nky_Err_ShainCodeInput", "", "", "", "", "", "")
                    Me.txtShainCode.Text = Code
                    Me.txtShainCode.Focus()
                    Return False
                End If
                '20130320 Add ↑

                Return True

            Catch ex As Exception

                ' An exception here counts as a failed check, and callers cannot tell it apart
                ' from a rejected code.
                Return False

            End Try

        End With

    End Function
#End Region

End Class
