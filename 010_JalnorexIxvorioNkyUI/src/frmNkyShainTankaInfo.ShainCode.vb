' Drives the employee-code part of the pay-rate screen hosted inside frmNkyShainInfoInput.
' InitData copies the parent's datasets into fields, fills the code, name and department labels,
' sets up the month and bonus-round buttons, and shows addition or correction mode. Entering the
' code box runs a search for the chosen employee status and, when rows come back, opens a reusable
' frmNkyShainSearch window; leaving the box pads and checks the typed code and refreshes the next
' and previous IDs. Most row properties filter by the shared whereCondition string that
' ShainInfoInit sets, so DataInfoInit and ShainInfoInit must run before those properties are read.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway

Partial Public Class frmNkyShainTankaInfo
	Inherits frmNkyTreePageBase
	Implements NkyShainInfoInterface

	''' <summary>
	''' Texts for lblTeiseiMode; InitData shows ADDITION_MODE when processMode is 1 and
	''' CORRECTION_MODE for any other value.
	''' </summary>
	Private Const ADDITION_MODE As String = "追加モード"     '処理モード
	Private Const CORRECTION_MODE As String = "訂正モード"   '処理モード
	''' <summary>
	''' Column names used to read the first employee row in ShainInfoInit.
	''' </summary>
	Private Const STR_SHAINCODE As String = "ShainCode"     '社員コード
	Private Const STR_SHAINNAME As String = "ShainName"     '社員名称
	Private Const STR_BUKACODE As String = "BukaCode"       '部課コード
	''' <summary>
	''' Passed to the search window's data holder as the ID of the calling screen.
	''' </summary>
	Private Const CALL_FORMID As String = "frmNkyShainInfoInput"       '呼出元画面ID

#Region "Property"

	''' <summary>社員マスタ情報プロパティ</summary>
	Private ReadOnly Property ShainInfo() As NkyShainInfoData.M_NkyShainInfoRow()
		Get
			' Returns every employee row unfiltered; ShainInfoInit reads only element 0.
			Return CType(nkyShainInfo.M_NkyShainInfo.Select(), NkyShainInfoData.M_NkyShainInfoRow())
		End Get
	End Property
	''' <summary>部課マスタ情報プロパティ</summary>
	Private ReadOnly Property BukaInfo() As NkyBukaData.M_NkyBukaRow()
		Get
			' Filters with the current whereCondition, which ShainInfoInit sets to the first
			' employee's BukaCode just before reading this.
			Return CType(nkyBukaInfo.M_NkyBuka.Select(whereCondition), NkyBukaData.M_NkyBukaRow())
		End Get
	End Property
	''' <summary>社員給与単価マスタ情報プロパティ</summary>
	Private ReadOnly Property ShainKyukoTanka() As NkyShainKyuyoTankaData.M_NkyShainKyuyoTankaRow()
		Get
			' Like the other employee master properties below, this filters with whatever
			' whereCondition holds at the moment it is read.
			Return CType(nkyShainKyukoTanka.M_NkyShainKyuyoTanka.Select(whereCondition), NkyShainKyuyoTankaData.M_NkyShainKyuyoTankaRow())
		End Get
	End Property
	''' <summary>社員給与支給マスタ情報プロパティ</summary>
	Private ReadOnly Property ShainKyuyoShikyu() As NkyShainKyuyoShikyuData.M_NkyShainKyuyoShikyuRow()
		Get
			Return CType(nkyShainKyuyoShikyu.M_NkyShainKyuyoShikyu.Select(whereCondition), NkyShainKyuyoShikyuData.M_NkyShainKyuyoShikyuRow())
		End Get
	End Property
	''' <summary>社員給与控除マスタ情報プロパティ</summary>
	Private ReadOnly Property ShainKyuyoKojo() As NkyShainKyuyoKojoData.M_NkyShainKyuyoKojoRow()
		Get
			Return CType(nkyShainKyuyoKojo.M_NkyShainKyuyoKojo.Select(whereCondition), NkyShainKyuyoKojoData.M_NkyShainKyuyoKojoRow())
		End Get
	End Property
	''' <summary>社員賞与支給マスタ情報プロパティ</summary>
	Private ReadOnly Property ShainShoyoShikyu() As NkyShainShoyoShikyuData.M_NkyShainShoyoShikyuRow()
		Get
			Return CType(nkyShainShoyoShikyu.M_NkyShainShoyoShikyu.Select(whereCondition), NkyShainShoyoShikyuData.M_NkyShainShoyoShikyuRow())
		End Get
	End Property
	''' <summary>社員賞与控除マスタ情報プロパティ</summary>
	Private ReadOnly Property ShainShoyoKojo() As NkyShainShoyoKojoData.M_NkyShainShoyoKojoRow()
		Get
			Return CType(nkyShainShoyoKojo.M_NkyShainShoyoKojo.Select(whereCondition), NkyShainShoyoKojoData.M_NkyShainShoyoKojoRow())
		End Get
	End Property
	''' <summary>給与支給日マスタ情報プロパティ</summary>
	Private ReadOnly Property KyuyoShikyubi() As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow()
		Get
			Dim Where As String = String.Empty
			' Keeps pay-date rows for ShikyuKbnID 0, round 1 and InputFlg true, sorted by Tsuki
			' descending, so element 0 holds the highest entered month that MonthSelectionBtnSet
			' starts from.
			Where = "ShikyuKbnID = '0' AND Kai = '1' AND InputFlg = 'true' "
			Return CType(nkyKyuyoShikyubi.M_NkyKyuyoShikyubi.Select(Where, "Tsuki DESC"), NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow())
		End Get
	End Property
	''' <summary>賞与支給日マスタ情報プロパティ</summary>
	Private ReadOnly Property ShoyoShikyubi() As NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow()
		Get
			Dim Where As String = ""
			' Bonus-date rows with Tsuki 0 and InputFlg true, sorted by Kai descending, so element
			' 0 holds the highest entered round used by KaiSelectionBtnSet.
			Where = "Tsuki = '0' AND InputFlg"
			Return CType(nkyShoyoShikyubi.M_NkyShoyoShikyubi.Select(Where, "Kai DESC"), NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow())
		End Get
	End Property
	''' <summary>給与単価マスタ情報プロパティ</summary>
	Private ReadOnly Property KyukoTanka() As NkyKyuyoTankaData.M_NkyKyuyoTankaRow()
		Get
			' Keeps only items whose KoumokuUseFlg is true, ordered by category then item ID; the
			' next four properties filter and sort their tables the same way.
			Return CType(nkyKyuyoTanka.M_NkyKyuyoTanka.Select("KoumokuUseFlg", "KoumokuKbn ASC, KoumokuID ASC"), NkyKyuyoTankaData.M_NkyKyuyoTankaRow())
		End Get
	End Property
	''' <summary>給与支給マスタ情報プロパティ</summary>
	Private ReadOnly Property KyuyoShikyu() As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow()
		Get
			Return CType(nkyKyuyoShikyu.M_NkyKyuyoShikyu.Select("KoumokuUseFlg", "KoumokuKbn ASC, KoumokuID ASC"), NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow())
		End Get
	End Property
	''' <summary>給与控除マスタ情報プロパティ</summary>
	Private ReadOnly Property KyuyoKojo() As NkyKyuyoKojoData.M_NkyKyuyoKojoRow()
		Get
			Return CType(nkyKyuyoKojo.M_NkyKyuyoKojo.Select("KoumokuUseFlg", "KoumokuKbn ASC, KoumokuID ASC"), NkyKyuyoKojoData.M_NkyKyuyoKojoRow())
		End Get
	End Property
	''' <summary>賞与支給マスタ情報プロパティ</summary>
	Private ReadOnly Property ShoyoShikyu() As NkyShoyoShikyuData.M_NkyShoyoShikyuRow()
		Get
			Return CType(nkyShoyoShikyu.M_NkyShoyoShikyu.Select("KoumokuUseFlg", "KoumokuKbn ASC, KoumokuID ASC"), NkyShoyoShikyuData.M_NkyShoyoShikyuRow())
		End Get
	End Property
	''' <summary>賞与控除マスタ情報プロパティ</summary>
	Private ReadOnly Property ShoyoKojo() As NkyShoyoKojoData.M_NkyShoyoKojoRow()
		Get
			Return CType(nkyShoyoKojo.M_NkyShoyoKojo.Select("KoumokuUseFlg", "KoumokuKbn ASC, KoumokuID ASC"), NkyShoyoKojoData.M_NkyShoyoKojoRow())
		End Get
	End Property

#End Region

	''' <summary>
	''' 社員名称取得イベント
	''' </summary>
	''' <remarks>
	''' <para>作成情報：2012/07/05</para>
	''' <para>更新情報：2013/02/04 明細書き：画面の動きが変である。</para>
	''' </remarks>
	Private Sub txtShainCode_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtShainCode.Enter
		' The cast requires the hosting form to be frmNkyShainInfoInput; any other parent raises
		' InvalidCastException.
		Dim inputForm As frmNkyShainInfoInput = CType(ParentForm, frmNkyShainInfoInput)
		Dim logic As NkyShainInfoInputBusinessLogicGW
		'項目の整合性チェック
		If KomokuChk() Then
			'社員一覧検索画面より、社員コードが選択された場合
			If popUpFlg Then
				' In addition mode InitData sets popUpFlg, so entering the box goes no further.
				Exit Sub
			End If

			' F7 and F8 are cleared and disabled here; InitData enables them only in correction
			' mode.
			inputForm.UclBaseFunctionControl.F7Enabled = False     'F7キー
			inputForm.UclBaseFunctionControl.F7KeyText = String.Empty
			inputForm.UclBaseFunctionControl.F8Enabled = False     'F8キー
			inputForm.UclBaseFunctionControl.F8KeyText = String.Empty

			'給与賞与データセット用の処理			--2013/02/04 追加 Start--
			logic = New NkyShainInfoInputBusinessLogicGW
			' Passes the current input data and kanriId to the business logic before the search
			' runs.
			logic.SetData(UserContext, inputForm.NkyShainInfoInputData, kanriId, False)
			'--2013/02/04 追加 End

			Dim status As Integer
			' Maps the radio buttons to the status code 0, 1 or 2; the code goes to the search as
			' a string and also picks the empty-result message.
			If optShainSentaku1.Checked Then
				''次の現役社員を取得
				status = 0
			ElseIf optShainSentaku2.Checked Then
				''次の在職者を取得
				status = 1
			Else
				''次の退職者を取得
				status = 2
			End If

			'社員情報_社員コードのKeyに対して、次の社員の存在をチェックする。
			nextKanriId = inputForm.GetNextKanriID(kanriId, status)

			' データホルダオブジェクトの生成					--2013/02/04 追加 Start--
			If nkyShainSearchDataHolder Is Nothing Then
				' The holder is created once and reused on later entries.
				nkyShainSearchDataHolder = New NkyShainSearchDataHolder
			End If
			nkyShainSearchDataHolder.ParmBukaCodeFrom = inputForm.parBukaCodeFrom				' 部課コードFrom
			nkyShainSearchDataHolder.ParmBukaCodeTo = inputForm.parBukaCodeTo				' 部課コードTO
			nkyShainSearchDataHolder.ParmSentakuKahi = "1"									' 選択可否区分
			nkyShainSearchDataHolder.ParmyobiMotoGamenId = CALL_FORMID						'予備項目①
			' ParmTsuki, ParmKai and ParmSanteiKaishiYm go to GetData without being set here, so
			' they carry whatever values the holder already has.
			nkyShainSearchDataHolder.ParmYobiMotoTyp = "1"                              '元タイプ　：　明細書き　”1”

			Dim btnLogic As NkyShainSearchBusinessLogicGW = New NkyShainSearchBusinessLogicGW
			Dim nkyShainSearchResultData As NkyShainSearchResultData = btnLogic.GetData(UserContext,
																					0,
																					nkyShainSearchDataHolder.ParmYobiMotoTyp,
																					status.ToString,
																					nkyShainSearchDataHolder.ParmBukaCodeFrom,
																					nkyShainSearchDataHolder.ParmBukaCodeTo,
																					nkyShainSearchDataHolder.ParmTsuki,
																					nkyShainSearchDataHolder.ParmKai,
																					nkyShainSearchDataHolder.ParmSanteiKaishiYm)

			' No matching employees: a message appears only for status 1 or 2; status 0 falls
			' through silently.
			If nkyShainSearchResultData.NkyShainInfoDataSet.Tables(0).Rows.Count = 0 Then
				Select Case status
					Case 1
						'在職者の検索の結果がない場合
						UIUtil.ShowMessage(UserContext, "Nky_Err_ZaishokuShainNotExist", "", "", "", "", "", "")
					Case 2
						'退職者の検索の結果がない場合
						UIUtil.ShowMessage(UserContext, "Nky_Err_TaishokuShainNotExist", "", "", "", "", "", "")
				End Select

				' Restores the previous radio choice and shainStatus, then recomputes the next and
				' previous IDs to match it; for example, a retired search (2) with no hits and
				' lastShainSentaku 0 rechecks optShainSentaku1.
				Select Case lastShainSentaku
					Case 0
						optShainSentaku1.Checked = True
					Case 1
						optShainSentaku2.Checked = True
					Case 2
						optShainSentaku3.Checked = True
				End Select
				inputForm.shainStatus = lastShainSentaku
				nextKanriId = inputForm.ProcessCigiShain(kanriId, optShainSentaku1, optShainSentaku2, optShainSentaku3)
				befKanriId = inputForm.ProcessMaeShain(kanriId, optShainSentaku1, optShainSentaku2, optShainSentaku3)
				Exit Sub
			Else

				' The holder receives the input list, the status as a string, this form as the
				' callback interface, and the code box itself.
				nkyShainSearchDataHolder.ParmShainInfoList = inputForm.NkyShainInfoInputData.ShainInfoInputData	' 社員情報リスト
				nkyShainSearchDataHolder.ParmTaisyoSyainKbn = NullReplace.NStr(status)							' 対象者区分
				nkyShainSearchDataHolder.ParmInterface = Me
				nkyShainSearchDataHolder.ParmTxtShainCode = txtShainCode										' 社員コード
				nkyShainSearchDataHolder.ParmFrmParent = CType(ParentForm, FormBase)
				Dim parentBase As FormBase = CType(ParentForm, FormBase)

				'フォームが既に生成されているか判断する			--2013/02/04 追加 Start--
				Dim fb As FormBase = form
				' The search window is created only on the first entry and kept in the form field,
				' so later entries reuse the same instance.
				If form Is Nothing Then
					form = New frmNkyShainSearch
				End If
				fb = form
				fb.FormID = fb.Name
				fb.HelpID = fb.Name
				fb.DataHolder = nkyShainSearchDataHolder
				fb.IsModalDialog = True
				' Flagged as a modal dialog but opened in NonModalNewContext mode; with form set
				' at this point, the next branch hands it a copy of the parent's user context.
				fb.SetFormOpenMode(FwkConst.FormOpenMode.NonModalNewContext)
				If Not (form Is Nothing) Then
					'生成されていない場合、新しいUserContextを生成する
					fb.UserContext = FormController.Instance.Copy2NewUserContext(parentBase.UserContext)
				Else
					'生成済みの場合
					fb.UserContext = UserContext
				End If
				CType(form, Form).StartPosition = FormStartPosition.CenterScreen
				' Show does not block, so the code continues straight on to bring the parent
				' forward and call ShainInfoSelect.
				CType(form, Control).Show()

				CType(Me.ParentForm, Control).BringToFront()

				' The search runs on the already visible window, using the holder filled above.
				form.ShainInfoSelect(nkyShainSearchDataHolder)
				'--2013/02/04 追加 End
			End If
		Else
			Exit Sub
		End If

	End Sub

	''' <summary>入力項目チェック処理</summary>
	''' <remarks></remarks>
	''' <history>2013/02/04 明細書き：画面の動きが変である。</history>
	Private Sub txtShainCode_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtShainCode.Leave
		' Any exception is reported through ShowExceptionMessage instead of propagating out of the
		' event handler.
		Try
			Dim shainData As NkyShainInfoData
			Dim inputForm As frmNkyShainInfoInput = CType(ParentForm, frmNkyShainInfoInput)

			'社員コードがNULLの場合
			If String.Empty.Equals(Trim(NullReplace.NStr(txtShainCode.DBValue))) Then
				'社員コードが存在しませんでした
				txtShainCode.SetError()
				' A blank code puts back the last loaded Code and refocuses the box, but only when
				' the message closes with OK.
				If UIUtil.ShowMessage(inputForm.UserContext, "Nky_Err_ShainCodeNotExist", "", "", "", "", "", "") = Windows.Forms.DialogResult.OK Then
					txtShainCode.Text = Code
					txtShainCode.Focus()
				End If

				Exit Sub
			Else

				'社員コードを入力した場合（"1":社員コードの入力あり）
				Dim shainRow As NkyShainInfoData.M_NkyShainInfoRow
				Dim newShainCode As String
				newShainCode = NullReplace.NStr(txtShainCode.DBValue).TrimEnd()

				' Under input modes "1" and "2", codes shorter than six characters get leading
				' zeros; "123" runs the loop for i = 3, 4, 5 and becomes "000123".
				If "1".Equals(syaYinNyuyokuKodoHosiki) OrElse "2".Equals(syaYinNyuyokuKodoHosiki) Then
					If newShainCode.Length < 6 Then
						For i As Integer = newShainCode.Length To 5
							newShainCode = "0" + newShainCode
						Next
						txtShainCode.DBValue = newShainCode
					End If
				End If

				'項目の整合性チェック
				If KomokuChk() Then
					'給与賞与データセット用の処理
					shainData = inputForm.NkyShainInfoInputData.NkyShainInfoData
					' Compares the first employee row's code with the trimmed input; only a
					' different code calls TxtShainCode_GotFocus4_8.
					shainRow = CType(shainData.Tables(0).Rows(0), NkyShainInfoData.M_NkyShainInfoRow)
					If (NullReplace.NStr(shainRow.NShainCode)).Equals(RTrim(NullReplace.NStr(txtShainCode.DBValue))) = False Then
						TxtShainCode_GotFocus4_8()
					End If

					'次の管理ID取得
					nextKanriId = inputForm.ProcessCigiShain(kanriId, optShainSentaku1, optShainSentaku2, optShainSentaku3)
					befKanriId = inputForm.ProcessMaeShain(kanriId, optShainSentaku1, optShainSentaku2, optShainSentaku3)
				Else
					Exit Sub
				End If
			End If
		Catch ex As Exception
			NkyCommon.ShowExceptionMessage(ex)
		End Try
	End Sub

	''' <summary>
	''' Order matters: DataInfoInit must fill the dataset fields before ShainInfoInit and the button
	''' setup read them through the properties, and ShainInfoInit sets whereCondition for the
	''' filtered properties.
	''' </summary>
	Private Sub InitData()
		Dim inputForm As frmNkyShainInfoInput = CType(ParentForm, frmNkyShainInfoInput)
		'処理モード 
		processMode = inputForm.shainMode
		'社員コード指定の入力コード方式取得
		syaYinNyuyokuKodoHosiki = inputForm.GetSyaYinNyuyokuKodoHosiki()
		'データ情報の初期化
		DataInfoInit(inputForm)
		'社員名表示
		ShowObjectShain(inputForm)
		'社員情報初期化
		ShainInfoInit()
		'支給月日ボタン初期化
		MonthSelectionBtnSet()
		'回ボタン初期化
		KaiSelectionBtnSet()
		'初期状態は表示する給与
		optKyuyoShoyo1.Checked = True
		'ラジオボタン(給与選択ラジオボタン)の初期化処理
		KyuyoRadioBtnInit()

		'画面を編集に表示する項目ボタンの制御処理				--2013/02/04 追加 Start--
		KyuyoGridDataSet()
		' F6 is always disabled on this page.
		inputForm.UclBaseFunctionControl.F6Enabled = False			'F6キー
		inputForm.UclBaseFunctionControl.F6KeyText = String.Empty
		'--2013/02/04 追加 End

		kanriId = NullReplace.NInt(inputForm.NkyShainInfoInputData.NkyShainInfoData.Tables(0).Rows(0).Item("KanriID"))
		' 処理モード="1" 追加モード、 出力
		If NullReplace.NInt("1") = processMode Then
			' popUpFlg makes txtShainCode_Enter return early, so in addition mode the code cannot
			' be changed and no search opens.
			popUpFlg = True
			lblTeiseiMode.Text = ADDITION_MODE
			lblTeiseiMode.BackColor = Color.SpringGreen
			txtShainCode.ReadOnly = True
			' A light purple background marks the box read-only; correction mode uses light yellow
			' instead.
			txtShainCode.BackColor = Color.FromArgb(220, 210, 255)
			inputForm.UclBaseFunctionControl.F7Enabled = False       'F7キー
			inputForm.UclBaseFunctionControl.F8Enabled = False       'F8キー

			optShainSentaku1.Enabled = False
			optShainSentaku2.Enabled = False
			optShainSentaku3.Enabled = False
		Else
			' Correction mode allows editing and navigation: the code box, F7, F8 and the status
			' radios are enabled.
			popUpFlg = False
			lblTeiseiMode.Text = CORRECTION_MODE
			lblTeiseiMode.BackColor = Color.Yellow
			txtShainCode.BackColor = Color.FromArgb(255, 255, 192)
			txtShainCode.ReadOnly = False
			inputForm.UclBaseFunctionControl.F7Enabled = True		'F7キー
			inputForm.UclBaseFunctionControl.F8Enabled = True       'F8キー

			' Re-enables the three status radios that addition mode disables.
			optShainSentaku1.Enabled = True
			optShainSentaku2.Enabled = True
			optShainSentaku3.Enabled = True

			' 1行目のデータの場合、前へボタンを非活性にする
			inputForm.ProcessMaeShain(kanriId, optShainSentaku1, optShainSentaku2, optShainSentaku3)
			' 最終行目のデータの場合、次へボタンを非活性にする
			inputForm.ProcessCigiShain(kanriId, optShainSentaku1, optShainSentaku2, optShainSentaku3)
		End If
	End Sub

	''' <summary>データ情報の初期化</summary>
	''' <history>								--2013/02/04 追加 Start--</history>
	Private Sub DataInfoInit(ByVal inputForm As frmNkyShainInfoInput)
		' Every row property reads these fields, so this method must run before any property is
		' used.
		nkyShainInfo = inputForm.NkyShainInfoInputData.NkyShainInfoData			            '社員情報画面データクラスクラス
		nkyBukaInfo = inputForm.NkyShainInfoInputData.NkyBukaData				                '部課情報クラス
		nkyShainKyukoTanka = inputForm.NkyShainInfoInputData.NkyShainKyuyoTankaData			'社員給与単価マスタ情報
		nkyShainKyuyoShikyu = inputForm.NkyShainInfoInputData.NkyShainKyuyoShikyuData			'社員給与支給マスタ情報
		nkyShainKyuyoKojo = inputForm.NkyShainInfoInputData.NkyShainKyuyoKojoData				'社員給与控除マスタ情報
		nkyKyuyoShikyubi = inputForm.NkyShainInfoInputData.NkyKyuyoShikyubiData				'給与支給日マスタ情報
		nkyKyuyoTanka = inputForm.NkyShainInfoInputData.NkyKyuyoTankaData						'給与単価マスタ情報
		nkyKyuyoShikyu = inputForm.NkyShainInfoInputData.NkyKyuyoShikyuData					'給与支給マスタ情報
		nkyKyuyoKojo = inputForm.NkyShainInfoInputData.NkyKyuyoKojoData						'給与控除マスタ情報
		nkyShainShoyoShikyu = inputForm.NkyShainInfoInputData.NkyShainShoyoShikyuData			'社員賞与支給マスタ情報
		nkyShainShoyoKojo = inputForm.NkyShainInfoInputData.NkyShainShoyoKojoData				'社員賞与控除マスタ情報
		nkyShoyoShikyubi = inputForm.NkyShainInfoInputData.NkyShoyoShikyubiData				'賞与支給日マスタ情報
		nkyShoyoShikyu = inputForm.NkyShainInfoInputData.NkyShoyoShikyuData					'賞与支給マスタ情報
		nkyShoyoKojo = inputForm.NkyShainInfoInputData.NkyShoyoKojoData						'賞与控除マスタ情報
	End Sub

	''' <summary>
	''' 社員状態設定
	''' </summary>
	Private Sub ShowObjectShain(ByVal inputForm As frmNkyShainInfoInput)
		' Status 0, 1 or 2 checks the matching radio; any other value leaves the radios unchanged.
		If NullReplace.NInt("0") = inputForm.shainStatus Then
			optShainSentaku1.Checked = True
		ElseIf NullReplace.NInt("1") = inputForm.shainStatus Then
			optShainSentaku2.Checked = True
		ElseIf NullReplace.NInt("2") = inputForm.shainStatus Then
			optShainSentaku3.Checked = True
		End If
	End Sub

	''' <summary>
	''' 社員情報初期化
	''' </summary>
	Private Sub ShainInfoInit()
		' With no employee rows, the code, name and department labels stay unchanged and
		' whereCondition keeps its previous value.
		If NullReplace.NInt("0") < ShainInfo.Length Then

			txtShainCode.Text = NullReplace.NStr(ShainInfo(0)(STR_SHAINCODE)).TrimEnd()     '社員コード
			' Code keeps the loaded code so txtShainCode_Leave can restore it when the box is left
			' blank.
			Code = NullReplace.NStr(ShainInfo(0)(STR_SHAINCODE)).TrimEnd()
			txtShainCode.SelectionStart = txtShainCode.Text.Length

			'社員名
			lblShainName.Text = NullReplace.NStr(ShainInfo(0)(STR_SHAINNAME)).TrimEnd()

			'WHERE条件の設定
			whereCondition = "BukaCode = '" & NullReplace.NStr(ShainInfo(0)(STR_BUKACODE)).TrimEnd() & "'"
			' Only the first matching department row supplies the name.
			If NullReplace.NInt("0") < BukaInfo.Length Then
				'部課名称設定
				lblBukaName.Text = NullReplace.NStr(BukaInfo(0).NBukaName).TrimEnd()
			End If
		End If
	End Sub

	''' <summary>
	''' 支給日ボタンの初期化処理
	''' </summary>
	Private Sub MonthSelectionBtnSet()
		' Starts at the highest entered pay month, or at month 1 when there are none.
		If NullReplace.NInt("0") < KyuyoShikyubi.Length Then
			initMonth = NullReplace.NInt(KyuyoShikyubi(0).NTsuki)
		Else
			initMonth = NullReplace.NInt("1")
		End If
		' 支給月をセットする
		Dim list As New ArrayList
		list.Add(optMonth1)
		list.Add(optMonth2)
		list.Add(optMonth3)
		list.Add(optMonth4)
		list.Add(optMonth5)
		list.Add(optMonth6)
		list.Add(optMonth7)
		list.Add(optMonth8)
		list.Add(optMonth9)
		list.Add(optMonth10)
		list.Add(optMonth11)
		list.Add(optMonth12)
		' 支給月の情報をもっていない場合
		For i As Integer = 0 To initMonth - 2
			' Buttons before the start month get a pale pink background.
			CType(list(i), JalnorexRadioButton).BackColor = Color.FromArgb(238, 220, 239)
		Next
		' Worked example: initMonth 4 colors indices 0–2 pink, checks index 3 in orange, and
		' colors indices 4–11 pale yellow; initMonth must be 1–12 to index the twelve buttons.
		CType(list(initMonth - 1), JalnorexRadioButton).BackColor = Color.FromArgb(255, 196, 136)
		CType(list(initMonth - 1), JalnorexRadioButton).Checked = True
		For i As Integer = initMonth To list.Count - 1
			CType(list(i), JalnorexRadioButton).BackColor = Color.FromArgb(254, 241, 180)
		Next
		list = Nothing
	End Sub

	''' <summary>
	''' 回数ボタン初期化処理
	''' </summary>
	Private Sub KaiSelectionBtnSet()
		' Starts at the highest entered bonus round, or at round 1 when there are none.
		If NullReplace.NInt("0") < ShoyoShikyubi.Length Then
			initKai = NullReplace.NInt(ShoyoShikyubi(0).NKai)
		Else
			initKai = NullReplace.NInt("1")
		End If
		' 賞与回数をセットする
		Dim list As New ArrayList
		list.Add(optKai1)
		list.Add(optKai2)
		list.Add(optKai3)
		list.Add(optKai4)
		list.Add(optKai5)
		' 賞与の情報をもっていない場合
		For i As Integer = 0 To initKai - 2
			CType(list(i), JalnorexRadioButton).BackColor = Color.FromArgb(238, 220, 239)
		Next
		' Same coloring as the month buttons over five rounds; initKai must be 1–5, and for
		' example initKai 2 colors index 0 pink, checks index 1 and colors indices 2–4 pale
		' yellow.
		CType(list(initKai - 1), JalnorexRadioButton).BackColor = Color.FromArgb(255, 196, 136)
		CType(list(initKai - 1), JalnorexRadioButton).Checked = True
		For i As Integer = initKai To list.Count - 1
			CType(list(i), JalnorexRadioButton).BackColor = Color.FromArgb(254, 241, 180)
		Next
		list = Nothing
	End Sub

End Class
