' Builds a fixed-width transfer data file for one bonus payment round, and sets up the screen that
' picks the round, the paying account and the output style. Load calls GetDateInfo and then
' InitPage. GetDateInfo fetches and filters the shared resultData set, and InitPage fills the
' payment-round and bank combos from it. F9 validates the inputs, fetches the payee rows and
' splits each payee's amount between two accounts. It keeps only rows with a non-zero amount and
' writes one first record, one record per payee, a total record and a closing record. Choosing a
' blank-valued bank entry writes the bank-account file; choosing an entry built from
' m_ShikinIdoGyosha writes the digital-money file. cboGinko's index maps to bank rows through the
' m_ShikinIdoGyoshaCnt offset.
Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports GrapeCity.Win.ElTabelle
Imports GrapeCity.Win.Input
Imports Jalnorex.Ixvorio.Framework.UI.UIUtil

<ClassVersionAttribute("11.3.0")> _
Public Class frmNkyShoyoFBData
    Inherits frmNkyOutputBase

    Private Const INPUT_FLG_TRUE As Boolean = True
    ' 2013/05/15 Add 今年度の他回処理に使用するため追加
    Private Const KAI As String = "回"

    Private Const STR_TOSHI As String = "年"
    Private Const STR_GETU As String = "月"
    Private Const STR_BI As String = "日"

    '2015/6/29専用線で使用
    Private Const HUTUU As String = "普通"
    Private Const TOUZA As String = "当座"
    Private Const CHOTIKU As String = "貯蓄"
    ' 2013/10/10 改善 Begin
    'レコード長の表示文字列
    Private Const BYTESFALSE As String = "120（Bytes)"
    ''' <summary>
    ''' Every record built in F9 is 120 characters, so these labels show the record length without
    ''' and with the two characters of vbCrLf added by the line-break option.
    ''' </summary>
    Private Const BYTESTRUE As String = "122（Bytes)"
    ' 2013/10/10 改善 End
    'エラーメッセージ
    Private Const NKY_ERR_SIKYUBIREQUIRED As String = "Nky_Err_SikyubiRequired"
    Private Const NKY_ERR_GINKOREQUIRED As String = "Nky_Err_GinkoRequired"
    ''' <summary>
    ''' These are message keys passed to ShowMessage, not the message text itself.
    ''' </summary>
    Private Const ID_ERR_NOTPRINTDATA As String = "ID_Err_NotPrintData"

    Private Const STR_FORMATYMD As String = "yyyyMMdd"
    Private Const STR_FORMATYYMD As String = "yyMMdd"
    ''' <summary>
    ''' yyyyMMdd formats the individual payment date sent to GetData, yyMMdd formats the date passed
    ''' to CreateOutFile, and MMdd gives the four-character date field inside the first record.
    ''' </summary>
    Private Const STR_FORMATMD As String = "MMdd"

    ''' <summary>
    ''' Assigned to YobidasuMotoFormID on load, on round change and in InitPage, always together
    ''' with YobidasuMotoType "6".
    ''' </summary>
    Private Const CLASSNAME As String = "frmNkyShoyoFBData"
    '全角スペースの定数
    Private Const STR_ZENKAKU_SPACE As String = "　"
    ' 2012/01/20 Add Begin
    Private Const STR_GETUBUN As String = "回支給分"
    ' 2012/01/20 Add End

    Private resultData As NkyShoyoFBDataResultData
    ' 2013/02/13 ログ不要一覧には表示しないように修正 Begin
    Private resultDataForF9 As NkyShoyoFBDataResultData
    ' 2013/02/13 ログ不要一覧には表示しないように修正 End
    ' 2013/02/22 F6追加処理に合わせ修正 Begin
    Private resultDataForF6 As NkyShoyoFBDataResultData
    ' 2013/02/22 F6追加処理に合わせ修正 End
    '未入力判定用処理対象月設定変数
    Private syokitiGetu As String

    ' 2012/11/02 追加 Add Begin
    Dim totalMoney As Decimal = 0
    ' 2012/11/02 End Add End

    ' 2013/01/11 加算項目と控除分の差を加算
    Dim kozaFurikomi1 As Decimal = 0
    ''' <summary>
    ''' kozaFurikomi1 and kozaFurikomi2 are per-row scratch values, overwritten for each payee row
    ''' in F9. kozaFurikomi1 is the amount for the main account and kozaFurikomi2 the amount for the
    ''' other account. Their sum is always the row's SashihikiShikyuA.
    ''' </summary>
    Dim kozaFurikomi2 As Decimal = 0

    ' 2013/05/15 Add 今年度の他回処理に使用するため追加
    Private m_InitKai As String
    '振込元銀行設定変数
    Private m_ShikinIdoGyosha As DataSet
    ''' <summary>
    ''' Number of m_ShikinIdoGyosha entries listed ahead of the bank entries in cboGinko.
    ''' Subtracting it from cboGinko.SelectedIndex gives the NkyFurikomiBankData row. For example,
    ''' with 2 such entries, combo index 3 is bank row 1. It is recomputed only in
    ''' cboGinko_SelectedIndexChanged, and stays 0 while the split option is off.
    ''' </summary>
    Private m_ShikinIdoGyoshaCnt As Integer


    ''' <summary>
    ''' The progress dialog stays open across the exclusion registration, the data fetch, the screen
    ''' setup and the first grid fill. It is closed on success and also in the Catch block.
    ''' </summary>
    Private Sub frmNkyShoyoFBData_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim pos As JalnorexProgressDialog = Nothing
        Try

            'プログレスバー開始
            pos = New JalnorexProgressDialog
            pos.UseWaitMessage = True
            pos.Message = "ただ今、処理をおこなっています。" & _
            STR_ZENKAKU_SPACE & STR_ZENKAKU_SPACE & STR_ZENKAKU_SPACE & _
            "しばらくお待ちください．．．"
            pos.Show(Me)

            '排他処理の開始
            Call ExclusionRegist()

            '---------------------------
            '画面の初期化処理を記述する
            '---------------------------
            GetDateInfo()
            ' InitPage reads resultData and m_ShikinIdoGyosha, so it must run after GetDateInfo
            ' has filled them.
            InitPage()

            ' ID 2012/11/13 Add Begin
            YobidasuMotoFormID = CLASSNAME
            YobidasuMotoType = "6"
            ' ID 2012/11/13 Add End
            ' 2020/04/03 共通改修 Start
            If (cboSikyuKai.SelectedIndex <> -1) Then
                ' Uses the combo's selected position directly as a row index into the filtered,
                ' Kai-ordered payment-date table. The Kai from that row becomes ShikyuKai.
                ShikyuKai = NullReplace.NInt(resultData.NkyShoyoShikyubiData.Tables(0).Rows(cboSikyuKai.SelectedIndex)("Kai"))
            End If
            ' 2020/04/03 共通改修 End

            SetShainListGrid()

            'プログレスバー終了
            pos.Close()
            pos.Dispose()

        Catch ex As Exception
            ' pos is still Nothing if the dialog constructor threw, so the guard avoids a
            ' NullReferenceException inside the handler.
            If pos IsNot Nothing Then
                pos.Close()
                pos.Dispose()
            End If
            Call ShowExceptionMessage(ex)

        End Try

    End Sub
    ''' <summary>
    ''' Changing the round refreshes the caller IDs and ShikyuKai, then rebuilds the target-employee
    ''' grid for that round.
    ''' </summary>
    Private Sub cboSikyuKai_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSikyuKai.SelectedIndexChanged

        Try
            ' 2020/04/03 共通改修 Start
            ' ID 2012/11/13 Add Begin
            YobidasuMotoFormID = CLASSNAME
            YobidasuMotoType = "6"
            ' ID 2012/11/13 Add End

            ShikyuKai = NullReplace.NInt(resultData.NkyShoyoShikyubiData.Tables(0).Rows(cboSikyuKai.SelectedIndex)("Kai"))
            ' 2020/04/03 共通改修 End

            '支給日の選択時処理対象一覧を再表示する
            SetShainListGrid()

        Catch ex As Exception
            Call ShowExceptionMessage(ex)

        Finally
            ' Runs whether or not the refresh threw, so the shtShain sheet is always left with
            ' redraw turned on.
            shtShain.Redraw = True

        End Try

    End Sub
    ''' <summary>
    ''' A blank item Value means a bank entry, which shows the account fields and the line-break
    ''' format group. A non-blank Value means an entry built from m_ShikinIdoGyosha, which shows the
    ''' digital format group instead.
    ''' </summary>
    Private Sub cboGinko_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGinko.SelectedIndexChanged
        Try
            ' Reset first so that, with the split option off, the combo index maps one-to-one to
            ' NkyFurikomiBankData rows.
            m_ShikinIdoGyoshaCnt = 0
            If NullReplace.NStr(cboGinko.SelectedItem.Value) = "" Then
                lblKozaBango.Visible = True
                txtKozaBango.Visible = True
                txtKozaBangoSyubetu.Visible = True
                lblKaisyaBango.Visible = True
                txtKaisyaBango.Visible = True
                gpbFormat.Visible = True
                gpbformatDigital.Visible = False
                If optFileiSplitOn.Checked = True Then
                    ' With the split option on, the digital-money entries come first in cboGinko,
                    ' so their count becomes the offset for bank rows.
                    m_ShikinIdoGyoshaCnt = m_ShikinIdoGyosha.Tables(0).Rows.Count
                End If
            Else
                lblKozaBango.Visible = False
                txtKozaBango.Visible = False
                txtKozaBangoSyubetu.Visible = False
                lblKaisyaBango.Visible = False
                txtKaisyaBango.Visible = False
                gpbFormat.Visible = False
                gpbformatDigital.Visible = True
                ' Digital-money entries have no matching NkyFurikomiBankData row, so the
                ' account-field fill below is skipped.
                Exit Sub
            End If

            ' Account type codes "1", "2" and "4" map to HUTUU, TOUZA and CHOTIKU; any other code
            ' and DBNull both leave the field empty. Trailing blanks are trimmed before comparing.
            If Not DBNull.Value Is resultData.NkyFurikomiBankData.Tables(0).Rows(cboGinko.SelectedIndex - m_ShikinIdoGyoshaCnt).Item("KozaShubetsu") Then
                If "1".Equals(NullReplace.NStr(resultData.NkyFurikomiBankData.Tables(0).Rows(cboGinko.SelectedIndex - m_ShikinIdoGyoshaCnt).Item("KozaShubetsu")).TrimEnd()) Then
                    txtKozaBango.Text = HUTUU
                ElseIf "2".Equals(NullReplace.NStr(resultData.NkyFurikomiBankData.Tables(0).Rows(cboGinko.SelectedIndex - m_ShikinIdoGyoshaCnt).Item("KozaShubetsu")).TrimEnd()) Then
                    txtKozaBango.Text = TOUZA
                ElseIf "4".Equals(NullReplace.NStr(resultData.NkyFurikomiBankData.Tables(0).Rows(cboGinko.SelectedIndex - m_ShikinIdoGyoshaCnt).Item("KozaShubetsu")).TrimEnd()) Then
                    txtKozaBango.Text = CHOTIKU
                Else
                    txtKozaBango.Text = String.Empty
                End If
            Else
                txtKozaBango.Text = String.Empty
            End If
            ' KozaCode and FBCode are copied trimmed into the display fields; DBNull clears them.
            If Not DBNull.Value Is resultData.NkyFurikomiBankData.Tables(0).Rows(cboGinko.SelectedIndex - m_ShikinIdoGyoshaCnt).Item("KozaCode") Then
                txtKozaBangoSyubetu.Text = NullReplace.NStr(resultData.NkyFurikomiBankData.Tables(0).Rows(cboGinko.SelectedIndex - m_ShikinIdoGyoshaCnt).Item("KozaCode")).TrimEnd()
            Else
                txtKozaBangoSyubetu.Text = String.Empty
            End If
            If Not DBNull.Value Is resultData.NkyFurikomiBankData.Tables(0).Rows(cboGinko.SelectedIndex - m_ShikinIdoGyoshaCnt).Item("FBCode") Then
                txtKaisyaBango.Text = NullReplace.NStr(resultData.NkyFurikomiBankData.Tables(0).Rows(cboGinko.SelectedIndex - m_ShikinIdoGyoshaCnt).Item("FBCode")).TrimEnd()
            Else
                txtKaisyaBango.Text = String.Empty
            End If

        Catch ex As Exception
            Call ShowExceptionMessage(ex)

        End Try
    End Sub
    ''' <summary>
    ''' One handler serves both radio buttons. When neither is checked the label is left unchanged.
    ''' </summary>
    Private Sub optKaigyouSuru_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optKaigyouSuru.CheckedChanged, optKaigyouNasi.CheckedChanged
        Try
            ' 2014/01/22 微修正対応
            If optKaigyouNasi.Checked = True Then
                lblRecodeHoji.Text = BYTESFALSE
            ElseIf optKaigyouSuru.Checked = True Then
                lblRecodeHoji.Text = BYTESTRUE
            End If
        Catch ex As Exception
            Call ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' The checks run in order and the first failure exits. The data fetch happens only after every
    ''' check passes. Digital-money selections end inside the first If block; bank selections
    ''' continue to the second file builder below.
    ''' </summary>
    Private Sub frmNkyShoyoFBData_F9KeyDown() Handles MyBase.F9KeyDown
        Try
            '入力チェック
            txtKobetuSikyubi.ClearError()
            cboGinko.ClearError()

            'Null入力チェック処理
            If DBNull.Value Is txtKobetuSikyubi.DBValue Then
                txtKobetuSikyubi.Focus()
                txtKobetuSikyubi.SetError()
                Call ShowMessage(UserContext, NKY_ERR_SIKYUBIREQUIRED, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty)
                Exit Sub
            End If
            If DBNull.Value Is cboGinko.DBValue Then
                cboGinko.Focus()
                cboGinko.SetError()
                Call ShowMessage(UserContext, NKY_ERR_GINKOREQUIRED, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty)
                Exit Sub
            End If

            '要件指定の場合にはチェックを行う
            If "1".Equals(NullReplace.NStr(cboOuputShiji.SelectedItem.Value)) Then
                If ValidatedFormCode() = False Then
                    Exit Sub
                End If
            End If

            'リスト選択の場合にはチェックを行う
            If "2".Equals(NullReplace.NStr(cboOuputShiji.SelectedItem.Value)) Then
                If ValidatedLstSentaku() = False Then
                    Exit Sub
                End If
            End If
            ' An empty round text means no round is available, and that is reported with the same
            ' no-data message as an empty result.
            If cboSikyuKai.DisplayText = "" Then
                ShowMessage(UserContext, ID_ERR_NOTPRINTDATA, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty)
                Return
            End If

            ' FBファイル作成
            'パラメータ設定
            Dim CustomInfo As New NkyCommonSelectCustomInfo()
            '固別出力
            CustomInfo.Kobetsu = NullReplace.NStr(Me.cboOuputShiji.SelectedItem.Value)
            ''事業所From_選択値
            CustomInfo.JigyoshoFrom = NullReplace.NStr(Me.cboJigyoshoCodeFrom.DBValue).TrimEnd()
            ''事業所To_選択値
            CustomInfo.JigyoshoTo = NullReplace.NStr(Me.cboJigyoshoCodeTo.DBValue).TrimEnd()
            ''部課From_選択値
            CustomInfo.BukaCodeFrom = NullReplace.NStr(Me.cboBukaCodeFrom.DBValue).TrimEnd()
            ''部課To_選択値
            CustomInfo.BukaCodeTo = NullReplace.NStr(Me.cboBukaCodeTo.DBValue).TrimEnd()
            ''社員From_選択値
            CustomInfo.ShainFrom = NullReplace.NStr(Me.cboShainCodeFrom.DBValue).TrimEnd()
            ''社員To_選択値
            CustomInfo.ShainTo = NullReplace.NStr(Me.cboShainCodeTo.DBValue).TrimEnd()
            '個別出力用管理ID群
            CustomInfo.SelectList = GetKanriID()
            '支給回
            Dim kaiString As String = String.Empty
            ' kaiString stays empty when no round is selected; the earlier display-text check
            ' normally prevents that case.
            If cboSikyuKai.SelectedIndex <> -1 Then
                kaiString = NullReplace.NStr(resultData.NkyShoyoShikyubiData.Tables(0).Rows(cboSikyuKai.SelectedIndex)("Kai"))
            End If
            ''個別出力用支給日
            Dim KobetsuShikyubi As String = String.Empty
            If Not DBNull.Value Is txtKobetuSikyubi.DBValue Then
                ' Always reached here, because the required check above exits on DBNull; the date
                ' goes to GetData as eight digits.
                KobetsuShikyubi = Format(txtKobetuSikyubi.DBValue, STR_FORMATYMD)
            End If
            ''振込元銀行
            Dim FurikomiBankID As String = String.Empty
            ' FurikomiBankID is looked up only for bank entries, using the offset-adjusted row.
            ' For digital entries it stays empty and GWBankCd carries the selected entry's Value
            ' instead.
            If cboGinko.SelectedIndex <> -1 Then
                If NullReplace.NStr(cboGinko.SelectedItem.Value) = "" Then
                    ' 2013/02/12 「銀行名：新」でFBデータが作成できない問題を修正 Begin
                    FurikomiBankID = NullReplace.NStr(resultData.NkyFurikomiBankData.Tables(0).Rows(cboGinko.SelectedIndex - m_ShikinIdoGyoshaCnt).Item("FurikomiBankID"))
                    ' 2013/02/12 「銀行名：新」でFBデータが作成できない問題を修正 End

                End If
            End If
            '銀行コード
            CustomInfo.GWBankCd = NullReplace.NStr(Me.cboGinko.SelectedItem.Value)
            ''サービススタート******************************************************
            Dim SGW As New NkyShoyoFBDataBusinessLogicGW
            ' Mode 2 returns the payee rows into resultDataForF9, kept apart from resultData so
            ' the screen's master data is not replaced.
            resultDataForF9 = SGW.GetData(UserContext, CustomInfo, kaiString, KobetsuShikyubi, FurikomiBankID, 2)
            ''サービスエンド********************************************************
            If 0 = resultDataForF9.NkyShoyoFBData.Tables(0).Rows.Count Then
                ShowMessage(UserContext, ID_ERR_NOTPRINTDATA, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty)
                Exit Sub
            End If
            ' A DataColumn built from a name alone is String-typed, so the amounts stored here are
            ' held as text. NStr reads them back when the detail records are built.
            Dim getuColumn As DataColumn = New DataColumn("KozaFurikomi")
            resultDataForF9.NkyShoyoFBData.Tables(0).Columns.Add(getuColumn)

            Dim sList As New ArrayList()

            'デジタルマネー支払分の出力
            If Not NullReplace.NStr(cboGinko.SelectedItem.Value) = "" Then

                ' First record of the digital-money file. The requester code, requester name, bank
                ' and account fields are filled with zeros or spaces, and only the date carries
                ' data. The fields sum to 1+2+1+10+40+4+4+15+3+15+1+7+17 = 120 characters.
                Dim FBData As New System.Text.StringBuilder
                FBData.Append("1") 'データ区分 1バイト
                FBData.Append("12") 'コード区分 2バイト
                FBData.Append("0") '振込依頼人コード 10バイト
                FBData.Append(GetShoriString(String.Empty, 10, 1, "0"))
                FBData.Append(GetShoriString(String.Empty, 40, 0, " ")) '振込依頼人名 40バイト
                FBData.Append(Format(txtKobetuSikyubi.DBValue, STR_FORMATMD)) '取組日 4バイト
                FBData.Append(GetShoriString(String.Empty, 4, 1, "0"))
                FBData.Append(GetShoriString(String.Empty, 15, 0, " ")) '仕向先銀行名 15バイト
                FBData.Append(GetShoriString(String.Empty, 3, 1, "0")) '仕向先支店コード 3バイト
                FBData.Append(GetShoriString(String.Empty, 15, 0, " ")) '仕向先支店名 15バイト
                FBData.Append(GetShoriString(String.Empty, 1, 1, "0")) '預金種目 1バイト
                FBData.Append(GetShoriString(String.Empty, 7, 1, "0")) '口座番号 7バイト
                FBData.Append(GetShoriString(String.Empty, 17, 0, " ")) 'ダミー 17バイト
                ' The digital-money file always ends each record with vbCrLf, whatever the
                ' line-break option says.
                sList.Add(FBData.ToString() & vbCrLf)

                ' 2012/11/02 追加 Add Begin
                totalMoney = 0
                ' 2012/11/02 End Add End

                For getuCnt = 0 To resultDataForF9.NkyShoyoFBData.Tables(0).Rows.Count - 1
                    ' Split rule: with no BankCodeC, the whole SashihikiShikyuA goes to
                    ' kozaFurikomi1. Otherwise FurikomiKC is capped at the total. For example,
                    ' A=300000 and KC=50000 gives 250000 and 50000, while KC=400000 gives 300000
                    ' and 0.
                    If DBNull.Value Is resultDataForF9.NkyShoyoFBData.Tables(0).Rows(getuCnt).Item("BankCodeC") Then
                        kozaFurikomi1 = NullReplace.NDec(resultDataForF9.NkyShoyoFBData.Tables(0).Rows(getuCnt).Item("SashihikiShikyuA"))
                        kozaFurikomi2 = 0
                    Else
                        If 0 <= NullReplace.NDec(resultDataForF9.NkyShoyoFBData.Tables(0).Rows(getuCnt).Item("FurikomiKC")).CompareTo(NullReplace.NDec(resultDataForF9.NkyShoyoFBData.Tables(0).Rows(getuCnt).Item("SashihikiShikyuA"))) Then
                            kozaFurikomi1 = NullReplace.NDec(resultDataForF9.NkyShoyoFBData.Tables(0).Rows(getuCnt).Item("SashihikiShikyuA"))
                            kozaFurikomi2 = 0
                        Else
                            kozaFurikomi1 = NullReplace.NDec(resultDataForF9.NkyShoyoFBData.Tables(0).Rows(getuCnt).Item("SashihikiShikyuA")) - NullReplace.NDec(resultDataForF9.NkyShoyoFBData.Tables(0).Rows(getuCnt).Item("FurikomiKC"))
                            kozaFurikomi2 = NullReplace.NDec(resultDataForF9.NkyShoyoFBData.Tables(0).Rows(getuCnt).Item("FurikomiKC"))
                        End If
                    End If

                    '振込口座区分が「する」の場合処理する
                    If 1 = NullReplace.NInt(resultDataForF9.NkyShoyoFBData.Tables(0).Rows(getuCnt).Item("FurikomiKozaIDKC")) Then
                        ' In the digital-money file, rows whose FurikomiKozaIDKC is 1 get 0 and
                        ' are dropped below. Only the kozaFurikomi2 part of other rows is written.
                        ' totalMoney adds the same kozaFurikomi2 values, so it equals the sum of
                        ' the kept rows.
                        resultDataForF9.NkyShoyoFBData.Tables(0).Rows(getuCnt).Item(getuColumn) = 0D   '当月分の生成
                    Else
                        ' 2012/11/02 訂正 Add Begin
                        totalMoney = totalMoney + kozaFurikomi2
                        ' 2012/11/02 訂正 Add End
                        '他行分の設定
                        resultDataForF9.NkyShoyoFBData.Tables(0).Rows(getuCnt).Item(getuColumn) = kozaFurikomi2
                    End If
                Next

                Dim delDrs As DataRow()
                ' Rows whose amount is 0 are deleted and AcceptChanges commits the deletion.
                ' Rows.Count is then the payee count used for the loop and for the total record.
                delDrs = resultDataForF9.NkyShoyoFBData.Tables(0).Select("KozaFurikomi = 0")
                For Each dr As DataRow In delDrs
                    dr.Delete()
                Next
                resultDataForF9.NkyShoyoFBData.Tables(0).AcceptChanges()

                ' Every row may have been filtered out even though GetData returned rows, so the
                ' empty check is repeated.
                If resultDataForF9.NkyShoyoFBData.Tables(0).Rows.Count = 0 Then
                    ShowMessage(UserContext, ID_ERR_NOTPRINTDATA, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty)
                    Exit Sub
                End If

                For dataCnt = 0 To resultDataForF9.NkyShoyoFBData.Tables(0).Rows.Count - 1

                    Dim FBDetailData As New System.Text.StringBuilder
                    FBDetailData.Append("2") 'データ区分 1バイト
                    ' Detail record layout sums to 1+4+15+3+15+4+1+7+30+10+1+10+10+9 = 120
                    ' characters, assuming KozaShubetsuKC holds one character.
                    FBDetailData.Append(GetShoriString(NullReplace.NStr(resultDataForF9.NkyShoyoFBData.Tables(0).Rows(dataCnt).Item("KozaABankCode")), 4, 1, "0")) '仕向銀行番号 4バイト
                    FBDetailData.Append(GetShoriString(NullReplace.NStr(resultDataForF9.NkyShoyoFBData.Tables(0).Rows(dataCnt).Item("BankNameFuriganaKC")), 15, 0, " ")) '仕向銀行名 15バイト
                    FBDetailData.Append(GetShoriString(NullReplace.NStr(resultDataForF9.NkyShoyoFBData.Tables(0).Rows(dataCnt).Item("ShitenCodeKC")), 3, 1, "0")) '仕向支店番号 3バイト
                    FBDetailData.Append(GetShoriString(NullReplace.NStr(resultDataForF9.NkyShoyoFBData.Tables(0).Rows(dataCnt).Item("ShitenNameFuriganaKC")), 15, 0, " ")) '仕向支店名 15バイト
                    FBDetailData.Append(GetShoriString(String.Empty, 4, 0, " "))
                    ' Appended without GetShoriString, so a value that is not exactly one
                    ' character shifts every later field.
                    FBDetailData.Append(NullReplace.NStr(resultDataForF9.NkyShoyoFBData.Tables(0).Rows(dataCnt).Item("KozaShubetsuKC"))) '預金種別 1バイト
                    FBDetailData.Append(GetShoriString(NullReplace.NStr(resultDataForF9.NkyShoyoFBData.Tables(0).Rows(dataCnt).Item("KozaCodeKC")), 7, 1, "0")) '口座番号 7バイト
                    FBDetailData.Append(GetShoriString(NullReplace.NStr(resultDataForF9.NkyShoyoFBData.Tables(0).Rows(dataCnt).Item("KozaNameFuriganaKC")), 30, 0, " ")) '口座名称名(カナ) 30バイト
                    ' The amount is left-padded with zeros to 10 characters. For example, 50000
                    ' becomes "0000050000".
                    FBDetailData.Append(GetShoriString(NullReplace.NStr(resultDataForF9.NkyShoyoFBData.Tables(0).Rows(dataCnt).Item(getuColumn)), 10, 1, "0"))
                    FBDetailData.Append("0")
                    ' NInt drops any leading zeros and the code is then re-padded to 10 digits.
                    ' For example, "00123" becomes "0000000123".
                    FBDetailData.Append(GetShoriString(NullReplace.NInt(resultDataForF9.NkyShoyoFBData.Tables(0).Rows(dataCnt).Item("ShainCodeA")).ToString, 10, 1, "0"))
                    ' BukaCodeA is trimmed before NInt, so a code with trailing blanks is
                    ' converted as a number and then zero-padded like the employee code.
                    FBDetailData.Append(GetShoriString(NullReplace.NInt(NullReplace.NStr(resultDataForF9.NkyShoyoFBData.Tables(0).Rows(dataCnt).Item("BukaCodeA")).TrimEnd).ToString, 10, 1, "0"))
                    FBDetailData.Append(GetShoriString(String.Empty, 9, 0, " "))
                    sList.Add(FBDetailData.ToString() & vbCrLf)
                Next

                Dim FBTotalData As New System.Text.StringBuilder
                FBTotalData.Append("8") 'データ区分 1バイト
                ' The total record holds the post-filter row count as 6 digits and totalMoney as
                ' 12 digits. With 101 spaces of padding it is 120 characters long.
                FBTotalData.Append(GetShoriString(NullReplace.NStr(resultDataForF9.NkyShoyoFBData.Tables(0).Rows.Count), 6, 1, "0")) '合計件数 6バイト
                FBTotalData.Append(GetShoriString(NullReplace.NStr(totalMoney), 12, 1, "0")) '総額 12バイト
                FBTotalData.Append(GetShoriString(String.Empty, 101, 0, " "))
                sList.Add(FBTotalData.ToString() & vbCrLf)

                Dim FBEndData As New System.Text.StringBuilder
                FBEndData.Append("9")
                ' The closing record is "9" followed by 119 spaces, keeping the 120-character
                ' length.
                FBEndData.Append(GetShoriString(String.Empty, 119, 0, " "))
                sList.Add(FBEndData.ToString() & vbCrLf)

                Dim ret As Boolean
                ' The first remaining payee row's BankNameKC is passed as the bank name argument,
                ' and the date is passed in yyMMdd form. The info message and the
                ' personal-information log happen only when CreateOutFile returns True.
                ret = CreateOutFile(UserContext, _
                    NullReplace.NStr(UserContext.Komonsaki.NaibuID), _
                    "2", _
                    NullReplace.NStr(resultDataForF9.NkyShoyoFBData.Tables(0).Rows(0).Item("BankNameKC")).TrimEnd, _
                    Format(txtKobetuSikyubi.DBValue, STR_FORMATYYMD), _
                    sList _
                    )
                If ret = True Then
                    ShowMessage(UserContext, "Nky_Info_FBOutputFile", String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty)

                    ''個人情報ログの登録 ************************************************
                    Me.RegistPersonalInfoLog(FwkConst.PersonalInfoLogKbn.Print, Nothing, "", "")
                    ''個人情報ログの登録 ************************************************

                End If

                ' Stops here so the bank-account file below is not also built for a digital-money
                ' selection.
                Exit Sub
            End If

            ' First record of the bank-account file, filled from the selected NkyFurikomiBankData
            ' row at the offset-adjusted index. Its field widths match the 120-character layout of
            ' the digital-money header.
            Dim FBData1 As New System.Text.StringBuilder
            FBData1.Append("1") 'データ区分 1バイト
            FBData1.Append("12") 'コード区分 2バイト
            FBData1.Append("0") '振込依頼人コード 10バイト
            FBData1.Append(GetShoriString(NullReplace.NStr(resultData.NkyFurikomiBankData.Tables(0).Rows(cboGinko.SelectedIndex - m_ShikinIdoGyoshaCnt).Item("FBCode")).TrimEnd, 10, 1, "0"))
            FBData1.Append(GetShoriString(NullReplace.NStr(resultData.NkyFurikomiBankData.Tables(0).Rows(cboGinko.SelectedIndex - m_ShikinIdoGyoshaCnt).Item("KomonsakiNameFurigana")).TrimEnd, 40, 0, " ")) '振込依頼人名 40バイト
            FBData1.Append(Format(txtKobetuSikyubi.DBValue, STR_FORMATMD)) '取組日 4バイト
            FBData1.Append(GetShoriString(NullReplace.NStr(resultData.NkyFurikomiBankData.Tables(0).Rows(cboGinko.SelectedIndex - m_ShikinIdoGyoshaCnt).Item("BankCode")).TrimEnd, 4, 1, "0"))
            FBData1.Append(GetShoriString(NullReplace.NStr(resultData.NkyFurikomiBankData.Tables(0).Rows(cboGinko.SelectedIndex - m_ShikinIdoGyoshaCnt).Item("BankNameFurigana")).TrimEnd, 15, 0, " "))
            FBData1.Append(GetShoriString(NullReplace.NStr(resultData.NkyFurikomiBankData.Tables(0).Rows(cboGinko.SelectedIndex - m_ShikinIdoGyoshaCnt).Item("ShitenCode")).TrimEnd, 3, 1, "0")) '仕向先支店コード 3バイト
            FBData1.Append(GetShoriString(NullReplace.NStr(resultData.NkyFurikomiBankData.Tables(0).Rows(cboGinko.SelectedIndex - m_ShikinIdoGyoshaCnt).Item("ShitenNameFurigana")).TrimEnd, 15, 0, " "))
            ' KozaShubetsu is appended trimmed but not padded, so the 120-character length holds
            ' only when the stored code is one character.
            FBData1.Append(NullReplace.NStr(resultData.NkyFurikomiBankData.Tables(0).Rows(cboGinko.SelectedIndex - m_ShikinIdoGyoshaCnt).Item("KozaShubetsu")).TrimEnd)
            FBData1.Append(GetShoriString(NullReplace.NStr(resultData.NkyFurikomiBankData.Tables(0).Rows(cboGinko.SelectedIndex - m_ShikinIdoGyoshaCnt).Item("KozaCode")).TrimEnd, 7, 1, "0")) '口座番号 7バイト
            FBData1.Append(GetShoriString(String.Empty, 17, 0, " ")) 'ダミー 17バイト
            ' With the line-break option off, the header is stored without vbCrLf, and every later
            ' record is appended onto this same list element.
            If optKaigyouSuru.Checked = True Then
                sList.Add(FBData1.ToString() & vbCrLf)
            Else
                sList.Add(FBData1.ToString())
            End If

            ' 2012/11/02 追加 Add Begin
            totalMoney = 0
            ' 2012/11/02 End Add End
            For getuCnt = 0 To resultDataForF9.NkyShoyoFBData.Tables(0).Rows.Count - 1
                If DBNull.Value Is resultDataForF9.NkyShoyoFBData.Tables(0).Rows(getuCnt).Item("BankCodeC") Then
                    kozaFurikomi1 = NullReplace.NDec(resultDataForF9.NkyShoyoFBData.Tables(0).Rows(getuCnt).Item("SashihikiShikyuA"))
                    kozaFurikomi2 = 0
                Else
                    ' Same split rule as in the digital-money path, computed again for the
                    ' bank-account file.
                    If 0 <= NullReplace.NDec(resultDataForF9.NkyShoyoFBData.Tables(0).Rows(getuCnt).Item("FurikomiKC")).CompareTo(NullReplace.NDec(resultDataForF9.NkyShoyoFBData.Tables(0).Rows(getuCnt).Item("SashihikiShikyuA"))) Then
                        kozaFurikomi1 = NullReplace.NDec(resultDataForF9.NkyShoyoFBData.Tables(0).Rows(getuCnt).Item("SashihikiShikyuA"))
                        kozaFurikomi2 = 0
                    Else
                        kozaFurikomi1 = NullReplace.NDec(resultDataForF9.NkyShoyoFBData.Tables(0).Rows(getuCnt).Item("SashihikiShikyuA")) - NullReplace.NDec(resultDataForF9.NkyShoyoFBData.Tables(0).Rows(getuCnt).Item("FurikomiKC"))
                        kozaFurikomi2 = NullReplace.NDec(resultDataForF9.NkyShoyoFBData.Tables(0).Rows(getuCnt).Item("FurikomiKC"))
                    End If

                End If
                '振込口座区分が「する」の場合処理する
                If 1 = NullReplace.NInt(resultDataForF9.NkyShoyoFBData.Tables(0).Rows(getuCnt).Item("FurikomiKozaIDKC")) Then
                    ' 2012/11/02 訂正 Add Begin
                    totalMoney = totalMoney + kozaFurikomi1
                    ' 2012/11/02 訂正 Add End
                    '当月分の生成
                    resultDataForF9.NkyShoyoFBData.Tables(0).Rows(getuCnt).Item(getuColumn) = kozaFurikomi1
                Else
                    '20130425Add 振込の出力が【分割出力：する】の場合同じ銀行コード区分の当月側は処理しない
                    If optFileiSplitOn.Checked = True _
                        AndAlso DBNull.Value IsNot resultDataForF9.NkyShoyoFBData.Tables(0).Rows(getuCnt).Item("BankCodeC") Then
                        ' With split output on, a row whose BankCodeC matches a BankCode in
                        ' m_ShikinIdoGyosha gets 0 here. That keeps its other-account amount out
                        ' of the bank file and out of totalMoney.
                        If m_ShikinIdoGyosha.Tables(0).Select(String.Format("BankCode = {0}", resultDataForF9.NkyShoyoFBData.Tables(0).Rows(getuCnt).Item("BankCodeC"))).Length >= 1 Then
                            resultDataForF9.NkyShoyoFBData.Tables(0).Rows(getuCnt).Item(getuColumn) = 0D
                            ' Continue For skips the totalMoney addition, so the total record
                            ' still equals the sum of the rows that survive the zero filter.
                            Continue For
                        End If
                    End If
                    ' 2012/11/02 訂正 Add Begin
                    totalMoney = totalMoney + kozaFurikomi2
                    ' 2012/11/02 訂正 Add End
                    '他行分の設定
                    resultDataForF9.NkyShoyoFBData.Tables(0).Rows(getuCnt).Item(getuColumn) = kozaFurikomi2
                End If
            Next

            Dim delDrs1 As DataRow()
            ' Zero-amount rows are removed before the detail records are written, as in the
            ' digital-money path.
            delDrs1 = resultDataForF9.NkyShoyoFBData.Tables(0).Select("KozaFurikomi = 0")
            For Each dr As DataRow In delDrs1
                dr.Delete()
            Next
            resultDataForF9.NkyShoyoFBData.Tables(0).AcceptChanges()

            If resultDataForF9.NkyShoyoFBData.Tables(0).Rows.Count = 0 Then
                ShowMessage(UserContext, ID_ERR_NOTPRINTDATA, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty)
                Exit Sub
            End If


            For dataCnt = 0 To resultDataForF9.NkyShoyoFBData.Tables(0).Rows.Count - 1

                Dim FBDetailData As New System.Text.StringBuilder
                FBDetailData.Append("2") 'データ区分 1バイト
                FBDetailData.Append(GetShoriString(NullReplace.NStr(resultDataForF9.NkyShoyoFBData.Tables(0).Rows(dataCnt).Item("KozaABankCode")), 4, 1, "0")) '仕向銀行番号 4バイト
                FBDetailData.Append(GetShoriString(NullReplace.NStr(resultDataForF9.NkyShoyoFBData.Tables(0).Rows(dataCnt).Item("BankNameFuriganaKC")), 15, 0, " ")) '仕向銀行名 15バイト
                FBDetailData.Append(GetShoriString(NullReplace.NStr(resultDataForF9.NkyShoyoFBData.Tables(0).Rows(dataCnt).Item("ShitenCodeKC")), 3, 1, "0")) '仕向支店番号 3バイト
                FBDetailData.Append(GetShoriString(NullReplace.NStr(resultDataForF9.NkyShoyoFBData.Tables(0).Rows(dataCnt).Item("ShitenNameFuriganaKC")), 15, 0, " ")) '仕向支店名 15バイト
                FBDetailData.Append(GetShoriString(String.Empty, 4, 0, " "))
                FBDetailData.Append(NullReplace.NStr(resultDataForF9.NkyShoyoFBData.Tables(0).Rows(dataCnt).Item("KozaShubetsuKC"))) '預金種別 1バイト
                FBDetailData.Append(GetShoriString(NullReplace.NStr(resultDataForF9.NkyShoyoFBData.Tables(0).Rows(dataCnt).Item("KozaCodeKC")), 7, 1, "0")) '口座番号 7バイト
                FBDetailData.Append(GetShoriString(NullReplace.NStr(resultDataForF9.NkyShoyoFBData.Tables(0).Rows(dataCnt).Item("KozaNameFuriganaKC")), 30, 0, " ")) '口座名称名(カナ) 30バイト
                FBDetailData.Append(GetShoriString(NullReplace.NStr(resultDataForF9.NkyShoyoFBData.Tables(0).Rows(dataCnt).Item(getuColumn)), 10, 1, "0"))
                FBDetailData.Append("0")
                FBDetailData.Append(GetShoriString(NullReplace.NInt(resultDataForF9.NkyShoyoFBData.Tables(0).Rows(dataCnt).Item("ShainCodeA")).ToString, 10, 1, "0"))
                FBDetailData.Append(GetShoriString(NullReplace.NInt(NullReplace.NStr(resultDataForF9.NkyShoyoFBData.Tables(0).Rows(dataCnt).Item("BukaCodeA")).TrimEnd).ToString, 10, 1, "0"))
                FBDetailData.Append(GetShoriString(String.Empty, 9, 0, " "))

                ' With line breaks, each record is its own vbCrLf-terminated element. Without
                ' them, the record is concatenated onto the last element, so the whole file ends
                ' up as one 120×n character string.
                If optKaigyouSuru.Checked = True Then
                    sList.Add(FBDetailData.ToString() & vbCrLf)
                Else
                    sList(sList.Count - 1) = NullReplace.NStr(sList(sList.Count - 1)) & FBDetailData.ToString()
                End If

            Next

            Dim FBTotalData1 As New System.Text.StringBuilder
            FBTotalData1.Append("8") 'データ区分 1バイト
            FBTotalData1.Append(GetShoriString(NullReplace.NStr(resultDataForF9.NkyShoyoFBData.Tables(0).Rows.Count), 6, 1, "0")) '合計件数 6バイト
            FBTotalData1.Append(GetShoriString(NullReplace.NStr(totalMoney), 12, 1, "0")) '総額 12バイト
            FBTotalData1.Append(GetShoriString(String.Empty, 101, 0, " "))

            If optKaigyouSuru.Checked = True Then
                sList.Add(FBTotalData1.ToString() & vbCrLf)
            Else
                sList(sList.Count - 1) = NullReplace.NStr(sList(sList.Count - 1)) & FBTotalData1.ToString()
            End If


            Dim FBEndData1 As New System.Text.StringBuilder
            FBEndData1.Append("9")
            FBEndData1.Append(GetShoriString(String.Empty, 119, 0, " "))
            If optKaigyouSuru.Checked = True Then
                sList.Add(FBEndData1.ToString() & vbCrLf)
            Else
                sList(sList.Count - 1) = NullReplace.NStr(sList(sList.Count - 1)) & FBEndData1.ToString()
            End If

            '最後に改行を加える
            If optFileSyutanSuru.Checked = True Then
                ' The final-line option adds a single LF (Chr(10)) after the closing record,
                ' separate from the CRLF line-break option.
                sList(sList.Count - 1) = NullReplace.NStr(sList(sList.Count - 1)) & Chr(10)
            End If

            Dim ret1 As Boolean
            ' The bank file passes the selected bank's BankName from NkyFurikomiBankData, whereas
            ' the digital-money file takes BankNameKC from the payee rows.
            ret1 = CreateOutFile(UserContext, _
                NullReplace.NStr(UserContext.Komonsaki.NaibuID), _
                "2", _
                NullReplace.NStr(resultData.NkyFurikomiBankData.Tables(0).Rows(cboGinko.SelectedIndex - m_ShikinIdoGyoshaCnt).Item("BankName")).TrimEnd, _
                Format(txtKobetuSikyubi.DBValue, STR_FORMATYYMD), _
                sList _
                )

            If ret1 = True Then
                ShowMessage(UserContext, "Nky_Info_FBOutputFile", String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty)

                ''個人情報ログの登録 ************************************************
                Me.RegistPersonalInfoLog(FwkConst.PersonalInfoLogKbn.Print, Nothing, "", "")
                ''個人情報ログの登録 ************************************************

            End If

        Catch ex As Exception
            Call ShowExceptionMessage(ex)

        End Try

    End Sub
    ''' <summary>
    ''' Opens the print-style entry dialog modally. Only a Cancel result reloads the output-style
    ''' settings; other results leave the option buttons as they are.
    ''' </summary>
    Private Sub frmNkyShoyoFBData_F6KeyDown() Handles MyBase.F6KeyDown
        Try
            Dim frmEntry As New frmNkyPrintStyleEntry

            Dim res As System.Windows.Forms.DialogResult = FormController.Instance.ShowDialog(frmEntry, Me, Nothing)

            If res = Windows.Forms.DialogResult.Cancel Then
                SetOutputStyleInfo()
            End If

            ' 2020/04/03 共通改修 Start
            frmEntry.Dispose()
            ' Focus returns to the round combo after the dialog has been disposed.
            cboSikyuKai.Focus()
            ' 2020/04/03 共通改修 End

        Catch ex As Exception
            Call ShowExceptionMessage(ex)

        End Try
    End Sub
    ''' <summary>
    ''' デジタルマネー支払分の分割出力切替時処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub optFileiSplitOn_CheckedChanged(sender As Object, e As EventArgs) Handles optFileiSplitOn.CheckedChanged

        Try
            Dim itemText As String = ""
            ' The combo is rebuilt in a fixed order: digital-money entries first, when the split
            ' option is on, then bank entries. m_ShikinIdoGyoshaCnt relies on that order to map
            ' indexes back to bank rows.
            cboGinko.Items.Clear()
            Dim itemString As String = ""
            If optFileiSplitOn.Checked = True Then
                gpbFurikomi.Text = "振込元銀行／振込先デジタルマネー事業者"
                If m_ShikinIdoGyosha.Tables(0).Rows.Count <> 0 Then
                    For Each dr As DataRow In m_ShikinIdoGyosha.Tables(0).Rows
                        itemText = Trim(NullReplace.NStr(dr("BankCode"))) & "    " & Trim(NullReplace.NStr(dr("BankName")))
                        ' These items carry BankCode as their Value. That non-blank Value is what
                        ' cboGinko_SelectedIndexChanged and F9 use to pick the digital-money path.
                        cboGinko.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, itemText, Nothing, NullReplace.NStr(dr("BankCode")), System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
                    Next
                    cboGinko.SelectedIndex = 0
                End If
            Else
                gpbFurikomi.Text = "振込元銀行"
            End If

            itemString = ""
            ' Bank entries are added with text only and the same display format as InitPage, so
            ' their position after the digital entries matches NkyFurikomiBankData row order.
            If 0 < resultData.NkyFurikomiBankData.Tables(0).Rows.Count Then
                For cntInit1 As Integer = 0 To resultData.NkyFurikomiBankData.Tables(0).Rows.Count - 1
                    itemString = String.Empty
                    itemString = NullReplace.NStr(resultData.NkyFurikomiBankData.Tables(0).Rows(cntInit1).Item("BankCode")).TrimEnd & NullReplace.NStr(resultData.NkyFurikomiBankData.Tables(0).Rows(cntInit1).Item("ShitenCode")).TrimEnd & " " & NullReplace.NStr(resultData.NkyFurikomiBankData.Tables(0).Rows(cntInit1).Item("BankName")).TrimEnd & " " & NullReplace.NStr(resultData.NkyFurikomiBankData.Tables(0).Rows(cntInit1).Item("ShitenName")).TrimEnd
                    cboGinko.Items.Add(itemString)
                Next
                ' Selection is reset to index 0 after the bank entries are added, so when both
                ' groups exist the first digital entry is selected.
                cboGinko.SelectedIndex = 0
            End If
        Catch ex As Exception
            ' Errors during the rebuild are shown with a fixed message rather than through
            ' ShowExceptionMessage.
            ShowErrorMessage("デジタルマネー支払分の分割出力切替時の処理でエラーが発生しました。", ex, MessageBoxButtons.OK, MessageBoxIcon.Hand, False)
        End Try
    End Sub
    ''' <summary>
    ''' Mode 1 fetches all master data into resultData. Each table is then replaced by a filtered or
    ''' sorted copy, so later code that reads Tables(0) sees the ordered rows.
    ''' </summary>
    Private Sub GetDateInfo()
        Dim SGW As New NkyShoyoFBDataBusinessLogicGW
        resultData = SGW.GetData(UserContext, Nothing, Nothing, Nothing, Nothing, 1)

        '支給日情報の取得
        Dim sortString As String = String.Empty
        Dim drs As DataRow()
        Dim dt As DataTable
        Dim whereString As String = String.Empty

        sortString = String.Empty

        '********************支給日情報***************************************************
        '賞与支給日は月は必ず0なので、月、支給区分が
        '0の物を取得
        whereString = "Tsuki = 0 AND " & _
                      "ShikyuKbnID" & " = 0"

        sortString = "Kai ASC"

        dt = New DataTable
        ' Clone copies only the schema and the table name, so dt starts empty and can take the
        ' same name once the original is removed.
        dt = resultData.NkyShoyoShikyubiData.Tables(0).Clone

        ' Only rows with Tsuki 0 and ShikyuKbnID 0 are kept, in ascending Kai order. The combo
        ' position in InitPage and the row index used elsewhere both depend on this order.
        drs = resultData.NkyShoyoShikyubiData.Tables(0).Select(whereString, sortString)

        For cntInit = 0 To drs.Length - 1
            dt.ImportRow(drs(cntInit))
        Next

        ' The original table is removed by name before the copy is added, because a DataSet cannot
        ' hold two tables with the same name.
        resultData.NkyShoyoShikyubiData.Tables.Remove("M_NkyShoyoShikyubi")
        resultData.NkyShoyoShikyubiData.Tables.Add(dt)

        '*******************************************************************************

        '********************明細データ***************************************************
        sortString = "Tsuki ASC"

        dt = New DataTable
        dt = resultData.NkyShoyoMeisaiData.Tables(0).Clone

        ' An empty filter keeps every row; only the ordering, by ascending Tsuki, changes.
        drs = resultData.NkyShoyoMeisaiData.Tables(0).Select(String.Empty, sortString)

        For cntInit = 0 To drs.Length - 1
            dt.ImportRow(drs(cntInit))
        Next

        resultData.NkyShoyoMeisaiData.Tables.Remove("T_NkyShoyoMeisai")
        resultData.NkyShoyoMeisaiData.Tables.Add(dt)
        '*******************************************************************************

        '********************振込先銀行データ*********************************************
        sortString = "BankCode ASC, ShitenCode ASC"

        dt = New DataTable
        dt = resultData.NkyFurikomiBankData.Tables(0).Clone

        ' Bank rows are ordered by BankCode and ShitenCode. cboGinko lists them in this order, so
        ' a combo index (minus the offset) points to the matching row.
        drs = resultData.NkyFurikomiBankData.Tables(0).Select(String.Empty, sortString)

        For cntInit = 0 To drs.Length - 1
            dt.ImportRow(drs(cntInit))
        Next

        resultData.NkyFurikomiBankData.Tables.Remove("M_NkyFurikomiBank")
        resultData.NkyFurikomiBankData.Tables.Add(dt)
        '*******************************************************************************

        '******************************************************
        '処理対象月の取得
        '******************************************************
        For getuCnt As Integer = 0 To resultData.NkyShoyoShikyubiData.Tables(0).Rows.Count - 1
            ' 処理対象月の「処理する」チェック時
            If NullReplace.NBool(resultData.NkyShoyoShikyubiData.Tables(0).Rows(getuCnt).Item("InputFlg")) Then
                ' When several rows have InputFlg set, the last one in Kai order wins.
                syokitiGetu = NullReplace.NStr(resultData.NkyShoyoShikyubiData.Tables(0).Rows(getuCnt).Item("Tsuki"))
            End If
        Next

        ' 出力様式を再セット
        ReSelectOutputStyle(resultData)

        ' 2020/04/03 共通改修 Start
        m_ShikinIdoGyosha = resultData.ShikinIdogGyoshaData
        ' 2020/04/03 共通改修 End
    End Sub

    ''' <summary>
    ''' 画面初期化処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitPage()
        ' Fills cboGinko with bank entries, fills cboSikyuKai with the dated rounds, selects the
        ' round to process, and sets the line-break and final-line options from output-style rows
        ' 007 and 008.
        Dim dtUtil As New DateUtil

        Dim itemString As String = String.Empty
        ' Each entry text is BankCode and ShitenCode run together, then BankName and ShitenName,
        ' each separated by a space.
        If 0 < resultData.NkyFurikomiBankData.Tables(0).Rows.Count Then
            For cntInit1 As Integer = 0 To resultData.NkyFurikomiBankData.Tables(0).Rows.Count - 1
                itemString = String.Empty
                itemString = NullReplace.NStr(resultData.NkyFurikomiBankData.Tables(0).Rows(cntInit1).Item("BankCode")).TrimEnd & NullReplace.NStr(resultData.NkyFurikomiBankData.Tables(0).Rows(cntInit1).Item("ShitenCode")).TrimEnd & " " & NullReplace.NStr(resultData.NkyFurikomiBankData.Tables(0).Rows(cntInit1).Item("BankName")).TrimEnd & " " & NullReplace.NStr(resultData.NkyFurikomiBankData.Tables(0).Rows(cntInit1).Item("ShitenName")).TrimEnd
                cboGinko.Items.Add(itemString)
            Next
            cboGinko.SelectedIndex = 0
        End If

        If resultData.NkyShoyoShikyubiData.Tables(0).Rows.Count > 0 Then
            ' The first row's Kai is the fallback, used when no dated row has InputFlg set.
            m_InitKai = NullReplace.NStr(resultData.NkyShoyoShikyubiData.Tables(0).Rows(0).Item("Kai"))
        End If
        '表示する支給回をセット
        For cntInit2 As Integer = 0 To resultData.NkyShoyoShikyubiData.Tables(0).Rows.Count - 1
            If Not DBNull.Value Is resultData.NkyShoyoShikyubiData.Tables(0).Rows(cntInit2).Item("Shikyubi") Then
                '処理する支給回をセットする
                If NullReplace.NBool(resultData.NkyShoyoShikyubiData.Tables(0).Rows(cntInit2).Item("InputFlg")) Then
                    ' Among rows with a Shikyubi, the last one with InputFlg set decides
                    ' m_InitKai.
                    m_InitKai = NullReplace.NStr(resultData.NkyShoyoShikyubiData.Tables(0).Rows(cntInit2).Item("Kai"))
                End If
                ' Rows with a DBNull Shikyubi are not listed, so the combo can have fewer items
                ' than the table has rows.
                cboSikyuKai.Items.Add(ShoyoShikyuKai(NullReplace.NStr(resultData.NkyShoyoShikyubiData.Tables(0).Rows(cntInit2).Item("Kai")), CType(resultData.NkyShoyoShikyubiData.Tables(0).Rows(cntInit2).Item("Shikyubi"), Date)))
            End If
        Next

        For cntInit3 As Integer = 0 To cboSikyuKai.Items.Count - 1
            ' The first item whose text contains m_InitKai followed by STR_GETUBUN is selected; if
            ' none matches, the selection is left as it is.
            If IsThisKai(cboSikyuKai.Items(cntInit3).ToString) Then
                cboSikyuKai.SelectedIndex = cntInit3
                Exit For
            End If
        Next

        For cntInit4 As Integer = 0 To resultData.NkyOutputStyleData.Tables(0).Rows.Count - 1
            ' Style 007 sets the line-break options and the record-length label: Kbn "0" means no
            ' line break (120) and "1" means line break (122). Other Kbn values change nothing.
            If "007".Equals(NullReplace.NStr(resultData.NkyOutputStyleData.Tables(0).Rows(cntInit4).Item("OutputStyleCode"))) Then
                If "0".Equals(NullReplace.NStr(resultData.NkyOutputStyleData.Tables(0).Rows(cntInit4).Item("OutputStyleKbn"))) Then
                    optKaigyouSuru.Checked = False
                    optKaigyouNasi.Checked = True
                    ' 2013/10/11 改善 Begin
                    'レコード長の初期表示を変更
                    lblRecodeHoji.Text = BYTESFALSE
                    ' 2013/10/11 改善 End
                ElseIf "1".Equals(NullReplace.NStr(resultData.NkyOutputStyleData.Tables(0).Rows(cntInit4).Item("OutputStyleKbn"))) Then
                    optKaigyouSuru.Checked = True
                    optKaigyouNasi.Checked = False
                    ' 2013/10/11 改善 Begin
                    'レコード長の初期表示を変更
                    lblRecodeHoji.Text = BYTESTRUE
                    ' 2013/10/11 改善 End
                End If
            ElseIf "008".Equals(NullReplace.NStr(resultData.NkyOutputStyleData.Tables(0).Rows(cntInit4).Item("OutputStyleCode"))) Then

                ' Style 008 sets the final-line options; optFileSyutanSuru decides whether F9
                ' appends a final LF.
                If "0".Equals(NullReplace.NStr(resultData.NkyOutputStyleData.Tables(0).Rows(cntInit4).Item("OutputStyleKbn"))) Then
                    optFileSyutanSuru.Checked = False
                    optFileSyutanNasi.Checked = True
                ElseIf "1".Equals(NullReplace.NStr(resultData.NkyOutputStyleData.Tables(0).Rows(cntInit4).Item("OutputStyleKbn"))) Then
                    optFileSyutanSuru.Checked = True
                    optFileSyutanNasi.Checked = False
                End If
            End If
        Next

        ' ID 2012/11/13 Add Begin
        YobidasuMotoFormID = CLASSNAME
        YobidasuMotoType = "6"
        ' ID 2012/11/13 Add End

        lblDigitalMoneyNote1.Text = "※デジタルマネー(○○Pay等)への振込が無い場合は““しない””を選択してください。"
    End Sub

    ''' <summary>
    ''' 処理する支給回の判定
    ''' </summary>
    ''' <param name="item">支給回</param>
    ''' <returns>判定結果</returns>
    ''' <remarks></remarks>
    Private Function IsThisKai(ByVal item As String) As Boolean
        ' True only when the round text plus STR_GETUBUN is found at a position greater than 0. A
        ' match at the very start of the item text returns False.
        If 0 < item.IndexOf(m_InitKai & STR_GETUBUN) Then
            Return True
        Else
            Return False
        End If
    End Function

    ' 2012/01/20 Add Begin
    Private Function GetShoriString(ByVal shoriString As String, _
                                     ByVal stringLength As Integer, _
                                     Optional ByVal addKbn As Integer = 0, _
                                     Optional ByVal addString As String = " ") As String

        ' CR and LF are stripped first so embedded line breaks cannot change a record's width.
        shoriString = shoriString.Replace(ControlChars.Cr, String.Empty)
        shoriString = shoriString.Replace(ControlChars.Lf, String.Empty)
        shoriString = shoriString.Replace(ControlChars.CrLf, String.Empty)

        ' Longer input keeps its first stringLength characters. For example, ("ABCDEFGH", 4)
        ' returns "ABCD".
        If stringLength < shoriString.Length Then
            Return shoriString.Substring(0, stringLength)
        End If
        If stringLength > shoriString.Length Then
            If 0 = addKbn Then
                ' addKbn 0 pads on the right with the first character of addString, and 1 pads on
                ' the left. For example, ("123", 7, 1, "0") returns "0000123".
                Return shoriString.PadRight(stringLength, CChar(addString))
            End If
            If 1 = addKbn Then
                Return shoriString.PadLeft(stringLength, CChar(addString))
            End If
        End If
        ' Reached when the length already matches, or when addKbn is neither 0 nor 1; in both
        ' cases the string comes back unpadded.
        Return shoriString
    End Function
    ' 2012/01/20 Add End

    Private Sub SetOutputStyleInfo()
        ' Mode 3 fetches the output-style data again into resultDataForF6. The 007 and 008 rows
        ' are then re-applied to the option buttons, as InitPage does.
        Dim SGW As New NkyShoyoFBDataBusinessLogicGW
        ' The other GetData arguments are Nothing because only output-style data is needed here.
        resultDataForF6 = SGW.GetData(UserContext, Nothing, Nothing, Nothing, Nothing, 3)

        '出力様式を再セット
        ReSelectOutputStyle(resultDataForF6)

        ' The loop reads resultDataForF6's own table, which ReSelectOutputStyle leaves unchanged;
        ' only the 007 and 008 codes affect the options.
        For cntInit4 As Integer = 0 To resultDataForF6.NkyOutputStyleData.Tables(0).Rows.Count - 1
            If "007".Equals(NullReplace.NStr(resultDataForF6.NkyOutputStyleData.Tables(0).Rows(cntInit4).Item("OutputStyleCode"))) Then
                If "0".Equals(NullReplace.NStr(resultDataForF6.NkyOutputStyleData.Tables(0).Rows(cntInit4).Item("OutputStyleKbn"))) Then
                    optKaigyouSuru.Checked = False
                    optKaigyouNasi.Checked = True
                    ' 2013/10/11 改善 Begin
                    'レコード長の初期表示を変更
                    lblRecodeHoji.Text = BYTESFALSE
                    ' 2013/10/11 改善 End

                ElseIf "1".Equals(NullReplace.NStr(resultDataForF6.NkyOutputStyleData.Tables(0).Rows(cntInit4).Item("OutputStyleKbn"))) Then
                    optKaigyouSuru.Checked = True
                    optKaigyouNasi.Checked = False
                    ' 2013/10/11 改善 Begin
                    'レコード長の初期表示を変更
                    lblRecodeHoji.Text = BYTESTRUE
                    ' 2013/10/11 改善 End
                End If
            ElseIf "008".Equals(NullReplace.NStr(resultDataForF6.NkyOutputStyleData.Tables(0).Rows(cntInit4).Item("OutputStyleCode"))) Then
                If "0".Equals(NullReplace.NStr(resultDataForF6.NkyOutputStyleData.Tables(0).Rows(cntInit4).Item("OutputStyleKbn"))) Then
                    optFileSyutanSuru.Checked = False
                    optFileSyutanNasi.Checked = True
                ElseIf "1".Equals(NullReplace.NStr(resultDataForF6.NkyOutputStyleData.Tables(0).Rows(cntInit4).Item("OutputStyleKbn"))) Then
                    optFileSyutanSuru.Checked = True
                    optFileSyutanNasi.Checked = False
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' 出力様式再取得処理
    ''' </summary>
    ''' <param name="resultDataSet"></param>
    ''' <remarks>出力様式マスタの該当データを再度取得</remarks>
    Private Sub ReSelectOutputStyle(ByVal resultDataSet As NkyShoyoFBDataResultData)
        ' 出力様式が追加された場合は以下の文字列にWHERE文を追加
        Dim strWhere As New System.Text.StringBuilder
        ' Filter expression for the DataTable Select below; it keeps only output-style codes 007
        ' and 008.
        strWhere.Append(" OutputStyleCode = '007' OR OutputStyleCode = '008'")

        ' 出力様式テーブルをクリア
        Dim s As DataTable = New DataTable
        ' Clone gives an empty table with the same schema and name, and the matching rows are
        ' imported into it.
        s = resultDataSet.NkyOutputStyleData.Tables(0).Clone

        ' 出力様式に該当データをセット
        Dim r As DataRow()
        r = resultDataSet.NkyOutputStyleData.Tables(0).Select(strWhere.ToString)
        For i = 0 To r.Length - 1
            s.ImportRow(r(i))
        Next

        ' 出力様式テーブル再セット
        resultData.NkyOutputStyleData.Tables.Remove("M_NkyOutputStyle")
        ' The filtered table is always written into the resultData field's output-style set,
        ' whichever result set was passed in to be read.
        resultData.NkyOutputStyleData.Tables.Add(s)

    End Sub

End Class
