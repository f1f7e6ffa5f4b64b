' This partial form class drives the insurance section of an employee screen. Five buttons
' (health, care, pension, fund and employment) all follow the same steps: save the page, load the
' shared nkyShainShahoDataHolder with the employee datasets, the displayed code, name and
' department, and that insurance kind's acquisition and loss dates, then open a
' frmNkyHokenShikakuDetail dialog through FormController. When the call returns, the holder's
' dates are written to the first employee-insurance row and GetShainHokenInfo runs. Radio-button
' handlers switch each insurance's controls on or off, and entering the remuneration box opens a
' guide. The read-only properties filter the form's typed tables by the date string in tempDate,
' so their results depend on tempDate being set first.
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class frmNkyShainShahoInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface
    Implements NkyJalnorexGuide2Interface

#Region " 健保情報欄 "

#Region " 健保資格取得情報ボタン押下処理 "

    '----------------------------------------
    ' 機能      : 「健保」ボタン押下時の処理を記述する
    ' 返り値    : なし
    ' 機能説明  : 一覧情報の入力支援ボタンを押下した時に、入力支援を表示するため
    '             詳細情報を設定、呼出する。
    '----------------------------------------
    Private Sub btnKenpo_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles btnKenpo.Click
        ' Any detail dialog still held in formHokenShikaku is discarded first, so each click works
        ' with a new dialog instance.
        Try
            '表記の再設定
            '資格画面が表示されている場合
            If Not formHokenShikaku Is Nothing Then
                'フォームのインスタンスを削除
                formHokenShikaku.Dispose()
                formHokenShikaku.Close()
                ' Clearing the field is what lets the Is Nothing test before ShowDialog pass; if
                ' the field stayed set, the dialog would be skipped and only the write-back below
                ' would run.
                formHokenShikaku = Nothing
            End If

            'DB登録処理
            If PageSave() = False Then
                ' When PageSave returns False, the handler ends before anything is put into the
                ' holder, so neither the holder nor the insurance row changes.
                Exit Sub
            End If

            'センターマスタのベースのkrs0009abIDを取得
            nkyShainShahoDataHolder.ParmNkyBasicInfo = nkyBasicInfo

            '-----社員情報画面のデータテーブルを設定

            'データセットをデータホルダーに移す
            nkyShainShahoDataHolder.ParmNkyShainInfo = shainInfoData
            ' The holder gets the same employee and insurance datasets this page uses, along with
            ' the identity texts shown on screen, so the dialog opens on the saved state.
            nkyShainShahoDataHolder.ParmNkyShainHoken = shainHokenData

            '社員コード
            nkyShainShahoDataHolder.ParmShainCode = txtShainCode.Text
            '従業員名
            nkyShainShahoDataHolder.ParmShainName = lblShainName.Text
            '部課名
            nkyShainShahoDataHolder.ParmBukaName = lblBukaName.Text
            '取得月日
            nkyShainShahoDataHolder.ParmKenpoShutokuYmd = NStr(EditRegistDateValue(kenpoShutokuYmd))
            '喪失月日
            nkyShainShahoDataHolder.ParmKenpoSoshitsuYmd = NStr(EditRegistDateValue(kenpoSoshitsuYmd))
            ' Across the five handlers, only ParmTitle, the pair of date fields and the combo box
            ' differ; the rest of the sequence is the same.
            nkyShainShahoDataHolder.ParmTitle = HOKENSYUBTU_KENKO

            '資格取得を設定
            nkyShainShahoDataHolder.ParmShikakuShutokuKbn = SetShikakuShutokuKbnConv(cboKenpoShikakuShutokuKbn.Text.TrimEnd(), 1)


            '詳細情報表示処理
            If formHokenShikaku Is Nothing Then
                formHokenShikaku = New frmNkyHokenShikakuDetail
                ' The holder passed here is the one read right after the call, so any dates the
                ' dialog leaves in ParmKenpoShutokuYmd and ParmKenpoSoshitsuYmd reach the row
                ' below.
                FormController.Instance.ShowDialog(formHokenShikaku, Me.ParentForm, nkyShainShahoDataHolder)
            End If

            ' The dates go only into element 0 of NkyShainHokenInfo. An empty insurance table
            ' makes this index throw, and the Catch below reports it.
            NkyShainHokenInfo(0).NKenpoShutokuYmd = NDate(nkyShainShahoDataHolder.ParmKenpoShutokuYmd)
            NkyShainHokenInfo(0).NKenpoSoshitsuYmd = NDate(nkyShainShahoDataHolder.ParmKenpoSoshitsuYmd)
            '必要な項目を設定する
            GetShainHokenInfo()

        Catch ex As Exception
            ' Exceptions from the save, the dialog or the write-back are shown as a message and
            ' are not passed on to the caller.
            ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub btnKaigo_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) Handles btnKaigo.Click
        ' Same sequence as btnKenpo_Click, using the care-insurance dates and HOKENSYUBTU_KAIGO;
        ' here the combo text goes through SetKbnConv rather than SetShikakuShutokuKbnConv.
        Try
            '表記の再設定
            '資格画面が表示されている場合
            If Not formHokenShikaku Is Nothing Then
                'フォームのインスタンスを削除
                formHokenShikaku.Dispose()
                formHokenShikaku.Close()
                formHokenShikaku = Nothing
            End If

            'DB登録処理
            If PageSave() = False Then
                Exit Sub
            End If

            'センターマスタのベースのkrs0009abIDを取得
            nkyShainShahoDataHolder.ParmNkyBasicInfo = nkyBasicInfo

            '-----社員情報画面のデータテーブルを設定

            'データセットをデータホルダーに移す
            nkyShainShahoDataHolder.ParmNkyShainInfo = shainInfoData
            nkyShainShahoDataHolder.ParmNkyShainHoken = shainHokenData

            '社員コード
            nkyShainShahoDataHolder.ParmShainCode = txtShainCode.Text
            '従業員名
            nkyShainShahoDataHolder.ParmShainName = lblShainName.Text
            '部課名
            nkyShainShahoDataHolder.ParmBukaName = lblBukaName.Text
            '取得月日
            nkyShainShahoDataHolder.ParmKaigoShutokuYmd = NStr(EditRegistDateValue(kaigoShutokuYmd))
            '喪失月日
            nkyShainShahoDataHolder.ParmKaigoSoshitsuYmd = NStr(EditRegistDateValue(kaigoSoshitsuYmd))
            nkyShainShahoDataHolder.ParmTitle = HOKENSYUBTU_KAIGO

            '資格取得を設定
            nkyShainShahoDataHolder.ParmShikakuShutokuKbn = SetKbnConv(cboKaigoShikakuShutokuKbn.Text.TrimEnd(), 1)


            '詳細情報表示処理
            If formHokenShikaku Is Nothing Then
                formHokenShikaku = New frmNkyHokenShikakuDetail
                ' The call uses the same shared holder, so values that a dialog from another
                ' button left in it are still present, apart from those reassigned above.
                FormController.Instance.ShowDialog(formHokenShikaku, Me.ParentForm, nkyShainShahoDataHolder)
            End If

            ' Only the Kaigo pair of dates is copied back; dates for the other insurance kinds in
            ' row 0 stay untouched.
            NkyShainHokenInfo(0).NKaigoShutokuYmd = NDate(nkyShainShahoDataHolder.ParmKaigoShutokuYmd)
            NkyShainHokenInfo(0).NKaigoSoshitsuYmd = NDate(nkyShainShahoDataHolder.ParmKaigoSoshitsuYmd)
            '必要な項目を設定する
            GetShainHokenInfo()

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region " 厚年保険取得情報ボタン押下処理 "

    '----------------------------------------
    ' 機能      : 「厚年」ボタン押下時の処理を記述する
    ' 返り値    : なし
    ' 機能説明  : 一覧情報の入力支援ボタンを押下した時に、入力支援を表示するため
    '             詳細情報を設定、呼出する。
    '----------------------------------------
    Private Sub btnKounen_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles btnKounen.Click
        ' Pension version of the shared sequence, passing the Kounen dates and HOKENSYUBTU_KOUNEN.
        Try
            '表記の再設定
            '資格画面が表示されている場合
            If Not formHokenShikaku Is Nothing Then
                'フォームのインスタンスを削除
                formHokenShikaku.Dispose()
                formHokenShikaku.Close()
                formHokenShikaku = Nothing
            End If

            'DB登録処理
            If PageSave() = False Then
                Exit Sub
            End If

            'センターマスタのベースのkrs0009abIDを取得
            nkyShainShahoDataHolder.ParmNkyBasicInfo = nkyBasicInfo

            '-----社員情報画面のデータテーブルを設定

            'データセットをデータホルダーに移す
            nkyShainShahoDataHolder.ParmNkyShainInfo = shainInfoData
            nkyShainShahoDataHolder.ParmNkyShainHoken = shainHokenData

            '社員コード
            nkyShainShahoDataHolder.ParmShainCode = txtShainCode.Text
            '従業員名
            nkyShainShahoDataHolder.ParmShainName = lblShainName.Text
            '部課名
            nkyShainShahoDataHolder.ParmBukaName = lblBukaName.Text
            '取得月日
            nkyShainShahoDataHolder.ParmKounenShutokuYmd = NStr(EditRegistDateValue(kounenShutokuYmd))
            '喪失月日
            nkyShainShahoDataHolder.ParmKounenSoshitsuYmd = NStr(EditRegistDateValue(kounenSoshitsuYmd))
            nkyShainShahoDataHolder.ParmTitle = HOKENSYUBTU_KOUNEN

            '資格取得を設定
            nkyShainShahoDataHolder.ParmShikakuShutokuKbn = SetShikakuShutokuKbnConv(cboKounenShikakuShutokuKbn.Text.TrimEnd(), 1)


            '詳細情報表示処理
            If formHokenShikaku Is Nothing Then
                formHokenShikaku = New frmNkyHokenShikakuDetail
                FormController.Instance.ShowDialog(formHokenShikaku, Me.ParentForm, nkyShainShahoDataHolder)
            End If

            ' As with the other buttons, NDate turns the holder's strings back into the row's date
            ' fields.
            NkyShainHokenInfo(0).NKounenShutokuYmd = NDate(nkyShainShahoDataHolder.ParmKounenShutokuYmd)
            NkyShainHokenInfo(0).NKounenSoshitsuYmd = NDate(nkyShainShahoDataHolder.ParmKounenSoshitsuYmd)
            '必要な項目を設定する
            GetShainHokenInfo()

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region


#Region " 保険資格取得情報ボタン押下処理 "

    '----------------------------------------
    ' 機能      : 「基金」ボタン押下時の処理を記述する
    ' 返り値    : なし
    ' 機能説明  : 一覧情報の入力支援ボタンを押下した時に、入力支援を表示するため
    '             詳細情報を設定、呼出する。
    '----------------------------------------
    Private Sub btnKikin_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles btnKikin.Click
        ' Fund version of the shared sequence, passing the Kikin dates and HOKENSYUBTU_KIKIN.
        Try
            '表記の再設定
            '資格画面が表示されている場合
            If Not formHokenShikaku Is Nothing Then
                'フォームのインスタンスを削除
                formHokenShikaku.Dispose()
                formHokenShikaku.Close()
                formHokenShikaku = Nothing
            End If

            'DB登録処理
            If PageSave() = False Then
                Exit Sub
            End If

            'センターマスタのベースのkrs0009abIDを取得
            nkyShainShahoDataHolder.ParmNkyBasicInfo = nkyBasicInfo

            '-----社員情報画面のデータテーブルを設定

            'データセットをデータホルダーに移す
            nkyShainShahoDataHolder.ParmNkyShainInfo = shainInfoData
            nkyShainShahoDataHolder.ParmNkyShainHoken = shainHokenData

            '社員コード
            nkyShainShahoDataHolder.ParmShainCode = txtShainCode.Text
            '従業員名
            nkyShainShahoDataHolder.ParmShainName = lblShainName.Text
            '部課名
            nkyShainShahoDataHolder.ParmBukaName = lblBukaName.Text
            '取得月日
            nkyShainShahoDataHolder.ParmKikinShutokuYmd = NStr(EditRegistDateValue(kikinShutokuYmd))
            '喪失月日
            nkyShainShahoDataHolder.ParmKikinSoshitsuYmd = NStr(EditRegistDateValue(kikinSoshitsuYmd))
            nkyShainShahoDataHolder.ParmTitle = HOKENSYUBTU_KIKIN

            '資格取得を設定
            nkyShainShahoDataHolder.ParmShikakuShutokuKbn = SetShikakuShutokuKbnConv(cboKikinShikakuShutokuKbn.Text.TrimEnd(), 1)


            '詳細情報表示処理
            If formHokenShikaku Is Nothing Then
                formHokenShikaku = New frmNkyHokenShikakuDetail
                FormController.Instance.ShowDialog(formHokenShikaku, Me.ParentForm, nkyShainShahoDataHolder)
            End If

            ' Only the Kikin pair of row 0 is updated before GetShainHokenInfo refreshes the
            ' screen.
            NkyShainHokenInfo(0).NKikinShutokuYmd = NDate(nkyShainShahoDataHolder.ParmKikinShutokuYmd)
            NkyShainHokenInfo(0).NKikinSoshitsuYmd = NDate(nkyShainShahoDataHolder.ParmKikinSoshitsuYmd)
            '必要な項目を設定する
            GetShainHokenInfo()

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub btnKoyou_Click(ByVal sender As System.Object, _
                             ByVal e As System.EventArgs) Handles btnKoyou.Click
        ' Employment-insurance version of the shared sequence, passing the Koyou dates and
        ' HOKENSYUBTU_KOYOU.
        Try
            '表記の再設定
            '資格画面が表示されている場合
            If Not formHokenShikaku Is Nothing Then
                'フォームのインスタンスを削除
                formHokenShikaku.Dispose()
                formHokenShikaku.Close()
                formHokenShikaku = Nothing
            End If

            'DB登録処理
            If PageSave() = False Then
                Exit Sub
            End If


            'センターマスタのベースのkrs0009abIDを取得
            nkyShainShahoDataHolder.ParmNkyBasicInfo = nkyBasicInfo

            '-----社員情報画面のデータテーブルを設定

            'データセットをデータホルダーに移す
            nkyShainShahoDataHolder.ParmNkyShainInfo = shainInfoData
            nkyShainShahoDataHolder.ParmNkyShainHoken = shainHokenData

            '社員コード
            nkyShainShahoDataHolder.ParmShainCode = txtShainCode.Text
            '従業員名
            nkyShainShahoDataHolder.ParmShainName = lblShainName.Text
            '部課名
            nkyShainShahoDataHolder.ParmBukaName = lblBukaName.Text
            '取得月日
            nkyShainShahoDataHolder.ParmKoyouShutokuYmd = NStr(EditRegistDateValue(koyouShutokuYmd))
            '喪失月日
            nkyShainShahoDataHolder.ParmKoyouSoshitsuYmd = NStr(EditRegistDateValue(koyouSoshitsuYmd))
            nkyShainShahoDataHolder.ParmTitle = HOKENSYUBTU_KOYOU


            '資格取得を設定
            nkyShainShahoDataHolder.ParmShikakuShutokuKbn = SetShikakuShutokuKbnConv(cboKoyouShikakuShutokuKbn.Text.TrimEnd(), 1)


            '詳細情報表示処理
            If formHokenShikaku Is Nothing Then
                formHokenShikaku = New frmNkyHokenShikakuDetail
                FormController.Instance.ShowDialog(formHokenShikaku, Me.ParentForm, nkyShainShahoDataHolder)
            End If

            ' Only the Koyou pair of row 0 is updated before GetShainHokenInfo refreshes the
            ' screen.
            NkyShainHokenInfo(0).NKoyouShutokuYmd = NDate(nkyShainShahoDataHolder.ParmKoyouShutokuYmd)
            NkyShainHokenInfo(0).NKoyouSoshitsuYmd = NDate(nkyShainShahoDataHolder.ParmKoyouSoshitsuYmd)

            '必要な項目を設定する
            GetShainHokenInfo()

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region " 標準報酬月額 "

    ''' <summary>
    ''' Each time txtKenpoHoushu gets focus, a new guide is built over the health and pension
    ''' remuneration tables and shown for that box.
    ''' </summary>
    Private Sub txtKenpoHoushu_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKenpoHoushu.Enter
        Try
            'Jalnorex200ガイドの表示(呼出元の種類・入力支援対象の種類をセット)
            Dim dt As New System.Data.DataSet
            ' DataTable.Copy is needed because a DataTable can belong to only one DataSet. Adding
            ' the original tables, which already sit in their own datasets, would throw, and the
            ' copies also keep the guide from changing the source tables.
            dt.Tables.Add(hyojunHoushuKenpoData.Tables(0).Copy)
            dt.Tables.Add(hyojunHoushuKounenData.Tables(0).Copy)
            ' guiJalnorex is replaced on every entry, so no guide state carries over from an
            ' earlier focus.
            guiJalnorex = New NkyJalnorexGuide2(Me, NkyJalnorexGuide2.Shurui.HyojunHoushu, dt)
            guiJalnorex.MyDataHolder = New NkyJalnorexGuide2DataHolder
            ' The form itself is set as ParmInterface; it implements NkyJalnorexGuide2Interface,
            ' which gives the guide a way back to this page.
            guiJalnorex.MyDataHolder.ParmInterface = Me
            ' The handler is wired only to txtKenpoHoushu.Enter, so the sender is always that text
            ' box and the cast holds.
            guiJalnorex.TargetControl = DirectCast(sender, System.Windows.Forms.Control)
            guiJalnorex.ShowGuide(NkyJalnorexGuide2.ReturnKubun.Others)
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region " 各保険料の個別入力不可 "
    ''' <summary>
    ''' One handler covers entering all four premium boxes; it pairs with the Leave handler below,
    ''' so SetFunctionKey is set True only while one of them has focus.
    ''' </summary>
    Private Sub txtHokenryo_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKenpoHokenryo.Enter, txtKaigoHokenryo.Enter, txtKounenHokenryo.Enter, txtKikinKakekin.Enter
        SetFunctionKey(True)
    End Sub

    ''' <summary>
    ''' Leaving any of the same four boxes resets SetFunctionKey to False.
    ''' </summary>
    Private Sub txtKenpoHokenryo_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKenpoHokenryo.Leave, txtKaigoHokenryo.Leave, txtKounenHokenryo.Leave, txtKikinKakekin.Leave
        SetFunctionKey(False)
    End Sub
#End Region

#Region " ラジオボタン状況によるコンポーネントの使用制御 "

#Region " 被保険者区分（健保）"

    ''' <summary>
    ''' The handler does not read Checked, so it enables the health and care controls whenever this
    ''' button's checked state changes in either direction.
    ''' </summary>
    Private Sub optKenpoHihokenshaKbn1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optKenpoHihokenshaKbn1.CheckedChanged
        btnKenpo.Enabled = True
        btnKaigo.Enabled = True
        cboKenpoShikakuShutokuKbn.Enabled = True
        txtKenpoHokenryo.Enabled = True
        txtKenpoCode.Enabled = True
        cboKaigoShikakuShutokuKbn.Enabled = True
        txtKaigoHokenryo.Enabled = True
        lblKosodateShienkinGaku.Enabled = True
        lblKosodateShienkin.Enabled = True
    End Sub

    ''' <summary>
    ''' Disables exactly the set of controls that optKenpoHihokenshaKbn1 enables, including the
    ''' care-insurance button and fields.
    ''' </summary>
    Private Sub optKenpoHihokenshaKbn2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optKenpoHihokenshaKbn2.CheckedChanged
        btnKenpo.Enabled = False
        btnKaigo.Enabled = False
        cboKenpoShikakuShutokuKbn.Enabled = False
        txtKenpoHokenryo.Enabled = False
        txtKenpoCode.Enabled = False
        cboKaigoShikakuShutokuKbn.Enabled = False
        txtKaigoHokenryo.Enabled = False
        lblKosodateShienkinGaku.Enabled = False
        lblKosodateShienkin.Enabled = False
    End Sub

#End Region

#Region " 被保険者区分（厚年）"

    ''' <summary>
    ''' Enables the pension button, combo, Kounaiin radio pair, premium box and both code boxes,
    ''' again without testing Checked.
    ''' </summary>
    Private Sub optKounenHihokenshaKbn1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optKounenHihokenshaKbn1.CheckedChanged
        btnKounen.Enabled = True
        cboKounenShikakuShutokuKbn.Enabled = True
        optKounaiinKbn1.Enabled = True
        optKounaiinKbn2.Enabled = True
        txtKounenHokenryo.Enabled = True
        txtKounenCode1.Enabled = True
        txtKounenCode2.Enabled = True
    End Sub

    ''' <summary>
    ''' Disables the same pension controls that optKounenHihokenshaKbn1 turns on.
    ''' </summary>
    Private Sub optKounenHihokenshaKbn2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optKounenHihokenshaKbn2.CheckedChanged
        btnKounen.Enabled = False
        cboKounenShikakuShutokuKbn.Enabled = False
        optKounaiinKbn1.Enabled = False
        optKounaiinKbn2.Enabled = False
        txtKounenHokenryo.Enabled = False
        txtKounenCode1.Enabled = False
        txtKounenCode2.Enabled = False
    End Sub

    ''' <summary>
    ''' Recalculates the pension premium when the Kounaiin selection changes; nothing runs until
    ''' tempDate holds a value.
    ''' </summary>
    Private Sub optKounaiinKbn1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optKounaiinKbn1.CheckedChanged
        If tempDate = "" Then Exit Sub


        ' SetRyoritsu runs before GetRyoritsu below, so the rate lookup sees the state it has just
        ' set.
        SetRyoritsu()

        ' A box marked as overwritten keeps its hand-entered premium; only a box that has not been
        ' overwritten is recalculated.
        If txtKounenHokenryo.IsOverWrite = False Then

            ' The premium comes from GetRyoritsu with the fixed kind "3" and the health
            ' remuneration value; NDec converts the box's DBValue to Decimal before the call.
            txtKounenHokenryo.DBValue = GetRyoritsu("3", _
                                                    NDec(txtKenpoHoushu.DBValue))

            ' The computed premium is also kept as a string in savedKounenHokenryo.
            savedKounenHokenryo = NStr(txtKounenHokenryo.DBValue)
        End If
    End Sub

#End Region

#Region " 被保険者区分（公済）"

    ''' <summary>
    ''' Enables the fund button, combo, contribution box and member code whenever this button's
    ''' state changes.
    ''' </summary>
    Private Sub optKikinHihokenshaKbn1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optKikinHihokenshaKbn1.CheckedChanged
        btnKikin.Enabled = True
        cboKikinShikakuShutokuKbn.Enabled = True
        txtKikinKakekin.Enabled = True
        txtKikinKanyushaCode.Enabled = True
    End Sub

    ''' <summary>
    ''' Disables the same fund controls that optKikinHihokenshaKbn1 turns on.
    ''' </summary>
    Private Sub optKikinHihokenshaKbn2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optKikinHihokenshaKbn2.CheckedChanged
        btnKikin.Enabled = False
        cboKikinShikakuShutokuKbn.Enabled = False
        txtKikinKakekin.Enabled = False
        txtKikinKanyushaCode.Enabled = False
    End Sub

#End Region

#Region " 被保険者区分（雇用）"

    ''' <summary>
    ''' Enables the employment button, combo and all three insured-person code boxes.
    ''' </summary>
    Private Sub optKoyouHihokenshaKbn1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optKoyouHihokenshaKbn1.CheckedChanged
        btnKoyou.Enabled = True
        cboKoyouShikakuShutokuKbn.Enabled = True
        txtKoyouHihokenshaCode1.Enabled = True
        txtKoyouHihokenshaCode2.Enabled = True
        txtKoyouHihokenshaCode3.Enabled = True
    End Sub

    ''' <summary>
    ''' Disables the same employment controls that optKoyouHihokenshaKbn1 turns on.
    ''' </summary>
    Private Sub optKoyouHihokenshaKbn2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optKoyouHihokenshaKbn2.CheckedChanged
        btnKoyou.Enabled = False
        cboKoyouShikakuShutokuKbn.Enabled = False
        txtKoyouHihokenshaCode1.Enabled = False
        txtKoyouHihokenshaCode2.Enabled = False
        txtKoyouHihokenshaCode3.Enabled = False
    End Sub

#End Region

#End Region

#End Region

#Region " 個別情報欄 "

#Region " UwakagiChangeが何度も発生する問題対応 "
    ''' <summary>
    ''' A single handler serves the overwrite toggle of all four premium boxes. While m_changeFlg is
    ''' set it returns at once, so toggles raised during that phase never reach UwakagiChange.
    ''' </summary>
    Private Sub txtKenpoHokenryo_OverWriteCheckedChanged() Handles txtKenpoHokenryo.OverWriteCheckedChanged, txtKaigoHokenryo.OverWriteCheckedChanged, txtKounenHokenryo.OverWriteCheckedChanged, txtKikinKakekin.OverWriteCheckedChanged
        Try
            ' ロード中は処理しない
            If m_changeFlg Then
                Exit Sub
            End If
            UwakagiChange(True)
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#End Region

#Region " 抽象プロパティ(N-ShainInfo以降) "

    ''' <summary>
    ''' Select with no filter returns every row of the table as a new array on each read.
    ''' </summary>
    Private ReadOnly Property NkyShainInfo() As NkyShainInfoData.M_NkyShainInfoRow()
        Get
            Return shainInfoData.M_NkyShainInfo.Select
        End Get
    End Property

    ''' <summary>
    ''' Callers index element 0 of this array, so they rely on the table having at least one row.
    ''' </summary>
    Private ReadOnly Property NkyShainHokenInfo() As NkyShainHokenData.M_NkyShainHokenRow()
        Get
            Return shainHokenData.M_NkyShainHoken.Select
        End Get
    End Property

    ''' <summary>
    ''' Returns grade-history rows whose StartYmd to EndYmd range contains tempDate, with both ends
    ''' inclusive.
    ''' </summary>
    Private ReadOnly Property NkyShainToukyuRirekiInfo() As NkyShainToukyuRirekiData.M_NkyShainToukyuRirekiRow()
        Get
            Dim criteria As String = "'" & tempDate & "' >= StartYmd AND '" & tempDate & "' <= EndYmd "
            Return shainToukyuRirekiData.M_NkyShainToukyuRireki.Select(criteria)
        End Get
    End Property

    '登級情報取得
    Default Friend ReadOnly Property NkyShainToukyuRireki2Info(ByVal startYMD As String) As NkyShainToukyuRirekiData.M_NkyShainToukyuRirekiRow()
        Get
            ' This is the class's default property. Indexing the form with a start-date string
            ' returns the rows whose STARTYMD equals that string exactly.
            Dim criteria As String = "STARTYMD = '" & startYMD & "'"
            Return shainToukyuRirekiData.M_NkyShainToukyuRireki.Select(criteria)
        End Get
    End Property

    Private ReadOnly Property NkyShainToukyuRireki3Info() As NkyShainToukyuRirekiData.M_NkyShainToukyuRirekiRow()
        Get
            ' Returns rows starting on or after tempDate, sorted by StartYmd ascending, so element
            ' 0 is the nearest one.
            Dim criteria As String = "'" & tempDate & "' <= StartYmd "
            Dim sort As String = " StartYmd asc "
            Return shainToukyuRirekiData.M_NkyShainToukyuRireki.Select(criteria, sort)
        End Get
    End Property

    Private ReadOnly Property NkyShainKanyuRirekiInfo(ByVal hokenShubetsu As String) As NkyShainKanyuRirekiData.M_NkyShainKanyuRirekiRow()
        Get
            ' hokenShubetsu is inserted without quotes, so the caller must pass text that is valid
            ' as a bare literal in the filter. Only rows whose StartYmd is exactly the string
            ' '00000000' match.
            Dim criteria As String = "HokenShubetsu = " & hokenShubetsu & _
                                     " AND StartYmd = '00000000'"
            Return shainKanyuRirekiData.M_NkyShainKanyuRireki.Select(criteria)
        End Get
    End Property

    Private ReadOnly Property NkyShainRyoritsuInfo(ByVal hokenShubetsu As String) As NkyShainRyoritsuData.M_NkyShainRyoritsuRow()
        Get
            ' Returns rate rows of the given kind whose inclusive StartYmd to EndYmd range
            ' contains tempDate.
            Dim criteria As String = "HokenShubetsu = " & hokenShubetsu & _
                                     " AND ('" & tempDate & "' >= StartYmd AND'" & _
                                     tempDate & "' <= EndYmd)"
            Return shainRyoritsuData.M_NkyShainRyoritsu.Select(criteria)
        End Get
    End Property

    Private ReadOnly Property NkyShainRyoritsuInfo1(ByVal hokenShubetsu As String) As NkyShainRyoritsuData.M_NkyShainRyoritsuRow()
        Get
            ' Logically selects the same rows as NkyShainRyoritsuInfo; the start-date test is
            ' written with StartYmd on the left.
            Dim criteria As String = "HokenShubetsu = " & hokenShubetsu & _
                                     " AND StartYmd <= '" & tempDate & "' AND '" & _
                                     tempDate & "' <= EndYmd"
            Return shainRyoritsuData.M_NkyShainRyoritsu.Select(criteria)
        End Get
    End Property

    Private ReadOnly Property NkyShainRyoritsuInfo2(ByVal hokenShubetsu As String) As NkyShainRyoritsuData.M_NkyShainRyoritsuRow()
        Get
            ' Returns every rate row of the given kind, with no date restriction.
            Dim criteria As String = "HokenShubetsu = " & hokenShubetsu
            Return shainRyoritsuData.M_NkyShainRyoritsu.Select(criteria)
        End Get
    End Property

    Private ReadOnly Property NkyHokenInfo() As NkyHokenData.M_NkyHokenRow()
        Get
            ' Returns insurance master rows whose range contains tempDate and whose JigyoshoID is
            ' the string '0'.
            Dim criteria As String = "'" & tempDate & "' >= StartYmd AND '" & tempDate & "' <= EndYmd AND JigyoshoID = '0' "
            Return hokenData.M_NkyHoken.Select(criteria)
        End Get
    End Property

#End Region

End Class
