' Builds a fixed-width resident-tax transfer data file from a payroll month, a paying bank and a
' municipality range chosen on this form. On load it takes the screen lock and fetches master data
' once into resultData. It then filters and sorts those tables and fills the month, bank and
' municipality combos plus two output-style options. F9 validates the inputs, fetches the tax rows
' for the chosen month and range, and writes a header, one detail record per row, a totals record
' and an end record, each 120 characters, passing them to NkyCommon.CreateOutFile. F6 opens the
' print style dialog and, when it returns Cancel, reloads the style options.
Option Explicit On
Option Strict On


Imports Jalnorex.Ixvorio.Framework.Report.Engine.Utility
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

<Framework.Library.Attribute.ClassVersionAttribute("1.2.5")> _
Public Class frmNkyJuminzeiFBData
#Region "宣言部"
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyOutputBase

    Private Const INPUT_FLG_TRUE As Boolean = True
    Private Const GATUBUN As String = "月分"
    Private Const STR_GETU As String = "月"
    Private Const STR_BI As String = "日"
    Private Const SHIKYUU As String = "支給"
    Private Const STR_HEISEI As String = "平成"
    ''' <summary>
    ''' Label text for the data size when records are written without line breaks, where each record
    ''' is 120 characters.
    ''' </summary>
    Private Const BYTESFALSE As String = "120（Bytes)"
    ''' <summary>
    ''' Label text for line-broken output: a 120-character record plus CR and LF gives 122.
    ''' </summary>
    Private Const BYTESTRUE As String = "122（Bytes)"
    Private Const HUTUU As String = "普通"
    Private Const TOUZA As String = "当座"
    Private Const CHOTIKU As String = "貯蓄"
    Private Const STR_FORMATYYMD As String = "yyMMdd"
    Private Const STR_ZENKAKU_SPACE As String = "　"
    Private Const OUTPUTSTYLECODE_016 As String = "016"
    Private Const OUTPUTSTYLECODE_017 As String = "017"


    ''' <summary>
    ''' Master data fetched once at load in mode 1, then filtered and re-sorted by GetDataInfo; the
    ''' combos and the F9 header read from it by index or by month.
    ''' </summary>
    Private resultData As NkyJuminzeiFBDataResultData
    ''' <summary>
    ''' Tax rows fetched by each F9 export for the chosen month and municipality range.
    ''' </summary>
    Private resultDataForF9 As NkyJuminzeiFBDataResultData
    ''' <summary>
    ''' Output style rows refetched in mode 3 after the print style dialog closes with Cancel.
    ''' </summary>
    Private resultDataForF6 As NkyJuminzeiFBDataResultData

    '初期表示の支給月
    Private syokitiGetu As String = String.Empty
    ''' <summary>
    ''' Running totals for the 8 record, summed over the detail rows of one export.
    ''' </summary>
    Private totalMoney As Decimal = 0
    Private totalNinzu As Integer = 0
    '初期選択
    Private selectIndex As Integer = 0

#End Region

#Region "画面イベント"
    ''' <summary>
    ''' 画面初期化イベント処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyJuminzeiFBData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The exclusion lock is taken first, so if it fails, loading stops before any data is
        ' fetched. GetDataInfo must run before InitPage, because InitPage fills the combos from
        ' resultData.
        Try
            '排他登録処理を行う
            ExclusionRegist()
            If IsExclusionError Then
                Return
            End If
            '行政区チェック
            NkyCommon.CheckGyoseiku(UserContext)

            'データ情報を取得する
            Me.GetDataInfo()
            'ページを初期化する
            Me.InitPage()

        Catch ex As Exception
            ' A failure anywhere in loading is shown as a message rather than propagated.
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills account type, account number and company number from the bank row at the same index as
    ''' the selected combo item. This works because InitPage adds one item per bank row in table
    ''' order. A null column clears its box, and account type codes other than 1, 2 and 4 also clear
    ''' it.
    ''' </summary>
    Private Sub cboGinkou_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboGinkou.SelectedIndexChanged
        Try
            '口座種別
            If Not DBNull.Value Is resultData.NkyFurikomiBankData.Tables(0).Rows(cboGinkou.SelectedIndex).Item("KozaShubetsu") Then
                If "1".Equals(NullReplace.NStr(resultData.NkyFurikomiBankData.Tables(0).Rows(cboGinkou.SelectedIndex).Item("KozaShubetsu")).TrimEnd) Then
                    '1：普通
                    Me.txtKouzaBangouSyubetu.Text = HUTUU
                ElseIf "2".Equals(NullReplace.NStr(resultData.NkyFurikomiBankData.Tables(0).Rows(cboGinkou.SelectedIndex).Item("KozaShubetsu")).TrimEnd) Then
                    '2：当座
                    Me.txtKouzaBangouSyubetu.Text = TOUZA
                ElseIf "4".Equals(NullReplace.NStr(resultData.NkyFurikomiBankData.Tables(0).Rows(cboGinkou.SelectedIndex).Item("KozaShubetsu")).TrimEnd) Then
                    '4：貯蓄
                    Me.txtKouzaBangouSyubetu.Text = CHOTIKU
                Else
                    Me.txtKouzaBangouSyubetu.Text = String.Empty
                End If
            Else
                Me.txtKouzaBangouSyubetu.Text = String.Empty
            End If
            '口座番号
            If Not DBNull.Value Is resultData.NkyFurikomiBankData.Tables(0).Rows(cboGinkou.SelectedIndex).Item("KozaCode") Then
                Me.txtKouzaBangouNo.Text = NullReplace.NStr(resultData.NkyFurikomiBankData.Tables(0).Rows(cboGinkou.SelectedIndex).Item("KozaCode")).TrimEnd
            Else
                Me.txtKouzaBangouNo.Text = String.Empty
            End If
            '会社番号
            If Not DBNull.Value Is resultData.NkyFurikomiBankData.Tables(0).Rows(cboGinkou.SelectedIndex).Item("FBCode") Then
                Me.txtKaisyaNo.Text = NullReplace.NStr(resultData.NkyFurikomiBankData.Tables(0).Rows(cboGinkou.SelectedIndex).Item("FBCode")).TrimEnd
            Else
                Me.txtKaisyaNo.Text = String.Empty
            End If

        Catch ex As Exception
            ' A selected index of -1 makes Rows() throw, which is reported here.
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Handles both radio buttons so the size label follows whichever one is checked: no line break
    ''' gives 120 bytes, line break gives 122.
    ''' </summary>
    Private Sub optKaigyouId1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optKaigyouId2.CheckedChanged, optKaigyouId1.CheckedChanged
        Try
            If Me.optKaigyouId2.Checked = True Then
                Me.lblDataSize.Text = BYTESFALSE
            ElseIf Me.optKaigyouId1.Checked = True Then
                Me.lblDataSize.Text = BYTESTRUE
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    'F6キー押下イベントを処理します。
    Private Sub frmNkyJuminzeiFBData_F6KeyDown() Handles Me.F6KeyDown
        Try
            Dim fr As DialogResult
            Dim frmPrintStyleEntry As New frmNkyPrintStyleEntry()
            ' Only a Cancel result makes SetOutputStyleInfo refetch styles and reset the options;
            ' any other result leaves the options as they are.
            fr = FormController.Instance.ShowDialog(frmPrintStyleEntry, Me, Nothing)
            If (fr = Windows.Forms.DialogResult.Cancel) Then
                Me.SetOutputStyleInfo()
            End If
            frmPrintStyleEntry.Dispose()
            Me.cboSikyuugetu.Focus()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F9キー押下イベントを処理します。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyJuminzeiFBData_F9KeyDown() Handles Me.F9KeyDown
        Try
            ' Clears earlier error marks so only the checks failing on this run are highlighted.
            ' The checks run in order (bank, transfer date, range order, month), and the first
            ' failure returns without writing anything.
            Me.cboGinkou.ClearError()
            Me.dteHurikomiBi.ClearError()
            Me.cboSityousonFrom.ClearError()
            Me.cboSityousonTo.ClearError()
            Dim DateUtil = New Framework.Library.DateUtil()

            If DBNull.Value Is Me.cboGinkou.DBValue Then
                '銀行名選択していない場合
                Me.cboGinkou.Focus()
                Me.cboGinkou.SetError()
                UIUtil.ShowMessage(UserContext, "Nky_Err_BankNameRequired", "", "", "", "", "", "")
                Return
            End If
            If DBNull.Value Is Me.dteHurikomiBi.DBValue Then
                '振込日選択していない場合
                Me.dteHurikomiBi.Focus()
                Me.dteHurikomiBi.SetError()
                UIUtil.ShowMessage(UserContext, "Nky_Err_HurikomiBiRequired", "", "", "", "", "", "")
                Return
            End If
            ' Range order is checked only when both ends are chosen, and the codes are compared as
            ' trimmed text; for example, From 012345 with To 011111 is rejected.
            If Not DBNull.Value Is cboSityousonFrom.DBValue AndAlso
                Not DBNull.Value Is cboSityousonTo.DBValue AndAlso
                0 < NullReplace.NStr(cboSityousonFrom.DBValue).TrimEnd.CompareTo(NullReplace.NStr(cboSityousonTo.DBValue).TrimEnd) Then
                '出力範囲開始＞終了の場合
                cboSityousonFrom.Focus()
                cboSityousonFrom.SetError()
                cboSityousonTo.SetError()
                UIUtil.ShowMessage(UserContext, "Nky_Err_ShityosonCompare", "", "", "", "", "", "")
                Return
            End If

            ' No selected month, as when no row had a payment date and the combo is empty, is
            ' reported as no data to output.
            If Me.cboSikyuugetu.SelectedIndex = -1 Then
                UIUtil.ShowMessage(UserContext, "ID_Err_NotPrintData", "", "", "", "", "", "")
                Return
            End If

            Dim strSikyuugetu As String = String.Empty
            ' The row is found by its Tsuki value rather than the combo index, since InitPage
            ' skips rows without a payment date; the month number comes from that row.
            strSikyuugetu = DirectCast(resultData.NkyKyuyoShikyubiData.Tables(0).Select(String.Format("Tsuki={0}", cboSikyuugetu.SelectedItem.Value)), NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow())(0).Tsuki.ToString()
            '振込日
            Dim strFurikomiHi As String = String.Empty
            If DBNull.Value Is dteHurikomiBi.DBValue Then
                strFurikomiHi = String.Empty
            Else
                strFurikomiHi = dteHurikomiBi.Value.ToString()
            End If
            '自社会計年度指定
            Dim strJisyaKaikeinendo As String = String.Empty
            ' Builds the key from the fiscal-year start year, the two-digit month and day 01; for
            ' example, fiscal year 2024 with month 4 gives 20240401.
            strJisyaKaikeinendo = NullReplace.NStr(UserContext.Komonsaki.FromJigyoNendo.Year) & strSikyuugetu.PadLeft(2, "0"c) & "01"
            '出力開始地方公共団体コード
            Dim strStartDantai As String = String.Empty
            ' Both loops scan cboSityousonTo's items, which mirror cboSityousonFrom's. The item
            ' whose Content equals a combo's selected value supplies the Description passed to
            ' GetData, and a blank end of the range leaves its string empty.
            For i As Integer = 0 To cboSityousonTo.Items.Count - 1
                If Not DBNull.Value Is cboSityousonFrom.DBValue AndAlso _
                NullReplace.NStr(cboSityousonTo.Items(i).Content()).Equals(cboSityousonFrom.DBValue) Then
                    strStartDantai = NullReplace.NStr(cboSityousonTo.Items(i).Description).TrimEnd
                    Exit For
                End If
            Next
            '出力終了地方公共団体コード
            Dim strEndDantai As String = String.Empty
            For i As Integer = 0 To cboSityousonTo.Items.Count - 1
                If Not DBNull.Value Is cboSityousonTo.DBValue AndAlso _
                NullReplace.NStr(cboSityousonTo.Items(i).Content()).Equals(cboSityousonTo.DBValue) Then
                    strEndDantai = NullReplace.NStr(cboSityousonTo.Items(i).Description).TrimEnd
                    Exit For
                End If
            Next

            '住民税FBデータ取得のため、データ取得処理を呼び出す
            Dim businessLogicGw As New NkyJuminzeiFBDataBusinessLogicGW()
            ' Mode 2 fetches the tax rows for the export, using the month, transfer date,
            ' fiscal-year key and range bounds built above as its inputs.
            resultDataForF9 = businessLogicGw.GetData(UserContext, strSikyuugetu, strFurikomiHi, strJisyaKaikeinendo, strStartDantai, strEndDantai, 2)

            If resultDataForF9.NkyJuminzeiFBData.Tables(0).Rows.Count = 0 Then
                UIUtil.ShowMessage(UserContext, "ID_Err_NotPrintData", "", "", "", "", "", "")
                Return
            End If

            ' Holds the lines handed to CreateOutFile: one element per record when line breaks are
            ' on, otherwise a single element that accumulates every record.
            Dim alin As New ArrayList

            ' Header record (1) is 1+2+1+10+3+6+4+40+50+3 = 120 characters. Each field passes
            ' through GetShoriString, so long values are cut and short ones padded, numbers with
            ' leading zeros and text with trailing spaces.
            Dim line0 As New System.Text.StringBuilder()
            'コード
            line0.Append("1")
            '種別
            line0.Append("99")
            '区分
            line0.Append("0")
            '会社番号
            line0.Append(GetShoriString(Me.txtKaisyaNo.Text.TrimEnd, 10, 1, "0"))
            '銀行コード
            line0.Append(GetShoriString(NullReplace.NStr(resultData.NkyFurikomiBankData.Tables(0).Rows(cboGinkou.SelectedIndex).Item("ShitenCode")).TrimEnd, 3, 1, "0"))
            '振込日
            line0.Append(GetShoriString(NullReplace.NStr(dteHurikomiBi.Year).TrimEnd, 2, 1, "0") & GetShoriString(NullReplace.NStr(dteHurikomiBi.Month).TrimEnd, 2, 1, "0") & GetShoriString(NullReplace.NStr(dteHurikomiBi.Day).TrimEnd, 2, 1, "0"))
            '会計年度
            Dim SiharaiTsuki As DateTime = DirectCast(resultData.NkyKyuyoShikyubiData.Tables(0).Select(String.Format("Tsuki={0}", cboSikyuugetu.SelectedItem.Value)), NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow())(0).Shikyubi
            ' The header's year and month come from the payment date, moved back one month when
            ' both basic-info flags are 1; for example, a payment date of 2024-06-25 then yields
            ' May.
            Dim SiharaiTsuki2 As DateTime = SiharaiTsuki
            '給与支払区分を判定する。
            '（給与支払区分(1:毎月支払 or 3:退職)
            If "1".Equals(NkyBasicInfoRow(0).KyuyoShiharaiKbn) _
                    AndAlso "1".Equals(NkyBasicInfoRow(0).JyuminzeiChoshuStartKbn) Then
                '【給与支払区分】が【1：毎月】の場合で、【住民税徴収開始区分】が【1：異動届出の翌月分から】の時。
                SiharaiTsuki2 = SiharaiTsuki.AddMonths(-1)
            Else
                SiharaiTsuki2 = SiharaiTsuki
            End If

            ' The date is converted to the Japanese era before its year and month are written as
            ' two digits each.
            Dim SiharaiTukiDate = DateUtil.ToJapaneseEra(SiharaiTsuki2)
            line0.Append(GetShoriString(NullReplace.NStr(SiharaiTukiDate.Year), 2, 1, "0") & GetShoriString(NullReplace.NStr(SiharaiTukiDate.Month), 2, 1, "0"))
            ' With no client info row, the name field is 40 spaces.
            If Not 0 = resultData.CmmKomonsakiInfoData.Tables(0).Rows.Count Then
                '委託者名（フリガナ）
                line0.Append(GetShoriString(NullReplace.NStr(resultData.CmmKomonsakiInfoData.Tables(0).Rows(0).Item("KomonsakiNameFurigana")).TrimEnd, 40, 0, " "))
            Else
                '委託者名（フリガナ）
                line0.Append(GetShoriString(String.Empty, 40, 0, " "))
            End If
            '振込依頼人住所
            If UserContext.Komonsaki.Kubun = 0 Then
                '自社データの場合
                line0.Append(GetShoriString(resultData.CmmKomonsakiInfoData.M_CmmKomonsakiInfo(0).AddressFurigana1 & resultData.CmmKomonsakiInfoData.M_CmmKomonsakiInfo(0).AddressFurigana2, 50, 0, " "))
            Else
                ' For a Kubun other than 0, the joined address kana is used when not empty,
                ' otherwise the representative's address kana; for Kubun 0 the address kana is
                ' used even when empty.
                If Not String.Empty.Equals(resultData.CmmKomonsakiInfoData.M_CmmKomonsakiInfo(0).AddressFurigana1 & resultData.CmmKomonsakiInfoData.M_CmmKomonsakiInfo(0).AddressFurigana2) Then
                    '依頼元データの場合で、住所（フリガナ1又は2）の項目が空白ではない場合
                    line0.Append(GetShoriString(resultData.CmmKomonsakiInfoData.M_CmmKomonsakiInfo(0).AddressFurigana1 & resultData.CmmKomonsakiInfoData.M_CmmKomonsakiInfo(0).AddressFurigana2, 50, 0, " "))
                Else
                    '依頼元データの場合で、住所（フリガナ1又は2）の項目が空白の場合
                    line0.Append(GetShoriString(resultData.CmmKomonsakiInfoData.M_CmmKomonsakiInfo(0).DaihyoshaAddressFurigana1 & resultData.CmmKomonsakiInfoData.M_CmmKomonsakiInfo(0).DaihyoshaAddressFurigana2, 50, 0, " "))
                End If
            End If
            'バックフィラー(3)
            line0.Append(GetShoriString(String.Empty, 3, 0, " "))
            ' With line breaks on, each record ends in CR LF (122 characters); otherwise records
            ' are joined into one string with no separator.
            If Me.optKaigyouId1.Checked = True Then
                '開業ID区分＝「する」を選択
                alin.Add(line0.ToString() & vbCrLf)
            Else
                '開業ID区分＝「しない」を選択
                alin.Add(line0.ToString())
            End If

            '明細行の作成
            Me.totalMoney = 0
            ' Totals are reset here so a second export does not add onto the first one's sums.
            Me.totalNinzu = 0
            ' Without line breaks, each detail record is appended to the last element, so the
            ' whole file becomes one string. alin already holds the header element, so Count - 1
            ' is always valid here.
            For i As Integer = 0 To resultDataForF9.NkyJuminzeiFBData.Tables(0).Rows.Count - 1

                ' KoumokuSetteichi is summed as an amount and SyainNum as a head count for the 8
                ' record.
                Me.totalMoney += NullReplace.NDec(resultDataForF9.NkyJuminzeiFBData.Tables(0).Rows(i).Item("KoumokuSetteichi"))
                Me.totalNinzu += NullReplace.NInt(resultDataForF9.NkyJuminzeiFBData.Tables(0).Rows(i).Item("SyainNum"))

                ' Detail record (2), one per tax row; its field widths add up to 120 characters.
                Dim line1 As New System.Text.StringBuilder()

                'コード
                line1.Append("2")
                '市町村コード
                line1.Append(GetShoriString(NullReplace.NStr(resultDataForF9.NkyJuminzeiFBData.Tables(0).Rows(i).Item("ShichosonCode")).TrimEnd, 6, 1, "0"))
                '納入先名（フリガナ）
                line1.Append(GetShoriString(NullReplace.NStr(resultDataForF9.NkyJuminzeiFBData.Tables(0).Rows(i).Item("ShichosonNameFurigana")).TrimEnd, 15, 0, " "))
                '納付種別
                line1.Append(GetShoriString(NullReplace.NStr(resultDataForF9.NkyJuminzeiFBData.Tables(0).Rows(i).Item("ShiteiCode")).TrimEnd, 15, 0, " "))
                '区分
                line1.Append("0")
                ' The head count is zero-padded to five digits and written again below for the
                ' lump-sum total. The amount field that follows drops the last four characters of
                ' the amount's string form before padding to nine digits; a string shorter than
                ' four characters makes Substring throw, which the Catch reports.
                line1.Append(GetShoriString(NullReplace.NStr(resultDataForF9.NkyJuminzeiFBData.Tables(0).Rows(i).Item("SyainNum")).TrimEnd, 5, 1, "0"))
                '徴収金額（千円単位）
                line1.Append(GetShoriString(NullReplace.NStr(NullReplace.NDec(resultDataForF9.NkyJuminzeiFBData.Tables(0).Rows(i).Item("KoumokuSetteichi"))).Substring(0, NullReplace.NStr(NullReplace.NDec(resultDataForF9.NkyJuminzeiFBData.Tables(0).Rows(i).Item("KoumokuSetteichi"))).Length - 4).TrimEnd, 9, 1, "0"))
                ' Fields with no data still take their full width: empty input becomes all zeros
                ' here, or spaces for the final filler.
                line1.Append(GetShoriString(String.Empty, 5, 1, "0"))
                line1.Append(GetShoriString(String.Empty, 9, 1, "0"))
                '一括納入可能総額
                line1.Append(GetShoriString(NullReplace.NStr(resultDataForF9.NkyJuminzeiFBData.Tables(0).Rows(i).Item("SyainNum")).TrimEnd, 5, 1, "0"))
                '一括納入可能総額（千円単位）
                line1.Append(GetShoriString(NullReplace.NStr(NullReplace.NDec(resultDataForF9.NkyJuminzeiFBData.Tables(0).Rows(i).Item("KoumokuSetteichi"))).Substring(0, NullReplace.NStr(NullReplace.NDec(resultDataForF9.NkyJuminzeiFBData.Tables(0).Rows(i).Item("KoumokuSetteichi"))).Length - 4).TrimEnd, 9, 1, "0"))
                '納入可能枚数
                line1.Append(GetShoriString(String.Empty, 3, 1, "0"))
                '納入可能金額
                line1.Append(GetShoriString(String.Empty, 10, 1, "0"))
                '限度額
                line1.Append(GetShoriString(String.Empty, 9, 1, "0"))
                line1.Append(GetShoriString(String.Empty, 9, 1, "0"))
                ' The nine trailing spaces bring the record to 120 characters.
                line1.Append(GetShoriString(String.Empty, 9, 0, " "))
                '改行ID＝「する」を選択
                If Me.optKaigyouId1.Checked = True Then
                    '開業ID区分＝「する」を選択
                    alin.Add(line1.ToString() & vbCrLf)
                Else
                    '開業ID区分＝「しない」を選択
                    '改行
                    alin(alin.Count - 1) = NullReplace.NStr(alin(alin.Count - 1)) & line1.ToString()
                End If
            Next

            ' Totals record (8) is 1+7+11+7+11+7+11+65 = 120 characters. The head count and amount
            ' are each written twice, with amounts cut the same way as in the detail records.
            Dim line2 As New System.Text.StringBuilder()

            'コード
            line2.Append("8")
            '徴収合計人員
            line2.Append(GetShoriString(NullReplace.NStr(totalNinzu).TrimEnd, 7, 1, "0"))
            '徴収合計額（千円単位)
            line2.Append(GetShoriString(NullReplace.NStr(NullReplace.NDec(totalMoney)).Substring(0, NullReplace.NStr(NullReplace.NDec(totalMoney)).Length - 4), 11, 1, "0"))
            '納入書発行可能件数
            line2.Append(GetShoriString(String.Empty, 7, 1, "0"))
            '納入書発行予定額（千円単位）
            line2.Append(GetShoriString(String.Empty, 11, 1, "0"))
            '一括納入可能総額算定対象人員
            line2.Append(GetShoriString(NullReplace.NStr(totalNinzu).TrimEnd, 7, 1, "0"))
            '一括納入可能総額（千円単位)
            line2.Append(GetShoriString(NullReplace.NStr(NullReplace.NDec(totalMoney)).Substring(0, NullReplace.NStr(NullReplace.NDec(totalMoney)).Length - 4).TrimEnd, 11, 1, "0"))

            'バックフィラー(65)
            line2.Append(GetShoriString(String.Empty, 65, 0, " "))

            If Me.optKaigyouId1.Checked = True Then
                '開業ID区分＝「する」を選択
                alin.Add(line2.ToString() & vbCrLf)
            Else
                '開業ID区分＝「しない」を選択
                alin(alin.Count - 1) = NullReplace.NStr(alin(alin.Count - 1)) & line2.ToString()
            End If

            ' End record (9) is the code plus 119 spaces.
            Dim line3 As New System.Text.StringBuilder()
            'コード
            line3.Append("9")
            'バックフィラー(119)
            line3.Append(GetShoriString(String.Empty, 119, 0, " "))

            If Me.optKaigyouId1.Checked = True Then
                '開業ID区分＝「する」を選択
                alin.Add(line3.ToString() & vbCrLf)
            Else
                '開業ID区分＝「しない」を選択
                alin(alin.Count - 1) = NullReplace.NStr(alin(alin.Count - 1)) & line3.ToString()
            End If

            ' The file-end option adds a single LF after the last record, after any CR LF already
            ' there.
            If Me.optFile1.Checked = True Then
                'ファイル末尾ID＝「する」を選択
                alin(alin.Count - 1) = NullReplace.NStr(alin(alin.Count - 1)) & vbLf
            End If

            ' The bank name and the transfer date formatted as yyMMdd go to CreateOutFile together
            ' with the lines; for example, a transfer on 2024-06-25 passes 240625.
            Dim isTure As Boolean = NkyCommon.CreateOutFile(UserContext, NullReplace.NStr(UserContext.Komonsaki.NaibuID), _
                                                  "3", _
                                                  NullReplace.NStr(resultData.NkyFurikomiBankData.Tables(0).Rows(cboGinkou.SelectedIndex).Item("BankName")).TrimEnd, _
                                                  Format(dteHurikomiBi.DBValue, STR_FORMATYYMD), _
                                                  alin)
            ' The success message and the personal-information output log are recorded only when
            ' the file was created.
            If isTure = True Then
                UIUtil.ShowMessage(UserContext, "Nky_Info_FBOutputFile", "", "", "", "", "", "")
                '個人情報操作ログ登録
                RegistPersonalInfoLog(FwkConst.PersonalInfoLogKbn.Output, Nothing, "", "")
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region
#Region "Private処理"

    ''' <summary>
    ''' データ情報を取得する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetDataInfo()

        '住民税FBデータ取得のため、データ取得処理を呼び出す
        Dim businessLogicGw As New NkyJuminzeiFBDataBusinessLogicGW()
        ' Mode 1 with no filters fetches the master tables used by the combos and the F9 header.
        resultData = businessLogicGw.GetData(UserContext, Nothing, Nothing, Nothing, Nothing, Nothing, 1)

        Dim selFilter As String = String.Empty
        Dim selSort As String = String.Empty
        Dim selRow() As DataRow
        Dim dt As DataTable

        '■給与支払日データ
        selFilter = "Kai = 1 AND ShikyuKbnID = 0"
        ' Only rows with Kai = 1 and ShikyuKbnID = 0 are kept, sorted by month ascending.
        selSort = "Tsuki ASC"
        dt = New DataTable
        ' Clone copies the schema only; matching rows are imported in sort order, and the copy
        ' replaces the original table by name. Other methods read Tables(0), which reaches the
        ' copy when it is the set's only table.
        dt = resultData.NkyKyuyoShikyubiData.Tables(0).Clone()
        selRow = resultData.NkyKyuyoShikyubiData.Tables(0).Select(selFilter, selSort)
        For i As Integer = 0 To selRow.Length - 1
            dt.ImportRow(selRow(i))
        Next
        resultData.NkyKyuyoShikyubiData.Tables.Remove("M_NkyKyuyoShikyubi")
        resultData.NkyKyuyoShikyubiData.Tables.Add(dt)

        ' If several rows have InputFlg set, the last one wins, and its row index becomes the
        ' initial month selection.
        For i As Integer = 0 To resultData.NkyKyuyoShikyubiData.Tables(0).Rows.Count - 1
            '初期表示の支給月を取得する。
            If NullReplace.NBool(resultData.NkyKyuyoShikyubiData.Tables(0).Rows(i).Item("InputFlg")) Then
                Me.syokitiGetu = NullReplace.NStr(resultData.NkyKyuyoShikyubiData.Tables(0).Rows(i).Item("Tsuki")).TrimEnd
                Me.selectIndex = i
            End If
        Next

        '■振込銀行情報データ
        selSort = "BankCode ASC, ShitenCode ASC"
        ' Banks are sorted by bank code, then branch code; this order fixes the index mapping
        ' between cboGinkou items and bank rows.
        dt = New DataTable
        dt = resultData.NkyFurikomiBankData.Tables(0).Clone()
        selRow = resultData.NkyFurikomiBankData.Tables(0).Select(String.Empty, selSort)
        For i As Integer = 0 To selRow.Length - 1
            dt.ImportRow(selRow(i))
        Next
        resultData.NkyFurikomiBankData.Tables.Remove("M_NkyFurikomiBank")
        resultData.NkyFurikomiBankData.Tables.Add(dt)

        '■市町村データ
        selSort = "ShichosonCode ASC"
        ' Municipalities are sorted by code, which gives the item order of both range combos.
        dt = New DataTable
        dt = resultData.NkyShichosonData.Tables(0).Clone()
        selRow = resultData.NkyShichosonData.Tables(0).Select(String.Empty, selSort)
        For i As Integer = 0 To selRow.Length - 1
            dt.ImportRow(selRow(i))
        Next
        resultData.NkyShichosonData.Tables.Remove("M_NkyShichoson")
        resultData.NkyShichosonData.Tables.Add(dt)

        '出力様式選択
        ReSelectOutputStyle(resultData)

    End Sub

    ''' <summary>
    ''' ページを初期化する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitPage()

        '日付処理ユーティリティクラス
        Dim DateUtil = New Framework.Library.DateUtil()

        Dim item As GrapeCity.Win.Input.ComboItem
        Dim lavel As String = String.Empty

        '支給月
        For i As Integer = 0 To resultData.NkyKyuyoShikyubiData.Tables(0).Rows.Count - 1
            item = New GrapeCity.Win.Input.ComboItem
            If Not DBNull.Value Is resultData.NkyKyuyoShikyubiData.Tables(0).Rows(i).Item("Shikyubi") Then
                If Not DBNull.Value Is resultData.NkyKyuyoShikyubiData.Tables(0).Rows(i).Item("Tsuki") Then
                    item.Content = GetShiharaiTsuki(resultData.NkyKyuyoShikyubiData.Tables(0).Rows(i).Item("Tsuki")).TrimEnd.PadLeft(2, " "c) & GATUBUN & STR_ZENKAKU_SPACE
                End If
                Dim SiharaiTukiDate = DateUtil.ToJapaneseEra(CDate(NullReplace.NStr(resultData.NkyKyuyoShikyubiData.Tables(0).Rows(i).Item("Shikyubi")).TrimEnd))
                item.Content = item.Content.ToString() & NullReplace.NStr(SiharaiTukiDate.Month).TrimEnd.PadLeft(2, " "c) & STR_GETU & NullReplace.NStr(SiharaiTukiDate.Day).TrimEnd.PadLeft(2, " "c) & STR_BI & SHIKYUU
                item.Value = resultData.NkyKyuyoShikyubiData.Tables(0).Rows(i).Item("Tsuki")
                cboSikyuugetu.Items.Add(item)
            End If
        Next

        ' Applies the initial month index found by GetDataInfo, but only when the combo has items.
        If 0 < resultData.NkyKyuyoShikyubiData.Tables(0).Rows.Count AndAlso _
                0 < cboSikyuugetu.Items.Count Then
            cboSikyuugetu.SelectedIndex = selectIndex
        End If
        '振込元
        If 0 < resultData.NkyFurikomiBankData.Tables(0).Rows.Count Then

            For i As Integer = 0 To resultData.NkyFurikomiBankData.Tables(0).Rows.Count - 1
                lavel = String.Empty
                ' The label is the bank code and branch code run together, then the bank name and
                ' branch name; for example, bank 0001 and branch 123 start with "0001123 ".
                lavel = NullReplace.NStr(resultData.NkyFurikomiBankData.Tables(0).Rows(i).Item("BankCode")).TrimEnd & NullReplace.NStr(resultData.NkyFurikomiBankData.Tables(0).Rows(i).Item("ShitenCode")).TrimEnd & " " & _
                        NullReplace.NStr(resultData.NkyFurikomiBankData.Tables(0).Rows(i).Item("BankName")).TrimEnd & " " & NullReplace.NStr(resultData.NkyFurikomiBankData.Tables(0).Rows(i).Item("ShitenName")).TrimEnd
                cboGinkou.Items.Add(lavel)
            Next
            ' Selecting the first bank lets cboGinkou_SelectedIndexChanged fill the account boxes.
            cboGinkou.SelectedIndex = 0
        End If

        '出力範囲
        cboSityousonFrom.Items.Add(String.Empty)
        ' A leading empty item lets either end of the range stay open, and F9 then passes an empty
        ' bound.
        cboSityousonTo.Items.Add(String.Empty)
        For i As Integer = 0 To resultData.NkyShichosonData.Tables(0).Rows.Count - 1
            lavel = String.Empty
            lavel = NullReplace.NStr(resultData.NkyShichosonData.Tables(0).Rows(i).Item("ShichosonCode")).TrimEnd & " " & NullReplace.NStr(resultData.NkyShichosonData.Tables(0).Rows(i).Item("ShichosonName")).TrimEnd
            ' Each item carries the label as text and ShichosonCode as its value, which F9 matches
            ' against.
            cboSityousonFrom.Items.Add(Nothing, lavel, resultData.NkyShichosonData.Tables(0).Rows(i).Item("ShichosonCode"))
            cboSityousonTo.Items.Add(Nothing, lavel, resultData.NkyShichosonData.Tables(0).Rows(i).Item("ShichosonCode"))
        Next

        ' Style 016 sets the line-break option and the size label, and 017 sets the file-end
        ' option; a kind other than 0 or 1 leaves the options unchanged.
        For i As Integer = 0 To resultData.NkyOutputStyleData.Tables(0).Rows.Count - 1
            If OUTPUTSTYLECODE_016.Equals(NullReplace.NStr(resultData.NkyOutputStyleData.Tables(0).Rows(i).Item("OutputStyleCode")).TrimEnd) Then    '住民FB開業ID
                If "0".Equals(NullReplace.NStr(resultData.NkyOutputStyleData.Tables(0).Rows(i).Item("OutputStyleKbn")).TrimEnd) Then '開業ID区分：0:しない
                    Me.optKaigyouId1.Checked = False
                    Me.optKaigyouId2.Checked = True
                    Me.lblDataSize.Text = BYTESFALSE
                ElseIf "1".Equals(NullReplace.NStr(resultData.NkyOutputStyleData.Tables(0).Rows(i).Item("OutputStyleKbn")).TrimEnd) Then '開業ID区分：1:する
                    Me.optKaigyouId1.Checked = True
                    Me.optKaigyouId2.Checked = False
                    Me.lblDataSize.Text = BYTESTRUE
                End If
            ElseIf OUTPUTSTYLECODE_017.Equals(NullReplace.NStr(resultData.NkyOutputStyleData.Tables(0).Rows(i).Item("OutputStyleCode")).TrimEnd) Then   '住民FB末尾Id
                If "0".Equals(NullReplace.NStr(resultData.NkyOutputStyleData.Tables(0).Rows(i).Item("OutputStyleKbn")).TrimEnd) Then  '末尾ID区分：0:しない
                    Me.optFile1.Checked = False
                    Me.optFile2.Checked = True
                ElseIf "1".Equals(NullReplace.NStr(resultData.NkyOutputStyleData.Tables(0).Rows(i).Item("OutputStyleKbn")).TrimEnd) Then  '末尾ID区分：1:する
                    Me.optFile1.Checked = True
                    Me.optFile2.Checked = False
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' 出力様式情報を設定します。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetOutputStyleInfo()
        '出力様式データを取得する
        Dim businessLogicGw As New NkyJuminzeiFBDataBusinessLogicGW()
        ' Mode 3 refetches the output styles, and the same 016/017 rules as in InitPage then
        ' reapply them to the options.
        resultDataForF6 = businessLogicGw.GetData(UserContext, Nothing, Nothing, Nothing, Nothing, Nothing, 3)
        '出力様式選択
        ReSelectOutputStyle(resultDataForF6)
        'FBデータ
        For i As Integer = 0 To resultDataForF6.NkyOutputStyleData.Tables(0).Rows.Count - 1
            If OUTPUTSTYLECODE_016.Equals(NullReplace.NStr(resultDataForF6.NkyOutputStyleData.Tables(0).Rows(i).Item("OutputStyleCode")).TrimEnd) Then    '住民FB開業ID
                If "0".Equals(NullReplace.NStr(resultDataForF6.NkyOutputStyleData.Tables(0).Rows(i).Item("OutputStyleKbn")).TrimEnd) Then '開業ID区分：0:しない
                    Me.optKaigyouId1.Checked = False
                    Me.optKaigyouId2.Checked = True
                    Me.lblDataSize.Text = BYTESFALSE
                ElseIf "1".Equals(NullReplace.NStr(resultDataForF6.NkyOutputStyleData.Tables(0).Rows(i).Item("OutputStyleKbn")).TrimEnd) Then '開業ID区分：1:する
                    Me.optKaigyouId1.Checked = True
                    Me.optKaigyouId2.Checked = False
                    Me.lblDataSize.Text = BYTESTRUE
                End If
            ElseIf OUTPUTSTYLECODE_017.Equals(NullReplace.NStr(resultDataForF6.NkyOutputStyleData.Tables(0).Rows(i).Item("OutputStyleCode")).TrimEnd) Then   '住民FB末尾Id
                If "0".Equals(NullReplace.NStr(resultDataForF6.NkyOutputStyleData.Tables(0).Rows(i).Item("OutputStyleKbn")).TrimEnd) Then  '末尾ID区分：0:しない
                    Me.optFile1.Checked = False
                    Me.optFile2.Checked = True
                ElseIf "1".Equals(NullReplace.NStr(resultDataForF6.NkyOutputStyleData.Tables(0).Rows(i).Item("OutputStyleKbn")).TrimEnd) Then  '末尾ID区分：1:する
                    Me.optFile1.Checked = True
                    Me.optFile2.Checked = False
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' 指定文字列が指定文字数に満たない場合、右側もしくは左側に補完文字を補完して返します。
    ''' </summary>
    ''' <param name="shoriString">対象文字列</param>
    ''' <param name="stringLength">文字数</param>
    ''' <param name="addKbn">文字追加区分（省略可 初期値=0、0：文字列の右側、1：文字列の左側）</param>
    ''' <param name="addString">補完文字（省略可、初期値=半角空白、文字数必ず1）</param>
    ''' <returns>編集した文字列</returns>
    ''' <remarks></remarks>
    Private Function GetShoriString(ByVal shoriString As String, ByVal stringLength As Integer, Optional ByVal addKbn As Integer = 0, Optional ByVal addString As String = " ") As String

        ' Line breaks are removed first so a value cannot split a record. The result is cut to
        ' stringLength, keeping the leading characters, or padded: addKbn 0 pads on the right, 1
        ' on the left, and any other value returns it unpadded. For example, ("123", 5, 1, "0")
        ' gives "00123" and ("ABCDEFG", 3) gives "ABC".
        shoriString = shoriString.Replace(vbCr, String.Empty)
        shoriString = shoriString.Replace(vbLf, String.Empty)
        shoriString = shoriString.Replace(vbCrLf, String.Empty)

        If stringLength < shoriString.Length Then
            Return shoriString.Substring(0, stringLength)
        ElseIf stringLength > shoriString.Length Then
            If 0 = addKbn Then
                ' CChar uses only the first character of addString as the pad character.
                Return shoriString.PadRight(stringLength, CChar(addString))
            ElseIf 1 = addKbn Then
                Return shoriString.PadLeft(stringLength, CChar(addString))
            End If
        End If

        Return shoriString
    End Function

    ''' <summary>
    ''' 出力様式を選択
    ''' </summary>
    ''' <param name="resultDataSet">対象データセット</param>
    ''' <remarks></remarks>
    Private Sub ReSelectOutputStyle(ByVal resultDataSet As NkyJuminzeiFBDataResultData)

        ' Keeps only the two style rows this form uses: 016 (line break) and 017 (file end).
        Dim selFilter As New System.Text.StringBuilder()
        selFilter.Append(" OutputStyleCode = '016' OR OutputStyleCode = '017'")

        Dim selRow() As DataRow
        Dim dt As DataTable

        '■出力様式データ
        dt = New DataTable
        ' Rows are copied into a schema-only clone in the same way as in GetDataInfo.
        dt = resultDataSet.NkyOutputStyleData.Tables(0).Clone()
        selRow = resultDataSet.NkyOutputStyleData.Tables(0).Select(selFilter.ToString())
        For i As Integer = 0 To selRow.Length - 1
            dt.ImportRow(selRow(i))
        Next
        resultData.NkyOutputStyleData.Tables.Remove("M_NkyOutputStyle")
        resultData.NkyOutputStyleData.Tables.Add(dt)
    End Sub

    Private Sub cboSikyuugetu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSikyuugetu.SelectedIndexChanged

        ' Sets the transfer date to the payment date of the chosen month, found by its Tsuki value
        ' rather than by the combo index.
        dteHurikomiBi.Value = DirectCast(resultData.NkyKyuyoShikyubiData.Tables(0).Select(String.Format("Tsuki={0}", cboSikyuugetu.SelectedItem.Value)), NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow())(0).Shikyubi

    End Sub

#End Region


End Class
