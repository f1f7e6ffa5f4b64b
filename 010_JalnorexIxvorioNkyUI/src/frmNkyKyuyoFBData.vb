' Builds a fixed-length salary bank-transfer file from payroll data and shows the options that
' shape it. On load, the form gets the paying banks, pay months, digital-money operators and
' output styles from NkyKyuyoFBDataBusinessLogicGW.GetData (action 1), then fills the bank and
' pay-month combo boxes. m_FurikomiBankID and m_ShikyuHi must stay index-aligned with those
' combos, because every handler reads them by SelectedIndex. F9 checks the inputs and fetches the
' employee rows (action 2). It then writes records of type 1, 2, 8 and 9 and passes them to
' NkyCommon.CreateOutFile, using the bank layout or the digital-money layout depending on the
' selected source. F6 reloads the line-break and end-of-file settings (action 3).
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Data.FwkConst
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway

Public Class frmNkyKyuyoFBData

#Region "定数定義"

    '--アクションKBN
    Private Const ACTION_KBN_1 As Integer = 1
    Private Const ACTION_KBN_2 As Integer = 2

    Private Const INPUT_FLG As Boolean = True
    '--口座種別
    Private Const KOZA_SHUBETSU_1 As Integer = 1
    Private Const KOZA_SHUBETSU_NAME_1 As String = "普通"
    Private Const KOZA_SHUBETSU_2 As Integer = 2
    Private Const KOZA_SHUBETSU_NAME_2 As String = "当座"
    Private Const KOZA_SHUBETSU_4 As Integer = 4
    Private Const KOZA_SHUBETSU_NAME_4 As String = "貯蓄"

    '--月
    Private Const STR_GETU As String = "月"
    ''' <summary>
    ''' Appended after the month number in each pay-month combo item; IsThisMonth also passes it to
    ''' IsInitMonth.
    ''' </summary>
    Private Const STR_GETUBUN As String = "月分"

    '--半角、全角スペース
    Private Const STR_SPACE_ZENKAKU As String = "　"
    Private Const STR_SPACE_HANKAKU As String = " "

    Private Const STR_HISHIKYU As String = "日支給"
    Private Const STR_BY_PERSON_HANI As String = "範囲指定"
    Private Const STR_BY_PERSON_KOBETU As String = "個別指定"
    ''' <summary>
    ''' Label texts for the record length: 120 characters per record, or 122 when each record ends
    ''' with CR LF.
    ''' </summary>
    Private Const STR_RECORD_122 As String = "122（Bytes)"
    Private Const STR_RECORD_120 As String = "120（Bytes)"
    Private Const STR_CONMA As String = ","
    Private Const STR_INYOUFU As String = "'"
    Private Const STR_KAKO_LEFT As String = "("
    Private Const STR_KAKO_RIGHT As String = ")"
    ''' <summary>
    ''' Payday formats: MMdd goes into the header record, yyMMdd is passed to CreateOutFile.
    ''' </summary>
    Private Const STR_FORMATMD As String = "MMdd"
    Private Const STR_FORMATYYMD As String = "yyMMdd"

#End Region

#Region "プライベート定数"

    ''' <summary>
    ''' Last GetData result; it is replaced by each GetData call (actions 1, 2 and 3).
    ''' </summary>
    Private m_NkyKyuyoFBDataResultData As NkyKyuyoFBDataResultData
    Private m_NkyKyuyoShikyubiData As NkyKyuyoShikyubiData
    Private m_NkyFurikomiBankData As NkyFurikomiBankData
    Private m_ShikinIdoGyosha As DataSet
    Private m_NkyOutputStyleData As NkyOutputStyleData
    ''' <summary>
    ''' Employee rows for the file, taken from the action-2 result; the builders add a KozaFurikomi
    ''' column to its first table.
    ''' </summary>
    Private m_KyuyoFBDataForPrint As DataSet = New DataSet
    ''' <summary>
    ''' Month preselected in the pay-month combo: the first selected month, then overwritten by each
    ''' later month that has a payday and InputFlg set.
    ''' </summary>
    Private m_InitMonth As String
    Private m_BankCode As ArrayList = New ArrayList
    Private m_BankName As ArrayList = New ArrayList
    ''' <summary>
    ''' One ID per cboGinkou item, in the same order; the F9, selection and extract code read it by
    ''' cboGinkou.SelectedIndex.
    ''' </summary>
    Private m_FurikomiBankID As ArrayList = New ArrayList
    ''' <summary>
    ''' Month value (Tsuki) for each cboSikyuugetu item, in the same order, used as ShikyuTsuki and
    ''' as the extract month.
    ''' </summary>
    Private m_ShikyuHi As ArrayList = New ArrayList
    ''' <summary>
    ''' Running total of the amounts written into type-2 records; it goes into the type-8 trailer.
    ''' </summary>
    Private m_TotalMoney As Decimal = New Decimal
    ''' <summary>
    ''' Per-row scratch values: amount for the bank account (1) and for the digital-money account
    ''' (2), recomputed for every row.
    ''' </summary>
    Private m_KozaFurikomi1 As Decimal = New Decimal
    Private m_KozaFurikomi2 As Decimal = New Decimal

#End Region

#Region "フォームイベント"

    '起動したときに呼ばれる
    Private Sub frmNkyKyuyoFBData_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Declared outside Try so the Catch block can still close a dialog that was already shown.
        Dim oProgressDialog As JalnorexProgressDialog = Nothing
        Try
            '------------------------------------------
            '１．処理中パネルの生成
            '------------------------------------------
            oProgressDialog = New JalnorexProgressDialog
            oProgressDialog.UseWaitMessage = True
            oProgressDialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"

            '------------------------------------------
            '２．処理中パネルの表示
            '------------------------------------------
            oProgressDialog.Show(Me)

            '------------------------------------------
            '５．排他制御処理(*1)
            '------------------------------------------
            Me.ExclusionRegist()

            '------------------------------------------
            '６．B.L呼出(GetData)
            '------------------------------------------
            Dim BL As New NkyKyuyoFBDataBusinessLogicGW()
            ' Action 1 returns all master data at once; the four datasets below are kept for the
            ' combo builders and the file builders.
            m_NkyKyuyoFBDataResultData = BL.GetData(UserContext, 1, Nothing, Nothing, Nothing, Nothing)

            m_NkyKyuyoShikyubiData = m_NkyKyuyoFBDataResultData.KyuyoShikyubiData
            m_NkyFurikomiBankData = m_NkyKyuyoFBDataResultData.FurikomiBankData
            m_ShikinIdoGyosha = m_NkyKyuyoFBDataResultData.ShikinIdogGyoshaData
            m_NkyOutputStyleData = m_NkyKyuyoFBDataResultData.OutputStyleData

            '------------------------------------------
            '８．画面初期処理
            '------------------------------------------
            InitPage()
            lblDigitalMoneyNote1.Text = "※デジタルマネー(○○Pay等)への振込が無い場合は““しない””を選択してください。"

            '--社員一覧用パラメータ
            YobidasuMotoFormID = "frmNkyKyuyoFBData"               '呼出元画面ID
            YobidasuMotoType = "4"  '呼出元種別
            '--選択月
            If -1 <> cboSikyuugetu.SelectedIndex Then
                ShikyuTsuki = NullReplace.NInt(m_ShikyuHi.Item(cboSikyuugetu.SelectedIndex))
            End If
            SetShainListGrid()

            '------------------------------------------
            '９．処理中パネルを閉じる
            '------------------------------------------
            oProgressDialog.Close()
            oProgressDialog.Dispose()

        Catch ex As Exception
            If oProgressDialog IsNot Nothing Then
                oProgressDialog.Close()
                oProgressDialog.Dispose()
            End If
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    '帳票出力様式
    Private Sub frmNkyKyuyoFBData_F6KeyDown() Handles MyBase.F6KeyDown
        Try
            Dim frm As frmNkyPrintStyleEntry = New frmNkyPrintStyleEntry()
            ' Opens the output-style entry dialog modally; its result decides whether the format
            ' options are reloaded.
            Dim dlg As DialogResult = FormController.Instance.ShowDialog(frm, Me, Nothing)
            ' The options are reloaded only when the dialog returns Cancel.
            If dlg = DialogResult.Cancel Then
                SetOutputStyleInfo()
            End If
            frm.Dispose()
            cboSikyuugetu.Focus()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    'ファイル作成
    Private Sub frmNkyKyuyoFBData_F9KeyDown() Handles MyBase.F9KeyDown
        ' Clears earlier error marks so that only the field failing this run stays highlighted.
        dteSikyuubi.ClearError()
        cboGinkou.ClearError()

        '１．支給日
        If dteSikyuubi.DBValue Is System.DBNull.Value Then
            dteSikyuubi.SetError()
            dteSikyuubi.Focus()

            UIUtil.ShowMessage(UserContext, "Nky_Err_SikyubiRequired", "", "", "", "", "", "")
            Exit Sub
        End If

        '銀行名
        If cboGinkou.DBValue Is System.DBNull.Value Then
            cboGinkou.SetError()
            cboGinkou.Focus()

            UIUtil.ShowMessage(UserContext, "Nky_Err_BankNameRequired", "", "", "", "", "", "")
            Exit Sub
        End If

        '帳票印刷データを抽出
        If True = EditSeachParamet() Then
            Exit Sub
        End If

        'データあるかを確認
        Dim r As Boolean = checkResult()

        If False = r Then
            UIUtil.ShowMessage(UserContext, "ID_Err_NotPrintData", "", "", "", "", "", "") 'データなし
            Exit Sub
        End If

        'データ格納
        If 0 = NullReplace.NInt(m_FurikomiBankID.Item(cboGinkou.SelectedIndex)) Then
            EditAccountDataShikinIdo()
        Else
            EditAccountData()
        End If

    End Sub
#End Region

#Region "[振込元銀行]"
    '選択される変わる時
    Private Sub cboGinkou_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboGinkou.SelectedIndexChanged

        Try
            ' Reads the combo's ID from the parallel list, then copies account type, account
            ' number and company code from the matching bank row.
            Dim FurikomiID As Integer = NullReplace.NInt(m_FurikomiBankID.Item(cboGinkou.SelectedIndex))
            For i As Integer = 0 To m_NkyFurikomiBankData.Tables(0).Rows.Count - 1

                If FurikomiID = NullReplace.NInt(m_NkyFurikomiBankData.Tables(0).Rows(i)("FurikomiBankID")) Then

                    If KOZA_SHUBETSU_1 = NullReplace.NInt(m_NkyFurikomiBankData.Tables(0).Rows(i)("KozaShubetsu")) Then
                        txtKouzaBangouSyubetu.DBValue = KOZA_SHUBETSU_NAME_1
                    End If

                    If KOZA_SHUBETSU_2 = NullReplace.NInt(m_NkyFurikomiBankData.Tables(0).Rows(i)("KozaShubetsu")) Then
                        txtKouzaBangouSyubetu.DBValue = KOZA_SHUBETSU_NAME_2
                    End If

                    If KOZA_SHUBETSU_4 = NullReplace.NInt(m_NkyFurikomiBankData.Tables(0).Rows(i)("KozaShubetsu")) Then
                        txtKouzaBangouSyubetu.DBValue = KOZA_SHUBETSU_NAME_4
                    End If

                    txtKouzaBangouNo.DBValue = NullReplace.NStr(m_NkyFurikomiBankData.Tables(0).Rows(i)("KozaCode"))
                    txtKaisyaNo.DBValue = NullReplace.NStr(m_NkyFurikomiBankData.Tables(0).Rows(i)("FBCode"))

                End If

            Next

            '設定された「振込先デジタルマネー事業者」が「00-しない」の場合
            If 0 = NullReplace.NInt(m_FurikomiBankID.Item(cboGinkou.SelectedIndex)) Then
                '振込口座関連を非表示
                lblKozaBango.Visible = False
                txtKouzaBangouSyubetu.Visible = False
                txtKouzaBangouNo.Visible = False
                lblKaisyaBango.Visible = False
                txtKaisyaNo.Visible = False
                gpbformat.Visible = False
                gpbformatDigital.Visible = True
            Else
                lblKozaBango.Visible = True
                txtKouzaBangouSyubetu.Visible = True
                txtKouzaBangouNo.Visible = True
                lblKaisyaBango.Visible = True
                txtKaisyaNo.Visible = True
                gpbformat.Visible = True
                gpbformatDigital.Visible = False
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region "[支給年月]"
    '選択される変わる時
    Private Sub cboSikyuugetu_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboSikyuugetu.SelectedIndexChanged

        Try
            '--社員一覧用パラメータ
            YobidasuMotoFormID = "frmNkyKyuyoFBData"               '呼出元画面ID
            YobidasuMotoType = "4"  '呼出元種別
            '--選択月
            ShikyuTsuki = NullReplace.NInt(m_ShikyuHi.Item(cboSikyuugetu.SelectedIndex))

            SetShainListGrid()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            ' Runs on success and failure alike, so the grid is never left with redraw off.
            shtShain.Redraw = True   'OKの場合に再描画
        End Try

    End Sub
#End Region

#Region "[レコード長]"
    ''' <summary>
    ''' Shared by both radio buttons; whichever one is now checked sets the record-length label.
    ''' </summary>
    Private Sub optKaigyouId2_CheckedChanged(sender As Object, e As EventArgs) Handles optKaigyouId1.CheckedChanged, optKaigyouId2.CheckedChanged
        If optKaigyouId1.Checked Then
            lblDataSize.Text = STR_RECORD_122
        End If

        If optKaigyouId2.Checked Then
            lblDataSize.Text = STR_RECORD_120
        End If

    End Sub
#End Region

#Region "[デジタルマネー支払分の分割出力]"
    Private Sub optFileiSplitOn_CheckedChanged(sender As Object, e As EventArgs) Handles optFileiSplitOn.CheckedChanged
        Try
            '振込元銀行リスト削除
            cboGinkou.Items.Clear()
            m_FurikomiBankID.Clear()
            'グループボックスの文字列切替
            If optFileiSplitOn.Checked Then
                gpbHurikomiMoto.Text = "振込元銀行／振込先デジタルマネー事業者"
                '送金事業者が設定されている場合
                If 0 <> m_ShikinIdoGyosha.Tables(0).Rows.Count Then
                    Dim dr As DataRow
                    Dim ginkouName As String
                    '件数分処理を行う
                    For Each dr In m_ShikinIdoGyosha.Tables(0).Rows
                        '銀行名の設定
                        ginkouName = String.Concat(Trim(NullReplace.NStr(dr.Item("BankCode"))) _
                                                 & STR_SPACE_HANKAKU & STR_SPACE_HANKAKU & STR_SPACE_HANKAKU & STR_SPACE_HANKAKU _
                                                 , Trim(NullReplace.NStr(dr.Item("BankName"))))
                        '選択銀行
                        cboGinkou.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0 _
                                               , Nothing _
                                               , ginkouName _
                                               , Nothing _
                                               , NullReplace.NStr(dr.Item("BankCode")) _
                                               , Color.Transparent _
                                               , True _
                                               , Color.Empty _
                                               , Nothing _
                                               , True)})
                        '振込銀行選択空文字
                        m_FurikomiBankID.Add("")
                    Next
                    '０行目を初期表示する
                    cboGinkou.SelectedIndex = 0
                End If
            Else
                gpbHurikomiMoto.Text = "振込元銀行"
            End If
            ' Appends the bank entries in both modes; when split output is off, the list holds
            ' banks only.
            GetCboGinkou()
        Catch ex As Exception
            UIUtil.ShowErrorMessage("デジタルマネー支払分の分割出力切替時の処理でエラーが発生しました。", ex, MessageBoxButtons.OK, MessageBoxIcon.Hand, False)
        End Try
    End Sub

#End Region

#Region "プライベートメソッド定義"


    '給与FBデータ作成画面初期処理
    Private Sub InitPage()
        '振込元銀行
        GetCboGinkou()
        '支給月
        GetCboSikyuugetu()
        'フォーマット
        GetGpbformat()
    End Sub

    '支給月
    Private Sub GetCboSikyuugetu()
        '基準月窓口アクセサ準備

        Dim condition As String = " Kai = 1 AND ShikyuKbnID = 0 "
        Dim sort As String = "Tsuki ASC"
        Dim mTanto() As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow = CType(m_NkyKyuyoShikyubiData.M_NkyKyuyoShikyubi.Select(condition, sort) _
                           , NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow())

        ' Matching rows are imported into an empty clone, so row i of the clone is mTanto(i) and
        ' can be read by the same index.
        Dim mTantoT As DataTable = m_NkyKyuyoShikyubiData.Tables(0).Clone

        Dim i As Integer

        If 0 <> mTanto.Length Then
            m_InitMonth = NullReplace.NStr(mTanto(0).Item("Tsuki"))
            For i = 0 To mTanto.Length - 1
                mTantoT.ImportRow(mTanto(i))

                ' Months without a payday are skipped, so they get no combo item and no m_ShikyuHi
                ' entry, and the two lists stay aligned.
                If Not String.Empty.Equals(NullReplace.NStr(mTantoT.Rows(i).Item("Shikyubi"))) Then
                    If True = NullReplace.NBool(mTantoT.Rows(i).Item("InputFlg")) Then
                        m_InitMonth = NullReplace.NStr(mTantoT.Rows(i).Item("Tsuki"))
                    End If

                    m_ShikyuHi.Add(NullReplace.NStr(mTantoT.Rows(i).Item("Tsuki")))
                    ' Item text: payment month padded to two characters, the month-portion text
                    ' and a full-width space, payday month padded to two, the month mark, then the
                    ' day and the paid-on text.
                    cboSikyuugetu.Items.Add(String.Concat(GetShiharaiTsuki(mTantoT.Rows(i).Item("Tsuki")).PadLeft(2, STR_SPACE_HANKAKU) _
                                          , STR_GETUBUN & STR_SPACE_ZENKAKU _
                                          , getDateField(NullReplace.NStr(mTantoT.Rows(i).Item("Shikyubi")), 2).PadLeft(2, STR_SPACE_HANKAKU) _
                                          , STR_GETU _
                                          , getDateField(NullReplace.NStr(mTantoT.Rows(i).Item("Shikyubi")), 3) _
                                          , STR_HISHIKYU))
                End If
            Next
            ' Selects the first item that IsThisMonth accepts; if none matches, SelectedIndex
            ' stays -1.
            For i = 0 To cboSikyuugetu.Items.Count - 1
                If True = Me.IsThisMonth(cboSikyuugetu.Items(i).ToString) Then
                    cboSikyuugetu.SelectedIndex = i
                    Exit For
                End If
            Next
        End If

    End Sub

    '支給日から個別のデータ(年/月/日)を取得する
    Private Function getDateField(ByVal srcDate As String, ByVal field As Integer) As String
        ' Only a 10-character value split on "/" is parsed; anything else returns an empty string.
        ' For example, "YYYY/04/05" gives field 2 = "4" and field 3 = "5".
        If srcDate Is Nothing OrElse srcDate.Length <> 10 Then
            Return String.Empty
        End If

        Dim dateElements() As String
        Dim retValue As String
        Dim filteredDateField As String = String.Empty
        Dim rtn As String = String.Empty
        dateElements = srcDate.Split("/")

        If 1 = field Then '年
            Return dateElements(0)
        End If
        If 2 = field Then '月
            filteredDateField = dateElements(1)
            ' Drops one leading zero so month and day show without padding, for example "04"
            ' becomes "4" while "10" stays "10".
            If 2 = filteredDateField.Length AndAlso filteredDateField.StartsWith("0") Then
                Return filteredDateField.Substring(1)
            Else
                Return filteredDateField
            End If
        End If
        If 3 = field Then '日
            rtn = dateElements(2)
            If 2 = rtn.Length AndAlso rtn.StartsWith("0") Then
                Return rtn.Substring(1)
            Else
                Return rtn
            End If
        End If
        Return retValue
    End Function

    Private Function IsThisMonth(ByVal item As String) As Boolean
        ' Compares a combo item's text with m_InitMonth, passing the month-portion suffix so
        ' IsInitMonth can match the item format.
        Return Me.IsInitMonth(m_InitMonth, item, STR_GETUBUN)
    End Function

    '口座名
    Private Sub GetCboGinkou()

        Dim sort As String = "BankCode Asc, ShitenCode Asc "

        ' An empty filter selects every paying-bank row, ordered by bank code and then branch
        ' code.
        Dim mTanto() As NkyFurikomiBankData.M_NkyFurikomiBankRow = CType(m_NkyFurikomiBankData.M_NkyFurikomiBank.Select(String.Empty, sort) _
                           , NkyFurikomiBankData.M_NkyFurikomiBankRow())
        Dim kozameiItem As String
        Dim Item As String
        Dim mTantoT As DataTable = m_NkyFurikomiBankData.Tables(0).Clone

        Dim i As Integer

        If 0 <> mTanto.Length Then
            For i = 0 To mTanto.Length - 1
                mTantoT.ImportRow(mTanto(i))
                '表示用の金融機関名を保存
                kozameiItem = String.Concat(Trim(NullReplace.NStr(mTantoT.Rows(i).Item("BankCode"))), NullReplace.NStr(mTantoT.Rows(i).Item("ShitenCode")) _
                                          , STR_SPACE_HANKAKU _
                                          , Trim(NullReplace.NStr(mTantoT.Rows(i).Item("BankName"))) _
                                          , STR_SPACE_HANKAKU _
                                          , NullReplace.NStr(mTantoT.Rows(i).Item("ShitenName")))
                '検索用口座名
                Item = String.Concat(Trim(NullReplace.NStr(mTantoT.Rows(i).Item("BankCode"))), NullReplace.NStr(mTantoT.Rows(i).Item("ShitenCode")) _
                                          , STR_SPACE_HANKAKU _
                                          , NullReplace.NStr(mTantoT.Rows(i).Item("BankName")))
                m_BankCode.Add(Trim(NullReplace.NStr(mTantoT.Rows(i).Item("BankCode"))))
                m_BankName.Add(Item)
                ' The ID is added before the item text, so when SelectedIndex is set below, the
                ' selection handler finds a matching ID.
                m_FurikomiBankID.Add(mTantoT.Rows(i).Item("FurikomiBankID"))

                cboGinkou.Items.Add(kozameiItem)
            Next
            ' Selecting index 0 raises cboGinkou_SelectedIndexChanged, which fills the account
            ' fields for the first bank.
            cboGinkou.SelectedIndex = 0
        End If

    End Sub


    'フォーマット
    Private Sub GetGpbformat()
        Dim smmOutputStyleDataT As DataTable = m_NkyOutputStyleData.Tables(0)

        If 0 < smmOutputStyleDataT.Rows.Count Then
            For i As Integer = 0 To smmOutputStyleDataT.Rows.Count - 1

                ' Style code 007 sets the line break: Kbn 0 means records run together (120), Kbn
                ' 1 means each record ends with CR LF (122).
                If "007".Equals(NullReplace.NStr(smmOutputStyleDataT.Rows(i).Item("OutputStyleCode"))) Then
                    '改行
                    If "0".Equals(NullReplace.NStr(smmOutputStyleDataT.Rows(i).Item("OutputStyleKbn"))) Then

                        optKaigyouId1.Checked = False
                        optKaigyouId2.Checked = True
                        lblDataSize.Text = STR_RECORD_120

                    End If
                    If "1".Equals(NullReplace.NStr(smmOutputStyleDataT.Rows(i).Item("OutputStyleKbn"))) Then
                        optKaigyouId1.Checked = True
                        optKaigyouId2.Checked = False
                        lblDataSize.Text = STR_RECORD_122
                    End If
                End If

                ' Style code 008 sets the file ending: Kbn 1 checks optFile1, which appends a
                ' final LF; Kbn 0 checks optFile2. A later row with the same code overrides an
                ' earlier one.
                If "008".Equals(NullReplace.NStr(smmOutputStyleDataT.Rows(i).Item("OutputStyleCode"))) Then
                    ' 末尾挿入
                    If "0".Equals(NullReplace.NStr(smmOutputStyleDataT.Rows(i).Item("OutputStyleKbn"))) Then
                        optFile1.Checked = False
                        optFile2.Checked = True
                    End If
                    If "1".Equals(NullReplace.NStr(smmOutputStyleDataT.Rows(i).Item("OutputStyleKbn"))) Then
                        optFile1.Checked = True
                        optFile2.Checked = False
                    End If
                End If

            Next

        End If

    End Sub

    '検索パラメータ編集
    Private Function EditSeachParamet() As Boolean

        '出力指示の入力チェック
        If "1".Equals(NullReplace.NStr(cboOuputShiji.SelectedItem.Value)) Then
            If Not ValidatedFormCode() Then
                Return True
            End If
        End If

        If "2".Equals(NullReplace.NStr(cboOuputShiji.SelectedItem.Value)) Then
            If Not ValidatedLstSentaku() Then
                Return True
            End If
        End If

        Dim commonSelectCustomInfo As NkyCommonSelectCustomInfo
        Dim BL As NkyKyuyoFBDataBusinessLogicGW
        Dim selectCboGinkou As Integer
        Dim selectCboSikyuugetu As String

        ' An empty month is sent when no pay month is selected.
        If -1 = cboSikyuugetu.SelectedIndex Then
            selectCboSikyuugetu = String.Empty
        Else
            selectCboSikyuugetu = NullReplace.NStr(m_ShikyuHi.Item(cboSikyuugetu.SelectedIndex))
        End If
        selectCboGinkou = NullReplace.NInt(m_FurikomiBankID.Item(cboGinkou.SelectedIndex))
        Dim selectSikyubi As String
        If dteSikyuubi.DBValue Is System.DBNull.Value Then
            selectSikyubi = String.Empty
        Else
            selectSikyubi = dteSikyuubi.Value.ToString
        End If

        '社員名簿検索情報をセット
        commonSelectCustomInfo = New NkyCommonSelectCustomInfo
        commonSelectCustomInfo.Kobetsu = NullReplace.NStr(cboOuputShiji.SelectedItem.Value)
        commonSelectCustomInfo.JigyoshoFrom = cboJigyoshoCodeFrom.Text
        commonSelectCustomInfo.JigyoshoTo = cboJigyoshoCodeTo.Text
        commonSelectCustomInfo.BukaCodeFrom = cboBukaCodeFrom.Text
        commonSelectCustomInfo.BukaCodeTo = cboBukaCodeTo.Text
        commonSelectCustomInfo.ShainFrom = cboShainCodeFrom.Text
        commonSelectCustomInfo.ShainTo = cboShainCodeTo.Text
        '選択社員の管理ＩＤを取得する
        commonSelectCustomInfo.SelectList = GetKanriID()
        commonSelectCustomInfo.GWBankCd = NullReplace.NStr(cboGinkou.SelectedItem.Value)
        BL = New NkyKyuyoFBDataBusinessLogicGW
        ' Action 2 returns the employee rows filtered by the criteria, month, payday and source
        ' ID.
        m_NkyKyuyoFBDataResultData = BL.GetData(UserContext, ACTION_KBN_2, commonSelectCustomInfo, selectCboSikyuugetu, selectSikyubi, selectCboGinkou)
        m_KyuyoFBDataForPrint = m_NkyKyuyoFBDataResultData.KyuyoFBDataForPrint

        Return False
    End Function

    'データあるかを確認
    Private Function checkResult() As Boolean
        'データがない場合メッセージを表示する
        If 0 = m_KyuyoFBDataForPrint.Tables(0).Rows.Count Then
            Return False
        End If
        Return True
    End Function

    'データ格納
    Private Sub EditAccountData()

        Try
            Dim sCd As DataColumn
            Dim DrRskd() As DataRow
            Dim bolRet As Boolean
            Dim dtFuribank As System.Data.DataTable = New System.Data.DataTable
            dtFuribank = m_NkyFurikomiBankData.Tables(0)
            Dim dtKyuyoFBDataForPrint As System.Data.DataTable = New System.Data.DataTable
            dtKyuyoFBDataForPrint = m_KyuyoFBDataForPrint.Tables(0)
            ' The new column has no type given, so by ADO.NET default it holds strings; the
            ' amounts are written into it and later read back with NStr.
            sCd = New DataColumn("KozaFurikomi")
            dtKyuyoFBDataForPrint.Columns.Add(sCd)
            Dim stringArraylist As ArrayList = New ArrayList
            Dim sbData As System.Text.StringBuilder
            '１行目レコードデータ作成
            sbData = New System.Text.StringBuilder
            ' Header record: record type 1, kind code 11, code type 0, followed by the fields
            ' below, for 120 characters in total provided the account-type value is one character.
            sbData.Append("1")
            sbData.Append("11")
            sbData.Append("0")
            ' Looks up the selected source bank by its ID; the header fields and the file name
            ' come from the first matching row.
            DrRskd = dtFuribank.Select("FurikomiBankID = " _
                                       & NullReplace.NInt(m_FurikomiBankID.Item(cboGinkou.SelectedIndex)))

            '会社番号
            sbData.Append(GetShoriString(NullReplace.NStr(DrRskd(0).Item("FBCode")).TrimEnd, 10, 1, "0"))
            '委託者名(ｶﾅ)
            sbData.Append(GetShoriString(NullReplace.NStr(DrRskd(0).Item("KomonsakiNameFurigana")).TrimEnd, 40))
            '取組日
            sbData.Append(Format(dteSikyuubi.DBValue, STR_FORMATMD))
            '仕向金融機関番号銀行コード
            sbData.Append(GetShoriString(NullReplace.NStr(DrRskd(0).Item("BankCode")).TrimEnd, 4, 1, "0"))
            '仕向金融機関名(ｶﾅ)
            sbData.Append(GetShoriString(NullReplace.NStr(DrRskd(0).Item("BankNameFurigana")).TrimEnd, 15))
            '仕向店番
            sbData.Append(GetShoriString(NullReplace.NStr(DrRskd(0).Item("ShitenCode")).TrimEnd, 3, 1, "0"))
            '仕向支店名(ｶﾅ)
            sbData.Append(GetShoriString(NullReplace.NStr(DrRskd(0).Item("ShitenNameFurigana")).TrimEnd, 15))
            '預金種目
            sbData.Append(NullReplace.NStr(DrRskd(0).Item("KozaShubetsu")).TrimEnd)
            '口座番号
            sbData.Append(GetShoriString(NullReplace.NStr(DrRskd(0).Item("KozaCode")).TrimEnd, 7, 1, "0"))
            '総合振込の場合はダミー情報を出力
            sbData.Append(GetShoriString(String.Empty, 17))
            ' With line breaks, each record is its own element ending in CR LF; without them, the
            ' later records are appended onto the last element, giving one string.
            If optKaigyouId1.Checked = True Then
                '改行あり
                stringArraylist.Add(sbData.ToString & vbCrLf)
            Else
                stringArraylist.Add(sbData.ToString)

            End If
            m_TotalMoney = 0
            For i As Integer = 0 To dtKyuyoFBDataForPrint.Rows.Count - 1
                '該当する送金事業者情報があるか
                If dtKyuyoFBDataForPrint.Rows(i).Item("BankCodeC") Is System.DBNull.Value Then
                    m_KozaFurikomi1 = NullReplace.NDec(dtKyuyoFBDataForPrint.Rows(i).Item("SashihikiShikyuA"))
                    m_KozaFurikomi2 = 0
                Else
                    '振込額が手取支給以上の場合
                    If NullReplace.NDec(dtKyuyoFBDataForPrint.Rows(i).Item("FurikomiKC")) >= _
                        NullReplace.NDec(dtKyuyoFBDataForPrint.Rows(i).Item("SashihikiShikyuA")) Then
                        m_KozaFurikomi1 = NullReplace.NDec(dtKyuyoFBDataForPrint.Rows(i).Item("SashihikiShikyuA"))
                        m_KozaFurikomi2 = 0
                    Else
                        '手取支給より少ない場合
                        m_KozaFurikomi1 = NullReplace.NDec(dtKyuyoFBDataForPrint.Rows(i).Item("SashihikiShikyuA")) - NullReplace.NDec(dtKyuyoFBDataForPrint.Rows(i).Item("FurikomiKC"))
                        m_KozaFurikomi2 = NullReplace.NDec(dtKyuyoFBDataForPrint.Rows(i).Item("FurikomiKC"))
                    End If
                End If

                ' Account ID 1 pays the bank part. Otherwise the operator part is paid here,
                ' unless split output is on and the operator is registered, in which case it is
                ' zeroed and left out of this bank file.
                If 1 = NullReplace.NInt(dtKyuyoFBDataForPrint.Rows(i).Item("FurikomiKozaIDKC")) Then
                    m_TotalMoney = m_TotalMoney + m_KozaFurikomi1
                    dtKyuyoFBDataForPrint.Rows(i).Item(sCd) = m_KozaFurikomi1
                Else
                    '取込フォーマットがデジタルマネーの時
                    If (optFileiSplitOn.Checked = True) _
                       AndAlso dtKyuyoFBDataForPrint.Rows(i).Item("BankCodeC") IsNot System.DBNull.Value _
                       AndAlso 1 <= m_ShikinIdoGyosha.Tables(0).Select(String.Format("BankCode = {0}" _
                                                                                     , dtKyuyoFBDataForPrint.Rows(i).Item("BankCodeC"))).Length Then
                        '送金事業者側
                        dtKyuyoFBDataForPrint.Rows(i).Item(sCd) = 0D
                    Else
                        m_TotalMoney = m_TotalMoney + m_KozaFurikomi2
                        dtKyuyoFBDataForPrint.Rows(i).Item(sCd) = m_KozaFurikomi2
                    End If
                End If
            Next
            '金額が０の場合は除く
            Dim dtrDel() As DataRow = dtKyuyoFBDataForPrint.Select("KozaFurikomi = 0")
            For Each dataRow As DataRow In dtrDel

                dataRow.Delete()
            Next
            dtKyuyoFBDataForPrint.AcceptChanges()
            ' If every amount was zero, the no-data message is shown and no file is written.
            If dtKyuyoFBDataForPrint.Rows.Count = 0 Then
                UIUtil.ShowMessage(UserContext, "ID_Err_NotPrintData", "", "", "", "", "", "")
                Exit Sub
            Else
                For i As Integer = 0 To dtKyuyoFBDataForPrint.Rows.Count - 1
                    '２行目レコードデータ作成
                    sbData = New System.Text.StringBuilder
                    sbData.Append("2")
                    '振込先金融機関番号銀行コード
                    sbData.Append(GetShoriString(NullReplace.NStr(dtKyuyoFBDataForPrint.Rows(i).Item("KozaABankCode")), 4, 1, "0"))
                    '振込先金融機関名(ｶﾅ)
                    sbData.Append(GetShoriString(NullReplace.NStr(dtKyuyoFBDataForPrint.Rows(i).Item("BankNameFuriganaKC")), 15))
                    '振込先支店名
                    sbData.Append(GetShoriString(NullReplace.NStr(dtKyuyoFBDataForPrint.Rows(i).Item("ShitenCodeKC")), 3, 1, "0"))
                    '振込先支店名（ｶナ）
                    sbData.Append(GetShoriString(NullReplace.NStr(dtKyuyoFBDataForPrint.Rows(i).Item("ShitenNameFuriganaKC")), 15))
                    '手形交換所番号
                    sbData.Append(GetShoriString(String.Empty, 4))
                    '預金種目
                    sbData.Append(NullReplace.NStr(dtKyuyoFBDataForPrint.Rows(i).Item("KozaShubetsuKC")))
                    '口座番号
                    sbData.Append(GetShoriString(NullReplace.NStr(dtKyuyoFBDataForPrint.Rows(i).Item("KozaCodeKC")), 7, 1, "0"))
                    '受取人名
                    sbData.Append(GetShoriString(NullReplace.NStr(dtKyuyoFBDataForPrint.Rows(i).Item("KozaNameFuriganaKC")), 30))
                    '振込金額
                    sbData.Append(GetShoriString(NullReplace.NStr(dtKyuyoFBDataForPrint.Rows(i).Item(sCd)), 10, 1, "0"))
                    '新規コード
                    sbData.Append("0")
                    '顧客コード１(個人コード)
                    sbData.Append(GetShoriString(NullReplace.NInt(dtKyuyoFBDataForPrint.Rows(i).Item("ShainCodeA")).ToString, 10, 1, "0"))
                    '顧客コード２(部課コード)
                    sbData.Append(GetShoriString(NullReplace.NInt(NullReplace.NStr(dtKyuyoFBDataForPrint.Rows(i).Item("BukaCodeA")).TrimEnd).ToString, 10, 1, "0"))
                    '顧客コード３(空白)
                    sbData.Append(GetShoriString(String.Empty, 9))
                    If optKaigyouId1.Checked = True Then
                        '改行あり
                        stringArraylist.Add(sbData.ToString & vbCrLf)
                    Else
                        stringArraylist(stringArraylist.Count - 1) = NullReplace.NStr(stringArraylist(stringArraylist.Count - 1)) & sbData.ToString
                    End If

                Next

                '８行目レコードデータ作成（合計レコード_とりまとめ機関と市中銀行用）
                sbData = New System.Text.StringBuilder
                sbData.Append("8")
                'レコード件数
                sbData.Append(GetShoriString(NullReplace.NStr(dtKyuyoFBDataForPrint.Rows.Count), 6, 1, "0"))
                '合計金額
                sbData.Append(GetShoriString(NullReplace.NStr(m_TotalMoney), 12, 1, "0"))
                sbData.Append(GetShoriString(String.Empty, 101))
                If optKaigyouId1.Checked = True Then
                    '改行あり
                    stringArraylist.Add(sbData.ToString & vbCrLf)
                Else
                    stringArraylist(stringArraylist.Count - 1) = NullReplace.NStr(stringArraylist(stringArraylist.Count - 1)) & sbData.ToString
                End If

                '９行目レコードデータ作成（終了レコード）
                Dim sbFooter As System.Text.StringBuilder
                ' End record: type 9 followed by 119 spaces, which keeps it at 120 characters.
                sbFooter = New System.Text.StringBuilder
                sbFooter.Append("9")
                sbFooter.Append(GetShoriString(String.Empty, 119))
                If optKaigyouId1.Checked = True Then
                    '改行あり
                    stringArraylist.Add(sbFooter.ToString & vbCrLf)
                Else
                    stringArraylist(stringArraylist.Count - 1) = NullReplace.NStr(stringArraylist(stringArraylist.Count - 1)) & sbFooter.ToString
                End If

                '------------------------------------------------------
                'EOF(0A)挿入の場合、最後の行に0Aを追加する
                '------------------------------------------------------
                If optFile1.Checked = True Then
                    stringArraylist(stringArraylist.Count - 1) = NullReplace.NStr(stringArraylist(stringArraylist.Count - 1)) & vbLf
                End If

                '------------------------------------------------------
                '２．ファイル作成
                '------------------------------------------------------
                bolRet = NkyCommon.CreateOutFile(UserContext, NullReplace.NStr(CType(UserContext, UserContextData).Komonsaki.NaibuID), "1", NullReplace.NStr(DrRskd(0).Item("BankName")).TrimEnd, Format(dteSikyuubi.DBValue, STR_FORMATYYMD), stringArraylist)
                If True = bolRet Then

                    'ファイル出力しました。
                    UIUtil.ShowMessage(UserContext, "Nky_Info_FBOutputFile", "", "", "", "", "", "")
                    MyBase.RegistPersonalInfoLog(PersonalInfoLogKbn.OutPutFile, Nothing, "", "")

                End If
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    'データ格納(デジタルマネー事業者の場合)
    Private Sub EditAccountDataShikinIdo()
        Try
            Dim sCd As DataColumn
            Dim bolRet As Boolean
            Dim dtKyuyoFBDataForPrint As System.Data.DataTable = New System.Data.DataTable
            dtKyuyoFBDataForPrint = m_KyuyoFBDataForPrint.Tables(0)
            sCd = New DataColumn("KozaFurikomi")
            dtKyuyoFBDataForPrint.Columns.Add(sCd)
            Dim stringArraylist As ArrayList = New ArrayList
            Dim sbData As System.Text.StringBuilder
            '１行目レコードデータ作成
            sbData = New System.Text.StringBuilder
            sbData.Append("1")
            sbData.Append("11")
            sbData.Append("0")
            ' The header carries no source bank: the company code and account fields are
            ' zero-filled and the names are blank, and only the dates are real.
            sbData.Append(GetShoriString(String.Empty, 10, 1, "0")) '会社番号
            sbData.Append(GetShoriString(String.Empty, 40)) '委託者名(ｶﾅ)
            sbData.Append(Format(dteSikyuubi.DBValue, STR_FORMATMD)) '取組日
            sbData.Append(GetShoriString(String.Empty, 4, 1, "0")) '仕向金融機関番号銀行コード
            sbData.Append(GetShoriString(String.Empty, 15)) '仕向金融機関名(ｶﾅ)
            sbData.Append(GetShoriString(String.Empty, 3, 1, "0")) '仕向店番
            sbData.Append(GetShoriString(String.Empty, 15)) '仕向支店名(ｶﾅ)
            sbData.Append(GetShoriString(String.Empty, 1, 1, "0")) '預金種目
            sbData.Append(GetShoriString(String.Empty, 7, 1, "0")) '口座番号
            '総合振込の場合はダミー情報を出力
            sbData.Append(GetShoriString(String.Empty, 17))
            stringArraylist.Add(sbData.ToString & vbCrLf)
            m_TotalMoney = 0
            For i As Integer = 0 To dtKyuyoFBDataForPrint.Rows.Count - 1
                '振込額が手取支給以上の場合
                If NullReplace.NDec(dtKyuyoFBDataForPrint.Rows(i).Item("FurikomiKC")) >= _
                    NullReplace.NDec(dtKyuyoFBDataForPrint.Rows(i).Item("SashihikiShikyuA")) Then
                    m_KozaFurikomi1 = NullReplace.NDec(dtKyuyoFBDataForPrint.Rows(i).Item("SashihikiShikyuA"))
                    m_KozaFurikomi2 = 0
                Else
                    '手取支給より少ない場合
                    m_KozaFurikomi1 = NullReplace.NDec(dtKyuyoFBDataForPrint.Rows(i).Item("SashihikiShikyuA")) - NullReplace.NDec(dtKyuyoFBDataForPrint.Rows(i).Item("FurikomiKC"))
                    m_KozaFurikomi2 = NullReplace.NDec(dtKyuyoFBDataForPrint.Rows(i).Item("FurikomiKC"))
                End If

                ' Bank-account rows are zeroed so they are deleted below; only operator amounts
                ' are written and added to the total.
                If 1 = NullReplace.NInt(dtKyuyoFBDataForPrint.Rows(i).Item("FurikomiKozaIDKC")) Then
                    '銀行口座分は全て０とする
                    dtKyuyoFBDataForPrint.Rows(i).Item(sCd) = 0D
                Else
                    m_TotalMoney = m_TotalMoney + m_KozaFurikomi2
                    dtKyuyoFBDataForPrint.Rows(i).Item(sCd) = m_KozaFurikomi2
                End If
            Next
            '金額が０の場合は除く
            Dim dtrDel() As DataRow = dtKyuyoFBDataForPrint.Select("KozaFurikomi = 0")
            For Each dataRow As DataRow In dtrDel

                dataRow.Delete()
            Next
            dtKyuyoFBDataForPrint.AcceptChanges()
            ' No file is written when no row has an operator amount.
            If dtKyuyoFBDataForPrint.Rows.Count = 0 Then
                UIUtil.ShowMessage(UserContext, "ID_Err_NotPrintData", "", "", "", "", "", "")
                Exit Sub
            Else
                For i As Integer = 0 To dtKyuyoFBDataForPrint.Rows.Count - 1
                    '２行目レコードデータ作成
                    sbData = New System.Text.StringBuilder
                    sbData.Append("2")
                    '振込先金融機関番号銀行コード
                    sbData.Append(GetShoriString(NullReplace.NStr(dtKyuyoFBDataForPrint.Rows(i).Item("KozaABankCode")), 4, 1, "0"))
                    '振込先金融機関名(ｶﾅ)
                    sbData.Append(GetShoriString(NullReplace.NStr(dtKyuyoFBDataForPrint.Rows(i).Item("BankNameFuriganaKC")), 15))
                    '振込先支店名
                    sbData.Append(GetShoriString(NullReplace.NStr(dtKyuyoFBDataForPrint.Rows(i).Item("ShitenCodeKC")), 3, 1, "0"))
                    '振込先支店名（ｶナ）
                    sbData.Append(GetShoriString(NullReplace.NStr(dtKyuyoFBDataForPrint.Rows(i).Item("ShitenNameFuriganaKC")), 15))
                    '手形交換所番号
                    sbData.Append(GetShoriString(String.Empty, 4))
                    '預金種目
                    sbData.Append(NullReplace.NStr(dtKyuyoFBDataForPrint.Rows(i).Item("KozaShubetsuKC")))
                    '口座番号
                    sbData.Append(GetShoriString(NullReplace.NStr(dtKyuyoFBDataForPrint.Rows(i).Item("KozaCodeKC")), 7, 1, "0"))
                    '受取人名
                    sbData.Append(GetShoriString(NullReplace.NStr(dtKyuyoFBDataForPrint.Rows(i).Item("KozaNameFuriganaKC")), 30))
                    '振込金額
                    sbData.Append(GetShoriString(NullReplace.NStr(dtKyuyoFBDataForPrint.Rows(i).Item(sCd)), 10, 1, "0"))
                    '新規コード
                    sbData.Append("0")
                    '顧客コード１(個人コード)
                    sbData.Append(GetShoriString(NullReplace.NInt(dtKyuyoFBDataForPrint.Rows(i).Item("ShainCodeA")).ToString, 10, 1, "0"))
                    '顧客コード２(部課コード)
                    sbData.Append(GetShoriString(NullReplace.NInt(NullReplace.NStr(dtKyuyoFBDataForPrint.Rows(i).Item("BukaCodeA")).TrimEnd).ToString, 10, 1, "0"))
                    '顧客コード３(空白)
                    sbData.Append(GetShoriString(String.Empty, 9))
                    stringArraylist.Add(sbData.ToString & vbCrLf)
                Next
                '８行目レコードデータ作成（合計レコード_とりまとめ機関と市中銀行用）
                sbData = New System.Text.StringBuilder
                sbData.Append("8")
                'レコード件数
                sbData.Append(GetShoriString(NullReplace.NStr(dtKyuyoFBDataForPrint.Rows.Count), 6, 1, "0"))
                '合計金額
                sbData.Append(GetShoriString(NullReplace.NStr(m_TotalMoney), 12, 1, "0"))
                sbData.Append(GetShoriString(String.Empty, 101))
                '改行あり
                stringArraylist.Add(sbData.ToString & vbCrLf)
                '９行目レコードデータ作成（終了レコード）
                Dim sbFooter As System.Text.StringBuilder
                sbFooter = New System.Text.StringBuilder
                sbFooter.Append("9")
                sbFooter.Append(GetShoriString(String.Empty, 119))
                '改行あり
                stringArraylist.Add(sbFooter.ToString & vbCrLf)

                '------------------------------------------------------
                '２．ファイル作成
                '------------------------------------------------------
                bolRet = NkyCommon.CreateOutFile(UserContext, NullReplace.NStr(CType(UserContext, UserContextData).Komonsaki.NaibuID), "1", NullReplace.NStr(dtKyuyoFBDataForPrint.Rows(0).Item("BankNameKC")).TrimEnd, Format(dteSikyuubi.DBValue, STR_FORMATYYMD), stringArraylist)
                If True = bolRet Then

                    'ファイル出力しました。
                    UIUtil.ShowMessage(UserContext, "Nky_Info_FBOutputFile", "", "", "", "", "", "")
                    MyBase.RegistPersonalInfoLog(PersonalInfoLogKbn.OutPutFile, Nothing, "", "")

                End If
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    '処理文字をセットされた文字長さにする
    Private Function GetShoriString(ByVal shoriString As String, ByVal stringLength As Integer, Optional ByVal addKbn As Integer = 0, Optional ByVal addString As String = " ") As String

        ' CR and LF are removed first so that a value cannot break a fixed-width record.
        shoriString = shoriString.Replace(vbCr, String.Empty)
        shoriString = shoriString.Replace(vbLf, String.Empty)
        shoriString = shoriString.Replace(vbCrLf, String.Empty)

        ' Longer values are cut from the left end; for example, a 20-character name with length 15
        ' keeps its first 15 characters.
        If shoriString.Length > stringLength Then
            '指定文字列長さより大きい場合
            Return shoriString.Substring(0, stringLength)
        ElseIf shoriString.Length < stringLength Then
            '指定文字列長さより小さい場合
            If 0 = addKbn Then
                '右セット（指定文字で補う）
                Return shoriString.PadRight(stringLength, CType(addString, Char))
            ElseIf 1 = addKbn Then
                '左セット（指定文字で補う）
                Return shoriString.PadLeft(stringLength, CType(addString, Char))
            End If
        End If

        ' Reached when the length already matches, or when addKbn is neither 0 nor 1, in which
        ' case the value comes back unpadded.
        Return shoriString

    End Function

    '出力様式から出力様式情報を取得
    Private Sub SetOutputStyleInfo()

        Dim BL As New NkyKyuyoFBDataBusinessLogicGW()
        ' Action 3 fetches only the output styles; the new result replaces
        ' m_NkyKyuyoFBDataResultData, while the other cached datasets are kept.
        m_NkyKyuyoFBDataResultData = BL.GetData(UserContext, 3, Nothing, Nothing, Nothing, Nothing)
        m_NkyOutputStyleData = m_NkyKyuyoFBDataResultData.OutputStyleData
        Dim smmOutputStyleDataR() As DataRow = m_NkyOutputStyleData.M_NkyOutputStyle.Select(String.Empty)

        For i As Integer = 0 To smmOutputStyleDataR.Length - 1
            Dim outputStyleCode As String = NullReplace.NStr(smmOutputStyleDataR(i).Item("OutputStyleCode"))

            ' Same mapping as GetGpbformat for codes 007 and 008, applied after the style dialog
            ' closes; other codes are ignored.
            Select Case outputStyleCode
                Case "007"
                    '改行
                    If "0".Equals(NullReplace.NStr(smmOutputStyleDataR(i).Item("OutputStyleKbn"))) Then
                        optKaigyouId1.Checked = False
                        optKaigyouId2.Checked = True
                        lblDataSize.Text = STR_RECORD_120
                    ElseIf "1".Equals(NullReplace.NStr(smmOutputStyleDataR(i).Item("OutputStyleKbn"))) Then
                        optKaigyouId1.Checked = True
                        optKaigyouId2.Checked = False
                        lblDataSize.Text = STR_RECORD_122
                    End If
                Case "008"
                    ' 末尾挿入
                    If "0".Equals(NullReplace.NStr(smmOutputStyleDataR(i).Item("OutputStyleKbn"))) Then
                        optFile1.Checked = False
                        optFile2.Checked = True
                    ElseIf "1".Equals(NullReplace.NStr(smmOutputStyleDataR(i).Item("OutputStyleKbn"))) Then
                        optFile1.Checked = True
                        optFile2.Checked = False
                    End If

            End Select

        Next
    End Sub

#End Region

End Class
