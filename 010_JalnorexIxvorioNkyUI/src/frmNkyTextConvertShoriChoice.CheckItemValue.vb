Option Explicit On

Imports Jalnorex.Ixvorio.Nky.Data

Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

Imports Jalnorex.Ixvorio.Nky.Data.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway

Imports GrapeCity.Win.MultiRow

Partial Public Class frmNkyTextConvertShoriChoice
    Inherits frmNkyOutputBase

#Region "項目チェック処理"

    ''' <summary>
    ''' 項目チェック処理
    ''' </summary>
    ''' <param name="drItem">項目情報データロウ</param>
    ''' <param name="value">項目データ文字列</param>
    ''' <param name="errMsgs">エラーメッセージ</param>
    ''' <returns>True:正常、False:異常</returns>
    Private Function CheckItemValue(ByVal drItem As NkyTextConvertShoriChoiceItemData.T_NkyTextConvertShoriChoiceItemRow, ByRef value As String, ByVal errMsgs As ArrayList, ByVal rowNo As Integer) As Boolean

        ' Checks one imported value of data row rowNo against the rule for its table and
        ' column, and adds one message to errMsgs for each failure. Returns True only when
        ' this call added nothing.
        Dim drData As NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoiceRow

        ' Holds the text of another item from the same imported row, read while the commute cases
        ' look for a second parking entry. It is set only inside those loops.
        Dim strUpdTarget As String
        ' A zero-based column index into drData, taken from an item's DataListMeisaiID. It starts
        ' at 0 and is changed only by the parking loops of the two commute cases.
        Dim intUpdIndex As Integer = 0

        ' drData is the imported data row being checked, so rowNo must be a valid row index.
        ' The commute cases read the other items of this same row through it.
        drData = mDS.NkyTextConvertShoriChoiceData.T_NkyTextConvertShoriChoice(rowNo)

        ' Receives the rows of the cached commute type table that match one TsukinKbnID. The
        ' commute cases reuse it, first for the value being checked and then for each other item
        ' of the row.
        Dim drArr() As DataRow
        ' Declared outside the Try block so that the Finally block can clear it on every exit
        ' path.
        Dim infLogic As FwkMessageInfoLogicGW

        ' The Try has no Catch. An exception from a lookup, from the row index or from the String
        ' cast goes to the caller after Finally runs, and errMsgs keeps any message added before
        ' the exception.
        Try
            ' An empty value is accepted before any check, so no item is required here. Later
            ' blank tests therefore only ever see values made of spaces. value must not be
            ' Nothing, because Equals is called on it.
            If value.Equals(String.Empty) Then
                ' This return comes before errCnt is taken. It reports True even when errMsgs
                ' already holds messages from earlier items, because an empty value is never
                ' judged.
                Return True
            End If

            ' The gateways are created only after the empty check, so an empty value never
            ' creates them.
            infLogic = New FwkMessageInfoLogicGW

            ' Every existence lookup in this call goes through this single instance. The commute
            ' type table is loaded through a separate instance further down.
            Dim logic As New NkyTextConvertShoriChoiceBusinessLogicGW

            ' Every message carries the ShainCode of the first M_NkyShainInfo row, whatever
            ' rowNo is. That table must hold at least one row, or this line throws.
            Dim shainCode As String = mDS.NkyShainInfoData.M_NkyShainInfo(0).ShainCode
            ' errMsgs may already hold messages for other items. Counting here lets the result
            ' reflect only the messages this call adds.
            Dim errCnt As Integer = errMsgs.Count

            ' drDatas receives the item definition rows chosen by a filter in the two commute
            ' cases. The other items of the same data row are then read through those definitions.
            Dim drDatas() As DataRow
            ' Loop variable for the TsukinKbnID case. It walks the TeikiTsukinKbn item
            ' definitions.
            Dim dr As DataRow
            ' Loop variable for the TeikiTsukinKbn case. It walks the TsukinKbnID definition and
            ' the other TeikiTsukinKbn definitions.
            Dim drD As DataRow


            ' The key is the item's table name and column name joined by a dot, for example
            ' M_NkyShainInfo.Seibetsu. The code lists below compare exact strings, so "01" or
            ' " 1" is rejected where "1" is allowed.
            Select Case drItem.DataKoumokuTable & "." & drItem.DataKoumokuColumn 'テーブル名.項目名

                '外部システム用項目取込対応 2017/01/13
#Region "個人情報"
                ' Code items follow one pattern. A Select lists the allowed strings in an empty
                ' Case, so a listed value does nothing and any other value adds
                ' Nky_Err_ConvertCodeInput. Here "1" passes, while "2" or "x" adds a message.
                Case "M_NkyShainInfo.Seibetsu" '性別区分
                    ' 0:男
                    '1:女
                    Select Case value
                        ' An empty Case body is intentional. It marks the accepted values, so
                        ' adding a value to this list is enough to allow it.
                        Case "0", "1"
                        Case Else
                            ' Each per-item message gets two name and value pairs: ShainCode with
                            ' the first employee's code, and KoumokuName with the item's display
                            ' name. The last pair is left empty.
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select

                ' This limit holds for any byte mix. A value that encodes to 20 bytes passes and
                ' one that encodes to 21 bytes is rejected, whatever its character count.
                Case "M_NkyYakushoku.YakushokuName" '役職名
                    ' Limits are counted in bytes of mSjisEnc, not in characters. A character
                    ' that takes two bytes uses two of the limit, so at most 10 such
                    ' characters fit in 20 bytes.
                    If (mSjisEnc.GetByteCount(value) > 20) Then
                        ' A length failure uses the byte message key instead of the code key, so
                        ' the user sees a different text for an over-long value.
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertByteInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If
                ' OrElse short-circuits, so a value that fails IsInteger, such as "A1", is
                ' rejected without a call to GetJigyoshoCount. Only integer text reaches the
                ' lookup, and a count of zero means the office does not exist.
                Case "M_NkyShainInfo.JigyoshoCode" '事業所コード
                    '事業所存在チェック
                    If (IsInteger(value) <> True) OrElse (logic.GetJigyoshoCount(UserContext, value) = 0) Then
                        ' The same code-input message covers both a non-integer value and an
                        ' unknown office, so the message does not say which test failed.
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If

                ' Here the raw text goes to GetBukaCount with no IsInteger test first, so any
                ' non-empty text, including letters, reaches the lookup. Only a count of zero
                ' rejects it.
                Case "M_NkyShainInfo.BukaCode" '部課コード

                    '部課存在チェック
                    If logic.GetBukaCount(UserContext, value) = 0 Then
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If

                ' Same pattern as the office code. Integer text only, then the employment type
                ' must have a count above zero.
                Case "M_NkyShainInfo.KoyouKbnID" '雇用区分ID
                    '雇用区分存在チェック
                    If (IsInteger(value) <> True) OrElse (logic.GetKoyouKbnCount(UserContext, value) = 0) Then
                        ' One message for either failure, so a non-integer value and an unknown
                        ' type report alike.
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If

                ' Same integer-then-existence pattern, this time through GetShikyuKbnCount.
                Case "M_NkyShainInfo.ShikyuKbnID" '支給区分ID
                    '支給区分存在チェック
                    If (IsInteger(value) <> True) OrElse (logic.GetShikyuKbnCount(UserContext, value) = 0) Then
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If
                ' Only 1, 2 and 3 are allowed. 0 is rejected here, although 0 is valid for many
                ' other flags in this method.
                Case "M_NkyShainInfo.ShiharaiKbn" '支払区分
                    '1:支給
                    '2:控除
                    '3:両方
                    Select Case value
                        Case "1", "2", "3"
                        Case Else
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select

                ' 1 to 4 pass. 0 and 5 are rejected, and so are padded forms such as "01".
                Case "M_NkyShainInfo.ShainStatus" '社員状態区分
                    'パラメタに記載された意味
                    '1:入社前(適用あり)
                    '2:在籍中(適用あり)
                    '3:休職中(適用あり)
                    '4:退職済(適用なし)
                    Select Case value
                        Case "1", "2", "3", "4"
                        Case Else
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select

                ' Unlike the other lookups, this one passes a second key from the item definition,
                ' DataSubKoumokuID, along with the value.
                Case "M_NkyShainFreeKoumoku.FreeKoumokuID"

                    ' The free item is looked up by the item's DataSubKoumokuID together with
                    ' the value, so the same value can be valid for one free item and invalid
                    ' for another.
                    If (IsInteger(value) <> True _
                        OrElse logic.GetFreeKoumokuCount(UserContext _
                        , drItem.DataSubKoumokuID, value) = 0) Then '項目存在チェック
                        '項目存在チェック
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If

                ' Each date is checked on its own. No order between related dates, such as
                ' hire and retirement, is checked here.
                Case "M_NkyShainInfo.Birthday", "M_NkyShainInfo.NyushaYmd", "M_NkyShainInfo.TaishokuYmd" _
                    , "M_NkyShainInfo.KyushokuStartYmd", "M_NkyShainInfo.KyushokuEndYmd" _
                    , "M_NkyShainKyuyoShikyubi.Shikyubi", "M_NkyShainShoyoShikyubi.Shikyubi"  '生年月日、入社年月日、退職年月日、休職開始年月日、休職終了年月日、給与支給日、賞与支給日

                    '日付チェック
                    If IsDateTime(value) <> True Then
                        '日付時エラーメッセージ
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertDateInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If

                ' SetZipText returns text that is tested only against empty. It is not assigned to
                ' anything here, so whether a postal code passes depends entirely on whether that
                ' call returns empty text.
                Case "M_NkyShainInfo.ZipCode"   '郵便番号
                    ' 数字でない場合はエラー
                    ' ハイフンなしだったら、しかも7ケタだったら、5ケタ目以降にハイフンを補う。
                    If UIUtil.SetZipText(value).Equals(String.Empty) Then
                        ' Postal codes have their own message key, Nky_Err_ConvertZipCodeInput,
                        ' instead of the general code or number message.
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertZipCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If

                ' Same pattern as the postal code: the result of SetTelText is tested only for
                ' emptiness and is not stored by this method.
                Case "M_NkyShainInfo.Tel"   '電話番号(自宅)
                    ' 数字でない場合はエラー
                    ' ハイフンなしだったらハイフンを補う。
                    If UIUtil.SetTelText(value).Equals(String.Empty) Then
                        ' Telephone numbers report with their own key, Nky_Err_ConvertTelInput.
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertTelInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If

                ' Name and reading share a 30-byte limit. A value that encodes to 31 bytes is
                ' rejected.
                Case "M_NkyShainInfo.ShainName", "M_NkyShainInfo.ShainNameFurigana"  '社員名、ふりがな

                    '文字数チェック
                    If (mSjisEnc.GetByteCount(value) > 30) Then
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertByteInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If

                ' Both address lines share a 40-byte limit, checked one at a time. Their combined
                ' length is not checked.
                Case "M_NkyShainInfo.Address1", "M_NkyShainInfo.Address2"  '住所１，２

                    '文字数チェック
                    If (mSjisEnc.GetByteCount(value) > 40) Then
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertByteInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If

                ' 0 and 1 pass. Any other text, such as "2" or "Y", is rejected.
                Case "M_NkyShainInfo.ShortTimeWorkKbn"  '短時間正社員フラグ

                    '０:対象者以外（一般）
                    '１:対象者
                    Select Case value
                        Case "0", "1"
                        Case Else
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select

                ' The constant is on the left, but the test is the same as a greater-than check:
                ' 80 bytes pass and 81 bytes are rejected.
                Case "M_NkyShainInfo.TsudoiRiyoshaID"  '通土居ID
                    If (80 < mSjisEnc.GetByteCount(value)) Then
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertByteInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If

                ' 0 to 2 pass and 3 is rejected.
                Case "M_NkyShainInfo.HonShogaiKbn" '本人障害区分

                    '０：なし
                    '１：一般
                    '２：特別
                    Select Case value
                        Case "0", "1", "2"
                        Case Else
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select
                    '2020.03.04 本人寡婦（夫）区分追加
                Case "M_NkyShainInfo.HonKafuKbn" '本人寡婦（夫）区分
                    '０：なし
                    '１：寡婦
                    '２：寡夫
                    '２０２０年分より、更に４：ひとり親が追加

                    If 2020 <= CType(UserContext, UserContextData).Komonsaki.FromJigyoNendo.Year Then
                        ' List for years from 2020 on, 0 to 4.
                        Select Case value
                            Case "0", "1", "2", "3", "4"

                            Case Else
                                errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                        "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                        End Select
                    Else

                        ' List for years before 2020, 0 to 3.
                        Select Case value
                            Case "0", "1", "2", "3"

                            Case Else
                                errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                        "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                        End Select

                    End If

                ' 0 and 1 pass.
                Case "M_NkyShainInfo.HonGakuseiKbn" '本人学生区分
                    '０：なし
                    '１：対象者
                    Select Case value
                        Case "0", "1"
                        Case Else
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select
                ' 0 and 1 pass. Any other code is rejected.
                Case "M_NkyShainHaigusha.HaiKbn" '配偶者区分
                    '０:あり
                    '１：なし
                    Select Case value
                        Case "0", "1"
                        Case Else
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select

                ' 0 and 1 pass.
                Case "M_NkyShainHaigusha.HaiKojoKbn" '配偶者控除区分
                    '０：なし
                    '１：配偶者
                    Select Case value
                        Case "0", "1"
                        Case Else
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select

                Case "M_NkyShainHaigusha.HaiRojinKbn" '配偶者老人区分
                    '0：　非該当 
                    '1：　該　当　 
                    '2：　同居  老親等配偶者 
                    '３：　その他老親等配偶者 
                    Select Case value
                        ' Only 0 to 2 pass. 3 is rejected here even though it is listed above.
                        Case "0", "1", "2"
                        ' A value outside 0 to 2, including "3", adds a code message here.
                        Case Else
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select

                ' 0 to 3 pass and 4 is rejected.
                Case "M_NkyShainHaigusha.HaiShogaiKbn" '配偶者障害区分
                    '0：　非該当 
                    '1：　該　当　
                    '2：　同居  
                    '3：　同居特障 
                    Select Case value
                        Case "0", "1", "2", "3"
                        Case Else
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select

                ' 0 to 5 pass. "6" and any non-digit text are rejected.
                Case "M_NkyShainFuyosha.FuyoKbn" '扶養者区分
                    '扶養区分
                    ' 0:なし 
                    ' 1:母子控除対象
                    ' 2:寡婦控除対象
                    ' 3:勤労学生控除対象 
                    ' 4:災害減免法対象 
                    ' 5:人的控除対象
                    Select Case value
                        Case "0", "1", "2", "3", "4", "5"
                        Case Else
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select

                Case "M_NkyShainFuyosha.FuyoDokyoKbn" '扶養者同居区分

                    '1:雇用
                    '2:2世帯目
                    '3:別居予定
                    Select Case value
                        ' 0 is accepted as well as the listed 1 to 3.
                        Case "0", "1", "2", "3"
                        Case Else
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select

                ' 0 to 3 pass.
                Case "M_NkyShainFuyosha.FuyoShogaiKbn" '扶養者障害区分
                    '失業者区分、特別加算区分
                    '0　なし 
                    '1　一般
                    '2　特別
                    '3　同居特別

                    Select Case value
                        Case "0", "1", "2", "3"
                        Case Else
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select

                ' Each count is checked only for being an integer. The counts are not compared
                ' with each other here.
                Case "M_NkyShainFuyoNinzu.Fuyosu", "M_NkyShainFuyoNinzu.GensenFuyosu", "M_NkyShainFuyoNinzu.FuyoTotal" _
                    , "M_NkyShainFuyoNinzu.FuyoTokuteisu", "M_NkyShainFuyoNinzu.FuyoRojinsu", "M_NkyShainFuyoNinzu.FuyoRoshinsu" _
                    , "M_NkyShainFuyoNinzu.FuyoRoshingaisu", "M_NkyShainFuyoNinzu.FuyoShogaiTotal", "M_NkyShainFuyoNinzu.FuyoShogaiTokuSu" _
                    , "M_NkyShainFuyoNinzu.FuyoShogaiDotokuSu" '扶養者数、源泉扶養数、扶養総数、特定扶養数、老人扶養数、老親、老親内数、障害扶養総数、障害扶養特別数、障害扶養同特数
                    ' 数字チェック
                    If (IsInteger(value) <> True) Then
                        ' Count items use the number message key, Nky_Err_ConvertNumberInput, so a
                        ' failed number reads differently from a failed code.
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertNumberInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If

                ' Spouse and dependant birthdays get the same date test and message as the
                ' employee dates above. No check ties them to the employee's own birthday.
                Case "M_NkyShainHaigusha.HaiBirthday", "M_NkyShainFuyosha.FuyoBirthday"  '配偶者生年月日、扶養者生年月日
                    '日付チェック
                    If IsDateTime(value) <> True Then
                        '日付時エラーメッセージ
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertDateInput",
                                                                            "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If
                ' Spouse and dependant names share the 30-byte limit of the employee name.
                Case "M_NkyShainHaigusha.HaiName", "M_NkyShainFuyosha.FuyoName"  '配偶者名、扶養者名
                    '文字数チェック
                    If (mSjisEnc.GetByteCount(value) > 30) Then
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertByteInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If

                ' The relationship text is limited to 10 bytes, so 11 bytes are rejected.
                Case "M_NkyShainFuyosha.FuyoZokugara"  '扶養者続柄
                    '文字数チェック
                    If (mSjisEnc.GetByteCount(value) > 10) Then
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertByteInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If


                ' Readings for the spouse and dependant names also stop at 30 bytes.
                Case "M_NkyShainHaigusha.HaiNameFurigana" _
                    , "M_NkyShainFuyosha.FuyoNameFurigana"  '配偶者ふりがな4/19

                    '文字数チェック
                    If (mSjisEnc.GetByteCount(value) > 30) Then
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertByteInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If

                ' 0 and 1 pass.
                Case "M_NkyShainHaigusha.HaiKokugaiFuyoKbn"  '配偶者国外扶養区分
                    ' 0:国内 
                    ' 1:国外
                    Select Case value
                        Case "0", "1"
                        Case Else
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select

                ' 0 to 3 pass and 4 is rejected.
                Case "M_NkyShainFuyosha.FuyoKokugaiFuyoKbn"  '扶養者国外扶養区分
                    ' 0:国内 
                    ' 1:永住者
                    ' 2:定住者
                    ' 3:外国人配偶者
                    Select Case value
                        Case "0", "1", "2", "3"
                        Case Else
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select

                ' 0 and 1 pass.
                Case "M_NkyShainFuyosha.FuyoTokuteiSpecialKojoKbn"  '扶養者特定扶養特別控除区分
                    ' '0:なし
                    ' '1:あり
                    Select Case value
                        Case "0", "1"
                        Case Else
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select


                ' 0 and 1 pass.
                Case "M_NkyShainKanyuRireki.HihokenshaKbn"  '社会保険_被保険者区分
                    '被保険者区分
                    ' 0:なし
                    ' 1:被保険者	
                    Select Case value
                        Case "0", "1"
                        Case Else
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select
                ' 1 to 3 pass. 0 is rejected here.
                Case "M_NkyShainKanyuRireki.ShikakuShutokuKbn" '資格種類
                    '資格取得区分
                    '1:入社
                    '2:喪失後再雇用
                    '3:2適用事業所勤務	
                    Select Case value
                        Case "1", "2", "3"
                        Case Else
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select

                ' 0 and 1 pass.
                Case "M_NkyShainInfo.KounaiinKbn" '構内院区分

                    '０：なし
                    '１：対象

                    Select Case value
                        Case "0", "1"
                        Case Else
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select


                ' 0 and 1 pass.
                Case "M_NkyShainHoken.RousaiTaishoshaKbn"  '労災対象者区分
                    '労災対象者区分
                    ' 0:対象外
                    ' 1:対象
                    Select Case value
                        Case "0", "1"
                        Case Else
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select


                ' Here the test is written with Not, while the next cases write <> True. For a
                ' Boolean result both forms reject the same values.
                Case "M_NkyShainToukyuRireki.KenpoHoushu"  '健保報酬月額
                    '数字チェック
                    If Not IsDecimal(value, 8, 0) Then
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertNumberInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If

                ' The cash and in-kind amounts share the IsDecimal(value, 8, 0) test used for the
                ' monthly health insurance amount.
                Case "M_NkyShainToukyuRireki.MikomiHoushuTsuka" _
                    , "M_NkyShainToukyuRireki.MikomiHoushuGenbutsu" '見込報酬額_通貨、現物
                    ' 数字チェック
                    If IsDecimal(value, 8, 0) <> True Then   '2019/09/01 追加 数字の桁数チェック追加
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertNumberInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If
                ' The rate goes through the same IsDecimal(value, 8, 0) call as the amounts, with
                ' no test of its own.
                Case "M_NkyShainRyoritsu.Hokenryo" '保険料率
                    ' 数字チェック
                    If IsDecimal(value, 8, 0) <> True Then   '2019/09/01 追加 数字の桁数チェック追加
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertNumberInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If
                ' Each of the ten acquisition and loss dates is tested alone. Nothing here checks
                ' that a loss date falls after its matching acquisition date.
                Case "M_NkyShainHoken.KenpoShutokuYmd", "M_NkyShainHoken.KenpoSoshitsuYmd", "M_NkyShainHoken.KaigoShutokuYmd" _
                    , "M_NkyShainHoken.KaigoSoshitsuYmd", "M_NkyShainHoken.KounenShutokuYmd", "M_NkyShainHoken.KounenSoshitsuYmd" _
                    , "M_NkyShainHoken.KikinShutokuYmd", "M_NkyShainHoken.KikinSoshitsuYmd", "M_NkyShainHoken.KoyouShutokuYmd" _
                    , "M_NkyShainHoken.KoyouSoshitsuYmd"  '健保取得年月日、健保喪失年月日、介護取得年月日、介護喪失年月日
                    '厚年取得年月日、厚年喪失年月日、基金取得年月日、基金喪失年月日、雇用取得年月日、雇用喪失年月日

                    '日付チェック
                    If IsDateTime(value) <> True Then
                        '日付時エラーメッセージ
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertDateInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If

                ' The code is limited to 8 bytes, so a value that encodes to 9 bytes is rejected.
                Case "M_NkyShainHoken.KenpoCode"  '健保:健保組合コード
                    If (mSjisEnc.GetByteCount(value)) > 8 Then  '2019/09/01 追加 文字数チェック追加
                        '文字数チェック
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertByteInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If
                ' Both items share a 4-byte limit: "1234" passes and "12345" is rejected.
                Case "M_NkyShainHoken.KounenCode1", "M_NkyShainHoken.KoyouHihokenshaCode1"  '健保:国年コード１

                    ' 文字数確認
                    If (mSjisEnc.GetByteCount(value)) > 4 Then  '2019/09/01 追加 文字数チェック追加
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertByteInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If
                ' The Then branch is empty and the message is added in Else, which is the same as
                ' rejecting more than 6 bytes. A 7-byte value fails.
                Case "M_NkyShainHoken.KounenCode2", "M_NkyShainHoken.KikinKanyushaCode", "M_NkyShainHoken.KoyouHihokenshaCode2" _
                    '健保:国年コード2、雇用：被保険者コード2、基金加入者コード

                    ' 文字数確認
                    If (mSjisEnc.GetByteCount(value)) <= 6 Then
                    Else
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertByteInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If

                ' The limit is one byte. "1" passes, while "12" or any character that encodes to
                ' two bytes is rejected.
                Case "M_NkyShainHoken.KoyouHihokenshaCode3"  '健保:雇用被保険者コード3

                    ' 文字数確認
                    If (mSjisEnc.GetByteCount(value)) > 1 Then  '2019/09/01 追加 文字数チェック追加
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertByteInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If

                Case "M_NkyShainHoken.YakushokuKbn"

                    '1:第1種該当者
                    '2:第2種該当者
                    '3:第3種該当者
                    Select Case value
                        ' 0 is accepted as well as the listed 1 to 3.
                        Case "0", "1", "2", "3"
                        Case Else
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select

                ' 0 to 2 pass.
                Case "M_NkyShainInfo.ZeigakuhyoKbn"

                    '0	非該当者
                    '1	甲欄該当者
                    '2	乙欄該当者
                    Select Case value
                        Case "0", "1", "2"
                        Case Else
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select

                '市町村コードはもはやコード入力ではないのだが・・・
                'そつなく、存在するのであればまあコード入力に分類していいかと・・・
                Case "M_NkyShainJyuminzei.ShichosonCode"  '住民税:市町村コード

                    '市町村コードチェック
                    If logic.GetShichosonCount(UserContext, value) = 0 Then
                        ' The lookup runs first. A value that is not found still passes when
                        ' it holds only spaces, because TrimEnd leaves nothing. Any other
                        ' value that is not found is rejected.
                        If NullReplace.NStr(value).TrimEnd <> "" Then
                            ' Only a value that is both unknown to GetShichosonCount and not blank
                            ' after TrimEnd reaches this message.
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                      "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                        End If
                    End If

                ' 0 and 1 pass.
                Case "M_NkyShainJyuminzei.JyuminzeiChoshuKbn" '住民税：住民税徴収区分

                    'パラメタに記載された意味
                    '0	普徴納期
                    '1	特徴納期
                    Select Case value
                        Case "0", "1"
                        Case Else
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select


                ' All twelve monthly resident tax amounts use the same IsDecimal(value, 8, 0) test
                ' and message. Their sum is not checked.
                Case "M_NkyShainJyuminzei.Jyuminzei1", "M_NkyShainJyuminzei.Jyuminzei2", "M_NkyShainJyuminzei.Jyuminzei3" _
                    , "M_NkyShainJyuminzei.Jyuminzei4", "M_NkyShainJyuminzei.Jyuminzei5", "M_NkyShainJyuminzei.Jyuminzei6" _
                    , "M_NkyShainJyuminzei.Jyuminzei7", "M_NkyShainJyuminzei.Jyuminzei8", "M_NkyShainJyuminzei.Jyuminzei9" _
                    , "M_NkyShainJyuminzei.Jyuminzei10", "M_NkyShainJyuminzei.Jyuminzei11", "M_NkyShainJyuminzei.Jyuminzei12" _
                    '住民１、住民２、住民３、住民４、住民５、住民６、住民７、住民８、住民９、住民１０、住民１１、住民１２
                    '数字チェック
                    If Not IsDecimal(value, 8, 0) Then  'そつなく８桁よ
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertNumberInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If

                ' The code is limited to 11 bytes, so 12 bytes are rejected.
                Case "M_NkyShainJyuminzei.JyuminzeiKojinCode"  '固人コード：

                    '文字数チェック
                    If (mSjisEnc.GetByteCount(value) > 11) Then
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertByteInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If

                ' 0 and 1 pass.
                Case "M_NkyShainInfo.KisetsuHiyatoiKbn" '季節日雇区分

                    Select Case value
                        Case "0", "1"
                        Case Else
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select

                ' An unknown commute type and a parking duplicate can both be reported for the
                ' same value.
                Case "M_NkyShainInfo.TsukinKbnID" '通勤区分ID
                    '通勤区分存在チェック
                    If (IsInteger(value) <> True) OrElse (logic.GetTsukinKbnCount(UserContext, value) = 0) Then
                        ' The existence message is added first. Control still falls through to the
                        ' parking check below, so one value can produce this message and, later,
                        ' the duplicate message.
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If
                    ''処理対象のデータの通勤手当の通勤区分をチェック
                    ''処理済の場合、処理を中断
                    If IsTsukinKbnMsg Then
                        ' Once IsTsukinKbnMsg is set, a later call for this item returns False
                        ' here, even if its own existence check passed. It then skips the final
                        ' count comparison. Nothing in this method clears the flag.
                        Return False
                    End If
                    ''通勤区分が駐車場の場合

                    If m_TsukinKubunData Is Nothing Then
                        ' The commute type table is loaded once and kept in the member field.
                        ' Later calls, including those of the TeikiTsukinKbn case, read the same
                        ' copy.
                        m_TsukinKubunData = (New NkyTextConvertShoriChoiceBusinessLogicGW).GetTsukinKubunData(UserContext)
                    End If
                    ' The existence error above does not stop this code, so a TsukinKbnID that
                    ' failed IsInteger still reaches this lookup. An empty result simply skips
                    ' the parking check.
                    drArr = m_TsukinKubunData.Tables(0).Select("TsukinKbnID = " & NullReplace.NInt(value))
                    '検索結果があり、かつ駐車場がCSVデータの通勤定期区分に存在していれば
                    If 0 < drArr.Length Then
                        ' A commute type counts as parking when its TsukinKbnName contains 駐
                        ' anywhere. Only the first matching row is examined.
                        If 0 <= drArr(0).Item("TsukinKbnName").ToString.IndexOf("駐") Then

                            ''インポート対象項目に通勤定期区分が存在する場合、その項目のデータをチェック
                            drDatas = mDS.NkyTextConvertShoriChoiceItemData.T_NkyTextConvertShoriChoiceItem.Select _
                                ("DataKoumokuTable = 'M_NkyShainTsukinTeiki' AND DataKoumokuColumn = 'TeikiTsukinKbn'")

                            ' Each TeikiTsukinKbn item defined for the import is checked against
                            ' the same data row. The first one whose value names a parking type
                            ' triggers the duplicate message.
                            For Each dr In drDatas
                                ' DataListMeisaiID is one-based while the data row columns are
                                ' zero-based. For example, an item with DataListMeisaiID 5
                                ' reads column index 4 of drData.
                                intUpdIndex = CType(dr, NkyTextConvertShoriChoiceItemData.T_NkyTextConvertShoriChoiceItemRow).DataListMeisaiID - 1
                                ' DirectCast requires the column to hold a String. A DBNull or
                                ' any other type throws InvalidCastException here instead of
                                ' adding a message.
                                strUpdTarget = DirectCast(drData.Item(intUpdIndex), String)
                                ' Non-numeric periodic commute values are skipped here. Their
                                ' own TeikiTsukinKbn case reports them.
                                If IsInteger(strUpdTarget) Then
                                    ' The other item's text is looked up in the same cached table,
                                    ' with the same matching rule on TsukinKbnID.
                                    drArr = m_TsukinKubunData.Tables(0).Select("TsukinKbnID = " & NullReplace.NInt(strUpdTarget))
                                    '検索結果があり、かつ駐車場がCSVデータの通勤定期区分に存在していれば
                                    If 0 < drArr.Length Then
                                        ' The same test applies: a name that contains 駐 at any
                                        ' position counts as parking.
                                        If 0 <= drArr(0).Item("TsukinKbnName").ToString.IndexOf("駐") Then
                                            ' The flag keeps the duplicate message to a single
                                            ' entry, even if both the TsukinKbnID item and a
                                            ' TeikiTsukinKbn item reach this point.
                                            If Not IsTsukinKbnMsg Then
                                                ' This message has no KoumokuName pair. It names
                                                ' only the employee, because the duplicate belongs
                                                ' to the row rather than to one item.
                                                errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertChushajoDuplicate",
                                                        "ShainCode", shainCode, "", "", "", ""))
                                                ' Setting the flag here makes later calls return
                                                ' early at the flag test before they reach this
                                                ' message again.
                                                IsTsukinKbnMsg = True
                                            End If
                                            ' One parking match is enough to report the
                                            ' duplicate, so the remaining items are not
                                            ' inspected.
                                            Exit For
                                        End If
                                    End If
                                End If
                            Next
                        End If
                    End If

                ' 0 and 1 pass.
                Case "M_NkyShainInfo.TsukinhiKeisanKbn" '通勤費計算区分

                    '0	定期代
                    '1	実費
                    Select Case value
                        Case "0", "1"
                        Case Else
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select

                ' These item IDs only have to be integers. Unlike the commute type, they are not
                ' looked up for existence.
                Case "M_NkyShainInfo.TsukinhiKoumokuID", "M_NkyShainInfo.KotsuTsukinhiKoumokuID" '通勤費項目ID
                    '数字チェック
                    If (IsInteger(value) <> True) Then
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertNumberInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If
                ' 0 and 1 pass.
                Case "M_NkyShainTsukinTeiki.TeikiShikyuKbn" '定期支給区分

                    '0	指定なし
                    '1	指定あり
                    Select Case value
                        Case "0", "1"
                        Case Else
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select


                ' Distance, months and paid months only have to be integers. Their ranges are not
                ' checked.
                Case "M_NkyShainInfo.TsukinKyori", "M_NkyShainTsukinTeiki.TeikiTsukisu" _
                    , "M_NkyShainTsukinTeiki.TeikiShikyuTsuki" '通勤距離、定期月数、定期支給月数
                    '数字チェック
                    If (IsInteger(value) <> True) Then
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertNumberInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If


                ' The parking fee, ChushajoDai, is in this group too, so it gets the same
                ' IsDecimal(value, 8, 0) test as the commute amounts.
                Case "M_NkyShainInfo.Tsukinhi", "M_NkyShainInfo.TsukinhiJyogen", "M_NkyShainInfo.KotsuTsukinhi" _
                    , "M_NkyShainInfo.KotsuTsukinhiJyogen", "M_NkyShainTsukinTeiki.TeikiShikyu", "M_NkyShainInfo.ChushajoDai" '通勤費、通勤費上限額、交通通勤費、通勤討議、定期支給額、駐車代
                    '数字チェック
                    If IsDecimal(value, 8, 0) <> True Then
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertNumberInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If

                Case "M_NkyShainTsukinTeiki.TeikiTsukinKbn" '定期通勤区分
                    ' 通勤区分存在チェック
                    If IsValidTsukinKubunID(value) = False Then
                        '通勤区分存在チェック
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                                            "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If

                    ''処理対象のデータの通勤手当の通勤区分をチェック
                    ''すでに駐車場区分でデータが存在していれば中断
                    If IsTsukinKbnMsg Then
                        ' As in the TsukinKbnID case, a call made after the flag is set returns
                        ' False here before the parking check, even when its own check passed.
                        Return False
                    End If

                    ''通勤区分のデータがCSVから来ていれば駐車場が存在するかをチェック
                    If IsInteger(value) Then
                        ' This case does not load m_TsukinKubunData. It has to be set before
                        ' this line runs, for example by the TsukinKbnID case of an earlier
                        ' call, otherwise Tables is read from Nothing.
                        drArr = m_TsukinKubunData.Tables(0).Select("TsukinKbnID = " & NullReplace.NInt(value))
                        '検索結果があり、かつ駐車場がCSVデータの通勤定期区分に存在していれば
                        If 0 < drArr.Length Then
                            ' The parking test is a search for 駐 anywhere in the name, made on the
                            ' first matching row only.
                            If 0 <= drArr(0).Item("TsukinKbnName").ToString.IndexOf("駐") Then
                                '通勤区分:駐車場を含む場合、まずインポート項目に駐車場の項目が入っているか否か
                                '正しい順序で入っているかをチェック
                                drDatas = mDS.NkyTextConvertShoriChoiceItemData.T_NkyTextConvertShoriChoiceItem.Select _
                                    ("(DataKoumokuTable = 'M_NkyShainInfo' AND DataKoumokuColumn = 'TsukinKbnID') OR (DataKoumokuName <> '" & drItem.DataKoumokuName.Replace("'", "''") & "' AND DataKoumokuTable = 'M_NkyShainTsukinTeiki' AND DataKoumokuColumn = 'TeikiTsukinKbn')")

                                ' A parking value in any of those items of the same data row
                                ' counts as a duplicate of this one.
                                For Each drD In drDatas
                                    ' DataListMeisaiID minus one gives the column of drData. For
                                    ' example, DataListMeisaiID 3 reads column index 2.
                                    intUpdIndex = CType(drD, NkyTextConvertShoriChoiceItemData.T_NkyTextConvertShoriChoiceItemRow).DataListMeisaiID - 1
                                    ' The same one-based to zero-based mapping and String
                                    ' requirement as in the TsukinKbnID case apply to these
                                    ' items.
                                    strUpdTarget = DirectCast(drData.Item(intUpdIndex), String)
                                    ' Other items with non-integer text are skipped here and are
                                    ' not counted as parking.
                                    If IsInteger(strUpdTarget) Then
                                        ' The other item's value is matched against the cached
                                        ' table in the same way as this item's value.
                                        drArr = m_TsukinKubunData.Tables(0).Select("TsukinKbnID = " & NullReplace.NInt(strUpdTarget))
                                        '検索結果があり、かつ駐車場がCSVデータの通勤定期区分に存在していれば
                                        If 0 < drArr.Length Then
                                            If 0 <= drArr(0).Item("TsukinKbnName").ToString.IndexOf("駐") Then
                                                ' The flag check keeps the duplicate message from
                                                ' being added twice when the TsukinKbnID case has
                                                ' already reached this point.
                                                If Not IsTsukinKbnMsg Then
                                                    ' This uses the same duplicate message and flag as
                                                    ' the TsukinKbnID case, so the row reports the
                                                    ' duplicate only once.
                                                    errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertChushajoDuplicate",
                                                            "ShainCode", shainCode, "", "", "", ""))
                                                    ' Setting the flag makes later calls for this row's
                                                    ' commute items return early at their flag test.
                                                    IsTsukinKbnMsg = True
                                                End If
                                                ' One parking match is enough, so the rest of the
                                                ' items are not read.
                                                Exit For
                                            End If
                                        End If
                                    End If
                                Next

                            End If
                        End If
                    End If

                ' The remark is limited to 40 bytes.
                Case "M_NkyShainTsukinTeiki.Biko" '備考
                    '文字数チェック
                    If (mSjisEnc.GetByteCount(value) > 40) Then
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertByteInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If
                Case "M_NkyShainInfo.HendoTsukinhiInputKbn" '変動通勤費入力フラグ
                    ' This flag is checked with IsBoolean rather than against a 0/1 list.
                    If (IsBoolean(value) <> True) Then
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If

                ' The value must be seven characters: the first four are a bank code and the next
                ' three a branch code. For example, "0001234" is split into "0001" and "234".
                Case "M_NkyShainFurikomiKoza.FurikomiBankID" '振込先：振込銀行ID

                    '文字数チェック
                    If (value.Length <> 7) Then
                        ' Length counts characters, not bytes, so a seven-character value of any
                        ' kind reaches the lookup. A value of six or eight characters is rejected
                        ' without a lookup.
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))

                    Else   '文字数領域の場合
                        '銀行コードと支店codeの存在チェック
                        mDS.NkyFurikomiBankData = logic.GetFurikomiBank(UserContext, value.Substring(0, 4), value.Substring(4, 3)).NkyFurikomiBankData
                        ' A lookup with no row rejects the value. The assignment just above
                        ' replaces mDS.NkyFurikomiBankData on every seven-character call, so that
                        ' dataset holds the result of the latest call only.
                        If mDS.NkyFurikomiBankData.M_NkyFurikomiBank.Count = 0 Then
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                        "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))

                        Else

                            ' This is the only case that changes value. On a match the
                            ' caller's value (ByRef) becomes the FurikomiBankID of the first
                            ' row found instead of the 7-character text. When the lookup finds
                            ' nothing, value stays as read.
                            value = mDS.NkyFurikomiBankData.M_NkyFurikomiBank(0).FurikomiBankID.ToString

                        End If
                    End If

                ' Nothing is passed for the branch, so only the bank code has to exist, with any
                ' branch.
                Case "M_NkyShainFurikomiKoza.BankCode" '振込先：銀行コード

                    '銀行コードの存在チェック
                    If (logic.GetBankShitenCount(UserContext, value, Nothing) = 0) Then
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))

                    End If

                ' Nothing is passed for the bank, so the branch code is checked on its own and not
                ' against the bank of the same row.
                Case "M_NkyShainFurikomiKoza.ShitenCode" '振込先：支店コード

                    '支店コードの存在チェック
                    If (logic.GetBankShitenCount(UserContext, Nothing, value) = 0) Then
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                            "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))

                    End If

                Case "M_NkyShainFurikomiKoza.KozaShubetsu" '振込先：口座種別

                    '口座種別コードの存在チェック
                    Select Case value
                        ' Only 1, 2 and 4 are valid account types. 3 is rejected.
                        Case "1", "2", "4"
                        Case Else
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select
                ' The account number only has to pass IsInteger. Its length is not checked here.
                Case "M_NkyShainFurikomiKoza.KozaCode" '振込先：口座番号

                    '数値にできない場合
                    If (IsInteger(value) <> True) Then
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertNumberInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))

                    End If

                ' The transfer amount uses the IsDecimal(value, 8, 0) test shared by the other
                ' amounts.
                Case "M_NkyShainFurikomiKoza.Furikomi" '振込先：振込金額
                    '数字チェック
                    If IsDecimal(value, 8, 0) <> True Then
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertNumberInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If

                ' The bank name and its reading share a 100-byte limit.
                Case "M_NkyShainFurikomiKoza.BankName", "M_NkyShainFurikomiKoza.BankNameFurigana" '振込先：金融機関名、金融機関未漢字名
                    '文字数チェック
                    If (mSjisEnc.GetByteCount(value) > 100) Then
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertByteInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If

                ' The branch name and its reading share a 20-byte limit.
                Case "M_NkyShainFurikomiKoza.ShitenName", "M_NkyShainFurikomiKoza.ShitenNameFurigana" '振込先：支店、支店名未漢字
                    '文字数チェック
                    If (mSjisEnc.GetByteCount(value) > 20) Then
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertByteInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If

                ' The account name and its reading share a 50-byte limit.
                Case "M_NkyShainFurikomiKoza.KozaName", "M_NkyShainFurikomiKoza.KozaNameFurigana" '振込先：口座名、口座名未漢字
                    '文字数チェック
                    If (mSjisEnc.GetByteCount(value) > 50) Then
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertByteInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If

                ' 0 and 1 pass.
                Case "M_NkyShainInfo.YuukyuFuyoKbn" '有給付与区分
                    ' 0:自動付与
                    ' 1:手動付与
                    Select Case value
                        Case "0", "1"
                        Case Else
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select

                ' 0 and 1 pass.
                Case "M_NkyShainInfo.YuukyuMinusKbn" '有給マイナスフラグ

                    Select Case value
                        Case "0", "1"
                        Case Else
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select

                ' 0 and 1 pass.
                Case "M_NkyShainInfo.YuukyuFurikaeKbn" '有給繰替フラグ

                    Select Case value
                        Case "0", "1"
                        Case Else
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select
                ' 0 and 1 pass.
                Case "M_NkyShainInfo.JikanYuukyuFuyoKbn" '時間有給付与フラグ

                    Select Case value
                        Case "0", "1"
                        Case Else
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select

                ' Only an integer check is made. No range of months, days or years is enforced
                ' here.
                Case "M_NkyShainInfo.YuukyuKoushinTsuki", "M_NkyShainInfo.YuukyuFuyoGendoNissu", "M_NkyShainInfo.YuukyuKoushinKaishiNen" _
                    , "M_NkyShainInfo.YuukyuKasanNissu", "M_NkyShainInfo.JikanYuukyuFuyoNissu" '有給更新月数、有給付与限度日数、有給更新開始年度、有給加算日数、時間有給付与日数

                    ' Any value that passes IsInteger is accepted, so a month value of "13" passes
                    ' this test.
                    If (IsInteger(value) <> True) Then
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertNumberInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If


                ' Both base dates use the date test and message of the other date items.
                Case "M_NkyShainInfo.YuukyuKijunDate1", "M_NkyShainInfo.YuukyuKijunDate2" '有給基準日	1月1日	2象限	

                    If IsDateTime(value) <> True Then
                        '日付時エラーメッセージ
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertDateInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If

                ' 0 and 1 pass.
                Case "M_NkyShainInfo.CloudKyuyoKbn" 'クラウド給与対象区分
                    Select Case value
                        Case "0", "1"
                        Case Else
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select

                Case "M_NkyShainKyuyoTanka.Tanka" '給与単価
                    ' Unit prices and item setting values use IsDecimal with 11, 3, while
                    ' amounts in this method use 8, 0.
                    If IsDecimal(value, 11, 3) <> True Then
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertNumberInput",
                                                        "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If

                ' The four pay and bonus amounts use IsDecimal(value, 8, 0), unlike the unit price
                ' just above.
                Case "M_NkyShainKyuyoShikyu.Shikyu", "M_NkyShainKyuyoKojo.Kojo", "M_NkyShainShoyoShikyu.Shikyu" _
                    , "M_NkyShainShoyoKojo.Kojo" '給与支給額、給与控除額、賞与支給額、賞与控除額

                    '数字チェック
                    If IsDecimal(value, 8, 0) <> True Then
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertNumberInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If

                ' The same column name has different lists under different tables: 1 and 2
                ' here, 1 to 3 for M_NkyShainKyuyoShikyu, and 1 and 2 for M_NkyShainKyuyoKojo.
                Case "M_NkyShainKyuyoTanka.KoumokuKeisanKbn" ' 項目計算区分	1:手入力  2:自動計算	null不許可	
                    Select Case value
                        Case "1", "2"
                        Case Else
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select

                Case "M_NkyShainKyuyoShikyu.KoumokuKeisanKbn" '項目計算区分	1:手入力  2:日数から計算 3:編集なし null不許可	
                    Select Case value
                        Case "1", "2", "3"
                        Case Else
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select
                Case "M_NkyShainKyuyoKojo.KoumokuKeisanKbn"  '項目計算区分	1:手入力 2:計算なし null不許可

                    Select Case value
                        Case "1", "2"
                        Case Else
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select

                ' All five setting-value columns use IsDecimal(value, 11, 3), the same test as the
                ' unit price.
                Case "T_NkyKyuyoMeisaiKintai.KoumokuSetteichi", "T_NkyKyuyoMeisaiTanka.KoumokuSetteichi" _
                    , "T_NkyKyuyoMeisaiShikyu.KoumokuSetteichi", "T_NkyKyuyoMeisaiKojo.KoumokuSetteichi" _
                    , "T_NkyKyuyoMeisaiSonota.KoumokuSetteichi" _
                    '2022/01/16
                    '02_勤怠項目設定
                    '04_単価項目設定
                    '06_支給項目設定
                    '08_控除項目設定


                    '数字チェック
                    If IsDecimal(value, 11, 3) <> True Then
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertNumberInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If
                ' The adjustment uses the IsDecimal(value, 8, 0) test shared by the other amounts.
                Case "T_NkyKyuyoMeisai.Chosei"  'データなし控除
                    '数字チェック
                    If IsDecimal(value, 8, 0) <> True Then
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertNumberInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If
                Case "T_NkyKyuyoMeisai.Comment"  '備考
                    '文字数チェック
                    If mSjisEnc.GetByteCount(value) > EXCEL_MAX_COL Then
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertByteInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If
                ' 0 and 1 pass.
                Case "T_NkyKyuyoMeisai.KoyoHokenKbn" '社会保険計算区分
                    Select Case value
                        Case "0", "1"
                        Case Else
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select

                ' RodoHokenKbn allows 1 to 3, while KoyoHokenKbn and RosaiHokenKbn allow only
                ' 0 and 1. The bonus cases below keep the same lists.
                Case "T_NkyKyuyoMeisai.RodoHokenKbn" '社会保険計算区分
                    Select Case value
                        Case "1", "2", "3"
                        Case Else
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select

                Case "T_NkyKyuyoMeisai.RosaiHokenKbn" '社会保険計算区分
                    Select Case value
                        Case "0", "1"
                        Case Else
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select

                ' Bonus setting values use IsDecimal(value, 11, 3), the same as the salary setting
                ' values.
                Case "T_NkyShoyoMeisaiShikyu.KoumokuSetteichi", "T_NkyShoyoMeisaiKojo.KoumokuSetteichi", "T_NkyShoyoMeisaiSonota.KoumokuSetteichi"
                    '数字チェック
                    If IsDecimal(value, 11, 3) <> True Then
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertNumberInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If
                ' The bonus adjustment uses IsDecimal(value, 8, 0).
                Case "T_NkyShoyoMeisai.Chosei"  'データなし控除
                    '数字チェック
                    If IsDecimal(value, 8, 0) <> True Then
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertNumberInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If
                ' The bonus comment shares the EXCEL_MAX_COL byte limit with the salary comment.
                Case "T_NkyShoyoMeisai.Comment"  '備考
                    '文字数チェック
                    If mSjisEnc.GetByteCount(value) > EXCEL_MAX_COL Then
                        errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertByteInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End If
                ' The bonus item rules mirror the salary item rules above, so a change to one
                ' set usually belongs in both.
                Case "T_NkyShoyoMeisai.KoyoHokenKbn" '社会保険計算区分
                    Select Case value
                        Case "0", "1"
                        Case Else
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select

                ' 1 to 3 pass and 0 is rejected, as in the salary case.
                Case "T_NkyShoyoMeisai.RodoHokenKbn" '社会保険計算区分
                    Select Case value
                        Case "1", "2", "3"
                        Case Else
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select

                ' 0 and 1 pass.
                Case "T_NkyShoyoMeisai.RosaiHokenKbn" '社会保険計算区分
                    Select Case value
                        Case "0", "1"
                        Case Else
                            errMsgs.Add(infLogic.GetMessageInfo(UserContext, "Nky_Err_ConvertCodeInput",
                                                    "ShainCode", shainCode, "KoumokuName", drItem.DataKoumokuName, "", ""))
                    End Select


#End Region


            End Select


            ' The result is True only when this call added no message. A table.column key that
            ' matches no case is returned as True without any check.
            Return (errMsgs.Count = errCnt)

        Finally
            ' The Finally also runs on the early returns, including the one taken before
            ' infLogic is assigned.
            infLogic = Nothing
        End Try

    End Function

#End Region


End Class
