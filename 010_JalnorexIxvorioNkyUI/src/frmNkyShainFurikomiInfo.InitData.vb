' Fills this partial form's transfer-account page from account rows that are already loaded, and
' clears it again. InitData first puts the employee code, name, department and status on screen
' through setLbl. It then walks NkyShainFurikomiKozaInfo. Rows with NKyuyoShoyoKbn "1" fill the
' account 1 and account 2 panels and the bank lookup fields. Rows with "2" are compared with what
' those panels hold at that moment, and the result picks optShoyoKoza1 or optShoyoKoza2. Last, it
' fills the txtShoyo display and sets the employee-code and F7/F8 controls by processMode.
' ClearInfo empties the same controls and the temp values that InitData saves beside them.
Option Explicit On

Imports Jalnorex.Ixvorio.Nky.Data.NkyShainFurikomiKozaData
Imports Jalnorex.Ixvorio.Framework.Library

Partial Public Class frmNkyShainFurikomiInfo
  Inherits frmNkyTreePageBase

#Region "初期値抽出処理"

  ''' <summary>
  ''' DBから値取得・表示
  ''' </summary>
  ''' <remarks></remarks>
  Private Sub InitData()

    ' Any exception in the steps below goes to ShowExceptionMessage. The controls keep whatever
    ' was already written, so the page can be left partly filled.
    Try
      ' If ParentForm is not a frmNkyShainInfoInput, CType throws InvalidCastException and the
      ' catch block handles it. Every parent call below needs this cast to succeed.
      Dim nkyShainInfoInput As frmNkyShainInfoInput = CType(ParentForm, frmNkyShainInfoInput)
      Dim fKozaID As Integer = 0
      ' Read from the parent form first and kept in a form field. Nothing else in this method
      ' reads it.
      syaYinNyuyokuKodoHosiki = nkyShainInfoInput.GetSyaYinNyuyokuKodoHosiki()
      Dim shoyodsp As String = String.Empty
      Dim furikomiKozaID As Integer = 0
      Dim furikomiBankID As String = String.Empty
      Dim bankCode As String = String.Empty
      Dim shitenCode As String = String.Empty
      ' SHOYO_KOZA_1 (False) means "no matching flag-2 row seen" and SHOYO_KOZA_2 (True) means
      ' "matched". Both flags start unmatched.
      Const SHOYO_KOZA_1 As Boolean = False
      Const SHOYO_KOZA_2 As Boolean = True
      Dim flgS1 As Boolean = SHOYO_KOZA_1
      Dim flgS2 As Boolean = SHOYO_KOZA_1

      'ラベル表示
      setLbl()

      '抽出結果を画面にセットする

      ' 値がある場合、コントロールに設定
      If 0 < NkyShainFurikomiKozaInfo.Length Then

        ' Rows are handled in array order. That order matters: the flag-2 checks further down read
        ' control text that earlier flag-1 rows have written.
        For j = 0 To NkyShainFurikomiKozaInfo.Length - 1

          Dim shainFurikomiKozaInfo As M_NkyShainFurikomiKozaRow = NkyShainFurikomiKozaInfo(j)

          'データ取得
          furikomiKozaID = NullReplace.NInt(shainFurikomiKozaInfo.NFurikomiKozaID)
          ' TrimEnd on each value means a padded "1 " or "2 " still matches the plain flag strings
          ' compared below.
          shoyodsp = NullReplace.NStr(shainFurikomiKozaInfo.NKyuyoShoyoKbn).TrimEnd
          furikomiBankID = NullReplace.NStr(shainFurikomiKozaInfo.NFurikomiBankID).TrimEnd
          bankCode = NullReplace.NStr(shainFurikomiKozaInfo.NBankCode).TrimEnd
          shitenCode = NullReplace.NStr(shainFurikomiKozaInfo.NShitenCode).TrimEnd

          '表示有り
          If "1".Equals(shoyodsp) Then

            Dim bankShitenTable As Hashtable
            ' The master bank/branch record for this row's codes. Its fields go into
            ' bankShitenInfo40 and act as the fallback values handed to SetItem.
            bankShitenTable = NkyCommon.GetBankShitenInfo(Me.bankShitenData, bankCode, shitenCode)

            'カーソル有りの場合
            If Not String.Empty.Equals(furikomiBankID) AndAlso 0 < Me.NkyFurikomiBankInfo(furikomiBankID).Length Then
              ' Every bank row under this ID overwrites the same three lookup controls and
              ' furikomiBankID, so the last row in the array is the one left on screen.
              For i = 0 To Me.NkyFurikomiBankInfo(furikomiBankID).Length - 1
                Dim furikomiBankData As Nky.Data.NkyFurikomiBankData.M_NkyFurikomiBankRow = _
                Me.NkyFurikomiBankInfo(furikomiBankID)(i)
                '銀行検索コントロール（一覧用）
                Me.txtFurikomiBankID.DBValue = String.Concat(NullReplace.NStr(furikomiBankData.NBankCode).TrimEnd, _
                                                             NullReplace.NStr(furikomiBankData.NShitenCode).TrimEnd)
                Me.txtShitenName.Text = String.Concat(NullReplace.NStr(furikomiBankData.NBankName).TrimEnd, _
                                                      NullReplace.NStr(furikomiBankData.NShitenName).TrimEnd)
                Me.txtKozaCode.Text = String.Concat(SetKozaShubetsuConv(NullReplace.NStr(furikomiBankData.NKozaShubetsu).TrimEnd, 2), _
                                                    NullReplace.NStr(furikomiBankData.NKozaCode).TrimEnd)
                ' The string ID is stored as an integer through NInt. ClearInfo sets it back to 0.
                Me.furikomiBankID = NullReplace.NInt(furikomiBankID)
              Next
            End If

            ' Slot layout: 0 bank code, 1 bank name, 2 bank furigana, 3 branch code, 4 branch
            ' name, 5 branch furigana. The array is rewritten for every flag-1 row, so after the
            ' loop it holds the last such row's master data.
            Me.bankShitenInfo40(0) = NullReplace.NStr(bankShitenTable("BankCode")).TrimEnd
            Me.bankShitenInfo40(1) = NullReplace.NStr(bankShitenTable("BankName")).TrimEnd
            Me.bankShitenInfo40(2) = NullReplace.NStr(bankShitenTable("BankNameFurigana")).TrimEnd
            Me.bankShitenInfo40(3) = NullReplace.NStr(bankShitenTable("ShitenCode")).TrimEnd
            Me.bankShitenInfo40(4) = NullReplace.NStr(bankShitenTable("ShitenName")).TrimEnd
            Me.bankShitenInfo40(5) = NullReplace.NStr(bankShitenTable("ShitenNameFurigana")).TrimEnd

            ' Only koza IDs 1 and 2 have panels. A flag-1 row with any other ID still fills
            ' bankShitenInfo40 and the lookup fields, but no panel.
            If 1 = furikomiKozaID Then
              '口座ID=1の場合
              If shainFurikomiKozaInfo.NBankCode Is DBNull.Value Then
                ' A null bank code is passed on as DBNull rather than an empty string, so the
                ' control keeps the no-value state.
                Me.txtBankCode1.DBValue = DBNull.Value
              Else
                Me.txtBankCode1.DBValue = NullReplace.NStr(shainFurikomiKozaInfo.NBankCode).TrimEnd
              End If

              '銀行名
              Me.txtBankName1.Text = bankShitenInfo40(1)
              '銀行名（フリカナ）
              Me.txtBankNameFurigana1.Text = _
                SetItem(NullReplace.NBool(Me.NkyShainFurikomiKozaInfo(j).NBankNameFuriganaKbn),
                        NullReplace.NStr(Me.NkyShainFurikomiKozaInfo(j).NBankNameFurigana).TrimEnd,
                        Me.bankShitenInfo40(2))
              '画面項目と識別フラグの整合性取りを行うためにフリガナの値を退避する
              Me.tempBankNameFurigana1 = Me.txtBankNameFurigana1.Text

              '支店コード（テキストのみ）
              Me.txtShitenCode1.Text = _
                SetItem(NullReplace.NBool(Me.NkyShainFurikomiKozaInfo(j).NShitenCodeKbn),
                        NullReplace.NStr(Me.NkyShainFurikomiKozaInfo(j).NShitenCode).TrimEnd,
                        Me.bankShitenInfo40(3))
              '画面項目と識別フラグの整合性取りを行うためにコードの値を退避する
              Me.tempShitenCode1 = Me.txtShitenCode1.Text
              '支店名
              Me.txtShitenName1.Text = _
               SetItem(NullReplace.NBool(Me.NkyShainFurikomiKozaInfo(j).NShitenNameKbn),
                       NullReplace.NStr(Me.NkyShainFurikomiKozaInfo(j).NShitenName).TrimEnd,
                       Me.bankShitenInfo40(4))
              '画面項目と識別フラグの整合性取りを行うためにコードの値を退避する
              Me.tempShitenName1 = Me.txtShitenName1.Text
              '支店名（フリカナ）
              Me.txtShitenNameFurigana1.Text = _
                  SetItem(NullReplace.NBool(Me.NkyShainFurikomiKozaInfo(j).NShitenNameFuriganaKbn),
                          NullReplace.NStr(Me.NkyShainFurikomiKozaInfo(j).NShitenNameFurigana).TrimEnd,
                          Me.bankShitenInfo40(5))
              '画面項目と識別フラグの整合性取りを行うためにコードの値を退避する
              Me.tempShitenNameFurigana1 = Me.txtShitenNameFurigana1.Text

              ' Uses the same SetKozaShubetsuConv mode 2 as the flag-2 comparison below. The combo
              ' text and the converted row value are then produced by one conversion and can be
              ' compared.
              Me.cboKozaShubetsu1.Text = SetKozaShubetsuConv(NullReplace.NStr(shainFurikomiKozaInfo.NKozaShubetsu).TrimEnd, 2) ' 全角表示へ
              Me.txtKozaCode1.Text = NullReplace.NStr(shainFurikomiKozaInfo.NKozaCode).TrimEnd
              Me.txtKozaName1.Text = NullReplace.NStr(shainFurikomiKozaInfo.NKozaName).TrimEnd
              Me.txtKozaNameFurigana1.Text = NullReplace.NStr(shainFurikomiKozaInfo.NKozaNameFurigana).TrimEnd

              'テキストボックスの上書き許可フラグを設定
              Me.txtBankNameFurigana1.IsOverWrite = NullReplace.NBool(Me.NkyShainFurikomiKozaInfo(j).NBankNameFuriganaKbn)
              ' Each IsOverWrite takes the same Kbn flag that was handed to SetItem above. The
              ' field's overwrite permission and the value chosen for it therefore follow one
              ' flag.
              Me.txtShitenCode1.IsOverWrite = NullReplace.NBool(Me.NkyShainFurikomiKozaInfo(j).NShitenCodeKbn)
              Me.txtShitenName1.IsOverWrite = NullReplace.NBool(Me.NkyShainFurikomiKozaInfo(j).NShitenNameKbn)
              Me.txtShitenNameFurigana1.IsOverWrite = NullReplace.NBool(Me.NkyShainFurikomiKozaInfo(j).NShitenNameFuriganaKbn)

            End If
            ' This is a separate If, not an ElseIf, but a row has one ID so at most one panel is
            ' filled per row.
            If 2 = furikomiKozaID Then
              '口座ID=2の場合
              If shainFurikomiKozaInfo.NBankCode Is DBNull.Value Then
                Me.txtBankCode2.DBValue = DBNull.Value
              Else
                Me.txtBankCode2.DBValue = NullReplace.NStr(shainFurikomiKozaInfo.NBankCode).TrimEnd
              End If

              '銀行名
              Me.txtBankName2.Text = bankShitenInfo40(1)
              '銀行名（フリカナ）
              Me.txtBankNameFurigana2.Text = _
                  SetItem(NullReplace.NBool(Me.NkyShainFurikomiKozaInfo(j).NBankNameFuriganaKbn),
                          NullReplace.NStr(Me.NkyShainFurikomiKozaInfo(j).NBankNameFurigana).TrimEnd,
                          Me.bankShitenInfo40(2))
              '画面項目と識別フラグの整合性取りを行うためにフリガナの値を退避する
              Me.tempBankNameFurigana2 = Me.txtBankNameFurigana2.Text
              '支店コード（テキストのみ）
              Me.txtShitenCode2.Text = _
                 SetItem(NullReplace.NBool(Me.NkyShainFurikomiKozaInfo(j).NShitenCodeKbn),
                         NullReplace.NStr(Me.NkyShainFurikomiKozaInfo(j).NShitenCode).TrimEnd,
                         Me.bankShitenInfo40(3))
              '画面項目と識別フラグの整合性取りを行うためにコードの値を退避する
              Me.tempShitenCode2 = Me.txtShitenCode2.Text
              '支店名
              Me.txtShitenName2.Text = _
                  SetItem(NullReplace.NBool(Me.NkyShainFurikomiKozaInfo(j).NShitenNameKbn),
                          NullReplace.NStr(Me.NkyShainFurikomiKozaInfo(j).NShitenName).TrimEnd,
                          Me.bankShitenInfo40(4))
              '画面項目と識別フラグの整合性取りを行うためにコードの値を退避する
              Me.tempShitenName2 = Me.txtShitenName2.Text
              '支店名（フリカナ）
              Me.txtShitenNameFurigana2.Text = _
                  SetItem(NullReplace.NBool(Me.NkyShainFurikomiKozaInfo(j).NShitenNameFuriganaKbn),
                          NullReplace.NStr(Me.NkyShainFurikomiKozaInfo(j).NShitenNameFurigana).TrimEnd,
                          Me.bankShitenInfo40(5))
              '画面項目と識別フラグの整合性取りを行うためにコードの値を退避する
              Me.tempShitenNameFurigana2 = Me.txtShitenNameFurigana2.Text

              Me.cboKozaShubetsu2.Text = SetKozaShubetsuConv(NullReplace.NStr(shainFurikomiKozaInfo.NKozaShubetsu).TrimEnd, 2) ' 全角表示へ
              Me.txtKozaCode2.Text = NullReplace.NStr(shainFurikomiKozaInfo.NKozaCode).TrimEnd
              Me.txtKozaName2.Text = NullReplace.NStr(shainFurikomiKozaInfo.NKozaName).TrimEnd
              Me.txtKozaNameFurigana2.Text = NullReplace.NStr(shainFurikomiKozaInfo.NKozaNameFurigana).TrimEnd
              ' The amount field exists only on panel 2. Account 1 has no amount to show.
              Me.txtFurikomi2.DBValue = NullReplace.NDec(shainFurikomiKozaInfo.NFurikomi)

              'テキストボックスの上書き許可フラグを設定
              Me.txtBankNameFurigana2.IsOverWrite = NullReplace.NBool(Me.NkyShainFurikomiKozaInfo(j).NBankNameFuriganaKbn)
              Me.txtShitenCode2.IsOverWrite = NullReplace.NBool(Me.NkyShainFurikomiKozaInfo(j).NShitenCodeKbn)
              Me.txtShitenName2.IsOverWrite = NullReplace.NBool(Me.NkyShainFurikomiKozaInfo(j).NShitenNameKbn)
              Me.txtShitenNameFurigana2.IsOverWrite = NullReplace.NBool(Me.NkyShainFurikomiKozaInfo(j).NShitenNameFuriganaKbn)

            End If
          End If

          '表示無しの場合
          If "2".Equals(shoyodsp) Then
            ' For account 1, a flag-2 row matches only if bank code, branch code, branch name,
            ' account type, account number and holder name all equal the text now in panel 1. Any
            ' one difference leaves flgS1 unmatched.
            If 1 = furikomiKozaID Then
              If Me.txtBankCode1.Text.Equals(NullReplace.NStr(shainFurikomiKozaInfo.NBankCode).TrimEnd) _
                AndAlso Me.txtShitenCode1.Text.Equals(NullReplace.NStr(shainFurikomiKozaInfo.NShitenCode).TrimEnd) _
                AndAlso Me.txtShitenName1.Text.Equals(NullReplace.NStr(shainFurikomiKozaInfo.NShitenName).TrimEnd) _
                AndAlso Me.cboKozaShubetsu1.Text.Equals(SetKozaShubetsuConv(NullReplace.NStr(shainFurikomiKozaInfo.NKozaShubetsu).TrimEnd, 2)) _
                      AndAlso Me.txtKozaCode1.Text.Equals(NullReplace.NStr(shainFurikomiKozaInfo.NKozaCode).TrimEnd) _
                      AndAlso Me.txtKozaName1.Text.Equals(NullReplace.NStr(shainFurikomiKozaInfo.NKozaName).TrimEnd) Then
                flgS1 = SHOYO_KOZA_2
              End If
            End If

            ' Account 2 uses the same test plus the transfer amount, compared as integers through
            ' NInt on both sides.
            If 2 = furikomiKozaID Then
              If Me.txtBankCode2.Text.Equals(NullReplace.NStr(shainFurikomiKozaInfo.NBankCode).TrimEnd) _
                AndAlso Me.txtShitenCode2.Text.Equals(NullReplace.NStr(shainFurikomiKozaInfo.NShitenCode).TrimEnd) _
                AndAlso Me.txtShitenName2.Text.Equals(NullReplace.NStr(shainFurikomiKozaInfo.NShitenName).TrimEnd) _
                AndAlso Me.cboKozaShubetsu2.Text.Equals(SetKozaShubetsuConv(NullReplace.NStr(shainFurikomiKozaInfo.NKozaShubetsu).TrimEnd, 2)) _
                      AndAlso Me.txtKozaCode2.Text.Equals(NullReplace.NStr(shainFurikomiKozaInfo.NKozaCode).TrimEnd) _
                      AndAlso Me.txtKozaName2.Text.Equals(NullReplace.NStr(shainFurikomiKozaInfo.NKozaName).TrimEnd) _
                      AndAlso NullReplace.NInt(Me.txtFurikomi2.Text) = NullReplace.NInt(shainFurikomiKozaInfo.NFurikomi) Then
                flgS2 = SHOYO_KOZA_2
              End If
            End If
          End If
        Next
        ' Both accounts must have a matching flag-2 row to select option 1. Example: flgS1 True
        ' and flgS2 False selects optShoyoKoza2, and so does a set of rows with no flag-2 rows at
        ' all. With zero rows this block is skipped, so the option keeps its earlier state.
        If SHOYO_KOZA_2 = flgS1 AndAlso SHOYO_KOZA_2 = flgS2 Then
          optShoyoKoza1.Checked = True
        Else
          optShoyoKoza2.Checked = True
        End If
      End If

      '給与賞与支払口座選択ボタン制御
      If optShoyoKoza1.Checked Then
        ' With option 1 the set button is disabled and both display boxes are emptied.
        btnShoyoSet.Enabled = False
        txtShoyoShitenName.Text = String.Empty
        txtShoyoKoza.Text = String.Empty
      End If
      ' A separate If, so if neither option is checked both blocks are skipped and the button and
      ' display boxes keep their state.
      If optShoyoKoza2.Checked Then
        btnShoyoSet.Enabled = True

        ' With no rows, the branch display is built from bankShitenInfo40 slots 1 and 4. Those
        ' are not set by this call, and txtShoyoKoza is not touched here.
        If 0 = NkyShainFurikomiKozaInfo.Length Then
          txtShoyoShitenName.Text = bankShitenInfo40(1) & bankShitenInfo40(4)
        Else
          ' Only koza ID 1 rows are read here. A flag-1 row fills the display and the loop goes
          ' on. A flag-2 row fills it and ends the loop. So a flag-2 row wins over any flag-1 row,
          ' and among flag-1 rows the last one wins.
          For i = 0 To NkyShainFurikomiKozaInfo.Length - 1
            Dim shainFurikomiKozaInfo As M_NkyShainFurikomiKozaRow = NkyShainFurikomiKozaInfo(i)
            If 1 = NullReplace.NInt(shainFurikomiKozaInfo.NFurikomiKozaID) Then
              If "1".Equals(NullReplace.NStr(shainFurikomiKozaInfo.NKyuyoShoyoKbn).TrimEnd) Then
                ' The branch name comes from the row's ShitenName member, not NShitenName as used
                ' elsewhere.
                txtShoyoShitenName.Text = String.Concat(NullReplace.NStr(shainFurikomiKozaInfo.NBankName).TrimEnd, _
                                                        NullReplace.NStr(shainFurikomiKozaInfo.ShitenName).TrimEnd)
                ' The account text is the converted account type followed directly by the account
                ' number, the same layout as txtKozaCode above.
                txtShoyoKoza.Text = String.Concat(SetKozaShubetsuConv(NullReplace.NStr(NkyShainFurikomiKozaInfo(i).NKozaShubetsu).TrimEnd, 2), _
                                                  NullReplace.NStr(NkyShainFurikomiKozaInfo(i).NKozaCode).TrimEnd)
              ElseIf "2".Equals(NullReplace.NStr(shainFurikomiKozaInfo.NKyuyoShoyoKbn).TrimEnd) Then
                txtShoyoShitenName.Text = String.Concat(NullReplace.NStr(shainFurikomiKozaInfo.NBankName).TrimEnd, _
                                                        NullReplace.NStr(shainFurikomiKozaInfo.ShitenName).TrimEnd)
                txtShoyoKoza.Text = String.Concat(SetKozaShubetsuConv(NullReplace.NStr(NkyShainFurikomiKozaInfo(i).NKozaShubetsu).TrimEnd, 2), _
                                                  NullReplace.NStr(NkyShainFurikomiKozaInfo(i).NKozaCode).TrimEnd)
                ' Stops at the first flag-2 row for account 1, so later rows cannot overwrite it.
                Exit For
              End If
            End If
          Next
        End If
      End If

      '個人進度管理で更新ボタン（追加処理）もしくは確写を行った場合、活性化の処理変更とコントロール値退避を行う
      If 1 = processMode Then
        '活性化の設定を地の状態に戻す
        Me.txtShainCode.ReadOnly = True
        ' processMode 1: the employee code becomes read-only with this background colour, and
        ' F7/F8 and the three employee-status options are disabled.
        Me.txtShainCode.BackColor = Color.FromArgb(220, 210, 255)
        nkyShainInfoInput.UclBaseFunctionControl.F7Enabled = False
        nkyShainInfoInput.UclBaseFunctionControl.F8Enabled = False
        Me.optShainSentaku1.Enabled = False
        Me.optShainSentaku2.Enabled = False
        Me.optShainSentaku3.Enabled = False
      ElseIf 2 = processMode Then
        '前社員を求めるボタンと次社員を求めるボタンを利用可能にする
        Me.txtShainCode.BackColor = Color.FromArgb(255, 255, 192)
        ' processMode 2 undoes every setting of mode 1. Any other processMode value leaves these
        ' controls as they are.
        Me.txtShainCode.ReadOnly = False
        nkyShainInfoInput.UclBaseFunctionControl.F7Enabled = True
        nkyShainInfoInput.UclBaseFunctionControl.F8Enabled = True
        Me.optShainSentaku1.Enabled = True
        Me.optShainSentaku2.Enabled = True
        Me.optShainSentaku3.Enabled = True

        ' Both parent calls get kanriID and the three status options. They run after the options
        ' are enabled, so anything they change on those options is the final state.
        nkyShainInfoInput.ProcessMaeShain(kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)
        nkyShainInfoInput.ProcessCigiShain(kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)


      End If

    Catch ex As Exception
      ' Errors are reported here instead of being passed up to the caller.
      NkyCommon.ShowExceptionMessage(ex)
    End Try

  End Sub

  ''' <summary>
  ''' Resets the temp values, the bank lookup fields, every panel 1 and panel 2 field and the
  ''' txtShoyo display. The IsOverWrite flags and bankShitenInfo40 are not touched, so they keep the
  ''' values from the last InitData.
  ''' </summary>
  Private Sub ClearInfo()
    '名前（フリカナ）
    tempBankNameFurigana1 = String.Empty
    '支店コード（テキストのみ）
    tempShitenCode1 = String.Empty
    '支店名
    tempShitenName1 = String.Empty
    '支店名（フリカナ）
    tempShitenNameFurigana1 = String.Empty
    '名前（フリカナ）
    tempBankNameFurigana2 = String.Empty
    '支店コード（テキストのみ）
    tempShitenCode2 = String.Empty
    '支店名
    tempShitenName2 = String.Empty
    '支店名（フリカナ）
    tempShitenNameFurigana2 = String.Empty

    ' DBValue is set to DBNull and then Text is set empty below, so both the value and the shown
    ' text of the lookup field are cleared.
    Me.txtFurikomiBankID.DBValue = DBNull.Value
    Me.txtShitenName.Text = String.Empty
    Me.txtKozaCode.Text = String.Empty
    ' Resets the stored bank ID that InitData sets from the bank row loop.
    furikomiBankID = 0

    ' Repeats the clearing of txtShitenName and txtKozaCode done just above, and also clears the
    ' lookup field's visible text.
    Me.txtFurikomiBankID.Text = String.Empty
    Me.txtShitenName.Text = String.Empty
    Me.txtKozaCode.Text = String.Empty

    '銀行NO．
    Me.txtBankCode1.Text = String.Empty
    '銀行名
    Me.txtBankName1.Text = String.Empty
    '銀行名（フリカナ）
    Me.txtBankNameFurigana1.Text = String.Empty
    '支店コード（テキストのみ）
    Me.txtShitenCode1.Text = String.Empty
    '支店名
    Me.txtShitenName1.Text = String.Empty
    '支店名（フリカナ）
    Me.txtShitenNameFurigana1.Text = String.Empty
    '口座種別
    Me.cboKozaShubetsu1.Text = String.Empty
    '口座番号
    Me.txtKozaCode1.Text = String.Empty
    '口座名義
    Me.txtKozaName1.Text = String.Empty
    '口座名義（フリカナ）
    Me.txtKozaNameFurigana1.Text = String.Empty

    '銀行NO．
    Me.txtBankCode2.Text = String.Empty
    '銀行名
    Me.txtBankName2.Text = String.Empty
    '銀行名（フリカナ）
    Me.txtBankNameFurigana2.Text = String.Empty
    '支店コード（テキストのみ）
    Me.txtShitenCode2.Text = String.Empty
    '支店名
    Me.txtShitenName2.Text = String.Empty
    '支店名（フリカナ）
    Me.txtShitenNameFurigana2.Text = String.Empty
    '口座種別
    Me.cboKozaShubetsu2.Text = String.Empty
    '口座番号
    Me.txtKozaCode2.Text = String.Empty
    '口座名義
    Me.txtKozaName2.Text = String.Empty
    '口座名義（フリカナ）
    Me.txtKozaNameFurigana2.Text = String.Empty
    '振込金額（数値）
    Me.txtFurikomi2.Text = String.Empty

    ' Option 1 is the cleared default. If InitData later gets zero rows it does not change the
    ' option, so option 1 stays selected.
    optShoyoKoza1.Checked = True
    txtShoyoShitenName.Text = String.Empty
    txtShoyoKoza.Text = String.Empty
  End Sub

  ''' <summary>
  ''' ラベル要素設定
  ''' </summary>
  ''' <remarks></remarks>
  Private Sub setLbl()

    ' Same cast as in InitData. This method runs inside InitData's Try, so a wrong parent type is
    ' handled there.
    Dim nkyShainInfoInput As frmNkyShainInfoInput = CType(ParentForm, frmNkyShainInfoInput)
    '社員コード
    txtShainCode.Text = nkyShainInfoInput.GetShainCode(NullReplace.NStr(kanriID))
    ' Makes a second identical GetShainCode call for the Code field, rather than reusing the text
    ' box value.
    Code = nkyShainInfoInput.GetShainCode(NullReplace.NStr(kanriID))
    '氏名
    lblShainName.Text = nkyShainInfoInput.GetShainName(NullReplace.NStr(txtShainCode.DBValue))
    '部課名
    lblBukaName.Text = nkyShainInfoInput.GetBukaName(nkyShainInfoInput.GetBukaCode(NullReplace.NStr(kanriID)))

    '社員区分
    If 0 = nkyShainInfoInput.shainStatus Then
      ' shainStatus 0, 1 and 2 select status options 1, 2 and 3. Any other value selects none, and
      ' the options keep their earlier state.
      optShainSentaku1.Checked = True
    End If
    ' These are separate Ifs; only one can match because shainStatus holds a single value.
    If 1 = nkyShainInfoInput.shainStatus Then
      optShainSentaku2.Checked = True
    End If
    If 2 = nkyShainInfoInput.shainStatus Then
      optShainSentaku3.Checked = True
    End If

  End Sub


#End Region



End Class
