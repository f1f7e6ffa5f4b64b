' Fills an employee form's salary and bonus payday controls from row arrays already held in the
' form, and fills its Genzei amount boxes from the detail tables. InitData sets the employee
' header and derives the processing year. It then runs SetCalemder, SetKyuyoShikyubi and
' SetLblMonth in that order, and last calls the two SetDel…Data routines. SetCalemder has to come
' before SetKyuyoShikyubi, because the per-month overload falls back to the control arrays that
' SetCalemder fills. Salary month n (1 to 12) is tied to txtShikyubiMonthn, txtShikyubiDayn and
' btnCalendarn, and to array slot n - 1.
Option Explicit On
Option Strict On

Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Infragistics.Win

'***************************************
'* フォーム名: frmNkyShainShikyuDateInfo
'* 名    称: 社員支給日情報登録画面
'***************************************
Partial Public Class frmNkyShainShikyuDateInfo
    Inherits frmNkyBase

#Region "   画面初期処理"

#Region "   初期処理 "

    '*****************************************************************
    '* 機能: データ取得メソッド
    '* 説明: データ取得を行う。
    '*****************************************************************
    Private Sub InitData()

        '社員コード文字列判別
        If String.Empty.Equals(prmShainCode.TrimEnd()) Then
            '前画面データ無しの場合
            txtShainCode.DBValue = nkyShainInfo(0).NShainCode
            ' An empty prmShainCode, after trailing spaces are trimmed, means no employee was
            ' passed in, so the header comes from the first rows of nkyShainInfo and nkyBuka, and
            ' both must hold a row or the index throws. nkyShainInfo(0) is also read below in both
            ' branches. The year is the first four characters of FromJigyoNendo once its slashes
            ' are removed, so a value shaped yyyy/MM/dd gives yyyy; a shorter value throws in
            ' Substring.
            lblShainName.Text = NullReplace.NStr(nkyShainInfo(0).NShainName).TrimEnd()
            ' prmBukaCode is set only on this path; the other branch keeps the value the caller
            ' supplied.
            prmBukaCode = NullReplace.NStr(nkyShainInfo(0).NBukaCode)
            lblBukaName.Text = NullReplace.NStr(nkyBuka(0).NBukaName).TrimEnd()
        Else
            '前画面データ有の場合（社員一覧(frmNkyShainSearch)から遷移）
            txtShainCode.DBValue = prmShainCode
            ' The names are shown as passed, without the TrimEnd the other branch applies.
            lblShainName.Text = prmShainName
            lblBukaName.Text = prmBukaName
        End If

        '支給区分ID
        shikyuKbnID = NullReplace.NInt(nkyShainInfo(0).NShikyuKbnID)
        '処理年度
        year = NullReplace.NInt( _
        NullReplace.NStr(UserContext.Komonsaki.FromJigyoNendo) _
            .Replace("/", String.Empty).Substring(0, 4))

        ' 支給日データ初期表示処理
        SetCalemder()
        ' SetCalemder must already have run here: for a date that is not 10 characters long,
        ' SetKyuyoShikyubi disables controls through m_btnCalendar, m_txtShikyubiMonth and
        ' m_txtShikyubiDay, which only SetCalemder fills.
        SetKyuyoShikyubi()
        SetLblMonth()

        ' 初期値のDBコピー
        SetDelShoyoShikyubiData()
        SetDelKyuyoShikyubiData()

    End Sub

#End Region

#Region "   各タグ初期処理 "

#Region "   給与支給日設定 "

    '*****************************************************************
    '* 機能: 支給日付データ給与設定処理
    '* 説明: 支給日付データの設定を行う。
    '*****************************************************************
    Private Sub SetKyuyoShikyubi()

        '給与支払支給日データ
        For Each nkyShainKyuyoShikyubiRow As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow _
                In nkyShainKyuyoShikyubi

            ' 支給日が自動以外
            If Not NullReplace.NBool(nkyShainKyuyoShikyubiRow.NShikyubiKbn) Then
                ' With the flag false, the employee's own NShikyubi is not used. Instead the date
                ' comes from each nkyKyuyoShikyubi row whose NTsuki equals this row's, and is
                ' passed with modo False. If several rows match, the last one wins. If none match,
                ' that month's controls stay as they were.
                For Each nkyKyuyoShikyubiRow As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow _
                    In nkyKyuyoShikyubi

                    ' Both sides go through NullReplace.NInt, so the comparison is made on plain
                    ' integers.
                    If NullReplace.NInt(nkyShainKyuyoShikyubiRow.NTsuki) _
                            = NullReplace.NInt(nkyKyuyoShikyubiRow.NTsuki) Then

                        SetKyuyoShikyubi( _
                                NullReplace.NInt(nkyKyuyoShikyubiRow.NTsuki), _
                                NullReplace.NStr(nkyKyuyoShikyubiRow.NShikyubi), _
                            False)
                    End If
                Next
            Else
                ' 支給日が自動の場合
                If NullReplace.NBool(nkyShainKyuyoShikyubiRow.NShikyubiKbn) Then
                    ' With the flag true, the employee row's own date is shown and modo True
                    ' enables that month's calendar button and IsOverWrite.
                    SetKyuyoShikyubi( _
                            NullReplace.NInt(nkyShainKyuyoShikyubiRow.NTsuki), _
                            NullReplace.NStr(nkyShainKyuyoShikyubiRow.NShikyubi), _
                        True)
                End If
            End If
        Next

        '賞与支払支給日データ
        For Each nkyShainShoyoShikyubiRow As NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubiRow _
                In nkyShainShoyoShikyubi

            ' 支給日が自動以外
            If Not NullReplace.NBool(nkyShainShoyoShikyubiRow.NShikyubiKbn) Then

                ' Bonus rows follow the same rule, keyed by NKai instead of NTsuki, against
                ' nkyShoyoShikyubi, with SetShoyoShikyubi writing the controls; again the last
                ' matching round row wins.
                For Each nkyShoyoShikyubiRow As NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow _
                    In nkyShoyoShikyubi

                    If NullReplace.NInt(nkyShainShoyoShikyubiRow.NKai) _
                            = NullReplace.NInt(nkyShoyoShikyubiRow.NKai) Then

                        SetShoyoShikyubi( _
                                NullReplace.NInt(nkyShoyoShikyubiRow.NKai), _
                                NullReplace.NStr(nkyShoyoShikyubiRow.NShikyubi), _
                            False)
                    End If
                Next
            Else
                ' 支給日が自動の場合
                If NullReplace.NBool(nkyShainShoyoShikyubiRow.NShikyubiKbn) Then
                    ' The employee's own date for this round is passed with True, as the salary
                    ' loop does for months.
                    SetShoyoShikyubi( _
                            NullReplace.NInt(nkyShainShoyoShikyubiRow.NKai), _
                            NullReplace.NStr(nkyShainShoyoShikyubiRow.NShikyubi), _
                        True)
                End If
            End If
        Next

        ' 定額減税対象だったら
        If m_TeigakuGenzeiKbn Then

            ' This block runs only when m_TeigakuGenzeiKbn is set. It fills a Gaku box and a Zan
            ' box per salary month and per bonus round, and finds each box by name on this form.
            Dim txt As JalnorexNumericEditor
            Dim kyuyoMeisaiRows() As DataRow
            Dim shoyoMeisaiRows() As DataRow
            Dim kyuyo As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow
            Dim shoyo As NkyShoyoMeisaiData.T_NkyShoyoMeisaiRow

            ' 給与明細
            kyuyoMeisaiRows = m_KyuyoMeisaiData.T_NkyKyuyoMeisai.Select("", "Tsuki")

            ' Select("", "Tsuki") returns every row, ordered ascending by Tsuki. For Each casts
            ' each DataRow to the typed row at run time, so the table may hold only
            ' T_NkyKyuyoMeisaiRow rows.
            For Each kyuyo In kyuyoMeisaiRows
                ' The control name is built from the month, so Tsuki 3 looks up
                ' "txtKyuyoGenzeiGaku3". DirectCast gives Nothing when no such control exists, and
                ' throws if a control of that name has another type.
                txt = DirectCast(UIUtil.FindControl( _
                    Me, "txtKyuyoGenzeiGaku" & kyuyo.Tsuki), JalnorexNumericEditor)
                If txt IsNot Nothing Then
                    ' Boxes are enabled only on this path; when the flag is off, this method
                    ' leaves their Enabled state untouched.
                    txt.Enabled = True
                    txt.DBValue = kyuyo.NGetsujiGenzeiGaku
                End If

                ' The same lookup pattern is used for the Zan box, so Tsuki 3 fills
                ' "txtKyuyoGenzeiZan3" with NGetsujiGenzeiZan.
                txt = DirectCast(UIUtil.FindControl( _
                    Me, "txtKyuyoGenzeiZan" & kyuyo.Tsuki), JalnorexNumericEditor)
                If txt IsNot Nothing Then
                    txt.Enabled = True
                    txt.DBValue = kyuyo.NGetsujiGenzeiZan
                End If
            Next

            ' 賞与明細
            shoyoMeisaiRows = m_ShoyoMeisaiData.T_NkyShoyoMeisai.Select("", "Kai")

            ' Bonus detail rows are walked the same way in ascending Kai order, so Kai 2 fills
            ' "txtShoyoGenzeiGaku2" and "txtShoyoGenzeiZan2", again skipping names that find no
            ' control.
            For Each shoyo In shoyoMeisaiRows
                txt = DirectCast(UIUtil.FindControl( _
                    Me, "txtShoyoGenzeiGaku" & shoyo.Kai), JalnorexNumericEditor)
                If txt IsNot Nothing Then
                    txt.Enabled = True
                    txt.DBValue = shoyo.NGetsujiGenzeiGaku
                End If

                txt = DirectCast(UIUtil.FindControl( _
                    Me, "txtShoyoGenzeiZan" & shoyo.Kai), JalnorexNumericEditor)
                If txt IsNot Nothing Then
                    txt.Enabled = True
                    txt.DBValue = shoyo.NGetsujiGenzeiZan
                End If
            Next
        End If
    End Sub

#End Region

#Region "   ラベル月選択"

    '*****************************************************************
    '* 機能: ラベル月選択
    '* 説明: ラベルの月を設定する。
    '*****************************************************************
    Private Sub SetLblMonth()

        ' Only the first nkyBasicInfo row is used. Its NKyuyoShiharaiKbn decides the captions of
        ' the twelve salary slots, and the lblKyuyoGenzei labels get the same captions, so both
        ' sets of labels stay in line.
        Dim nkyBasicInfoDataRowS As NkyBasicInfoData.M_NkyBasicInfoRow() = nkyBasicInfo

        ' データ無しの場合
        If nkyBasicInfoDataRowS.Length = 0 Then
            ' With no basic-info row, or with a code other than "0" or "1", every label keeps its
            ' current caption.
            Exit Sub
        End If

        '給与支払区分による表示処理
        If "0".Equals(NullReplace.NStr(nkyBasicInfoDataRowS(0).NKyuyoShiharaiKbn)) Then
            ' Code "0": slot n is captioned n月分, so the date stored with Tsuki 5 appears under
            ' 5月分.
            lblShikyubi1.Text = "1月分"
            lblShikyubi2.Text = "2月分"
            lblShikyubi3.Text = "3月分"
            lblShikyubi4.Text = "4月分"
            lblShikyubi5.Text = "5月分"
            lblShikyubi6.Text = "6月分"
            lblShikyubi7.Text = "7月分"
            lblShikyubi8.Text = "8月分"
            lblShikyubi9.Text = "9月分"
            lblShikyubi10.Text = "10月分"
            lblShikyubi11.Text = "11月分"
            lblShikyubi12.Text = "12月分"

            lblKyuyoGenzei1.Text = "1月分"
            lblKyuyoGenzei2.Text = "2月分"
            lblKyuyoGenzei3.Text = "3月分"
            lblKyuyoGenzei4.Text = "4月分"
            lblKyuyoGenzei5.Text = "5月分"
            lblKyuyoGenzei6.Text = "6月分"
            lblKyuyoGenzei7.Text = "7月分"
            lblKyuyoGenzei8.Text = "8月分"
            lblKyuyoGenzei9.Text = "9月分"
            lblKyuyoGenzei10.Text = "10月分"
            lblKyuyoGenzei11.Text = "11月分"
            lblKyuyoGenzei12.Text = "12月分"
        ElseIf "1".Equals(NullReplace.NStr(nkyBasicInfoDataRowS(0).NKyuyoShiharaiKbn)) Then
            ' Code "1": captions shift back one month. Slot 1 (Tsuki 1) reads 12月分 and slot n
            ' reads (n - 1)月分, so slot 5 shows 4月分.
            lblShikyubi1.Text = "12月分"
            lblShikyubi2.Text = "1月分"
            lblShikyubi3.Text = "2月分"
            lblShikyubi4.Text = "3月分"
            lblShikyubi5.Text = "4月分"
            lblShikyubi6.Text = "5月分"
            lblShikyubi7.Text = "6月分"
            lblShikyubi8.Text = "7月分"
            lblShikyubi9.Text = "8月分"
            lblShikyubi10.Text = "9月分"
            lblShikyubi11.Text = "10月分"
            lblShikyubi12.Text = "11月分"

            lblKyuyoGenzei1.Text = "12月分"
            lblKyuyoGenzei2.Text = "1月分"
            lblKyuyoGenzei3.Text = "2月分"
            lblKyuyoGenzei4.Text = "3月分"
            lblKyuyoGenzei5.Text = "4月分"
            lblKyuyoGenzei6.Text = "5月分"
            lblKyuyoGenzei7.Text = "6月分"
            lblKyuyoGenzei8.Text = "7月分"
            lblKyuyoGenzei9.Text = "8月分"
            lblKyuyoGenzei10.Text = "9月分"
            lblKyuyoGenzei11.Text = "10月分"
            lblKyuyoGenzei12.Text = "11月分"
        End If
    End Sub

#End Region

#Region "   カレンダー設定 "

    '*****************************************************************
    '* 機能: 日付データ初期表示処理
    '* 説明: 日付データの初期表示を行う。
    '*****************************************************************
    Private Sub SetCalemder()

        ' 給与支払支給月
        m_txtShikyubiMonth(0) = txtShikyubiMonth1
        ' The designer controls are loaded into index arrays, with slot n - 1 holding the controls
        ' numbered n: 12 salary month/day pairs, 5 bonus pairs and 17 calendar buttons.
        m_txtShikyubiMonth(1) = txtShikyubiMonth2
        m_txtShikyubiMonth(2) = txtShikyubiMonth3
        m_txtShikyubiMonth(3) = txtShikyubiMonth4
        m_txtShikyubiMonth(4) = txtShikyubiMonth5
        m_txtShikyubiMonth(5) = txtShikyubiMonth6
        m_txtShikyubiMonth(6) = txtShikyubiMonth7
        m_txtShikyubiMonth(7) = txtShikyubiMonth8
        m_txtShikyubiMonth(8) = txtShikyubiMonth9
        m_txtShikyubiMonth(9) = txtShikyubiMonth10
        m_txtShikyubiMonth(10) = txtShikyubiMonth11
        m_txtShikyubiMonth(11) = txtShikyubiMonth12
        ' 給与支払支給日
        m_txtShikyubiDay(0) = txtShikyubiDay1
        m_txtShikyubiDay(1) = txtShikyubiDay2
        m_txtShikyubiDay(2) = txtShikyubiDay3
        m_txtShikyubiDay(3) = txtShikyubiDay4
        m_txtShikyubiDay(4) = txtShikyubiDay5
        m_txtShikyubiDay(5) = txtShikyubiDay6
        m_txtShikyubiDay(6) = txtShikyubiDay7
        m_txtShikyubiDay(7) = txtShikyubiDay8
        m_txtShikyubiDay(8) = txtShikyubiDay9
        m_txtShikyubiDay(9) = txtShikyubiDay10
        m_txtShikyubiDay(10) = txtShikyubiDay11
        m_txtShikyubiDay(11) = txtShikyubiDay12

        ' 賞与支払支給月
        m_txtShoyobiMonth(0) = txtShoyobiMonth1
        ' Bonus controls 1 to 5 go into slots 0 to 4.
        m_txtShoyobiMonth(1) = txtShoyobiMonth2
        m_txtShoyobiMonth(2) = txtShoyobiMonth3
        m_txtShoyobiMonth(3) = txtShoyobiMonth4
        m_txtShoyobiMonth(4) = txtShoyobiMonth5
        ' 賞与支払支給日
        m_txtShoyobiDay(0) = txtShoyobiDay1
        m_txtShoyobiDay(1) = txtShoyobiDay2
        m_txtShoyobiDay(2) = txtShoyobiDay3
        m_txtShoyobiDay(3) = txtShoyobiDay4
        m_txtShoyobiDay(4) = txtShoyobiDay5

        ' カレンダー
        m_btnCalendar(0) = btnCalendar1
        ' Buttons 1 to 12 sit at slots 0 to 11, the positions SetKyuyoShikyubi reaches as tsuki -
        ' 1.
        m_btnCalendar(1) = btnCalendar2
        m_btnCalendar(2) = btnCalendar3
        m_btnCalendar(3) = btnCalendar4
        m_btnCalendar(4) = btnCalendar5
        m_btnCalendar(5) = btnCalendar6
        m_btnCalendar(6) = btnCalendar7
        m_btnCalendar(7) = btnCalendar8
        m_btnCalendar(8) = btnCalendar9
        m_btnCalendar(9) = btnCalendar10
        m_btnCalendar(10) = btnCalendar11
        m_btnCalendar(11) = btnCalendar12
        ' Buttons 13 to 17 take slots 12 to 16, after the twelve salary buttons.
        m_btnCalendar(12) = btnCalendar13
        m_btnCalendar(13) = btnCalendar14
        m_btnCalendar(14) = btnCalendar15
        m_btnCalendar(15) = btnCalendar16
        m_btnCalendar(16) = btnCalendar17
    End Sub

#Region "   給与支部情報初期処理"

    '*****************************************************************
    '* 機能: 支給日付データ給与設定処理
    '* 説明: 支給日付データの設定を行う。
    '*****************************************************************
    Private Sub SetKyuyoShikyubi( _
            ByVal tsuki As Integer, _
            ByVal shikyubi As String, _
            ByVal modo As Boolean)

        '画面項目へのデータ格納
        If 10 = shikyubi.Length Then

            ' The parameterless SetKyuyoShikyubi calls this overload once per matched month. Only
            ' the length of shikyubi is checked: a 10-character value shaped yyyy/MM/dd becomes
            ' yyyyMMdd here, so Substring(4, 2) gives the month and Substring(6, 2) the day, and
            ' the year is not shown.
            Dim shikyubiYmd As String = shikyubi.Replace("/", String.Empty)

            ' tsuki picks the control set; a value outside 1 to 12 matches no Case, so a
            ' well-formed date then changes nothing.
            Select Case tsuki
                Case 1
                    txtShikyubiMonth1.DBValue = shikyubiYmd.Substring(4, 2)
                    txtShikyubiDay1.DBValue = shikyubiYmd.Substring(6, 2)

                    '日付選択
                    btnCalendar1.Enabled = modo
                    ' modo True enables the calendar button and turns IsOverWrite on for both
                    ' boxes; False disables the button and turns IsOverWrite off.
                    txtShikyubiMonth1.IsOverWrite = modo
                    txtShikyubiDay1.IsOverWrite = modo

                    ' The slot is reassigned to the same control SetCalemder stored, which keeps
                    ' slot tsuki - 1 pointing at month tsuki.
                    m_txtShikyubiMonth(0) = txtShikyubiMonth1
                    m_txtShikyubiDay(0) = txtShikyubiDay1
                Case 2
                    txtShikyubiMonth2.DBValue = shikyubiYmd.Substring(4, 2)
                    txtShikyubiDay2.DBValue = shikyubiYmd.Substring(6, 2)

                    '日付選択
                    btnCalendar2.Enabled = modo
                    txtShikyubiMonth2.IsOverWrite = modo
                    txtShikyubiDay2.IsOverWrite = modo

                    m_txtShikyubiMonth(1) = txtShikyubiMonth2
                    m_txtShikyubiDay(1) = txtShikyubiDay2
                Case 3
                    txtShikyubiMonth3.DBValue = shikyubiYmd.Substring(4, 2)
                    txtShikyubiDay3.DBValue = shikyubiYmd.Substring(6, 2)

                    '日付選択
                    btnCalendar3.Enabled = modo
                    txtShikyubiMonth3.IsOverWrite = modo
                    txtShikyubiDay3.IsOverWrite = modo

                    m_txtShikyubiMonth(2) = txtShikyubiMonth3
                    m_txtShikyubiDay(2) = txtShikyubiDay3
                Case 4
                    txtShikyubiMonth4.DBValue = shikyubiYmd.Substring(4, 2)
                    txtShikyubiDay4.DBValue = shikyubiYmd.Substring(6, 2)

                    '日付選択
                    btnCalendar4.Enabled = modo
                    txtShikyubiMonth4.IsOverWrite = modo
                    txtShikyubiDay4.IsOverWrite = modo

                    m_txtShikyubiMonth(3) = txtShikyubiMonth4
                    m_txtShikyubiDay(3) = txtShikyubiDay4
                Case 5
                    txtShikyubiMonth5.DBValue = shikyubiYmd.Substring(4, 2)
                    txtShikyubiDay5.DBValue = shikyubiYmd.Substring(6, 2)

                    '日付選択
                    btnCalendar5.Enabled = modo
                    txtShikyubiMonth5.IsOverWrite = modo
                    txtShikyubiDay5.IsOverWrite = modo

                    m_txtShikyubiMonth(4) = txtShikyubiMonth5
                    m_txtShikyubiDay(4) = txtShikyubiDay5
                Case 6
                    txtShikyubiMonth6.DBValue = shikyubiYmd.Substring(4, 2)
                    txtShikyubiDay6.DBValue = shikyubiYmd.Substring(6, 2)

                    '日付選択
                    btnCalendar6.Enabled = modo
                    txtShikyubiMonth6.IsOverWrite = modo
                    txtShikyubiDay6.IsOverWrite = modo

                    m_txtShikyubiMonth(5) = txtShikyubiMonth6
                    m_txtShikyubiDay(5) = txtShikyubiDay6
                Case 7
                    txtShikyubiMonth7.DBValue = shikyubiYmd.Substring(4, 2)
                    txtShikyubiDay7.DBValue = shikyubiYmd.Substring(6, 2)

                    '日付選択
                    btnCalendar7.Enabled = modo
                    txtShikyubiMonth7.IsOverWrite = modo
                    txtShikyubiDay7.IsOverWrite = modo

                    m_txtShikyubiMonth(6) = txtShikyubiMonth7
                    m_txtShikyubiDay(6) = txtShikyubiDay7
                Case 8
                    txtShikyubiMonth8.DBValue = shikyubiYmd.Substring(4, 2)
                    txtShikyubiDay8.DBValue = shikyubiYmd.Substring(6, 2)

                    '日付選択
                    btnCalendar8.Enabled = modo
                    txtShikyubiMonth8.IsOverWrite = modo
                    txtShikyubiDay8.IsOverWrite = modo

                    m_txtShikyubiMonth(7) = txtShikyubiMonth8
                    m_txtShikyubiDay(7) = txtShikyubiDay8
                Case 9
                    txtShikyubiMonth9.DBValue = shikyubiYmd.Substring(4, 2)
                    txtShikyubiDay9.DBValue = shikyubiYmd.Substring(6, 2)

                    '日付選択
                    btnCalendar9.Enabled = modo
                    txtShikyubiMonth9.IsOverWrite = modo
                    txtShikyubiDay9.IsOverWrite = modo

                    m_txtShikyubiMonth(8) = txtShikyubiMonth9
                    m_txtShikyubiDay(8) = txtShikyubiDay9
                Case 10
                    txtShikyubiMonth10.DBValue = shikyubiYmd.Substring(4, 2)
                    txtShikyubiDay10.DBValue = shikyubiYmd.Substring(6, 2)

                    '日付選択
                    btnCalendar10.Enabled = modo
                    txtShikyubiMonth10.IsOverWrite = modo
                    txtShikyubiDay10.IsOverWrite = modo

                    m_txtShikyubiMonth(9) = txtShikyubiMonth10
                    m_txtShikyubiDay(9) = txtShikyubiDay10
                Case 11
                    txtShikyubiMonth11.DBValue = shikyubiYmd.Substring(4, 2)
                    txtShikyubiDay11.DBValue = shikyubiYmd.Substring(6, 2)

                    '日付選択
                    btnCalendar11.Enabled = modo
                    txtShikyubiMonth11.IsOverWrite = modo
                    txtShikyubiDay11.IsOverWrite = modo

                    m_txtShikyubiMonth(10) = txtShikyubiMonth11
                    m_txtShikyubiDay(10) = txtShikyubiDay11
                Case 12
                    txtShikyubiMonth12.DBValue = shikyubiYmd.Substring(4, 2)
                    txtShikyubiDay12.DBValue = shikyubiYmd.Substring(6, 2)

                    '日付選択
                    btnCalendar12.Enabled = modo
                    txtShikyubiMonth12.IsOverWrite = modo
                    txtShikyubiDay12.IsOverWrite = modo

                    m_txtShikyubiMonth(11) = txtShikyubiMonth12
                    m_txtShikyubiDay(11) = txtShikyubiDay12
            End Select
        Else
            '日付選択
            m_btnCalendar(tsuki - 1).Enabled = False
            ' Any other length, such as an empty string, disables the month's button and both
            ' boxes through the arrays and leaves their values alone. The branch above does not
            ' re-enable the boxes. Here tsuki must be 1 to 12, since tsuki - 1 is an array index
            ' and 0 or 13 throws.
            m_txtShikyubiMonth(tsuki - 1).Enabled = False
            m_txtShikyubiDay(tsuki - 1).Enabled = False
        End If
    End Sub

#End Region

#End Region

#End Region

#End Region

End Class
