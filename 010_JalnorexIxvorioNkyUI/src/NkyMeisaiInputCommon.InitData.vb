' Binds one shared helper to the controls of either the salary or the bonus detail-input form and
' sets up the form's first display. InitData first stores the function code and loads three data
' sets through GetBasicList, GetRyoritsu and GetKomonsakiInfo. It then casts the calling form to
' the matching concrete form and copies that form's controls into this class's fields. Numbered
' controls are grouped into arrays, where each control sits at its number minus one. After
' binding, it calls SetStatus, selects the month or bonus-round radio button from the row
' GetShikyubi returns, labels the entry mode and, for salary only, shows the simple/detailed
' format marker; m_isLoadFlg is cleared only as the last step.
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library.CSV
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway.ServiceGateway

''' <summary>
''' 給与明細入力、賞与明細入力で共通に使用する処理クラス
''' </summary>
Partial Public Class NkyMeisaiInputCommon
    Implements NkyShainInfoInterface

#Region "定数"

#End Region

#Region "変数定義"

    '基本情報リスト(Data.Meisai)
    '率リスト(Data.Meisai)
    '控除項目情報リスト
#End Region

#Region "JalnorexRadioButton"
    '支給月2
    '支給回2.
    '無効


#End Region

#Region "JalnorexLabel"
    '支給日1
    '支給日3
    '支給月
    '社員コード
    '社員氏名
    '部署名
    '雇用区分
    '入力区分
    '登録明細:

#End Region

#Region "JalnorexCheckEditor"
    'ロック
    '自動対象外
#End Region

#Region "JalnorexLabel"
    'コメント

#End Region

#Region "JalnorexMultiLineTextbox"
    'コメント
#End Region

#Region "TextEditor"
    '静態一括名称
    '静態一括コード
    '非課税対象給与。
    '非課税対象給与

    '勤怠項目名称
    '勤怠項目コード
    '支給項目名称
    '支給項目コード
    '控除項目名称
    '控除項目コード
    '調整項目名称
    '調整項目コード
    '課税対象額
    '非課税対象額
    '月次控除対象額
    '差引支給額

    '月次計算の源泉徴収税率
    '月次計算の源泉徴収課税年額算出額
    '月次計算の源泉徴収使用残数

#End Region

#Region "JalnorexLabel"
    '月次計算の源泉徴収税率

    '月次計算の源泉徴収税率 8/

    '所与の期間
    '所与集計結果
    '所与ｴﾗｰﾒｯｾｰｼﾞ
#End Region

#Region "JalnorexGroupBox"
    '物件一覧用GroupBox
    '勤怠
    '支給
    '控除
    '調整
    '差引支給額
    '月次計算の源泉徴収税率'
#End Region

#Region "JalnorexLable"
    '入力モード
    '簡易区分
    '未
    '補足
#End Region

#Region "JalnorexPanel"
    'パネル
#End Region

#Region "Button"
    '確認
#End Region

    ''' <summary>
    ''' 初期表示用データの設定
    ''' </summary>
    ''' <param name="kbn">機能区分</param>
    ''' <param name="frm">呼び出し元フォーム</param>
    Public Sub InitData(ByVal kbn As Integer, ByVal frm As frmNkyBase)
        ' m_kinoKbn is stored before anything else because the three later tests (form binding,
        ' radio-button selection and the format marker) all read it rather than the kbn parameter.
        m_kinoKbn = kbn
        'データリストを取得する
        m_basicList = GetBasicList(frm)
        ' 率マスタをDBから取得する
        m_Ryoritsu = GetRyoritsu(frm)

        '控除項目情報をDBから取得する。
        m_cmmKomonsakiInfo = GetKomonsakiInfo(frm)

        ' Any function code other than the salary one falls into the Else branch and is treated as
        ' the bonus form.
        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
            ' CType throws InvalidCastException if frm is not a frmNkyKyuyoMeisaiInput, so the
            ' caller must pass the form that matches kbn.
            Dim meisai As frmNkyKyuyoMeisaiInput = CType(frm, frmNkyKyuyoMeisaiInput)
            '支給月2
            optMonth = {meisai.optMonth1, meisai.optMonth2, meisai.optMonth3, meisai.optMonth4, meisai.optMonth5, meisai.optMonth6,
                meisai.optMonth7, meisai.optMonth8, meisai.optMonth9, meisai.optMonth10, meisai.optMonth11, meisai.optMonth12}
            '基底画面を設定する
            Me.m_form = frm

            '無効
            optInvalidated = meisai.JalnorexRadioButton1
            '支給日1
            lblShikyubiLabel = meisai.lblShikyubiLabel
            '支給日3
            lblShikyubi = meisai.lblShikyubi
            '支給月
            lbl1 = meisai.lbl1
            '物件一覧用GroupBox
            gpbShainCode = meisai.gpbShainCode
            '社員コード
            lblShainCode = meisai.lblShainCode
            txtShainCode = meisai.txtShainCode
            '社員氏名
            lblShainName = meisai.lblShainName
            '部署名
            lblBukaName = meisai.lblBukaName
            '雇用区分
            lblKoyouKbnIDLabel = meisai.lblKoyouKbnIDLabel
            lblKoyouKbn = meisai.lblKoyouKbn
            '入力区分
            lblInputKbnLabel = meisai.lblInputKbnLabel
            ' lblInputKbnLabel and lblInputKbn are bound only in the salary branch; the bonus
            ' branch does not assign them.
            lblInputKbn = meisai.lblInputKbn
            '登録明細:
            lblTorokuMeisai = meisai.lblTorokuMeisai
            'ロック
            chkLockFlg = meisai.chkLockFlg
            '自動対象外
            chkJidoTaishogaiFlg = meisai.chkJidoTaishogaiFlg
            'コメント
            lblComment = meisai.lblComment
            txtComment = meisai.txtComment
            '静態一括名称
            txtKojoName33 = meisai.txtKojoName33
            '静態一括コード
            txtKojoCode33 = meisai.txtKojoCode33
            '勤怠 
            gpbKintai = meisai.gpbKintai
            ' The name and code arrays are parallel: index i of txtKintaiName and index i of
            ' txtKintaiCode both hold the controls numbered i+1, so both must keep the same length
            ' (36) and order if a row is added or removed.
            txtKintaiName = New JalnorexTextEditor() {meisai.txtKintaiName1, meisai.txtKintaiName2, meisai.txtKintaiName3, meisai.txtKintaiName4, meisai.txtKintaiName5, meisai.txtKintaiName6,
                meisai.txtKintaiName7, meisai.txtKintaiName8, meisai.txtKintaiName9, meisai.txtKintaiName10, meisai.txtKintaiName11, meisai.txtKintaiName12,
                meisai.txtKintaiName13, meisai.txtKintaiName14, meisai.txtKintaiName15, meisai.txtKintaiName16, meisai.txtKintaiName17, meisai.txtKintaiName18,
                meisai.txtKintaiName19, meisai.txtKintaiName20, meisai.txtKintaiName21, meisai.txtKintaiName22, meisai.txtKintaiName23, meisai.txtKintaiName24,
                meisai.txtKintaiName25, meisai.txtKintaiName26, meisai.txtKintaiName27, meisai.txtKintaiName28, meisai.txtKintaiName29, meisai.txtKintaiName30, meisai.txtKintaiName31, meisai.txtKintaiName32, meisai.txtKintaiName33, meisai.txtKintaiName34, meisai.txtKintaiName35, meisai.txtKintaiName36}
            ' Code editors are JalnorexResultTextEditor while name editors are JalnorexTextEditor,
            ' so the two arrays have different element types and cannot be swapped.
            txtKintaiCode = New JalnorexResultTextEditor() {meisai.txtKintaiCode1, meisai.txtKintaiCode2, meisai.txtKintaiCode3, meisai.txtKintaiCode4, meisai.txtKintaiCode5, meisai.txtKintaiCode6,
            meisai.txtKintaiCode7, meisai.txtKintaiCode8, meisai.txtKintaiCode9, meisai.txtKintaiCode10, meisai.txtKintaiCode11, meisai.txtKintaiCode12,
            meisai.txtKintaiCode13, meisai.txtKintaiCode14, meisai.txtKintaiCode15, meisai.txtKintaiCode16, meisai.txtKintaiCode17, meisai.txtKintaiCode18,
            meisai.txtKintaiCode19, meisai.txtKintaiCode20, meisai.txtKintaiCode21, meisai.txtKintaiCode22, meisai.txtKintaiCode23, meisai.txtKintaiCode24,
            meisai.txtKintaiCode25, meisai.txtKintaiCode26, meisai.txtKintaiCode27, meisai.txtKintaiCode28, meisai.txtKintaiCode29, meisai.txtKintaiCode30, meisai.txtKintaiCode31, meisai.txtKintaiCode32, meisai.txtKintaiCode33, meisai.txtKintaiCode34, meisai.txtKintaiCode35, meisai.txtKintaiCode36}
            '支給
            gpbShikyu = meisai.gpbShikyu
            ' Salary binds 24 payment rows, but the bonus branch puts only 11 into the same field,
            ' so loops over txtShikyuName should use its length rather than a fixed count.
            txtShikyuName = New JalnorexTextEditor() {meisai.txtShikyuName1, meisai.txtShikyuName2, meisai.txtShikyuName3, meisai.txtShikyuName4, meisai.txtShikyuName5, meisai.txtShikyuName6,
                meisai.txtShikyuName7, meisai.txtShikyuName8, meisai.txtShikyuName9, meisai.txtShikyuName10, meisai.txtShikyuName11, meisai.txtShikyuName12,
                meisai.txtShikyuName13, meisai.txtShikyuName14, meisai.txtShikyuName15, meisai.txtShikyuName16, meisai.txtShikyuName17, meisai.txtShikyuName18,
                meisai.txtShikyuName19, meisai.txtShikyuName20, meisai.txtShikyuName21, meisai.txtShikyuName22, meisai.txtShikyuName23, meisai.txtShikyuName24}
            ' Spellings such as txtShikyucode1 and txtShikyuCode2 both resolve to the form's
            ' controls because Visual Basic identifiers are not case-sensitive.
            txtShikyuCode = New JalnorexResultTextEditor() {meisai.txtShikyucode1, meisai.txtShikyuCode2, meisai.txtShikyuCode3, meisai.txtShikyucode4, meisai.txtShikyuCode5, meisai.txtShikyucode6,
            meisai.txtShikyucode7, meisai.txtShikyucode8, meisai.txtShikyuCode9, meisai.txtShikyucode10, meisai.txtShikyucode11, meisai.txtShikyucode12,
            meisai.txtShikyuCode13, meisai.txtShikyucode14, meisai.txtShikyuCode15, meisai.txtShikyucode16, meisai.txtShikyuCode17, meisai.txtShikyuCode18,
            meisai.txtShikyucode19, meisai.txtShikyucode20, meisai.txtShikyuCode21, meisai.txtShikyuCode22, meisai.txtShikyuCode23, meisai.txtShikyuCode24}
            '控除 
            gpbKojo = meisai.gpbKojo
            ' Salary has 34 deduction rows, and the element at index 32 is the same control
            ' already held in txtKojoName33, so a change through either reference affects one
            ' editor.
            txtKojoName = New JalnorexTextEditor() {meisai.txtKojoName1, meisai.txtKojoName2, meisai.txtKojoName3, meisai.txtKojoName4, meisai.txtKojoName5, meisai.txtKojoName6,
                meisai.txtKojoName7, meisai.txtKojoName8, meisai.txtKojoName9, meisai.txtKojoName10, meisai.txtKojoName11, meisai.txtKojoName12,
                meisai.txtKojoName13, meisai.txtKojoName14, meisai.txtKojoName15, meisai.txtKojoName16, meisai.txtKojoName17, meisai.txtKojoName18,
                meisai.txtKojoName19, meisai.txtKojoName20, meisai.txtKojoName21, meisai.txtKojoName22, meisai.txtKojoName23, meisai.txtKojoName24,
                meisai.txtKojoName25, meisai.txtKojoName26, meisai.txtKojoName27, meisai.txtKojoName28, meisai.txtKojoName29, meisai.txtKojoName30,
                meisai.txtKojoName31, meisai.txtKojoName32, meisai.txtKojoName33, meisai.txtKojoName34}
            ' Parallel to txtKojoName; index 32 is the same control as txtKojoCode33.
            txtKojoCode = New JalnorexResultTextEditor() {meisai.txtKojocode1, meisai.txtKojocode2, meisai.txtKojoCode3, meisai.txtKojoCode4, meisai.txtKojocode5, meisai.txtKojoCode6,
            meisai.txtKojocode7, meisai.txtKojoCode8, meisai.txtKojocode9, meisai.txtKojoCode10, meisai.txtKojoCode11, meisai.txtKojoCode12,
            meisai.txtKojocode13, meisai.txtKojocode14, meisai.txtKojocode15, meisai.txtKojoCode16, meisai.txtKojoCode17, meisai.txtKojocode18,
            meisai.txtKojocode19, meisai.txtKojoCode20, meisai.txtKojocode21, meisai.txtKojocode22, meisai.txtKojocode23, meisai.txtKojocode24,
            meisai.txtKojoCode25, meisai.txtKojocode26, meisai.txtKojocode27, meisai.txtKojocode28, meisai.txtKojoCode29, meisai.txtKojocode30,
            meisai.txtKojoCode31, meisai.txtKojoCode32, meisai.txtKojoCode33, meisai.txtKojoCode34}

            '月次計算の源泉徴収税率
            '月次計算の源泉徴収課税額
            txtGetsujiGenzeiGakuName = meisai.txtGetsujiGenzeiGakuName
            ' The two withholding name/code pairs are bound the same way in the bonus branch, so
            ' code using them does not depend on the function code.
            txtGetsujiGenzeiGakuCode = meisai.txtGetsujiGenzeiGakuCode
            '月次計算の源泉徴収使用残数
            txtGetsujiGenzeiZanName = meisai.txtGetsujiGenzeiZanName
            txtGetsujiGenzeiZanCode = meisai.txtGetsujiGenzeiZanCode
            '調整 
            gpbChosei = meisai.gpbChosei
            ' Both branches bind exactly two adjustment rows, so 0 and 1 are the only valid
            ' indexes.
            txtChoseiName = New JalnorexTextEditor() {meisai.txtChoseiName1, meisai.txtChoseiName2}
            txtChoseiCode = New JalnorexResultTextEditor() {meisai.txtChoseiCode1, meisai.txtChoseiCode2}
            '差引支給額
            gpbSashihikiShikyu = meisai.gpbSashihikiShikyu
            '課税対象額
            txtKazeiTaishoName = meisai.txtKazeiTaishoName
            ' The taxable, non-taxable and monthly-deduction totals are assigned only in this
            ' salary branch; the bonus branch leaves these fields untouched.
            txtKazeiTaishoCode = meisai.txtKazeiTaishoCode
            '非課税対象額
            txtHikazeiTaishoName = meisai.txtHikazeiTaishoName
            txtHikazeiTaishoCode = meisai.txtHikazeiTaishoCode
            '月次控除対象額
            txtTsukinhiName = meisai.txtTsukinhiName
            txtTsukinhiCode = meisai.txtTsukinhiCode
            '差引支給額
            gpbSashihikiShikyu = meisai.gpbSashihikiShikyu
            ' The net-payment pair is bound in both branches.
            txtSashihikiShikyuName = meisai.txtSashihikiShikyuName
            txtSashihikiShikyuCode = meisai.txtSashihikiShikyuCode
            '確定
            btnAffirmation = meisai.AffermButton
            '入力モード
            lblMode = meisai.lblMode
            '簡易区分
            lblKaniYoshikiKbn = meisai.lblKaniYoshikiKbn
            '未
            lblMitoroku = meisai.lblMitoroku
            '補足
            lblHosoku = meisai.lblHosoku
            'パネル
            pnlKaniKintai1 = meisai.pnlKaniKintai1
            ' The simple-format panels pnlKani* are assigned only for salary.
            pnlKaniKintai2 = meisai.pnlKaniKintai2
            pnlKaniKintai3 = meisai.pnlKaniKintai3
            pnlKaniShikyu1 = meisai.pnlKaniShikyu1
            pnlKaniShikyu2 = meisai.pnlKaniShikyu2
            pnlKaniKojo1 = meisai.pnlKaniKojo1
            pnlKaniKojo2 = meisai.pnlKaniKojo2
        Else

            ' The same cast rule applies here: frm must be a frmNkyShoyoMeisaiInput or CType
            ' throws. optKai holds rounds 1 to 5, and optKai6 is bound separately as
            ' optInvalidated, so the round lookup below can select only rounds 1 to 5.
            Dim meisai As frmNkyShoyoMeisaiInput = CType(frm, frmNkyShoyoMeisaiInput)
            '支給回1
            optKai = {meisai.optKai1, meisai.optKai2, meisai.optKai3, meisai.optKai4, meisai.optKai5}

            '基底画面を設定する
            Me.m_form = frm
            '無効
            optInvalidated = meisai.optKai6
            '物件一覧用GroupBox
            gpbShainCode = meisai.gpbShainCode
            '社員コード
            lblShainCode = meisai.lblShainCode
            txtShainCode = meisai.txtShainCode
            '社員氏名
            lblShainName = meisai.lblShainName
            '部署名
            lblBukaName = meisai.lblBukaName
            '雇用区分
            lblKoyouKbnIDLabel = meisai.lblKoyouKbnIDLabel
            lblKoyouKbn = meisai.lblKoyouKbn
            '登録明細:
            lblTorokuMeisai = meisai.lblTorokuMeisai
            'ロック
            chkLockFlg = meisai.chkLockFlg
            '自動対象外
            chkJidoTaishogaiFlg = meisai.chkJidoTaishogaiFlg
            'コメント
            lblComment = meisai.lblComment
            txtComment = meisai.txtComment
            '静態一括名称
            txtKojoName18 = meisai.txtKojoName18
            '静態一括コード
            txtKojoCode18 = meisai.txtKojocode18
            '月次計算の源泉徴収税率
            gpbGensenZeiRitsu = meisai.gpbGensenZeiRitsu
            ' The withholding-rate group box and its two labels are bound only in this bonus
            ' branch.
            lblGensenZeiRitsu1 = meisai.lblGensenZeiRitsu1
            lblGensenZeiRitsu2 = meisai.lblGensenZeiRitsu2
            '所与の期間
            lblShoyoKikan = meisai.lblShoyoKikan
            '支給
            gpbShikyu = meisai.gpbShikyu
            ' The bonus form has 11 payment rows, fewer than the salary form's 24, stored in the
            ' same txtShikyuName and txtShikyuCode fields.
            txtShikyuName = New JalnorexTextEditor() {meisai.txtShikyuName1, meisai.txtShikyuName2, meisai.txtShikyuName3, meisai.txtShikyuName4, meisai.txtShikyuName5, meisai.txtShikyuName6,
                meisai.txtShikyuName7, meisai.txtShikyuName8, meisai.txtShikyuName9, meisai.txtShikyuName10, meisai.txtShikyuName11}
            txtShikyuCode = New JalnorexResultTextEditor() {meisai.txtShikyucode1, meisai.txtShikyucode2, meisai.txtShikyucode3, meisai.txtShikyuCode4, meisai.txtShikyucode5, meisai.txtShikyucode6,
            meisai.txtShikyucode7, meisai.txtShikyucode8, meisai.txtShikyucode9, meisai.txtShikyuCode10, meisai.txtShikyucode11}
            '控除
            gpbKojo = meisai.gpbKojo
            ' There are 19 deduction rows, and index 17 is the same control already held in
            ' txtKojoName18.
            txtKojoName = New JalnorexTextEditor() {meisai.txtKojoName1, meisai.txtKojoName2, meisai.txtKojoName3, meisai.txtKojoName4, meisai.txtKojoName5, meisai.txtKojoName6,
                meisai.txtKojoName7, meisai.txtKojoName8, meisai.txtKojoName9, meisai.txtKojoName10, meisai.txtKojoName11, meisai.txtKojoName12,
                meisai.txtKojoName13, meisai.txtKojoName14, meisai.txtKojoName15, meisai.txtKojoName16, meisai.txtKojoName17, meisai.txtKojoName18,
                meisai.txtKojoName19}
            ' Parallel to txtKojoName; index 17 is the same control as txtKojoCode18.
            txtKojoCode = New JalnorexResultTextEditor() {meisai.txtKojocode1, meisai.txtKojoCode2, meisai.txtKojocode3, meisai.txtKojoCode4, meisai.txtKojocode5, meisai.txtKojocode6,
            meisai.txtKojoCode7, meisai.txtKojoCode8, meisai.txtKojoCode9, meisai.txtKojoCode10, meisai.txtKojocode11, meisai.txtKojocode12,
            meisai.txtKojocode13, meisai.txtKojoCode14, meisai.txtKojocode15, meisai.txtKojocode16, meisai.txtKojocode17, meisai.txtKojocode18,
            meisai.txtKojoCode19}

            '月次計算の源泉徴収税率
            '月次計算の源泉徴収課税額
            txtGetsujiGenzeiGakuName = meisai.txtGetsujiGenzeiGakuName
            txtGetsujiGenzeiGakuCode = meisai.txtGetsujiGenzeiGakuCode
            '月次計算の源泉徴収使用残数
            txtGetsujiGenzeiZanName = meisai.txtGetsujiGenzeiZanName
            txtGetsujiGenzeiZanCode = meisai.txtGetsujiGenzeiZanCode
            '調整
            gpbChosei = meisai.gpbChosei
            txtChoseiName = New JalnorexTextEditor() {meisai.txtChoseiName1, meisai.txtChoseiName2}
            txtChoseiCode = New JalnorexResultTextEditor() {meisai.txtChoseiCode1, meisai.txtChoseicode2}
            '所与集計結果
            lblShoyoCount = meisai.lblShoyoCount
            '所与ｴﾗｰﾒｯｾｰｼﾞ
            lblShoyoMessage = meisai.lblShoyoMessage
            '差引支給額
            gpbSashihikiShikyu = meisai.gpbSashihikiShikyu
            txtSashihikiShikyuName = meisai.txtSashihikiShikyuName
            txtSashihikiShikyuCode = meisai.txtSashihikiShikyuCode
            '確定
            btnAffirmation = meisai.AffermButton
            '入力モード
            lblMode = meisai.lblMode
            '未
            lblMitoroku = meisai.lblMitoroku
            '補足
            lblHosoku = meisai.lblHosoku
        End If

        ' SetStatus is called only after the branch above has bound the control fields for the
        ' chosen form, and before any radio button is checked.
        SetStatus(frm, "A", True)
        ' 支給日の組み合わせを取得する
        Dim selectedData As DataRow = GetShikyubi(0, frm)

        ' When GetShikyubi returns Nothing, no month or round button is checked here, and the rest
        ' of the setup still runs.
        If selectedData IsNot Nothing Then
            ' The row is cast to the salary or bonus row type by the same function test, and its
            ' month (NTsuki) or round (NKai) minus one picks the button. For example, NTsuki 4
            ' gives index 3, which is optMonth4, and NKai 2 gives index 1, which is optKai2. A
            ' month outside 1 to 12 or a round outside 1 to 5 throws IndexOutOfRangeException.
            If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
                ' 画面の支給月を設定する
                CType(optMonth(NInt(CType(selectedData, Jalnorex.Ixvorio.Nky.Data.NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow).NTsuki) - 1), JalnorexRadioButton).Checked = True
            Else
                ' 画面の支給回を設定する
                CType(optKai(NInt(CType(selectedData, Jalnorex.Ixvorio.Nky.Data.NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow).NKai) - 1), JalnorexRadioButton).Checked = True
            End If

        End If

        '入力モードの設定
        If MeisaiTorokuHoshiki Then
            ' When MeisaiTorokuHoshiki is True, the label shows automatic-registration mode on a
            ' green background and the note lblHosoku is hidden.
            lblMode.Text = "自動登録モード"
            lblMode.BackColor = Color.SpringGreen
            lblHosoku.Visible = False
        Else
            ' Otherwise the label shows confirmation-registration mode in yellow and lblHosoku is
            ' shown, so the note's visibility always follows the mode.
            lblMode.Text = "確認登録モード"
            lblMode.BackColor = Color.Yellow
            lblHosoku.Visible = True
        End If

        ' lblKaniYoshikiKbn is bound only in the salary branch, which is why this block repeats
        ' the function test.
        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then

            '【簡易区分の設定】
            'ログインのNkyBasicInfoテーブル(マスタ)から、
            'KanigatashikiKbnフラグを見に行く。

            If Me(CONST_GET_KANIYOSHIKIKBN_BASIC) Then
                '簡易形式区分が1の場合、画面に簡易と表示する
                lblKaniYoshikiKbn.Text = "簡易"
            Else
                '簡易形式区分が0の場合、画面に詳細と表示する
                lblKaniYoshikiKbn.Text = "詳細"
            End If

            ' This wraps whatever text the block above set, so 簡易 becomes 【簡易】 and 詳細 becomes
            ' 【詳細】; running it a second time would double the brackets.
            lblKaniYoshikiKbn.Text = "【" & lblKaniYoshikiKbn.Text & "】"
        End If

        ' m_isLoadFlg is cleared only as the last step, so it keeps its earlier value during
        ' initialisation and stays unchanged if any step above throws.
        m_isLoadFlg = False
    End Sub

End Class
