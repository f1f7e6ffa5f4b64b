' Moves transfer-account rows between data rows and a two-slot account entry area on the form, and
' back again. SetShainFurikomiKozaInfo sends each row to slot 1 or slot 2 by its account ID. It
' fills bank and branch text from lookups, unless the row's per-field flags say to keep the row's
' own stored value. FormSave writes both slots back into the rows of NkyShainFurikomiKozaInfo
' whose NKyuyoShoyoKbn is "2". The two directions share state: the fields' IsOverWrite flags
' mirror the rows' Kbn columns, and furikomiBankID is set on load and read on save. SetItem,
' SetKozaShubetsuConv and SetDBNull are small helpers used by both directions.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data.NkyShainFurikomiKozaData
Imports Jalnorex.Ixvorio.Nky.Data


Partial Public Class frmNkyShainFurikomiShoyoInfo
    Inherits frmNkyBase
    Implements NkyJalnorexGuide2Interface

#Region "移送"

    ''' <summary>
    ''' 画面にデータを設定
    ''' </summary>
    ''' <param name="info">振込口座データ</param>
    ''' <remarks></remarks>
    Private Sub SetShainFurikomiKozaInfo(ByVal info() As M_NkyShainFurikomiKozaRow)

        ' KozaData refers to the same array as info, so the loop reads the caller's rows directly.
        Dim KozaData() As M_NkyShainFurikomiKozaRow = info

        Dim furigana As String = String.Empty
        Dim bankCode As String = String.Empty
        Dim shitenCode As String = String.Empty
        ' These locals are declared outside the loop, but every pass reassigns them from the
        ' current row before they are used.
        Dim furikomiKozaId As Integer

        ' An empty array leaves every control on the screen unchanged.
        If 0 < KozaData.Length Then
            ' Each row is handled in full, so later rows overwrite shared controls such as
            ' txtFurikomiBankID and the bankShitenInfo40 buffer. Only rows whose ID is 1 or 2
            ' reach a slot.
            For i As Integer = 0 To KozaData.Length - 1
                Dim row As M_NkyShainFurikomiKozaRow = KozaData(i)
                ' A null account ID becomes 0 here, and a row with ID 0 matches neither slot block
                ' below.
                furikomiKozaId = NullReplace.NInt(row.NFurikomiKozaID)
                furigana = NullReplace.NStr(row.NFurikomiBankID).TrimEnd()
                bankCode = NullReplace.NStr(row.NBankCode).TrimEnd()
                shitenCode = NullReplace.NStr(row.NShitenCode).TrimEnd()
                ' The bank-ID lookup runs only when the row carries a bank ID. A blank ID leaves
                ' txtFurikomiBankID and furikomiBankID as they were.
                If Not String.Empty.Equals(furigana) Then
                    If 0 < Me.NkyFurikomiBankInfo(furigana).Length Then
                        ' Each lookup row overwrites the same controls, so the last row returned
                        ' decides what is shown.
                        For j As Integer = 0 To Me.NkyFurikomiBankInfo(furigana).Length - 1
                            Dim tmpRow As NkyFurikomiBankData.M_NkyFurikomiBankRow = Me.NkyFurikomiBankInfo(furigana)(j)
                            ' When both the bank code and the branch code are blank, the field is
                            ' cleared instead of being set to an empty string.
                            If String.Empty.Equals(NullReplace.NStr(tmpRow.NBankCode).TrimEnd() & NullReplace.NStr(tmpRow.NShitenCode).TrimEnd()) Then
                                Me.txtFurikomiBankID.DBValue = Nothing
                            Else
                                Me.txtFurikomiBankID.DBValue = NullReplace.NStr(tmpRow.NBankCode).TrimEnd() & NullReplace.NStr(tmpRow.NShitenCode).TrimEnd()
                            End If
                            Me.txtShitenName.Text = NullReplace.NStr(tmpRow.NBankName).TrimEnd() & NullReplace.NStr(tmpRow.NShitenName).TrimEnd()
                            ' The deposit-type code is turned into its display name and placed
                            ' before the account number. For example, code "2" with account
                            ' "1234567" shows as STR_TOUZA followed by "1234567".
                            Me.txtKozaCode.Text = Me.SetKozaShubetsuConv(NullReplace.NStr(tmpRow.NKozaShubetsu).TrimEnd(), 2) & NullReplace.NStr(tmpRow.NKozaCode).TrimEnd()
                            ' The trimmed bank-ID string is kept as an integer for FormSave, which
                            ' writes it back when txtFurikomiBankID is not empty.
                            Me.furikomiBankID = NullReplace.NInt(furigana)
                        Next
                    End If
                End If
                ' The bank-branch lookup fills the six-element buffer in this order: bank code,
                ' bank name, bank kana, branch code, branch name, branch kana. With no bank code
                ' or no match, the buffer is blanked so that values from a previous row do not
                ' carry over.
                If Not String.Empty.Equals(bankCode) AndAlso 0 < Me.NkyBankShitenInfo(bankCode, shitenCode).Length Then
                    For k As Integer = 0 To Me.NkyBankShitenInfo(bankCode, shitenCode).Length - 1
                        Dim tmpRow As NkyBankShitenData.M_NkyBankShitenRow = Me.NkyBankShitenInfo(bankCode, shitenCode)(k)
                        bankShitenInfo40(0) = NullReplace.NStr(tmpRow.NBankCode).TrimEnd()
                        bankShitenInfo40(1) = NullReplace.NStr(tmpRow.NBankName).TrimEnd()
                        bankShitenInfo40(2) = NullReplace.NStr(tmpRow.NBankNameFurigana).TrimEnd()
                        bankShitenInfo40(3) = NullReplace.NStr(tmpRow.NShitenCode).TrimEnd()
                        bankShitenInfo40(4) = NullReplace.NStr(tmpRow.NShitenName).TrimEnd()
                        bankShitenInfo40(5) = NullReplace.NStr(tmpRow.NShitenNameFurigana).TrimEnd()
                    Next
                Else
                    bankShitenInfo40(0) = String.Empty
                    bankShitenInfo40(1) = String.Empty
                    bankShitenInfo40(2) = String.Empty
                    bankShitenInfo40(3) = String.Empty
                    bankShitenInfo40(4) = String.Empty
                    bankShitenInfo40(5) = String.Empty
                End If
                '銀行・支店名称を取得
                Dim tempHash As Hashtable = NkyCommon.GetBankShitenInfo(bankShitenData, bankCode, shitenCode)
                ' Slot 1. The bank name always comes from the hashtable. Each other item is
                ' refreshed from the hashtable only while its field is not flagged as overwritten,
                ' and those flags still hold their state from before this row. The flags are reset
                ' from this row only after the texts are set.
                If furikomiKozaId = 1 Then
                    '1行目
                    bankShitenInfo40(1) = NullReplace.NStr(tempHash("BankName")).TrimEnd()
                    If Me.txtBankNameFurigana1.IsOverWrite = False Then
                        bankShitenInfo40(2) = NullReplace.NStr(tempHash("BankNameFurigana")).TrimEnd()
                    End If
                    If Me.txtShitenCode1.IsOverWrite = False Then
                        bankShitenInfo40(3) = NullReplace.NStr(tempHash("ShitenCode")).TrimEnd()
                    End If
                    If Me.txtShitenName1.IsOverWrite = False Then
                        bankShitenInfo40(4) = NullReplace.NStr(tempHash("ShitenName")).TrimEnd()
                    End If
                    If Me.txtShitenNameFurigana1.IsOverWrite = False Then
                        bankShitenInfo40(5) = NullReplace.NStr(tempHash("ShitenNameFurigana")).TrimEnd()
                    End If
                    ' A DBNull bank code is passed through as DBNull.Value here. Slot 2 instead
                    ' tests for an empty string and sets Nothing.
                    If row.NBankCode Is DBNull.Value Then
                        Me.txtBankCode1.DBValue = DBNull.Value
                    Else
                        Me.txtBankCode1.DBValue = NullReplace.NStr(row.NBankCode).TrimEnd()
                    End If
                    Me.txtBankName1.Text = bankShitenInfo40(1)
                    '銀行名称フリガナ
                    Me.txtBankNameFurigana1.Text = Me.SetItem(NullReplace.NBool(KozaData(i).NBankNameFuriganaKbn), NullReplace.NStr(KozaData(i).NBankNameFurigana).TrimEnd(), bankShitenInfo40(2))
                    ' The value just shown is copied into a form-level field. It is held
                    ' separately from the control's text.
                    tempBankNameFurigana1 = txtBankNameFurigana1.Text
                    '銀行支店コード
                    Me.txtShitenCode1.Text = Me.SetItem(NullReplace.NBool(KozaData(i).NShitenCodeKbn), NullReplace.NStr(KozaData(i).NShitenCode).TrimEnd(), bankShitenInfo40(3))
                    tempShitenCode1 = txtShitenCode1.Text
                    '銀行支店名称
                    Me.txtShitenName1.Text = Me.SetItem(NullReplace.NBool(KozaData(i).NShitenNameKbn), NullReplace.NStr(KozaData(i).NShitenName).TrimEnd(), bankShitenInfo40(4))
                    tempShitenName1 = txtShitenName1.Text
                    '銀行支店名称フリガナ
                    Me.txtShitenNameFurigana1.Text = Me.SetItem(NullReplace.NBool(KozaData(i).NShitenNameFuriganaKbn), NullReplace.NStr(KozaData(i).NShitenNameFurigana).TrimEnd(), bankShitenInfo40(5))
                    tempShitenNameFurigana1 = txtShitenNameFurigana1.Text
                    '預金種別
                    Me.cboKozaShubetsu1.Text = Me.SetKozaShubetsuConv(NullReplace.NStr(row.NKozaShubetsu), 2)
                    '口座番号
                    Me.txtKozaCode1.Text = NullReplace.NStr(row.NKozaCode).TrimEnd()
                    '口座名称
                    Me.txtKozaName1.Text = NullReplace.NStr(row.NKozaName).TrimEnd()
                    '口座名称フリガナ
                    Me.txtKozaNameFurigana1.Text = NullReplace.NStr(row.NKozaNameFurigana).TrimEnd()

                    '区分データの設定
                    Me.txtBankNameFurigana1.IsOverWrite = NullReplace.NBool(KozaData(i).NBankNameFuriganaKbn)
                    ' These flags are set last so that a later save writes them back to the Kbn
                    ' columns. A True flag makes the next load keep the stored value instead of
                    ' the lookup.
                    Me.txtShitenCode1.IsOverWrite = NullReplace.NBool(KozaData(i).NShitenCodeKbn)
                    Me.txtShitenName1.IsOverWrite = NullReplace.NBool(KozaData(i).NShitenNameKbn)
                    Me.txtShitenNameFurigana1.IsOverWrite = NullReplace.NBool(KozaData(i).NShitenNameFuriganaKbn)

                End If
                ' Slot 2 follows the same steps as slot 1, and also loads the transfer amount into
                ' txtFurikomi2.
                If furikomiKozaId = 2 Then
                    '2行目
                    bankShitenInfo40(1) = NullReplace.NStr(tempHash("BankName")).TrimEnd()
                    If Me.txtBankNameFurigana2.IsOverWrite = False Then
                        bankShitenInfo40(2) = NullReplace.NStr(tempHash("BankNameFurigana")).TrimEnd()
                    End If
                    If Me.txtShitenCode2.IsOverWrite = False Then
                        bankShitenInfo40(3) = NullReplace.NStr(tempHash("ShitenCode")).TrimEnd()
                    End If
                    If Me.txtShitenName2.IsOverWrite = False Then
                        bankShitenInfo40(4) = NullReplace.NStr(tempHash("ShitenName")).TrimEnd()
                    End If
                    If Me.txtShitenNameFurigana2.IsOverWrite = False Then
                        bankShitenInfo40(5) = NullReplace.NStr(tempHash("ShitenNameFurigana")).TrimEnd()
                    End If
                    ' An empty or null bank code clears the field with Nothing instead of
                    ' DBNull.Value.
                    If String.Empty.Equals(NullReplace.NStr(row.NBankCode).TrimEnd()) Then
                        Me.txtBankCode2.DBValue = Nothing
                    Else
                        Me.txtBankCode2.DBValue = NullReplace.NStr(row.NBankCode).TrimEnd()
                    End If
                    Me.txtBankName2.Text = bankShitenInfo40(1)
                    '銀行名称フリガナ
                    Me.txtBankNameFurigana2.Text = Me.SetItem(NullReplace.NBool(KozaData(i).NBankNameFuriganaKbn), NullReplace.NStr(KozaData(i).NBankNameFurigana).TrimEnd(), bankShitenInfo40(2))
                    ' The displayed slot-2 bank kana is copied into its form-level field.
                    tempBankNameFurigana2 = txtBankNameFurigana2.Text
                    '銀行支店コード
                    Me.txtShitenCode2.Text = Me.SetItem(NullReplace.NBool(KozaData(i).NShitenCodeKbn), NullReplace.NStr(KozaData(i).NShitenCode).TrimEnd(), bankShitenInfo40(3))
                    tempShitenCode2 = txtShitenCode2.Text
                    '銀行支店名称
                    Me.txtShitenName2.Text = Me.SetItem(NullReplace.NBool(KozaData(i).NShitenNameKbn), NullReplace.NStr(KozaData(i).NShitenName).TrimEnd(), bankShitenInfo40(4))
                    tempShitenName2 = txtShitenName2.Text
                    '銀行支店名称フリガナ
                    Me.txtShitenNameFurigana2.Text = Me.SetItem(NullReplace.NBool(KozaData(i).NShitenNameFuriganaKbn), NullReplace.NStr(KozaData(i).NShitenNameFurigana).TrimEnd(), bankShitenInfo40(5))
                    tempShitenNameFurigana2 = txtShitenNameFurigana2.Text
                    '預金種別
                    Me.cboKozaShubetsu2.Text = Me.SetKozaShubetsuConv(NullReplace.NStr(row.NKozaShubetsu), 2)
                    '口座番号
                    Me.txtKozaCode2.Text = NullReplace.NStr(row.NKozaCode).TrimEnd()
                    '口座名称
                    Me.txtKozaName2.Text = NullReplace.NStr(row.NKozaName).TrimEnd()
                    '口座名称フリガナ
                    Me.txtKozaNameFurigana2.Text = NullReplace.NStr(row.NKozaNameFurigana).TrimEnd()
                    '振込金額
                    Me.txtFurikomi2.DBValue = NullReplace.NDec(row.NFurikomi)

                    '区分データの設定
                    Me.txtBankNameFurigana2.IsOverWrite = NullReplace.NBool(KozaData(i).NBankNameFuriganaKbn)
                    ' These mirror the row's Kbn columns into the slot-2 fields, as in slot 1.
                    Me.txtShitenCode2.IsOverWrite = NullReplace.NBool(KozaData(i).NShitenCodeKbn)
                    Me.txtShitenName2.IsOverWrite = NullReplace.NBool(KozaData(i).NShitenNameKbn)
                    Me.txtShitenNameFurigana2.IsOverWrite = NullReplace.NBool(KozaData(i).NShitenNameFuriganaKbn)
                End If
            Next
        End If
    End Sub
#End Region

#Region "移送"

    ''' <summary>
    ''' 画面のデータをデータテーブルに反映する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub FormSave()
        ' Any exception is reported through NkyCommon and then swallowed, so rows updated before
        ' the failure keep their new values.
        Try
            ' With no rows loaded there is nothing to update.
            If Me.NkyShainFurikomiKozaInfo.Length = 0 Then
                Return
            End If
            ' Rows are updated in place. Nothing is added or removed.
            For i As Integer = 0 To Me.NkyShainFurikomiKozaInfo.Length - 1
                Dim row As M_NkyShainFurikomiKozaRow = Me.NkyShainFurikomiKozaInfo(i)
                ' Only rows whose NKyuyoShoyoKbn trims to "2" are changed. All other rows keep
                ' their values.
                If "2".Equals(NullReplace.NStr(row.NKyuyoShoyoKbn).TrimEnd()) Then
                    '振込銀行ID
                    If String.Empty.Equals(Me.txtFurikomiBankID.Text) Then
                        row.NFurikomiBankID = DBNull.Value
                    Else
                        row.NFurikomiBankID = Me.furikomiBankID
                    End If
                    '振込口座ID＝1
                    If 1 = NullReplace.NInt(row.NFurikomiKozaID) Then
                        '銀行コード
                        row.NBankCode = Me.SetDBNull(Me.txtBankCode1.Text.TrimEnd)
                        '銀行名称
                        row.NBankName = Me.SetDBNull(Me.txtBankName1.Text.TrimEnd)
                        '銀行名称フリガナ
                        row.NBankNameFurigana = Me.SetDBNull(NkyCommon.ChangeYouon(Me.txtBankNameFurigana1.Text.TrimEnd()))
                        '支店コード
                        row.NShitenCode = Me.SetDBNull(Me.txtShitenCode1.Text.TrimEnd)
                        '支店名称
                        row.NShitenName = Me.SetDBNull(Me.txtShitenName1.Text.TrimEnd)
                        '支店名称フリガナ
                        row.NShitenNameFurigana = Me.SetDBNull(NkyCommon.ChangeYouon(Me.txtShitenNameFurigana1.Text.TrimEnd()))
                        '預金種別
                        row.NKozaShubetsu = Me.SetDBNull(Me.SetKozaShubetsuConv(Me.cboKozaShubetsu1.Text.TrimEnd(), 1))
                        '口座番号
                        row.NKozaCode = Me.SetDBNull(Me.txtKozaCode1.Text.TrimEnd)
                        '口座名称
                        row.NKozaName = Me.SetDBNull(Me.txtKozaName1.Text.TrimEnd)
                        '口座名称フリガナ
                        row.NKozaNameFurigana = Me.SetDBNull(NkyCommon.ChangeYouon(Me.txtKozaNameFurigana1.Text.TrimEnd))
                        '区分データの設定
                        row.NBankNameFuriganaKbn = Me.txtBankNameFurigana1.IsOverWrite
                        ' The overwrite flags are saved so the next load knows which stored values
                        ' to keep.
                        row.NShitenCodeKbn = Me.txtShitenCode1.IsOverWrite
                        row.NShitenNameKbn = Me.txtShitenName1.IsOverWrite
                        row.NShitenNameFuriganaKbn = Me.txtShitenNameFurigana1.IsOverWrite
                    End If
                    '振込口座ID＝2
                    If 2 = NullReplace.NInt(row.NFurikomiKozaID) Then
                        '銀行コード
                        row.NBankCode = Me.SetDBNull(Me.txtBankCode2.Text.TrimEnd)
                        '銀行名称
                        row.NBankName = Me.SetDBNull(Me.txtBankName2.Text.TrimEnd)
                        '銀行名称フリガナ
                        row.NBankNameFurigana = Me.SetDBNull(NkyCommon.ChangeYouon(Me.txtBankNameFurigana2.Text.TrimEnd()))
                        '支店コード
                        row.NShitenCode = Me.SetDBNull(Me.txtShitenCode2.Text.TrimEnd)
                        '支店名称
                        row.NShitenName = Me.SetDBNull(Me.txtShitenName2.Text.TrimEnd)
                        '支店名称フリガナ
                        row.NShitenNameFurigana = Me.SetDBNull(NkyCommon.ChangeYouon(Me.txtShitenNameFurigana2.Text.TrimEnd()))
                        '預金種別
                        row.NKozaShubetsu = Me.SetDBNull(Me.SetKozaShubetsuConv(Me.cboKozaShubetsu2.Text.TrimEnd(), 1))
                        '口座番号
                        row.NKozaCode = Me.SetDBNull(Me.txtKozaCode2.Text.TrimEnd)
                        '口座名称
                        row.NKozaName = Me.SetDBNull(Me.txtKozaName2.Text.TrimEnd)
                        '口座名称フリガナ
                        row.NKozaNameFurigana = Me.SetDBNull(NkyCommon.ChangeYouon(Me.txtKozaNameFurigana2.Text.TrimEnd))
                        '区分データの設定
                        row.NBankNameFuriganaKbn = Me.txtBankNameFurigana2.IsOverWrite
                        ' The Kbn columns are taken from the slot-2 fields' overwrite flags, as in
                        ' slot 1.
                        row.NShitenCodeKbn = Me.txtShitenCode2.IsOverWrite
                        row.NShitenNameKbn = Me.txtShitenName2.IsOverWrite
                        row.NShitenNameFuriganaKbn = Me.txtShitenNameFurigana2.IsOverWrite
                        '振込額
                        row.NFurikomi = Me.SetDBNull(NullReplace.NDec(Me.txtFurikomi2.Text.TrimEnd))
                    End If
                End If
            Next
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 項目が存在すれば項目を返し、存在しなければ店ベースを返す
    ''' </summary>
    ''' <param name="kbnFlag">項目区分フラグ（真：項目存在、偽：項目無し)</param>
    ''' <param name="KozaItem">口座テーブルの項目値</param>
    ''' <param name="shitenItem">支店テーブルの項目値</param>
    ''' <returns>不整合区分に応じた項目の値</returns>
    ''' <remarks></remarks>
    Private Function SetItem(ByVal kbnFlag As Boolean, ByVal KozaItem As String, ByVal shitenItem As String) As String

        ' The flag decides which source wins. For example, SetItem(True, "A", "B") returns "A",
        ' and SetItem(False, "A", "B") returns "B", even when "B" is empty.
        If kbnFlag = True Then
            Return KozaItem
        End If

        Return shitenItem
    End Function

    ''' <summary>
    ''' 預金種別のコードと名称を切り替える
    ''' </summary>
    ''' <param name="input">切り替え対象文字列（コードか名称）</param>
    ''' <param name="isflag">切り替えフラグ（1ならコードを取得、2なら名称を取得）</param>
    ''' <returns>変換後の文字列（失敗した場合は空の文字列）</returns>
    ''' <remarks></remarks>
    Private Function SetKozaShubetsuConv(ByVal input As String, ByVal isflag As Integer) As String
        ' With isflag 1 a name becomes a code, and with isflag 2 a code becomes a name. Any other
        ' isflag, or any input that does not match exactly, returns an empty string. For example,
        ' input "4" with isflag 2 gives STR_TYOTIKU, while input "3" gives "".
        Dim conv As String = String.Empty
        If isflag = 1 Then
            Select Case input
                ' The name constants map to codes 1, 2 and 4. These must match the Case values in
                ' the isflag-2 branch below so that a value survives a load and save.
                Case Me.STR_FUCHUU
                    conv = "1"
                Case Me.STR_TOUZA
                    conv = "2"
                Case Me.STR_TYOTIKU
                    conv = "4"
            End Select
        End If
        ' Code-to-name is the direction used when loading rows into the screen.
        If isflag = 2 Then
            Select Case input
                Case "1"
                    conv = STR_FUCHUU
                Case "2"
                    conv = STR_TOUZA
                Case "4"
                    conv = STR_TYOTIKU
            End Select
        End If
        Return conv
    End Function

    ''' <summary>
    ''' 空の項目の場合にDBNullを設定
    ''' </summary>
    ''' <param name="input">対象項目</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function SetDBNull(ByVal input As Object) As Object
        ' Only an actual empty string becomes DBNull.Value. Nothing and non-string values, such as
        ' the Decimal passed for the transfer amount, are returned unchanged, so a zero amount
        ' stays 0.
        If Not String.Empty.Equals(input) Then
            Return input
        End If
        Return DBNull.Value
    End Function

#End Region

#Region "コントロールイベント"

    ''' <summary>
    ''' シフトJIS変換イベント
    ''' </summary>
    ''' <param name="sender">呼び出し元コントロール</param>
    ''' <param name="e">シフトJIS変換後の文字列</param>
    ''' <remarks>シフトJISに変換された新たな文字列をtmpへ格納</remarks>
    ''' <history>
    ''' 2015/07/30 Extendシフトjis対応
    ''' </history>
    Private Sub ShitenNameFurigana1_ResultString(ByVal sender As Object, ByVal e As GrapeCity.Win.Input.ResultStringEventArgs) Handles shitenNameFurigana1.ResultString
        ' Each ResultString event appends its text to the form-level field, which is never cleared
        ' here, so text builds up across events.
        Me.tmpShitenNameFurigana1 = Me.tmpShitenNameFurigana1 & e.ReadString
    End Sub

    ''' <summary>
    ''' This appends each result string to the account-kana buffer for slot 1, the same way as the
    ''' branch-kana handler.
    ''' </summary>
    Private Sub KozaNameFurigana1_ResultString(ByVal sender As Object, ByVal e As GrapeCity.Win.Input.ResultStringEventArgs) Handles kozaNameFurigana1.ResultString
        Me.tmpKozaNameFurigana1 = Me.tmpKozaNameFurigana1 & e.ReadString
    End Sub

    ''' <summary>
    ''' This appends each result string to the branch-kana buffer for slot 2.
    ''' </summary>
    Private Sub ShitenNameFurigana2_ResultString(ByVal sender As Object, ByVal e As GrapeCity.Win.Input.ResultStringEventArgs) Handles shitenNameFurigana2.ResultString
        Me.tmpShitenNameFurigana2 = Me.tmpShitenNameFurigana2 & e.ReadString
    End Sub

    ''' <summary>
    ''' This appends each result string to the account-kana buffer for slot 2.
    ''' </summary>
    Private Sub KozaNameFurigana2_ResultString(ByVal sender As Object, ByVal e As GrapeCity.Win.Input.ResultStringEventArgs) Handles kozaNameFurigana2.ResultString
        Me.tmpKozaNameFurigana2 = Me.tmpKozaNameFurigana2 & e.ReadString
    End Sub

#End Region

End Class
