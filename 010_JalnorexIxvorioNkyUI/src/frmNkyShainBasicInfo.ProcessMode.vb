' Switches the employee basic-info page between add mode and correction mode whenever the
' processing mode changes, working on the parent employee-input form's shared dataset, function
' keys and state. ProcessModeHenKo decides whether to start a fresh employee (clear the dataset,
' build a new employee, optionally number its code) or jump to the ErrEnd path, which either
' reloads add mode for the current management ID or loads an existing employee for correction.
' SetTeyiSeyiMode finishes correction mode by setting keys and computing the next and previous
' employee IDs. ClearDataSet empties the parent's per-employee tables before a new employee is
' built.
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data

Partial Public Class frmNkyShainBasicInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface
    Implements NkyJalnorexGuide2Interface

#Region "共通処理"

#Region "メンバー変数"

    '処理モード

    '管理ＩＤ 

    '次へ管理ＩＤ  

    '前へ管理ＩＤ  

    '社員入力個同方式

    '画面起動時："0"で処理を行っているポップアップ検索などから戻った場合、"1"

    '管理IDか処理モードの変更しないフラグ 

    '１つ前に選択された社員

    'First PaintEvent用FLAG 

    '"0"が前にある場合に"0"をセルに入力すると、"0"が消えるので、保険として新しい変数

#End Region

#Region "画面項目定義"

#End Region

#End Region

#Region "処理モード変更処理"

    ''' <summary>
    ''' 処理モードValueChanged時
    ''' </summary>
    ''' <history>2014.5.23 新規作成</history>
    Private Sub ProcessModeHenKo()

        Try

            ' The page is assumed to sit inside frmNkyShainInfoInput; the cast throws otherwise,
            ' and the Catch below shows the error.
            Dim parent As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)

            ' A fresh add-mode setup runs only when mode 1 comes with kanriAndModeFlag set, or
            ' when the parent is in loop-add mode (any mode); every other case goes to ErrEnd.
            If processMode = 1 Then
                If Not kanriAndModeFlag AndAlso Not parent.isLoopAddMode Then

                    GoTo ErrEnd

                End If
            Else
                If Not parent.isLoopAddMode Then

                    GoTo ErrEnd

                End If
            End If
            ' Loop-add mode is consumed once here, so a recursive call below no longer sees it;
            ' isFirstPaint is re-armed for the next paint.
            If parent.isLoopAddMode Then
                parent.isLoopAddMode = False
                isFirstPaint = True
            End If

            'データセットをクリア 
            ClearDataSet()

            ' 社員基本オブジェクト生成
            Dim logic As New NkyCreateShainLogicGW
            ' DataSetを再生成
            logic.CreateShain(parent.UserContext, parent.NkyShainInfoInputData)
            '2020-07-19 社員追加時にデータが正しく作成されないバグ対応
            parent.SetInitDataTemp(parent.NkyShainInfoInputData)

            ' Screen clearing and re-initialisation come after the parent's data is rebuilt, so
            ' InitData works on the new empty employee.
            SubedeKuria()

            InitData()

            popUpFlg = True

            ' With automatic code numbering on ("1"), the parent supplies the next code; otherwise
            ' Code is left empty for the user to type.
            If "1".Equals(syaYinNyuyokuKodoHosiki) Then
                'システム設定の社員入力個同採番方式が1:使用する2:使用しないのときのみ
                '社員コードの採番
                Dim numberedShainCode As String = parent.GetShainCode()
                ' "0" marks numbering failure: after the message, the page drops to mode 2 with
                ' kanriAndModeFlag off and calls itself. Loop-add was already cleared, so the
                ' recursive call goes to ErrEnd and opens correction mode on an existing employee.
                If "0".Equals(numberedShainCode) Then
                    UIUtil.ShowMessage(parent.UserContext, "Nky_Err_ShainCodeNumbering", "", "", "", "", "", "")

                    popUpFlg = False

                    processMode = 2
                    parent.shainMode = processMode

                    kanriAndModeFlag = False

                    ProcessModeHenKo()

                    Return
                End If
                ' The returned code is zero-padded before display and is also kept in Code.
                txtShainCode.DBValue = ZeroPaddingShainCode(NullReplace.NStr(numberedShainCode))

                Code = NullReplace.NStr(ZeroPaddingShainCode(NullReplace.NStr(numberedShainCode)))
            Else
                Code = String.Empty
            End If
            ' The checked employee-selection option picks which list (regular, retired,
            ' incomplete) the parent loads.
            Dim syain As Integer
            If optShainSentaku1.Checked Then
                syain = ShainSentakuNo.Ippan
            ElseIf optShainSentaku2.Checked Then
                syain = ShainSentakuNo.Taishoku
            Else
                syain = ShainSentakuNo.MiKanryo
            End If

            parent.GetShainListData(syain)

            ' With no employee rows, F6 and Shift+F6 are disabled and unlabeled; otherwise F6 is
            ' enabled.
            If 0 = parent.NkyShainInfoInputData.ShainInfoInputData.Tables(0).Rows.Count Then
                parent.UclBaseFunctionControl.F6Enabled = False
                parent.UclBaseFunctionControl.F6KeyText = String.Empty
                parent.UclBaseFunctionControl.SF6Enabled = False
                parent.UclBaseFunctionControl.SF6KeyText = String.Empty
            Else
                parent.UclBaseFunctionControl.F6Enabled = True
                ' Mode 2 can reach this path only through loop-add mode, and then F6 reads "追加";
                ' in mode 1 it reads "訂正".
                If processMode = 2 Then
                    parent.UclBaseFunctionControl.F6KeyText = "追加"
                Else
                    parent.UclBaseFunctionControl.F6KeyText = "訂正"
                End If

                ' Shift+F6 is only turned on when the code box does not have focus; the ErrEnd
                ' path turns it on unconditionally.
                If Not (txtShainCode.Focused) Then
                    parent.UclBaseFunctionControl.SF6Enabled = True
                    parent.UclBaseFunctionControl.SF6KeyText = "個別　 支給日"
                End If
            End If
            ' F7, F8 and F11 are always off while adding.
            parent.UclBaseFunctionControl.F7Enabled = False
            parent.UclBaseFunctionControl.F7KeyText = String.Empty
            parent.UclBaseFunctionControl.F8Enabled = False
            parent.UclBaseFunctionControl.F8KeyText = String.Empty
            parent.UclBaseFunctionControl.F11Enabled = False
            parent.UclBaseFunctionControl.F11KeyText = String.Empty

            SetNValueCombo(cboShainStatus, "1")

            ' 日付型項目（和暦現在年度）
            Dim parentDateUtil As New DateUtil
            ' The era dropdowns of the retirement and leave start/end dates default to the era of
            ' the client's starting fiscal year.
            Dim parentEraData As JapaneseEra = parentDateUtil.ToJapaneseEra(UserContext.Komonsaki.FromJigyoNendo)

            txtTaishokuYmd.cmbEra.SelectedText = parentEraData.Era
            txtKyushokuStartYmd.cmbEra.SelectedText = parentEraData.Era
            txtKyushokuEndYmd.cmbEra.SelectedText = parentEraData.Era

            lblTeiseiMode.Text = "追加モード"
            lblTeiseiMode.BackColor = Color.SpringGreen

            ' Selection options stay locked in add mode; SetTeyiSeyiMode re-enables them.
            optShainSentaku1.Enabled = False
            optShainSentaku2.Enabled = False
            optShainSentaku3.Enabled = False

            ' The parent's shainMode is synced last, after the mode-1 to mode-2 fallback could
            ' have changed processMode.
            parent.shainMode = processMode

            txtShainCode.Focus()

            Exit Sub

' Reached when no fresh add is needed; mode 1 redisplays add mode for the parent's current ID,
' mode 2 loads an employee for correction, and any other value does nothing.
ErrEnd:
            If processMode = 1 Then
                ' With kanriAndModeFlag set the ID and mode stay unchanged, so nothing is
                ' reloaded.
                If kanriAndModeFlag Then
                    Exit Sub
                End If
                ' The page's kanriID is taken from the parent before the screen is re-initialised.
                kanriID = parent.parKanriID

                SubedeKuria()

                InitData()

                Dim syainKbn As Integer
                If optShainSentaku1.Checked Then
                    syainKbn = ShainSentakuNo.Ippan
                ElseIf optShainSentaku2.Checked Then
                    syainKbn = ShainSentakuNo.Taishoku
                Else
                    syainKbn = ShainSentakuNo.MiKanryo
                End If

                parent.GetShainListData(syainKbn)

                If 0 = parent.NkyShainInfoInputData.ShainInfoInputData.Tables(0).Rows.Count Then
                    parent.UclBaseFunctionControl.F6Enabled = False
                    parent.UclBaseFunctionControl.F6KeyText = String.Empty
                    parent.UclBaseFunctionControl.SF6Enabled = False
                    parent.UclBaseFunctionControl.SF6KeyText = String.Empty
                Else
                    parent.UclBaseFunctionControl.F6Enabled = True
                    If processMode = 2 Then
                        parent.UclBaseFunctionControl.F6KeyText = "追加"
                    Else
                        parent.UclBaseFunctionControl.F6KeyText = "訂正"
                    End If

                    ' Unlike the fresh-add path, Shift+F6 is enabled here whether or not the code
                    ' box has focus.
                    parent.UclBaseFunctionControl.SF6Enabled = True
                    parent.UclBaseFunctionControl.SF6KeyText = "個別　 支給日"
                End If
                parent.UclBaseFunctionControl.F7Enabled = False
                parent.UclBaseFunctionControl.F7KeyText = String.Empty
                parent.UclBaseFunctionControl.F8Enabled = False
                parent.UclBaseFunctionControl.F8KeyText = String.Empty
                parent.UclBaseFunctionControl.F11Enabled = False
                parent.UclBaseFunctionControl.F11KeyText = String.Empty

                lblTeiseiMode.Text = "追加モード"
                lblTeiseiMode.BackColor = Color.SpringGreen

                optShainSentaku1.Enabled = False
                optShainSentaku2.Enabled = False
                optShainSentaku3.Enabled = False

                parent.shainMode = processMode

                txtShainCode.Focus()

            ElseIf processMode = 2 Then
                Dim wariFuri As DataRow()
                ' Picks the first active employee (ShainStatus '1') ordered by department code,
                ' then employee code.
                wariFuri = parent.NkyShainInfoInputData.ShainInfoInputData.Tables(0).Select("ShainStatus = '1'", "BukaCode, ShainCode")

                If 0 < wariFuri.Length Then
                    parent.parKanriID = NullReplace.NInt(wariFuri(0).Item("KanriID"))
                Else
                    ' If no row is active, the first row of ShainInfoInputData is used instead.
                    parent.parKanriID = NullReplace.NInt(ShainInfoInputData(0).Item("KanriID"))
                End If
                kanriID = parent.parKanriID
                ' 社員情報設定(2)
                parent.GetShainData(parent.parKanriID, True)
                lblTeiseiMode.Text = "訂正モード"
                lblTeiseiMode.BackColor = Color.Yellow

                ' Screen clearing follows GetShainData so InitData shows the loaded employee.
                SubedeKuria()

                InitData()

                ' Sets the selection option and lastShainSentaku to match which branch chose the
                ' employee: 1 with option 2 after an active match, 0 with option 1 for the
                ' fallback.
                If 0 < wariFuri.Length Then
                    optShainSentaku2.Checked = True
                    lastShainSentaku = 1
                Else
                    optShainSentaku1.Checked = True
                    lastShainSentaku = 0
                End If
                ' SetTeyiSeyiMode sets F6 to "追加" itself; the next line sets the same text again.
                SetTeyiSeyiMode()
                parent.UclBaseFunctionControl.F6KeyText = "追加"
            End If

        Catch ex As Exception
            ' All failures in either path are shown to the user rather than thrown.
            ShowExceptionMessage(ex)
        End Try

    End Sub


    ''' <summary>
    ''' 訂正モード化
    ''' </summary>
    ''' <history>2015.3.31 新規作成</history>
    Private Sub SetTeyiSeyiMode()

        Try

            Dim parent As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)

            ' In correction mode F6 reads "追加" and F11 becomes "削除", both enabled.
            lblTeiseiMode.Text = "訂正モード"
            lblTeiseiMode.BackColor = Color.Yellow
            parent.shainMode = processMode
            parent.UclBaseFunctionControl.F6KeyText = "追加"
            parent.UclBaseFunctionControl.F6Enabled = True
            parent.UclBaseFunctionControl.F11KeyText = "削除"
            parent.UclBaseFunctionControl.F11Enabled = True

            Dim syain As Integer
            If optShainSentaku1.Checked Then
                syain = ShainSentakuNo.Ippan
            ElseIf optShainSentaku2.Checked Then
                syain = ShainSentakuNo.Taishoku
            Else
                syain = ShainSentakuNo.MiKanryo
            End If
            ' The parent works out the next and previous management IDs from the current kanriID
            ' and the selection options, which the page keeps for later navigation.
            cugiKanriID = parent.ProcessCigiShain(kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)
            maeKanriID = parent.ProcessMaeShain(kanriID, optShainSentaku1, optShainSentaku2, optShainSentaku3)

            ' Options are unlocked so the user can switch lists while correcting.
            optShainSentaku1.Enabled = True
            optShainSentaku2.Enabled = True
            optShainSentaku3.Enabled = True

            ' Focus goes to the name rather than the code, since the code of an existing employee
            ' is not being entered.
            txtShainName.Focus()

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try

    End Sub

#End Region

#Region "データセットのクリア"

    ''' <summary>
    ''' データセットのクリア
    ''' </summary>
    Private Sub ClearDataSet()

        Try

            Dim parent As frmNkyShainInfoInput = CType(Me.ParentForm, frmNkyShainInfoInput)

            ' Each per-employee table in the parent's dataset is emptied; the ProcessModeHenKo add
            ' path calls this before CreateShain rebuilds the data.
            parent.NkyShainInfoInputData.NkyShainInfoData.Clear()
            parent.NkyShainInfoInputData.NkyShainFreeKoumokuData.Clear()
            parent.NkyShainInfoInputData.NkyShainKyuyoShikyubiData.Clear()
            parent.NkyShainInfoInputData.NkyShainShoyoShikyubiData.Clear()
            parent.NkyShainInfoInputData.NkyShainHaigushaData.Clear()
            parent.NkyShainInfoInputData.NkyShainFuyoshaData.Clear()
            parent.NkyShainInfoInputData.NkyShainFuyoNinzuData.Clear()
            parent.NkyShainInfoInputData.NkyShainKyuyoTankaData.Clear()
            parent.NkyShainInfoInputData.NkyShainKyuyoShikyuData.Clear()
            parent.NkyShainInfoInputData.NkyShainKyuyoKojoData.Clear()
            parent.NkyShainInfoInputData.NkyShainShoyoShikyuData.Clear()
            parent.NkyShainInfoInputData.NkyShainShoyoKojoData.Clear()
            parent.NkyShainInfoInputData.NkyShainHokenData.Clear()
            parent.NkyShainInfoInputData.NkyShainToukyuRirekiData.Clear()
            parent.NkyShainInfoInputData.NkyShainKanyuRirekiData.Clear()
            parent.NkyShainInfoInputData.NkyShainJyuminzeiData.Clear()
            parent.NkyShainInfoInputData.NkyShainTsukinTeikiData.Clear()
            parent.NkyShainInfoInputData.NkyShainFurikomiKozaData.Clear()
            parent.NkyShainInfoInputData.NkyShainRyoritsuData.Clear()
            parent.NkyShainInfoInputData.NkyGensenData.Clear()

        Catch ex As Exception
            ' An exception stops clearing partway, leaving the remaining tables untouched, and is
            ' only shown.
            ShowExceptionMessage(ex)
        End Try

    End Sub

#End Region

End Class
