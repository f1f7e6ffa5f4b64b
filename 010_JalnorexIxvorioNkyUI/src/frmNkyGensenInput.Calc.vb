' Moves withholding-slip values between the current employee and withholding rows
' (CurrentShainInfo, CurrentGensen) and the form's controls, and drives the calculation service
' for one employee or for all of them. SetData fills the controls from CurrentGensen with
' IsSettingData raised, and GetData copies the editable controls back. CallCalc runs GetData
' first, sends the request dataset built by SetToDataSetForCalc, overwrites the two current rows
' in place with the first returned rows, and then calls SetData. SetToDataSetForCalc keeps one
' cached dataset in m_CalcDs across calls. CheckShainCodeChange zero-pads the typed employee code
' and reports whether it differs from the current row's code.
Option Strict On
Option Explicit On
Imports Jalnorex.Ixvorio.Framework.Const
Imports Jalnorex.Ixvorio.Framework.Misc
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Common
Imports Jalnorex.Ixvorio.Nky.Common.Misc
Imports Jalnorex.Ixvorio.Nky.Data
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors

Partial Public Class frmNkyGensenInput
    Inherits frmNkyBase
    Implements NkyShainInfoInterface

#Region "再計算・計算用メソッド"
    ''' <summary>
    ''' 画面情報をCurrentWorkingShainInfo/Gensenへセットして再表示します。
    ''' </summary>
    Private Sub SetData()

        'データを設定している間のイベント無効化
        IsSettingData = True

        ' This runs before any control is filled and reads both current rows, so after CallCalc
        ' overwrites them the income-requirement label is refreshed along with the values.
        SetShotokuYokenLabel()

        '*** 源泉・所得者情報セット ***

        'プロパティ[NShubetsuOver]
        txtShubetsuOver.DBValue = CurrentGensen.NShubetsuOver
        'プロパティ[NShubetsuUnder]
        txtShubetsuUnder.DBValue = CurrentGensen.NShubetsuUnder
        'プロパティ[NShiharaiKingakuUchi]
        txtShiharaiKingakuUchi.DBValue = CurrentGensen.NShiharaiKingakuUchi
        'プロパティ[NShiharaiKingaku]
        txtShiharaiKingaku.DBValue = CurrentGensen.NShiharaiKingaku
        ' Each IsOverWrite assignment in SetData has a matching line in GetData that stores it
        ' back into the Kbn flag, so a control's overwrite state survives a recalculation.
        txtShiharaiKingaku.IsOverWrite = CurrentGensen.ShiharaiKingakuKbn
        'プロパティ[NShotokuKojogoKingaku]
        txtShotokuKojogoKingaku.DBValue = CurrentGensen.NShotokuKojogoKingaku
        'プロパティ[NShotokuKojoTotal]
        txtShotokuKojoTotal.DBValue = CurrentGensen.NShotokuKojoTotal
        'プロパティ[NGensenChoshuZeiUchi]
        txtGensenChoshuZeiUchi.DBValue = CurrentGensen.NGensenChoshuZeiUchi
        'プロパティ[NGensenChoshuZei]
        txtGensenChoshuZei.DBValue = CurrentGensen.NGensenChoshuZei
        '配偶者の区分
        Dim haigusha As String = String.Empty
        ' The spouse code is turned into display text because the box shows a label, not the
        ' stored code. Any code other than "1" to "4", such as "0" or an empty string, leaves
        ' haigusha empty and the box blank.
        Select Case CurrentGensen.KojoTaishoHaigushaUmu
            ' "1" shows 有.
            Case "1"
                haigusha = "有"
            ' "2" shows 有・老人.
            Case "2"
                haigusha = "有・老人"
            Case "3"
                ' "3" shows 従有.
                haigusha = "従有"
            Case "4"
                ' "4" shows 従有・老人.
                haigusha = "従有・老人"
        End Select
        '配偶者の区分
        txtKojoTaishoHaigushaUmu.DBValue = haigusha

        'プロパティ[NHaiTokubetsuKojo]
        txtHaiTokubetsuKojo.DBValue = CurrentGensen.NHaiTokubetsuKojo
        'プロパティ[NFuyoTokuteiSu]
        txtFuyoTokuteiSu.DBValue = CurrentGensen.NFuyoTokuteiSu
        'プロパティ[NFuyoTokuteiSuJu]
        txtFuyoTokuteiSuJu.DBValue = CurrentGensen.NFuyoTokuteiSuJu
        'プロパティ[NFuyoRojinSuUchi]
        txtFuyoRojinSuUchi.DBValue = CurrentGensen.NFuyoRojinSuUchi
        'プロパティ[NFuyoRojinSu]
        txtFuyoRojinSu.DBValue = CurrentGensen.NFuyoRojinSu
        'プロパティ[NFuyoRojinSuJu]
        txtFuyoRojinSuJu.DBValue = CurrentGensen.NFuyoRojinSuJu
        'プロパティ[NFuyoOtherSu]
        txtFuyoOtherSu.DBValue = CurrentGensen.NFuyoOtherSu
        'プロパティ[NFuyoOtherSuJu]
        txtFuyoOtherSuJu.DBValue = CurrentGensen.NFuyoOtherSuJu
        'プロパティ[NNenshoSu]
        txtNenshoSu.DBValue = CurrentGensen.NNenshoSu
        ' The count's overwrite flag travels with its value in the same way as the payment
        ' amount's flag.
        txtNenshoSu.IsOverWrite = CurrentGensen.NenshoSuKbn
        'プロパティ[NShogaiTokubetsuSuUchi]
        txtShogaiTokubetsuSuUchi.DBValue = CurrentGensen.NShogaiTokubetsuSuUchi
        ' The flag pair is read back in GetData together with the value.
        txtShogaiTokubetsuSuUchi.IsOverWrite = CurrentGensen.ShogaiTokubetsuSuUchiKbn
        'プロパティ[NShogaiTokubetsuSu]
        txtShogaiTokubetsuSu.DBValue = CurrentGensen.NShogaiTokubetsuSu
        txtShogaiTokubetsuSu.IsOverWrite = CurrentGensen.ShogaiTokubetsuSuKbn
        'プロパティ[NShogaiOtherSu]
        txtShogaiOtherSu.DBValue = CurrentGensen.NShogaiOtherSu
        ' The flag pair is read back in GetData together with the value.
        txtShogaiOtherSu.IsOverWrite = CurrentGensen.ShogaiOtherSuKbn
        'プロパティ[NHiKyojushaSu]
        txtHiKyojushaSu.DBValue = CurrentGensen.NHiKyojushaSu
        ' The flag pair is read back in GetData together with the value.
        txtHiKyojushaSu.IsOverWrite = CurrentGensen.HiKyojushaSuKbn
        'プロパティ[NShakaiHokenryoUchi]
        txtShakaiHokenryoUchi.DBValue = CurrentGensen.NShakaiHokenryoUchi
        txtShakaiHokenryoUchi.IsOverWrite = CurrentGensen.ShakaiHokenryoUchiKbn
        'プロパティ[NShakaiHokenryo]
        txtShakaiHokenryo.DBValue = CurrentGensen.NShakaiHokenryo
        ' Both social insurance boxes, the portion and the total, carry their own flag.
        txtShakaiHokenryo.IsOverWrite = CurrentGensen.ShakaiHokenryoKbn
        'プロパティ[NSeimeiHokenKojo]
        txtSeimeiHokenKojo.DBValue = CurrentGensen.NSeimeiHokenKojo
        'プロパティ[NJishinHokenKojo]
        txtJishinHokenKojo.DBValue = CurrentGensen.NJishinHokenKojo
        'プロパティ[NJutakuKariireKinTokubetsuKojo]
        txtJutakuKariireKinTokubetsuKojo.DBValue = CurrentGensen.NJutakuKariireKinTokubetsuKojo
        'プロパティ[NTekiyo]
        txtTekiyo.DBValue = CurrentGensen.NTekiyo
        ' The summary's overwrite state is kept in TekiyoKbn.
        txtTekiyo.IsOverWrite = CurrentGensen.TekiyoKbn
        'プロパティ[NJutakuKariireKinTokubetsuKojoTekiyoSu]
        txtJutakuKariireKinTokubetsuKojoTekiyoSu.DBValue = CurrentGensen.NJutakuKariireKinTokubetsuKojoTekiyoSu
        ' The applicable-count flag is kept separately from the deductible-amount box below, which
        ' has no flag.
        txtJutakuKariireKinTokubetsuKojoTekiyoSu.IsOverWrite = CurrentGensen.JutakuKariireKinTokubetsuKojoTekiyoSuKbn
        'プロパティ[NJutakuKariireKinTokubetsuKojoKanogaku]
        txtJutakuKariireKinTokubetsuKojoKanogaku.DBValue = CurrentGensen.NJutakuKariireKinTokubetsuKojoKanogaku
        'プロパティ[NSeimeiHokenryoNew]
        txtSeimeiHokenryoNew.DBValue = CurrentGensen.NSeimeiHokenryoNew
        'プロパティ[NSeimeiHokenryoOld]
        txtSeimeiHokenryoOld.DBValue = CurrentGensen.NSeimeiHokenryoOld
        'プロパティ[NKaigoIryoHokenryo]
        txtKaigoIryoHokenryo.DBValue = CurrentGensen.NKaigoIryoHokenryo
        'プロパティ[NKojinNenkinHokenryoNew]
        txtKojinNenkinHokenryoNew.DBValue = CurrentGensen.NKojinNenkinHokenryoNew
        'プロパティ[NKojinNenkinHokenryoOld]
        txtKojinNenkinHokenryoOld.DBValue = CurrentGensen.NKojinNenkinHokenryoOld
        'プロパティ[NKyojuKaishiYmd1]
        txtKyojuKaishiYmd1.DBValue = CurrentGensen.NKyojuKaishiYmd1
        'プロパティ[NJutakuKariireKinTokubetsuKojoKbn1]
        cboJutakuKariireKinTokubetsuKojoKbn1.DBValue = CurrentGensen.NJutakuKariireKinTokubetsuKojoKbn1
        'プロパティ[JutakuKariireKinTokuteiKbn1]
        chkJutakuKariireKinTokuteiKbn1.Checked = CurrentGensen.JutakuKariireKinTokuteiKbn1
        'プロパティ[NJutakuKariireKinNenmatsuZandaka1]
        txtJutakuKariireKinNenmatsuZandaka1.DBValue = CurrentGensen.NJutakuKariireKinNenmatsuZandaka1
        'プロパティ[NKyojuKaishiYmd2]
        txtKyojuKaishiYmd2.DBValue = CurrentGensen.NKyojuKaishiYmd2
        'プロパティ[NJutakuKariireKinTokubetsuKojoKbn2]
        cboJutakuKariireKinTokubetsuKojoKbn2.DBValue = CurrentGensen.NJutakuKariireKinTokubetsuKojoKbn2
        'プロパティ[JutakuKariireKinTokuteiKbn2]
        chkJutakuKariireKinTokuteiKbn2.Checked = CurrentGensen.JutakuKariireKinTokuteiKbn2
        'プロパティ[NJutakuKariireKinNenmatsuZandaka2]
        txtJutakuKariireKinNenmatsuZandaka2.DBValue = CurrentGensen.NJutakuKariireKinNenmatsuZandaka2
        'プロパティ[ForeignKbn]
        chkForeignKbn.Checked = CurrentGensen.ForeignKbn
        'プロパティ[ShiboTaishokuKbn]
        chkShiboTaishokuKbn.Checked = CurrentGensen.ShiboTaishokuKbn
        'プロパティ[SaigaishaKbn]
        chkSaigaishaKbn.Checked = CurrentGensen.SaigaishaKbn
        'プロパティ[NHaiGokeiShotoku]
        txtHaiGokeiShotoku.DBValue = CurrentGensen.NHaiGokeiShotoku
        'プロパティ[NKokuminNenkinHokenryo]
        txtKokuminNenkinHokenryo.DBValue = CurrentGensen.NKokuminNenkinHokenryo
        'プロパティ[NKyuChokiSongaiHokenryo]
        txtKyuChokiSongaiHokenryo.DBValue = CurrentGensen.NKyuChokiSongaiHokenryo

        'データ設定作業終了
        IsSettingData = False
    End Sub

    ''' <summary>
    ''' 設定された画面情報をCurrentWorkingShainInfo/Gensenへ保持します。
    ''' </summary>
    Private Sub GetData()
        '*** 源泉・所得者情報セット ***
        'プロパティ[NShubetsuOver]
        CurrentGensen.NShubetsuOver = txtShubetsuOver.DBValue
        'プロパティ[NShubetsuUnder]
        CurrentGensen.NShubetsuUnder = txtShubetsuUnder.DBValue
        'プロパティ[NShiharaiKingakuUchi]
        CurrentGensen.NShiharaiKingakuUchi = txtShiharaiKingakuUchi.DBValue
        'プロパティ[NShiharaiKingaku]
        CurrentGensen.NShiharaiKingaku = txtShiharaiKingaku.DBValue
        ' GetData reads back only some of the fields SetData shows. Others, such as the deduction
        ' totals, the withholding tax, the spouse label and the dependent counts, are only
        ' displayed, so their values come from the row or from the service result.
        CurrentGensen.ShiharaiKingakuKbn = txtShiharaiKingaku.IsOverWrite
        'プロパティ[NGensenChoshuZeiUchi]
        CurrentGensen.NGensenChoshuZeiUchi = txtGensenChoshuZeiUchi.DBValue
        'プロパティ[NNenshoSu]
        CurrentGensen.NNenshoSu = txtNenshoSu.DBValue
        ' The value and its overwrite flag are written together so the row stays consistent.
        CurrentGensen.NenshoSuKbn = txtNenshoSu.IsOverWrite
        'プロパティ[NShogaiTokubetsuSuUchi]
        CurrentGensen.NShogaiTokubetsuSuUchi = txtShogaiTokubetsuSuUchi.DBValue
        ' The flag is stored with its value.
        CurrentGensen.ShogaiTokubetsuSuUchiKbn = txtShogaiTokubetsuSuUchi.IsOverWrite
        'プロパティ[NShogaiTokubetsuSu]
        CurrentGensen.NShogaiTokubetsuSu = txtShogaiTokubetsuSu.DBValue
        CurrentGensen.ShogaiTokubetsuSuKbn = txtShogaiTokubetsuSu.IsOverWrite
        'プロパティ[NShogaiOtherSu]
        CurrentGensen.NShogaiOtherSu = txtShogaiOtherSu.DBValue
        ' The flag is stored with its value.
        CurrentGensen.ShogaiOtherSuKbn = txtShogaiOtherSu.IsOverWrite
        'プロパティ[NHiKyojushaSu]
        CurrentGensen.NHiKyojushaSu = txtHiKyojushaSu.DBValue
        ' The flag is stored with its value.
        CurrentGensen.HiKyojushaSuKbn = txtHiKyojushaSu.IsOverWrite
        'プロパティ[NShakaiHokenryoUchi]
        CurrentGensen.NShakaiHokenryoUchi = txtShakaiHokenryoUchi.DBValue
        CurrentGensen.ShakaiHokenryoUchiKbn = txtShakaiHokenryoUchi.IsOverWrite
        'プロパティ[NShakaiHokenryo]
        CurrentGensen.NShakaiHokenryo = txtShakaiHokenryo.DBValue
        ' Both social insurance fields send their own flag.
        CurrentGensen.ShakaiHokenryoKbn = txtShakaiHokenryo.IsOverWrite
        'プロパティ[NSeimeiHokenKojo]
        CurrentGensen.NSeimeiHokenKojo = txtSeimeiHokenKojo.DBValue
        'プロパティ[NJishinHokenKojo]
        CurrentGensen.NJishinHokenKojo = txtJishinHokenKojo.DBValue
        'プロパティ[NJutakuKariireKinTokubetsuKojo]
        CurrentGensen.NJutakuKariireKinTokubetsuKojo = txtJutakuKariireKinTokubetsuKojo.DBValue
        'プロパティ[NTekiyo]
        CurrentGensen.NTekiyo = txtTekiyo.DBValue
        ' The summary's flag is stored with its text.
        CurrentGensen.TekiyoKbn = txtTekiyo.IsOverWrite
        'プロパティ[NJutakuKariireKinTokubetsuKojoTekiyoSu]
        CurrentGensen.NJutakuKariireKinTokubetsuKojoTekiyoSu = txtJutakuKariireKinTokubetsuKojoTekiyoSu.DBValue
        ' The applicable count's flag is stored, while the deductible amount that follows has
        ' none.
        CurrentGensen.JutakuKariireKinTokubetsuKojoTekiyoSuKbn = txtJutakuKariireKinTokubetsuKojoTekiyoSu.IsOverWrite
        'プロパティ[NJutakuKariireKinTokubetsuKojoKanogaku]
        CurrentGensen.NJutakuKariireKinTokubetsuKojoKanogaku = txtJutakuKariireKinTokubetsuKojoKanogaku.DBValue
        'プロパティ[NSeimeiHokenryoNew]
        CurrentGensen.NSeimeiHokenryoNew = txtSeimeiHokenryoNew.DBValue
        'プロパティ[NSeimeiHokenryoOld]
        CurrentGensen.NSeimeiHokenryoOld = txtSeimeiHokenryoOld.DBValue
        'プロパティ[NKaigoIryoHokenryo]
        CurrentGensen.NKaigoIryoHokenryo = txtKaigoIryoHokenryo.DBValue
        'プロパティ[NKojinNenkinHokenryoNew]
        CurrentGensen.NKojinNenkinHokenryoNew = txtKojinNenkinHokenryoNew.DBValue
        'プロパティ[NKojinNenkinHokenryoOld]
        CurrentGensen.NKojinNenkinHokenryoOld = txtKojinNenkinHokenryoOld.DBValue
        'プロパティ[NKyojuKaishiYmd1]
        CurrentGensen.NKyojuKaishiYmd1 = txtKyojuKaishiYmd1.DBValue
        'プロパティ[NJutakuKariireKinTokubetsuKojoKbn1]
        CurrentGensen.NJutakuKariireKinTokubetsuKojoKbn1 = cboJutakuKariireKinTokubetsuKojoKbn1.DBValue
        'プロパティ[JutakuKariireKinTokuteiKbn1]
        CurrentGensen.JutakuKariireKinTokuteiKbn1 = chkJutakuKariireKinTokuteiKbn1.Checked
        'プロパティ[NJutakuKariireKinNenmatsuZandaka1]
        CurrentGensen.NJutakuKariireKinNenmatsuZandaka1 = txtJutakuKariireKinNenmatsuZandaka1.DBValue
        'プロパティ[NKyojuKaishiYmd2]
        CurrentGensen.NKyojuKaishiYmd2 = txtKyojuKaishiYmd2.DBValue
        'プロパティ[NJutakuKariireKinTokubetsuKojoKbn2]
        CurrentGensen.NJutakuKariireKinTokubetsuKojoKbn2 = cboJutakuKariireKinTokubetsuKojoKbn2.DBValue
        'プロパティ[JutakuKariireKinTokuteiKbn2]
        CurrentGensen.JutakuKariireKinTokuteiKbn2 = chkJutakuKariireKinTokuteiKbn2.Checked
        'プロパティ[NJutakuKariireKinNenmatsuZandaka2]
        CurrentGensen.NJutakuKariireKinNenmatsuZandaka2 = txtJutakuKariireKinNenmatsuZandaka2.DBValue
        'プロパティ[ForeignKbn]
        CurrentGensen.ForeignKbn = chkForeignKbn.Checked
        'プロパティ[ShiboTaishokuKbn]
        CurrentGensen.ShiboTaishokuKbn = chkShiboTaishokuKbn.Checked
        'プロパティ[SaigaishaKbn]
        CurrentGensen.SaigaishaKbn = chkSaigaishaKbn.Checked
        'プロパティ[NHaiGokeiShotoku]
        CurrentGensen.NHaiGokeiShotoku = txtHaiGokeiShotoku.DBValue
        'プロパティ[NKokuminNenkinHokenryo]
        CurrentGensen.NKokuminNenkinHokenryo = txtKokuminNenkinHokenryo.DBValue
        'プロパティ[NKyuChokiSongaiHokenryo]
        CurrentGensen.NKyuChokiSongaiHokenryo = txtKyuChokiSongaiHokenryo.DBValue

    End Sub
    ''' <summary>
    ''' 一括計算のサービス呼び出し
    ''' </summary>
    Private Sub CallCalcForAllShain()

        ' Passing True sends every row of both tables, not just the current employee. Each table
        ' is cleared before merging so that only rows returned by the service remain; Merge alone
        ' would keep rows that the result lacks.
        Dim dsCalcResult As DataSet = New ServiceGateway.NkyGensenInputBusinessLogicGW().Calc(UserContext, SetToDataSetForCalc(True))

        'サービス呼び出し結果をセット
        'テーブル削除
        ResultData.NkyShainInfo.M_NkyShainInfo.Clear()
        '結果反映
        ResultData.NkyShainInfo.M_NkyShainInfo.Merge(dsCalcResult.Tables("M_NkyShainInfo"))
        'サービス呼び出し結果をセット
        'テーブル削除
        ResultData.NkyGensen.M_NkyGensen.Clear()
        '結果反映
        ResultData.NkyGensen.M_NkyGensen.Merge(dsCalcResult.Tables("M_NkyGensen"))
    End Sub

    ''' <summary>
    ''' 再計算サービス呼び出し用メソッド
    ''' 画面入力情報をデータセットに戻し、再計算サービスを呼び出します。
    ''' 戻り値を画面を再表示します。
    ''' </summary>
    Private Sub CallCalc()

        'DBに書き込むための値をワーキングへセット
        GetData()

        'サービスを呼び出して値を再取得します。
        Dim dsCalcResult As DataSet = New ServiceGateway.NkyGensenInputBusinessLogicGW().Calc(UserContext, SetToDataSetForCalc(False))

        'サービス呼び出し結果をセット
        'サービスでは、計算対象が同一IDのデータでの返り値を保証しているため、
        '現在ワーキング中かどうかの識別不要です。
        '現在の社員情報を、カレント社員と入れ替える
        CurrentShainInfo.ItemArray = dsCalcResult.Tables("M_NkyShainInfo").Rows(0).ItemArray
        'サービス呼び出し結果をセット
        '現在の源泉情報を、カレント源泉と入れ替える
        CurrentGensen.ItemArray = dsCalcResult.Tables("M_NkyGensen").Rows(0).ItemArray
        'データの再セット
        SetData()

    End Sub

    ''' <summary>
    ''' サービス呼び出し用データセット設定
    ''' </summary>
    ''' <param name="isAllCalc">一括計算内での使用可否</param>
    ''' <returns>計算用データセット</returns>
    ''' <remarks></remarks>
    Private Function SetToDataSetForCalc(ByVal isAllCalc As Boolean) As DataSet

        '1度だけ作成します。
        If m_CalcDs Is Nothing Then
            ' The dataset is built only on the first call and then reused, so later changes to
            ' these ResultData tables reach the service only if the tables are rebuilt.
            m_CalcDs = New DataSet
            ' Copy brings schema and rows, because the service needs the spouse, dependent and pay
            ' detail data to compute.
            m_CalcDs.Merge(ResultData.NkyShainHaigusha.M_NkyShainHaigusha.Copy)
            m_CalcDs.Merge(ResultData.NkyShainFuyosha.M_NkyShainFuyosha.Copy)
            m_CalcDs.Merge(ResultData.NkyShainFuyoNinzu.M_NkyShainFuyoNinzu.Copy)
            ' The salary and bonus detail tables, and their deduction tables, are copied in the
            ' same way.
            m_CalcDs.Merge(ResultData.NkyKyuyoMeisai.T_NkyKyuyoMeisai.Copy)
            m_CalcDs.Merge(ResultData.NkyKyuyoMeisaiKojo.T_NkyKyuyoMeisaiKojo.Copy)
            m_CalcDs.Merge(ResultData.NkyShoyoMeisai.T_NkyShoyoMeisai.Copy)
            m_CalcDs.Merge(ResultData.NkyShoyoMeisaiKojo.T_NkyShoyoMeisaiKojo.Copy)

            ' Clone brings only the schema. The employee and withholding rows are filled freshly
            ' on each call below.
            m_CalcDs.Merge(ResultData.NkyShainInfo.M_NkyShainInfo.Clone)
            ' The withholding table is also schema only.
            m_CalcDs.Merge(ResultData.NkyGensen.M_NkyGensen.Clone)
        End If
        '社員情報、源泉情報のクリア
        m_CalcDs.Tables("M_NkyShainInfo").Clear()
        ' Clearing both tables stops the previous call's rows from being sent again.
        m_CalcDs.Tables("M_NkyGensen").Clear()

        ' True is the bulk path: all employees are copied. False sends only the two rows on
        ' screen, which CallCalc expects back as row 0.
        If isAllCalc Then
            '社員情報、源泉情報のコピー
            m_CalcDs.Tables("M_NkyShainInfo").Merge(ResultData.NkyShainInfo.M_NkyShainInfo.Copy)
            ' The full withholding table is copied to pair with the full employee table.
            m_CalcDs.Tables("M_NkyGensen").Merge(ResultData.NkyGensen.M_NkyGensen.Copy)
        Else
            '社員情報、源泉情報のコピー
            m_CalcDs.Tables("M_NkyShainInfo").ImportRow(CurrentShainInfo)
            ' ImportRow adds a copy of the current row to this table, so the form's own row is not
            ' moved into the request dataset.
            m_CalcDs.Tables("M_NkyGensen").ImportRow(CurrentGensen)
        End If

        ' The same cached instance is returned every time, so its contents are only valid until
        ' the next call.
        Return m_CalcDs

    End Function

    ''' <summary>
    ''' 所得要件のフラグにより、ラベルの表示を行う。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetShotokuYokenLabel()
        '初期化
        Dim strHonSeido As String = String.Empty
        ' Both strings stay empty unless a branch below matches, and the empty main string later
        ' means no message.
        Dim strSonotaSeido As String = String.Empty
        '本来寡婦
        If CurrentShainInfo.HonKafuKbn.Equals("2") AndAlso CurrentGensen.PrtKafuKbn.Equals("1") Then
            ' The main system's widow code "2" combined with the printed flag "1" gives
            ' "所得要件により特別寡婦を寡婦として計算します。".
            strHonSeido = "特別寡婦"
            ' This is the status the calculation uses.
            strSonotaSeido = "寡婦"

        ElseIf CurrentShainInfo.HonKafuKbn.Equals("3") AndAlso CurrentGensen.PrtKafuKbn.Equals("0") Then
            ' The main system's code "3" with a printed flag of "0" reports that the deduction is
            ' not applied.
            strHonSeido = "寡夫"
            ' This is the status the calculation uses.
            strSonotaSeido = "控除対象外"

        ElseIf CurrentShainInfo.HonGakuseiKbn AndAlso Not CurrentGensen.PrtGakuseiKbn Then
            ' This case applies when the main system marks a working student but the printed flag
            ' is off. The widow checks come first, so only one message is shown.
            strHonSeido = "勤労学生"
            ' This is the status the calculation uses.
            strSonotaSeido = "控除対象外"

        End If


        ' No branch matched, so the label is cleared rather than left with the previous employee's
        ' text.
        If strHonSeido.Equals(String.Empty) Then
            lblShotokuYoken.Text = ""
        Else
            ' {0} is the status in the main system and {1} is the status the calculation uses.
            lblShotokuYoken.Text = String.Format("所得要件により{0}を{1}として計算します。", strHonSeido, strSonotaSeido)
        End If

    End Sub
#End Region

    ''' <summary>
    ''' Returns True when the code is unchanged, or when it changed and passed validation, and False
    ''' otherwise. It may rewrite txtShainCode.Text in place.
    ''' </summary>
    Private Function CheckShainCodeChange() As Boolean
        ' The employee-code style is taken from the first basic-info row, so that table must hold
        ' at least one row.
        Dim shainKbn = ResultData.NkyBasicInfo.M_NkyBasicInfo(0).ShainKbn

        ' Only the styles "1" and "2" zero-pad the code.
        If "1".Equals(shainKbn) OrElse "2".Equals(shainKbn) Then
            ' A code already at full length is left untouched. For a longer code PadLeft returns
            ' it unchanged.
            If txtShainCode.Text.Length <> txtShainCode.MaxLength Then
                ' With a MaxLength of 6, "123" becomes "000123", so a short entry matches the
                ' stored, padded code.
                txtShainCode.Text = txtShainCode.Text.PadLeft(txtShainCode.MaxLength, "0"c)
            End If
        End If

        ' The code is captured before Validate runs, so the later comparison uses the row's value
        ' from before validation.
        Dim BeforeShainCode = CurrentShainInfo.ShainCode

        ' An unchanged code (after padding) returns at once, without running validation.
        If txtShainCode.Text.Equals(CurrentShainInfo.ShainCode) Then
            ' Nothing changed, so there is nothing to validate.
            Return True
        End If

        ' Form.Validate raises validation for the active control and returns False if it is
        ' cancelled. Either that result or a code equal to the captured one gives False.
        If Not Me.Validate() OrElse txtShainCode.Text.Equals(BeforeShainCode) Then
            ' The caller receives False when validation was cancelled.
            Return False
        End If

        ' Validation passed and the code differs from the one captured earlier.
        Return True
    End Function
End Class
