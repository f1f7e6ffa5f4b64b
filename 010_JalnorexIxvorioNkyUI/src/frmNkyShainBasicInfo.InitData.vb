' Prepares the employee basic-info page from the data set held by its parent input form. InitData
' first keeps a copy of the employee data. When kanriAndModeFlag is False, it copies that data
' onto the controls, resolves each stored code (post, office, department, employment class,
' payment class and five free items) to a display name through the master tables, and leaves a
' name empty when nothing matches. Otherwise it runs the My Number control setup, writes default
' class codes and looks up their names. In both modes it then labels the five free headings and
' disables the free-item inputs whose heading is blank.
Option Explicit On
Option Strict On

Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Nky.Data
Imports Infragistics.Win
Imports GrapeCity.Win.Input

Partial Public Class frmNkyShainBasicInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface, NkyJalnorexGuide2Interface

#Region "メンバ変数"

#End Region

#Region "コントロール"

#End Region

#Region "初期化処理"

    ''' <summary>
    ''' Needs ParentForm to be a frmNkyShainInfoInput. Any other form type makes the cast throw, and
    ''' a Nothing parent fails when its data is read. Both cases land in the outer Catch, so the
    ''' page stays unfilled instead of crashing.
    ''' </summary>
    Private Sub InitData()
        Try
            Dim shainInfoInputForm As frmNkyShainInfoInput = CType(ParentForm, frmNkyShainInfoInput)
            ' The parent form's data set is used directly, not copied. The page and the input form
            ' therefore see the same NkyShainInfoData.
            Dim shainInfoDatas As NkyShainInfoData = shainInfoInputForm.NkyShainInfoInputData.NkyShainInfoData
            ' DataSet.Copy duplicates both structure and rows. Later edits made through
            ' shainInfoDatas or the controls leave this snapshot of the values as loaded
            ' unchanged.
            m_InitialShainInfoData = CType(shainInfoDatas.Copy, NkyShainInfoData)

            ' Holds the employee's chosen free items, one row per heading ID. The free-item
            ' section below reads this and matches each choice against the master list in
            ' freeKoumokusData.
            Dim shainFreeKoumokuData As NkyShainFreeKoumokuData = shainInfoInputForm.NkyShainInfoInputData.NkyShainFreeKoumokuData
            Dim syainDatas As NkyBasicInfoData = shainInfoInputForm.NkyShainInfoInputData.NkyBasicInfoData

            syaYinNyuyokuKodoHosiki = shainInfoInputForm.GetSyaYinNyuyokuKodoHosiki()

            Dim yakushokuDatas As NkyYakushokuData = shainInfoInputForm.NkyShainInfoInputData.NkyYakushokuData
            Dim jigyoshoDatas As NkyJigyoshoData = shainInfoInputForm.NkyShainInfoInputData.NkyJigyoshoData
            Dim bukaDatas As NkyBukaData = shainInfoInputForm.NkyShainInfoInputData.NkyBukaData
            Dim koyouKbnDatas As NkyKoyouKbnData = shainInfoInputForm.NkyShainInfoInputData.NkyKoyouKbnData
            Dim shikyuKbnDatas As NkyShikyuKbnData = shainInfoInputForm.NkyShainInfoInputData.NkyShikyuKbnData
            Dim freeMidashiData As NkyFreeMidashiData = shainInfoInputForm.NkyShainInfoInputData.NkyFreeMidashiData
            Dim freeKoumokusData As NkyFreeKoumokuData = shainInfoInputForm.NkyShainInfoInputData.NkyFreeKoumokuData
            ' Shared by every lookup below. Each lookup assigns it before reading it, so rows from
            ' one master table never carry into the next check.
            Dim filteredDatas() As DataRow

            '時短労働者チェック可能制御
            chkShortTimeWork.Enabled = shainInfoInputForm.IsTokuteiTekiyoJigyosho

            ' ShainInfoDataToGamen must run first: the code-to-name lookups that follow read the
            ' code values it places in the ID and code boxes.
            If kanriAndModeFlag = False Then
                'データを設定
                'ShainInfoDataをコントロールに設定（テキストボックス自動表示処理）
                ShainInfoDataToGamen()

                '名称にNULL値を設定
                Me.txtYakushokuName.DBValue = DBNull.Value
                ' The name boxes are blanked before any lookup. A null code, a negative code or a
                ' code missing from its master table therefore leaves the name empty, not holding
                ' an earlier value.
                Me.txtJigyoshoName.DBValue = DBNull.Value
                Me.txtBukaName.DBValue = DBNull.Value
                Me.txtKoyouKbnName.DBValue = DBNull.Value
                Me.txtShikyuKbnName.DBValue = DBNull.Value

                '役職
                'コードの名称をセットする
                If DBNull.Value IsNot Me.txtYakushokuID.DBValue Then
                    ' The null test reads the textbox, but the lookup key is the yakushokuID
                    ' field. On a match the box is overwritten with the row's NYakushokuCode, so
                    ' it shows the post code rather than the internal ID. For example, yakushokuID
                    ' 3 builds the filter "YakushokuID = '3'", and the matched row supplies both
                    ' the code and the name.
                    If yakushokuID >= 0 Then
                        '上記コードのデータを抽出する
                        filteredDatas = yakushokuDatas.Tables(0).Select("YakushokuID = '" & yakushokuID & "'")
                        ' Only the first matching row is used. If there is no match, the ID box
                        ' keeps what ShainInfoDataToGamen put there and the name stays null.
                        If filteredDatas.Length > 0 Then
                            Dim yakushokuData As NkyYakushokuData.M_NkyYakushokuRow = CType(filteredDatas(0), NkyYakushokuData.M_NkyYakushokuRow)
                            Me.txtYakushokuID.DBValue = yakushokuData.NYakushokuCode
                            Me.txtYakushokuName.DBValue = yakushokuData.NYakushokuName
                        End If
                    End If
                End If

                '事業所
                'コードの名称をセットする
                If DBNull.Value IsNot Me.txtJigyoshoCode.DBValue Then
                    ' The code goes through NInt and is quoted in the filter text;
                    ' DataTable.Select converts the quoted literal to the column's type. An office
                    ' code of 12 gives "JigyoshoCode = '12'".
                    If NInt(Me.txtJigyoshoCode.Value) >= 0 Then
                        '上記コードのデータを抽出する
                        filteredDatas = jigyoshoDatas.Tables(0).Select("JigyoshoCode = '" & NInt(Me.txtJigyoshoCode.DBValue) & "'")
                        If filteredDatas.Length > 0 Then
                            Dim jigyoshoData As NkyJigyoshoData.M_NkyJigyoshoRow = CType(filteredDatas(0), NkyJigyoshoData.M_NkyJigyoshoRow)
                            Me.txtJigyoshoName.DBValue = jigyoshoData.NJigyoshoName
                        End If
                    End If
                End If

                '部課
                'コードの名称をセットする
                If DBNull.Value IsNot Me.txtBukaCode.DBValue Then
                    '上記コードのデータを抽出する
                    filteredDatas = bukaDatas.Tables(0).Select("BukaCode = '" & NStr(Me.txtBukaCode.Text) & "'")
                    ' Unlike the other lookups, the department code gets no NInt conversion and no
                    ' >= 0 check. The text is matched exactly as shown, so "001" is looked up as
                    ' "001", not as 1.
                    If filteredDatas.Length > 0 Then
                        Dim bukaData As NkyBukaData.M_NkyBukaRow = CType(filteredDatas(0), NkyBukaData.M_NkyBukaRow)
                        Me.txtBukaName.DBValue = bukaData.NBukaName
                    End If
                End If

                '雇用区分
                'コードの名称をセットする
                If DBNull.Value IsNot Me.txtKoyouKbnID.DBValue Then
                    ' Employment class uses the same pattern: negative IDs skip the lookup, and a
                    ' miss leaves the name null.
                    If NInt(Me.txtKoyouKbnID.DBValue) >= 0 Then
                        '上記コードのデータを抽出する
                        filteredDatas = koyouKbnDatas.Tables(0).Select("KoyouKbnID = '" & NInt(Me.txtKoyouKbnID.DBValue) & "'")
                        If filteredDatas.Length > 0 Then
                            Dim koyouKbnData As NkyKoyouKbnData.M_NkyKoyouKbnRow = CType(filteredDatas(0), NkyKoyouKbnData.M_NkyKoyouKbnRow)
                            Me.txtKoyouKbnName.DBValue = koyouKbnData.NKoyouKbnName
                        End If
                    End If
                End If

                '支給区分
                'コードの名称をセットする
                If DBNull.Value IsNot Me.txtShikyuKbnID.DBValue Then
                    ' Payment class follows the same rule. An ID of 0 passes the >= 0 test and is
                    ' looked up.
                    If NInt(Me.txtShikyuKbnID.DBValue) >= 0 Then
                        '上記コードのデータを抽出する
                        filteredDatas = shikyuKbnDatas.Tables(0).Select("ShikyuKbnID = '" & NInt(Me.txtShikyuKbnID.DBValue) & "'")
                        If filteredDatas.Length > 0 Then
                            Dim shikyuKbnData As NkyShikyuKbnData.M_NkyShikyuKbnRow = CType(filteredDatas(0), NkyShikyuKbnData.M_NkyShikyuKbnRow)
                            Me.txtShikyuKbnName.DBValue = shikyuKbnData.NShikyuKbnName
                        End If
                    End If
                End If

                'フリー項目
                'ガイドNULL値を設定
                Me.txtFreeKomokuGuide1.DBValue = DBNull.Value
                ' Each of the five guide/name pairs is cleared first, so a heading with no
                ' employee selection, or with a selection missing from the master, shows blank.
                Me.txtFreeKomokuName1.DBValue = DBNull.Value
                Me.txtFreeKomokuGuide2.DBValue = DBNull.Value
                Me.txtFreeKomokuName2.DBValue = DBNull.Value
                Me.txtFreeKomokuGuide3.DBValue = DBNull.Value
                Me.txtFreeKomokuName3.DBValue = DBNull.Value
                Me.txtFreeKomokuGuide4.DBValue = DBNull.Value
                Me.txtFreeKomokuName4.DBValue = DBNull.Value
                Me.txtFreeKomokuGuide5.DBValue = DBNull.Value
                Me.txtFreeKomokuName5.DBValue = DBNull.Value

                '一覧に行が存在する場合
                If 0 < freeKoumokusData.Tables(0).Rows.Count Then
                    'ガイドコードの名称をセットする
                    '選択されたフリー項目１の値のデータを抽出する
                    Dim filteredDatasFreeKomoku As DataRow() = shainFreeKoumokuData.Tables(0).Select("FreeMidashiID = '1'")

                    ' One typed-row variable is reused for all five slots. Each slot assigns it
                    ' only after its own filter finds a row.
                    Dim freeKoumokuData As NkyFreeKoumokuData.M_NkyFreeKoumokuRow

                    ' The employee's chosen FreeKoumokuID is trimmed, converted with NInt and
                    ' looked up only under heading 1. An ID that exists only under another heading
                    ' does not match. For example, a stored ID of "7 " becomes 7 and gives
                    ' "FreeMidashiID = '1' AND FreeKoumokuID = '7'"; the guide box then gets the
                    ' master code and the name box gets the master name.
                    If filteredDatasFreeKomoku.Length > 0 Then
                        Dim freeKoumokuID As String = NullReplace.NStr(filteredDatasFreeKomoku(0).Item("FreeKoumokuID")).TrimEnd()
                        Dim freeKoumokucode As String = NullReplace.NStr(filteredDatasFreeKomoku(0).Item("FreeKoumokuCode")).TrimEnd()
                        '上記コードのデータを抽出する
                        filteredDatas = freeKoumokusData.Tables(0).Select("FreeMidashiID = '1' AND FreeKoumokuID = '" & NInt(freeKoumokuID) & "'")
                        If filteredDatas.Length > 0 Then
                            freeKoumokuData = CType(filteredDatas(0), NkyFreeKoumokuData.M_NkyFreeKoumokuRow)
                            ' Any exception while reading or assigning this slot's code or name is
                            ' swallowed here. The slot stays as far as it got, and slots 2 to 5
                            ' and the heading setup still run; without this Try, the outer Catch
                            ' would skip the rest of InitData.
                            Try
                                Me.txtFreeKomokuGuide1.Text = NullReplace.NStr(freeKoumokuData.NFreeKoumokuCode)
                                Me.txtFreeKomokuName1.DBValue = freeKoumokuData.NFreeKoumokuName
                            Catch ex As Exception
                            End Try
                        End If
                    End If

                    '選択されたフリー項目２の値のデータを抽出する
                    filteredDatasFreeKomoku = shainFreeKoumokuData.Tables(0).Select("FreeMidashiID = '2'")

                    ' Slot 2 repeats the slot 1 lookup with heading ID 2 and fills the second
                    ' guide/name pair.
                    If filteredDatasFreeKomoku.Length > 0 Then
                        Dim freeKoumokuID As String = NullReplace.NStr(filteredDatasFreeKomoku(0).Item("FreeKoumokuID")).TrimEnd()
                        Dim freeKoumokucode As String = NullReplace.NStr(filteredDatasFreeKomoku(0).Item("FreeKoumokuCode")).TrimEnd()
                        '上記コードのデータを抽出する
                        filteredDatas = freeKoumokusData.Tables(0).Select("FreeMidashiID = '2' AND FreeKoumokuID = '" & NInt(freeKoumokuID) & "'")
                        If filteredDatas.Length > 0 Then
                            freeKoumokuData = CType(filteredDatas(0), NkyFreeKoumokuData.M_NkyFreeKoumokuRow)
                            Try
                                Me.txtFreeKomokuGuide2.Text = NullReplace.NStr(freeKoumokuData.NFreeKoumokuCode)
                                Me.txtFreeKomokuName2.DBValue = freeKoumokuData.NFreeKoumokuName
                            Catch ex As Exception
                            End Try
                        End If
                    End If

                    '選択されたフリー項目３の値のデータを抽出する
                    filteredDatasFreeKomoku = shainFreeKoumokuData.Tables(0).Select("FreeMidashiID = '3'")

                    ' Slot 3 uses the same lookup, keyed on heading ID 3.
                    If filteredDatasFreeKomoku.Length > 0 Then
                        Dim freeKoumokuID As String = NullReplace.NStr(filteredDatasFreeKomoku(0).Item("FreeKoumokuID")).TrimEnd()
                        Dim freeKoumokucode As String = NullReplace.NStr(filteredDatasFreeKomoku(0).Item("FreeKoumokuCode")).TrimEnd()
                        '上記コードのデータを抽出する
                        filteredDatas = freeKoumokusData.Tables(0).Select("FreeMidashiID = '3' AND FreeKoumokuID = '" & NInt(freeKoumokuID) & "'")
                        If filteredDatas.Length > 0 Then
                            freeKoumokuData = CType(filteredDatas(0), NkyFreeKoumokuData.M_NkyFreeKoumokuRow)
                            Try
                                Me.txtFreeKomokuGuide3.Text = NullReplace.NStr(freeKoumokuData.NFreeKoumokuCode)
                                Me.txtFreeKomokuName3.DBValue = freeKoumokuData.NFreeKoumokuName
                            Catch ex As Exception
                            End Try
                        End If
                    End If

                    '選択されたフリー項目４の値のデータを抽出する
                    filteredDatasFreeKomoku = shainFreeKoumokuData.Tables(0).Select("FreeMidashiID = '4'")

                    ' Slot 4 uses the same lookup, keyed on heading ID 4.
                    If filteredDatasFreeKomoku.Length > 0 Then
                        Dim freeKoumokuID As String = NullReplace.NStr(filteredDatasFreeKomoku(0).Item("FreeKoumokuID")).TrimEnd()
                        Dim freeKoumokucode As String = NullReplace.NStr(filteredDatasFreeKomoku(0).Item("FreeKoumokuCode")).TrimEnd()
                        '上記コードのデータを抽出する
                        filteredDatas = freeKoumokusData.Tables(0).Select("FreeMidashiID = '4' AND FreeKoumokuID = '" & NInt(freeKoumokuID) & "'")
                        If filteredDatas.Length > 0 Then
                            freeKoumokuData = CType(filteredDatas(0), NkyFreeKoumokuData.M_NkyFreeKoumokuRow)
                            Try
                                Me.txtFreeKomokuGuide4.Text = NullReplace.NStr(freeKoumokuData.NFreeKoumokuCode)
                                Me.txtFreeKomokuName4.DBValue = freeKoumokuData.NFreeKoumokuName
                            Catch ex As Exception
                            End Try
                        End If
                    End If

                    '選択されたフリー項目５の値のデータを抽出する
                    filteredDatasFreeKomoku = shainFreeKoumokuData.Tables(0).Select("FreeMidashiID = '5'")

                    ' Slot 5 uses the same lookup, keyed on heading ID 5.
                    If filteredDatasFreeKomoku.Length > 0 Then
                        Dim freeKoumokuID As String = NullReplace.NStr(filteredDatasFreeKomoku(0).Item("FreeKoumokuID")).TrimEnd()
                        Dim freeKoumokucode As String = NullReplace.NStr(filteredDatasFreeKomoku(0).Item("FreeKoumokuCode")).TrimEnd()
                        '上記コードのデータを抽出する
                        filteredDatas = freeKoumokusData.Tables(0).Select("FreeMidashiID = '5' AND FreeKoumokuID = '" & NInt(freeKoumokuID) & "'")
                        If filteredDatas.Length > 0 Then
                            freeKoumokuData = CType(filteredDatas(0), NkyFreeKoumokuData.M_NkyFreeKoumokuRow)
                            Try
                                Me.txtFreeKomokuGuide5.Text = NullReplace.NStr(freeKoumokuData.NFreeKoumokuCode)
                                Me.txtFreeKomokuName5.DBValue = freeKoumokuData.NFreeKoumokuName
                            Catch ex As Exception
                            End Try
                        End If
                    End If
                End If
            Else
                'マイナンバー欄のコントロール制御
                SetMyNumberInputStatus()
                '↓社員共通情報マスタの初期値
                '雇用区分はデフォルト"1"
                Me.txtKoyouKbnID.Text = "1"

                '支給区分はデフォルト"0"

                Me.txtShikyuKbnID.Text = "0"

                ' In this branch the employment class is set to "1", the payment class to "0" and
                ' the payment combo to "1" before their names are looked up. ShainInfoDataToGamen
                ' is not called here, and the name boxes are not cleared first.
                SetNValueCombo(Me.cboShiharaiKbn, "1")
                'デフォルト名称引き
                'コードの名称をセットする
                If DBNull.Value IsNot Me.txtKoyouKbnID.DBValue Then
                    ' This is the same name lookup as the first branch, run on the default just
                    ' written. With ID 1 the filter is "KoyouKbnID = '1'". If no master row
                    ' matches, the name box keeps whatever it already held, because it was not
                    ' reset in this branch.
                    If NInt(Me.txtKoyouKbnID.DBValue) >= 0 Then
                        '上記コードのデータを抽出する
                        filteredDatas = koyouKbnDatas.Tables(0).Select("KoyouKbnID = '" & NInt(Me.txtKoyouKbnID.DBValue) & "'")
                        If filteredDatas.Length > 0 Then
                            Dim koyouKbnData As NkyKoyouKbnData.M_NkyKoyouKbnRow = CType(filteredDatas(0), NkyKoyouKbnData.M_NkyKoyouKbnRow)
                            Me.txtKoyouKbnName.DBValue = koyouKbnData.NKoyouKbnName
                        End If
                    End If
                End If
                '支給区分
                'コードの名称をセットする
                If DBNull.Value IsNot Me.txtShikyuKbnID.DBValue Then
                    ' The default payment class 0 passes the >= 0 test and is looked up as
                    ' "ShikyuKbnID = '0'".
                    If NInt(Me.txtShikyuKbnID.DBValue) >= 0 Then
                        '上記コードのデータを抽出する
                        filteredDatas = shikyuKbnDatas.Tables(0).Select("ShikyuKbnID = '" & NInt(Me.txtShikyuKbnID.DBValue) & "'")
                        If filteredDatas.Length > 0 Then
                            Dim shikyuKbnData As NkyShikyuKbnData.M_NkyShikyuKbnRow = CType(filteredDatas(0), NkyShikyuKbnData.M_NkyShikyuKbnRow)
                            Me.txtShikyuKbnName.DBValue = shikyuKbnData.NShikyuKbnName
                        End If
                    End If
                End If
            End If

            'フリー見出し
            'if文を通る場合、設定のあるコントロールが 1つ でもある場合に通る
            If 0 < freeMidashiData.Tables(0).Rows.Count Then
                'フリー見出し１
                '上記コードのデータを抽出する
                Dim filteredDatasFreeMidashi As DataRow() = freeMidashiData.Tables(0).Select("FreeMidashiID = '1'")
                'データが１条件で存在する場合
                If filteredDatasFreeMidashi.Length > 0 Then
                    ' The heading setup runs in both modes. The label takes the heading name, with
                    ' null converted through NStr. If the heading ID has no row at all, its label
                    ' and inputs are left as they were.
                    Dim freeMidashi_DB As NkyFreeMidashiData.M_NkyFreeMidashiRow = CType(filteredDatasFreeMidashi(0), NkyFreeMidashiData.M_NkyFreeMidashiRow)
                    Me.lblFreeMidashiName1.Text = NullReplace.NStr(freeMidashi_DB.NFreeMidashiName)
                    '対象のフリー項目を非活性制御
                    If NullReplace.NStr(freeMidashi_DB.NFreeMidashiName) = "" Then
                        Me.txtFreeKomokuGuide1.Enabled = False
                        Me.txtFreeKomokuName1.Enabled = False
                    End If
                End If

                'フリー見出し２
                '上記コードのデータを抽出する
                filteredDatasFreeMidashi = freeMidashiData.Tables(0).Select("FreeMidashiID = '2'")
                'データが１条件で存在する場合
                If filteredDatasFreeMidashi.Length > 0 Then
                    ' Heading 2: a blank or null name disables the second guide/name pair. Nothing
                    ' here sets Enabled back to True.
                    Dim freeMidashi_DB As NkyFreeMidashiData.M_NkyFreeMidashiRow = CType(filteredDatasFreeMidashi(0), NkyFreeMidashiData.M_NkyFreeMidashiRow)
                    Me.lblFreeMidashiName2.Text = NullReplace.NStr(freeMidashi_DB.NFreeMidashiName)
                    '対象のフリー項目を非活性制御
                    If NullReplace.NStr(freeMidashi_DB.NFreeMidashiName) = "" Then
                        Me.txtFreeKomokuGuide2.Enabled = False
                        Me.txtFreeKomokuName2.Enabled = False
                    End If
                End If

                'フリー見出し３
                '上記コードのデータを抽出する
                filteredDatasFreeMidashi = freeMidashiData.Tables(0).Select("FreeMidashiID = '3'")
                'データが１条件で存在する場合
                If filteredDatasFreeMidashi.Length > 0 Then
                    ' Heading 3 applies the same label and disable rule to the third pair.
                    Dim freeMidashi_DB As NkyFreeMidashiData.M_NkyFreeMidashiRow = CType(filteredDatasFreeMidashi(0), NkyFreeMidashiData.M_NkyFreeMidashiRow)
                    Me.lblFreeMidashiName3.Text = NullReplace.NStr(freeMidashi_DB.NFreeMidashiName)
                    '対象のフリー項目を非活性制御
                    If NullReplace.NStr(freeMidashi_DB.NFreeMidashiName) = "" Then
                        Me.txtFreeKomokuGuide3.Enabled = False
                        Me.txtFreeKomokuName3.Enabled = False
                    End If
                End If

                'フリー見出し４
                '上記コードのデータを抽出する
                filteredDatasFreeMidashi = freeMidashiData.Tables(0).Select("FreeMidashiID = '4'")
                'データが１条件で存在する場合
                If filteredDatasFreeMidashi.Length > 0 Then
                    ' Heading 4 applies the same label and disable rule to the fourth pair.
                    Dim freeMidashi_DB As NkyFreeMidashiData.M_NkyFreeMidashiRow = CType(filteredDatasFreeMidashi(0), NkyFreeMidashiData.M_NkyFreeMidashiRow)
                    Me.lblFreeMidashiName4.Text = NullReplace.NStr(freeMidashi_DB.NFreeMidashiName)
                    '対象のフリー項目を非活性制御
                    If NullReplace.NStr(freeMidashi_DB.NFreeMidashiName) = "" Then
                        Me.txtFreeKomokuGuide4.Enabled = False
                        Me.txtFreeKomokuName4.Enabled = False
                    End If
                End If

                'フリー見出し５
                '上記コードのデータを抽出する
                filteredDatasFreeMidashi = freeMidashiData.Tables(0).Select("FreeMidashiID = '5'")
                'データが１条件で存在する場合
                If filteredDatasFreeMidashi.Length > 0 Then
                    ' Heading 5 applies the same label and disable rule to the fifth pair.
                    Dim freeMidashi_DB As NkyFreeMidashiData.M_NkyFreeMidashiRow = CType(filteredDatasFreeMidashi(0), NkyFreeMidashiData.M_NkyFreeMidashiRow)
                    Me.lblFreeMidashiName5.Text = NullReplace.NStr(freeMidashi_DB.NFreeMidashiName)
                    '対象のフリー項目を非活性制御
                    If NullReplace.NStr(freeMidashi_DB.NFreeMidashiName) = "" Then
                        Me.txtFreeKomokuGuide5.Enabled = False
                        Me.txtFreeKomokuName5.Enabled = False
                    End If
                End If
            End If

        Catch ex As Exception
            ' Any failure outside the per-slot free-item Try blocks ends here, including a bad
            ' parent cast or a missing master table. Steps already done stay applied, later ones
            ' are skipped, and the exception is shown to the user instead of being rethrown.
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

End Class
