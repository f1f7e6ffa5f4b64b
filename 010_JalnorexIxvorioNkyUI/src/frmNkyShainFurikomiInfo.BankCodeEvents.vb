' Event handlers of the employee bank-transfer page keep several things in step with the data
' tables the form holds: the two bank/branch code pairs (suffix 1 and 2), the transfer bank ID box
' and the bonus-account display. Leaving a code box looks the codes up in bankShitenData through
' NkyCommon.GetBankShitenInfo and fills the name and kana boxes. Any box whose IsOverWrite flag is
' set is skipped, so hand-entered values survive. The branch and kana boxes also switch the parent
' form's F5 key between the overwrite-switch caption on Enter and disabled on Leave. The bonus
' radio buttons and button read shainFurikomiKozaData through the NkyShainFurikomiKozaInfo
' property, which re-selects and re-sorts rows on every access. Most handlers catch their own
' exceptions and pass them to NkyCommon.ShowExceptionMessage, so a failure shows a message and the
' event ends.
Imports Jalnorex.Ixvorio.Nky.Data.NkyShainFurikomiKozaData
Imports Jalnorex.Ixvorio.Nky.Data.NkyFurikomiBankData
Imports Jalnorex.Ixvorio.Nky.Data.NkyBankShitenData
Imports GrapeCity.Win

Partial Public Class frmNkyShainFurikomiInfo
    Inherits frmNkyTreePageBase

#Region "ローカルNkyShainFurikomiInfo定義"
#End Region

#Region "ローカルフィールド定義"
#End Region

#Region "ガイド表示イベント"
    ''' <summary>
    ''' 銀行コード２にフォーカスが入った時に銀行ガイドを表示します
    ''' </summary>
    ''' <param name="sender">呼び出し元オブジェクト</param>
    ''' <param name="e">イベントパラメータ</param>
    Private Sub txtBankCode2_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles txtBankCode2.Enter
        ' guideFlg is form-level state and is set to 3 before the guide is created, so anything
        ' that reads it during or after ShowGuide sees that value.
        Try
            'ガイドフラグを更新する
            guideFlg = 3
            'ガイド初期化
            Dim helpDataBuka As New DataSet
            ' The guide gets its own DataSet, filled by Merge from bankShitenData, so it works on
            ' a separate container rather than on the form's DataSet object.
            helpDataBuka.Merge(bankShitenData)
            'ガイドパラメータに格納
            guiBuka = New NkyJalnorexGuide2(Me,
                                              NkyJalnorexGuide2.Shurui.Ginnkou,
                                              helpDataBuka)
            guiBuka.MyDataHolder = New NkyJalnorexGuide2DataHolder
            guiBuka.MyDataHolder.ParmInterface = Me
            ' BankCodeFull is the bank code followed directly by the branch code, e.g. bank "0001"
            ' and branch "234" give "0001234"; an empty branch box leaves just the bank code.
            guiBuka.BankCodeFull = txtBankCode2.Text + txtShitenCode2.Text
            ' The cast to Control holds because this handler is wired only to txtBankCode2.Enter,
            ' so the guide targets that box.
            guiBuka.TargetControl = CType(sender, Global.System.Windows.Forms.Control)
            ' Once ShowGuide has returned, the box's shortcut table is replaced: the four
            ' Ctrl+numpad keys get action value 1024, while Enter and Shift+Enter move focus
            ' forward and back; this runs on every entry into the box.
            guiBuka.ShowGuide(NkyJalnorexGuide2.ReturnKubun.Others)
            '銀行名は作成時の為複数キー無効
            txtBankCode2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(
            {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"},
            {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Catch ex As Exception
            ' An exception from the guide or its setup ends the handler here, and the shortcut
            ' replacement that follows ShowGuide is then skipped.
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region "Enterイベント"
    ''' <summary>
    ''' 給与用・賞与用口座検索表示ラジオボタンの制御を行います
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub optShoyoKoza1_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles optShoyoKoza1.Enter
        ' Choosing the first option disables the bonus-setting button and blanks both bonus
        ' display boxes; no table data is touched.
        Try
            btnShoyoSet.Enabled = False
            txtShoyoShitenName.Text = String.Empty
            txtShoyoKoza.Text = String.Empty

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
    ''' <summary>
    ''' "賞与設定有"
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub optShoyoKoza2_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles optShoyoKoza2.Enter
        ' Choosing the second option enables the bonus button and then fills the two display boxes
        ' from the employee account rows.
        Try
            btnShoyoSet.Enabled = True
            ' NkyShainFurikomiKozaInfo runs a fresh Select on each reference; with no rows the
            ' boxes are blanked and the handler ends.
            If 0 = NkyShainFurikomiKozaInfo.Length Then
                txtShoyoShitenName.Text = String.Empty
                txtShoyoKoza.Text = String.Empty
                Exit Sub
            Else
                ' Rows arrive sorted by KyuyoShoyoKbn, then by FurikomiKozaID, so all kbn "1" rows
                ' are visited before any kbn "2" row.
                For i As Integer = 0 To NkyShainFurikomiKozaInfo.Length - 1
                    With NkyShainFurikomiKozaInfo(i)
                        ' Only rows whose NFurikomiKozaID is 1 are shown. A kbn "1" row fills the
                        ' boxes but the loop goes on, while a kbn "2" row fills them and stops.
                        ' Example: rows (1, ID 1) and (2, ID 1) end with the kbn 2 row shown; with
                        ' only (1, ID 1) the salary row stays.
                        If 1 = Framework.Library.NullReplace.NInt(.NFurikomiKozaID) Then
                            If "1".Equals(Framework.Library.NullReplace.NStr(.NKyuyoShoyoKbn).TrimEnd) Then
                                '給与
                                txtShoyoShitenName.Text = Framework.Library.NullReplace.NStr(.NBankName).TrimEnd + Framework.Library.NullReplace.NStr(.ShitenName).TrimEnd
                                ' The account text is the SetKozaShubetsuConv result for the
                                ' trimmed account type (mode 2) followed by the trimmed account
                                ' code; the name box is bank name plus branch name with no
                                ' separator.
                                txtShoyoKoza.Text = SetKozaShubetsuConv(Framework.Library.NullReplace.NStr(NkyShainFurikomiKozaInfo(i).NKozaShubetsu).TrimEnd, 2) + Framework.Library.NullReplace.NStr(NkyShainFurikomiKozaInfo(i).NKozaCode).TrimEnd
                            ElseIf "2".Equals(Framework.Library.NullReplace.NStr(.NKyuyoShoyoKbn).TrimEnd) Then
                                '賞与
                                txtShoyoShitenName.Text = Framework.Library.NullReplace.NStr(.NBankName).TrimEnd + Framework.Library.NullReplace.NStr(.ShitenName).TrimEnd
                                txtShoyoKoza.Text = SetKozaShubetsuConv(Framework.Library.NullReplace.NStr(NkyShainFurikomiKozaInfo(i).NKozaShubetsu).TrimEnd, 2) + Framework.Library.NullReplace.NStr(NkyShainFurikomiKozaInfo(i).NKozaCode).TrimEnd
                                ' Leaving at the first matching kbn "2" row means a later kbn "2"
                                ' row with ID 1 never replaces it.
                                Exit For
                            End If
                        End If
                    End With
                Next
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region "Clickイベント"
    ''' <summary>
    ''' 賞与設定をクリックします
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks>
    ''' 賞与設定ボタンをクリックする前に、そのときの社員情報を確定させます。
    ''' 確定できるかどうかを、処理の初期に判定します。
    ''' 確定できない場合は、本処理を中断します。
    ''' </remarks>
    Private Sub btnShoyoSet_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnShoyoSet.Click
        Try
            Dim PageSaveResult As Boolean

            '必須チェック
            If ValidatedShainFurikomiInfo() = False Then Exit Sub
            'ページ保存
            PageSaveResult = PageSave()
            If PageSaveResult = False Then
                Exit Sub
            End If
            '振込口座情報賞与設定画面
            Framework.UI.FormController.Instance.ShowDialog(New frmNkyShainFurikomiShoyoInfo(), ParentForm, Nothing)
            '賞与口座コードの再設定
            If 0 = NkyShainFurikomiKozaInfo.Length Then
                txtShoyoShitenName.Text = String.Empty
                txtShoyoKoza.Text = String.Empty
                Exit Sub
            Else
                ' Unlike the second option's Enter handler, there is no FurikomiKozaID filter
                ' here. Every kbn "1" row overwrites the boxes in turn, and the first kbn "2" row
                ' wins and ends the handler. Example: rows (1, ID 1), (1, ID 2) show the ID 2 row;
                ' adding (2, ID 5) shows that row instead.
                For i As Integer = 0 To NkyShainFurikomiKozaInfo.Length - 1
                    With NkyShainFurikomiKozaInfo(i)
                        If "1".Equals(Framework.Library.NullReplace.NStr(.NKyuyoShoyoKbn).TrimEnd) Then
                            txtShoyoShitenName.Text = Framework.Library.NullReplace.NStr(.NBankName).TrimEnd + Framework.Library.NullReplace.NStr((NkyShainFurikomiKozaInfo(i).ShitenName)).TrimEnd
                            txtShoyoKoza.Text = SetKozaShubetsuConv(Framework.Library.NullReplace.NStr(NkyShainFurikomiKozaInfo(i).NKozaShubetsu).TrimEnd, 2) + Framework.Library.NullReplace.NStr(NkyShainFurikomiKozaInfo(i).NKozaCode).TrimEnd
                        ElseIf "2".Equals(Framework.Library.NullReplace.NStr(.NKyuyoShoyoKbn).TrimEnd) Then
                            txtShoyoShitenName.Text = Framework.Library.NullReplace.NStr(.NBankName).TrimEnd + Framework.Library.NullReplace.NStr((NkyShainFurikomiKozaInfo(i).ShitenName)).TrimEnd
                            txtShoyoKoza.Text = SetKozaShubetsuConv(Framework.Library.NullReplace.NStr(NkyShainFurikomiKozaInfo(i).NKozaShubetsu).TrimEnd, 2) + Framework.Library.NullReplace.NStr(NkyShainFurikomiKozaInfo(i).NKozaCode).TrimEnd
                            ' Exit Sub ends the handler at once; nothing follows the loop, so it
                            ' has the same effect as leaving the loop.
                            Exit Sub
                        End If
                    End With
                Next
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region "汎用メソッド定義"
    ''' <summary>
    ''' テキストボックスにカーソルが入った時に、F5キーのテキストとEnable状態を有効にします
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub txtBankShitenName_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles _
            txtBankNameFurigana1.Enter,
            txtShitenName1.Enter,
            txtShitenNameFurigana1.Enter,
            txtShitenCode1.Enter,
            txtBankNameFurigana2.Enter,
            txtShitenName2.Enter,
            txtShitenNameFurigana2.Enter,
            txtShitenCode2.Enter
        '一時カナのクリア
        tempBankNameFurigana1 = String.Empty
        ' Both pairs' temporary kana values are cleared whenever any of the eight listed boxes
        ' gains focus, whichever pair that box belongs to.
        tempBankNameFurigana2 = String.Empty
        '上書保存モード切替を有効にする。
        SetFunctionKey(True)
    End Sub
    ''' <summary>
    ''' テキストボックスからカーソルが抜けた時に、F5キーのテキストとEnable状態を無効にします
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub txtBankShitenName_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles _
            txtBankNameFurigana1.Leave,
            txtShitenName1.Leave,
            txtShitenNameFurigana1.Leave,
            txtShitenCode1.Leave,
            txtBankNameFurigana2.Leave,
            txtShitenName2.Leave,
            txtShitenNameFurigana2.Leave,
            txtShitenCode2.Leave
        '上書保存モード切替を無効にする。
        SetFunctionKey(False)
    End Sub
    ''' <summary>
    ''' 支店コード１からフォーカスが離れた時に入力チェックを行います。
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks>CheckKigyoDataを使用しない関連項目補完チェック</remarks>
    Private Sub txtShitenCode1_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtShitenCode1.Leave
        ' Both codes are trimmed at the end before the lookup, so trailing blanks in either box do
        ' not stop a match.
        Try
            '支店コード、銀行コードの正規化を行う。
            Dim BankCodeForSelect As String = Framework.Library.NullReplace.NStr(txtBankCode1.Text).TrimEnd
            Dim shitenCodeForSelect As String = Framework.Library.NullReplace.NStr((txtShitenCode1.Text)).TrimEnd

            ' GetBankShitenInfo returns a Hashtable keyed by the names read below; a Hashtable
            ' indexer gives Nothing for an absent key rather than throwing.
            Dim hs As Hashtable = NkyCommon.GetBankShitenInfo(bankShitenData, BankCodeForSelect, shitenCodeForSelect)
            '銀行名を設定する。
            txtBankName1.Text = Framework.Library.NullReplace.NStr(hs("BankName")).TrimEnd
            ' The bank name is always replaced, but the kana and branch name boxes are written
            ' only when IsOverWrite is off. The branch code box itself is not rewritten here,
            ' unlike in txtBankCode1_Leave.
            If Not txtBankNameFurigana1.IsOverWrite Then
                txtBankNameFurigana1.Text = Framework.Library.NullReplace.NStr(hs("BankNameFurigana")).TrimEnd
            End If
            '支店名を設定する。
            If Not txtShitenName1.IsOverWrite Then
                txtShitenName1.Text = Framework.Library.NullReplace.NStr(hs("ShitenName")).TrimEnd
            End If
            '支店カナ名１を設定する。
            If Not txtShitenNameFurigana1.IsOverWrite Then
                txtShitenNameFurigana1.Text = Framework.Library.NullReplace.NStr(hs("ShitenNameFurigana")).TrimEnd
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
    ''' <summary>
    ''' 支店コード２からフォーカスが離れた時に入力チェックを行います。
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks>CheckKigyoDataを使用しない関連項目補完チェック</remarks>
    Private Sub txtShitenCode2_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtShitenCode2.Leave
        ' Same lookup as txtShitenCode1_Leave, applied to the second bank/branch pair and its own
        ' overwrite flags.
        Try
            '支店コード、銀行コードの正規化を行う。
            Dim BankCodeForSelect As String = Framework.Library.NullReplace.NStr(txtBankCode2.Text).TrimEnd
            Dim shitenCodeForSelect As String = Framework.Library.NullReplace.NStr((txtShitenCode2.Text)).TrimEnd

            Dim hs As Hashtable = NkyCommon.GetBankShitenInfo(bankShitenData, BankCodeForSelect, shitenCodeForSelect)
            '銀行名を設定する。
            txtBankName2.Text = Framework.Library.NullReplace.NStr(hs("BankName")).TrimEnd
            If Not txtBankNameFurigana2.IsOverWrite Then
                txtBankNameFurigana2.Text = Framework.Library.NullReplace.NStr(hs("BankNameFurigana")).TrimEnd
            End If
            '支店名を設定する。
            If Not txtShitenName2.IsOverWrite Then
                txtShitenName2.Text = Framework.Library.NullReplace.NStr(hs("ShitenName")).TrimEnd
            End If
            '支店カナ名２を設定する。
            If Not txtShitenNameFurigana2.IsOverWrite Then
                txtShitenNameFurigana2.Text = Framework.Library.NullReplace.NStr(hs("ShitenNameFurigana")).TrimEnd
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
    ''' <summary>
    ''' 振込先銀行IDが離れる時に処理を行います
    ''' </summary>
    ''' <param name="sender">オブジェクト</param>
    ''' <param name="e">イベントパラメータ</param>
    Private Sub txtFurikomiBankID_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtFurikomiBankID.Leave
        ' The back color goes back to RGB (255, 255, 192) on every leave, before the ID is checked
        ' and whatever the outcome.
        Try
            '表示色を標準に戻す
            txtFurikomiBankID.BackColor = Color.FromArgb(255, 255, 192)

            ' Only a seven-character ID, counted untrimmed, is looked up. It splits into a
            ' four-character bank code and a three-character branch code, e.g. "0005123" gives
            ' bank "0005" and branch "123". Any other length, empty included, clears the boxes.
            If txtFurikomiBankID.Text.Length = 7 Then
                '画面テキストボックス再設定
                Dim bankCode As String = txtFurikomiBankID.Text.Substring(0, 4)
                Dim shitenCode As String = txtFurikomiBankID.Text.Substring(4, 3)
                ' The codes go inside single quotes in a DataTable.Select filter on
                ' furikomiBankData, so BankCode and ShitenCode are matched as string literals.
                Dim bankRows() As M_NkyFurikomiBankRow =
                    CType(furikomiBankData.M_NkyFurikomiBank.Select("BankCode = '" + bankCode + "' AND ShitenCode = '" + shitenCode + "'"),
                        M_NkyFurikomiBankRow())
                If 0 < bankRows.Length Then
                    ' The first matching row wins; the display is bank name plus branch name
                    ' without trimming, and furikomiBankID keeps that row's FurikomiBankID.
                    txtShitenName.Text = Framework.Library.NullReplace.NStr(bankRows(0)("BankName")) + Framework.Library.NullReplace.NStr(bankRows(0)("ShitenName"))
                    furikomiBankID = Framework.Library.NullReplace.NInt(bankRows(0)("FurikomiBankID"))
                Else
                    ' No match resets like a wrong length: the ID box's DBValue becomes DBNull,
                    ' the name and account boxes get empty strings, and furikomiBankID drops to 0.
                    txtFurikomiBankID.Text = String.Empty
                    txtShitenName.Text = String.Empty
                    txtKozaCode.Text = String.Empty
                    txtFurikomiBankID.DBValue = DBNull.Value
                    txtShitenName.DBValue = String.Empty
                    txtKozaCode.DBValue = String.Empty
                    furikomiBankID = 0

                End If
            Else
                ' Same reset as the no-match branch, so a short or overlong ID leaves no earlier
                ' bank ID in furikomiBankID.
                txtFurikomiBankID.Text = String.Empty
                txtShitenName.Text = String.Empty
                txtKozaCode.Text = String.Empty
                txtFurikomiBankID.DBValue = DBNull.Value
                txtShitenName.DBValue = String.Empty
                txtKozaCode.DBValue = String.Empty
                furikomiBankID = 0
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
    ''' <summary>
    ''' 銀行コード１が空になった時に関連項目をクリアします
    ''' </summary>
    Private Sub txtBankCode1_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtBankCode1.TextChanged
        Try
            ' Runs on every text change, including ones made by code, but acts only once the
            ' trimmed code is empty. The bank name is always blanked, and the other four boxes,
            ' branch code included, only when their overwrite flag is off.
            If String.Empty.Equals(Framework.Library.NullReplace.NStr(txtBankCode1.Text).TrimEnd) Then
                txtBankName1.Text = String.Empty
                If Not txtBankNameFurigana1.IsOverWrite Then
                    txtBankNameFurigana1.Text = String.Empty
                End If
                If Not txtShitenCode1.IsOverWrite Then
                    txtShitenCode1.Text = String.Empty
                End If
                If Not txtShitenName1.IsOverWrite Then
                    txtShitenName1.Text = String.Empty
                End If
                If Not txtShitenNameFurigana1.IsOverWrite Then
                    txtShitenNameFurigana1.Text = String.Empty
                End If
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
    ''' <summary>
    ''' 銀行コードがフォーカスを失った時の処理を行います。
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks>CheckKigyoDataを使用しない関連項目補完チェック</remarks>
    Private Sub txtBankCode1_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtBankCode1.Leave
        Try
            ' The lookup runs only for exactly four characters, counted without trimming, so "123"
            ' or "12345" take the Else branch and blank the related boxes. Here the codes are
            ' passed untrimmed, unlike in txtShitenCode1_Leave.
            If txtBankCode1.Text.Length = 4 Then
                Dim BankCodeForSelect As String = txtBankCode1.Text
                Dim shitenCodeForSelect As String = txtShitenCode1.Text
                Dim hs As Hashtable = NkyCommon.GetBankShitenInfo(bankShitenData, BankCodeForSelect, shitenCodeForSelect)

                '銀行名１を設定する。
                txtBankName1.Text = Framework.Library.NullReplace.NStr(hs("BankName")).TrimEnd
                '銀行カナ名１を設定する。
                If Not txtBankNameFurigana1.IsOverWrite Then
                    txtBankNameFurigana1.Text = Framework.Library.NullReplace.NStr(hs("BankNameFurigana")).TrimEnd
                End If
                '支店コードを設定する。
                If Not txtShitenCode1.IsOverWrite Then
                    ' The lookup also supplies a branch code, which is written back into
                    ' txtShitenCode1 unless that box is in overwrite mode.
                    txtShitenCode1.Text = Framework.Library.NullReplace.NStr(hs("ShitenCode")).TrimEnd
                End If
                '支店名を設定する。
                If Not txtShitenName1.IsOverWrite Then
                    txtShitenName1.Text = Framework.Library.NullReplace.NStr(hs("ShitenName")).TrimEnd
                End If
                '支店カナ名１を設定する。
                If Not txtShitenNameFurigana1.IsOverWrite Then
                    txtShitenNameFurigana1.Text = Framework.Library.NullReplace.NStr(hs("ShitenNameFurigana")).TrimEnd
                End If
            Else
                ' The clearing matches txtBankCode1_TextChanged, so a code of the wrong length
                ' leaves no name behind from an earlier lookup.
                txtBankName1.Text = String.Empty
                If Not txtBankNameFurigana1.IsOverWrite Then
                    txtBankNameFurigana1.Text = String.Empty
                End If
                If Not txtShitenCode1.IsOverWrite Then
                    txtShitenCode1.Text = String.Empty
                End If
                If Not txtShitenName1.IsOverWrite Then
                    txtShitenName1.Text = String.Empty
                End If
                If Not txtShitenNameFurigana1.IsOverWrite Then
                    txtShitenNameFurigana1.Text = String.Empty
                End If
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
    ''' <summary>
    ''' 銀行コード２が空になった時に関連項目をクリアします
    ''' </summary>
    Private Sub txtBankCode2_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtBankCode2.TextChanged
        Try
            ' Same clearing rule as txtBankCode1_TextChanged, for the second pair's boxes and
            ' flags.
            If String.Empty.Equals(Framework.Library.NullReplace.NStr(txtBankCode2.Text).TrimEnd) Then
                txtBankName2.Text = String.Empty
                If Not txtBankNameFurigana2.IsOverWrite Then
                    txtBankNameFurigana2.Text = String.Empty
                End If
                If Not txtShitenCode2.IsOverWrite Then
                    txtShitenCode2.Text = String.Empty
                End If
                If Not txtShitenName2.IsOverWrite Then
                    txtShitenName2.Text = String.Empty
                End If
                If Not txtShitenNameFurigana2.IsOverWrite Then
                    txtShitenNameFurigana2.Text = String.Empty
                End If
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
    ''' <summary>
    ''' 銀行コードがフォーカスを失った時の処理を行います。
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks>CheckKigyoDataを使用しない関連項目補完チェック</remarks>
    Private Sub txtBankCode2_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtBankCode2.Leave
        Try
            ' Same four-character rule, untrimmed lookup and branch-code write-back as
            ' txtBankCode1_Leave, applied to the second pair.
            If txtBankCode2.Text.Length = 4 Then
                Dim BankCodeForSelect As String = txtBankCode2.Text
                Dim shitenCodeForSelect As String = txtShitenCode2.Text
                Dim hs As Hashtable = NkyCommon.GetBankShitenInfo(bankShitenData, BankCodeForSelect, shitenCodeForSelect)

                '銀行名２を設定する。
                txtBankName2.Text = Framework.Library.NullReplace.NStr(hs("BankName")).TrimEnd
                '銀行カナ名２を設定する。
                If Not txtBankNameFurigana2.IsOverWrite Then
                    txtBankNameFurigana2.Text = Framework.Library.NullReplace.NStr(hs("BankNameFurigana")).TrimEnd
                End If
                '支店コードを設定する。
                If Not txtShitenCode2.IsOverWrite Then
                    txtShitenCode2.Text = Framework.Library.NullReplace.NStr(hs("ShitenCode")).TrimEnd
                End If
                '支店名を設定する。
                If Not txtShitenName2.IsOverWrite Then
                    txtShitenName2.Text = Framework.Library.NullReplace.NStr(hs("ShitenName")).TrimEnd
                End If
                '支店カナ名２を設定する。
                If Not txtShitenNameFurigana2.IsOverWrite Then
                    txtShitenNameFurigana2.Text = Framework.Library.NullReplace.NStr(hs("ShitenNameFurigana")).TrimEnd
                End If
            Else
                txtBankName2.Text = String.Empty
                If Not txtBankNameFurigana2.IsOverWrite Then
                    txtBankNameFurigana2.Text = String.Empty
                End If
                If Not txtShitenCode2.IsOverWrite Then
                    txtShitenCode2.Text = String.Empty
                End If
                If Not txtShitenName2.IsOverWrite Then
                    txtShitenName2.Text = String.Empty
                End If
                If Not txtShitenNameFurigana2.IsOverWrite Then
                    txtShitenNameFurigana2.Text = String.Empty
                End If
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
    ''' <summary>
    ''' 複数個所の上書切替をまとめて行います
    ''' </summary>
    ''' <remarks>銀行コード１・２個別処理</remarks>
    Private Sub txtShikyubiDay1_OverWriteCheckedChanged() Handles _
            txtBankNameFurigana1.OverWriteCheckedChanged,
            txtShitenName1.OverWriteCheckedChanged,
            txtShitenNameFurigana1.OverWriteCheckedChanged,
            txtShitenCode1.OverWriteCheckedChanged,
            txtBankNameFurigana2.OverWriteCheckedChanged,
            txtShitenName2.OverWriteCheckedChanged,
            txtShitenNameFurigana2.OverWriteCheckedChanged,
            txtShitenCode2.OverWriteCheckedChanged
        ' Any of the eight boxes' overwrite toggles lands here. The handler takes no parameters,
        ' so it cannot tell which box changed, and it always calls UwakagiChange with True.
        Try
            '上書き切り替え処理
            UwakagiChange(True)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 上書き保存モード切替を設定する。
    ''' </summary>
    ''' <param name="flg">上書き保存モード切替を有効にする場合はTrue</param>
    ''' <remarks></remarks>
    Private Sub SetFunctionKey(ByVal flg As Boolean)
        Dim inputForm As frmNkyShainInfoInput

        Try
            ' CType throws if the page is not hosted in a frmNkyShainInfoInput; the catch then
            ' shows the error and leaves the F5 key as it was.
            inputForm = CType(Me.ParentForm, frmNkyShainInfoInput)
            ' True sets the F5 caption to the overwrite-switch text and enables the key; False
            ' blanks the caption and disables it.
            If flg Then
                inputForm.UclBaseFunctionControl.F5KeyText = "上書切替"
            Else
                inputForm.UclBaseFunctionControl.F5KeyText = String.Empty
            End If
            inputForm.UclBaseFunctionControl.F5Enabled = flg
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region "プロパティ"
    ''' <summary>社員給振口座データ</summary>
    Private ReadOnly Property NkyShainFurikomiKozaInfo() As M_NkyShainFurikomiKozaRow()
        Get
            ' Select with an empty filter returns all current rows, since deleted rows are
            ' excluded by default. They are sorted by KyuyoShoyoKbn, then FurikomiKozaID,
            ' ascending. A new array is built on every Get, so each reference inside a loop runs
            ' the Select again.
            Return CType(shainFurikomiKozaData.M_NkyShainFurikomiKoza.Select(String.Empty,
                "KyuyoShoyoKbn, FurikomiKozaID asc"), M_NkyShainFurikomiKozaRow())
        End Get
    End Property
    ''' <summary>銀行検索文字列用プロパティ</summary>
    Private ReadOnly Property NkyFurikomiBankInfo(ByVal targetBankId As String) As M_NkyFurikomiBankRow()
        Get
            ' The ID is wrapped in single quotes and compared with the FURIKOMIBANKID column, and
            ' matching rows are ordered by FurikomiBankID.
            Dim strWork As String = " FURIKOMIBANKID ='" + targetBankId + "' "
            Return CType(furikomiBankData.M_NkyFurikomiBank.Select(strWork, "FurikomiBankID asc"), M_NkyFurikomiBankRow())
        End Get
    End Property
#End Region
End Class
