' Handles focus and click events on the employee basic-information page, which must sit in a
' frmNkyShainInfoInput form because every handler casts ParentForm to that type. Entering a
' master-code box copies that master from the parent form into a new DataSet, records a guide
' number in guideFlg and opens an NkyJalnorexGuide2 guide that calls back through this page.
' Entering the employee code box saves the page, asks the employee search service for the category
' chosen with the three option buttons and opens a reused search window. Clicking an option button
' moves focus there to start that flow.
Option Strict Off
Imports Jalnorex.Ixvorio.Common.Iko.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI

Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway

Partial Public Class frmNkyShainBasicInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface, NkyJalnorexGuide2Interface

    ' 2014/04 社員検索の定時・再雇用単位取得対応 ADD START
    ' 2014/04 社員検索の定時・再雇用単位取得対応 ADD END

    Private Sub txtJigyoshoCode_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtJigyoshoCode.Enter
        'F1選択にて事業所ガイドを使用
        Try
            ' DirectCast throws InvalidCastException when the page is hosted in any other parent
            ' form; the Catch below reports it and no guide opens.
            Dim inputForm As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
            Dim jigyoshoData As NkyJigyoshoData = inputForm.NkyShainInfoInputData.NkyJigyoshoData
            ' guideFlg is a page field that each guide handler in this file sets to its own value
            ' before the guide opens: 3 here, 4 for txtKoyouKbnID, 5 for txtShikyuKbnID and 6 to
            ' 10 for the five free-item boxes.
            guideFlg = 3
            Dim guideDataSet As New DataSet
            ' Merge copies the schema and rows of the parent form's master into this new DataSet,
            ' so the guide works on its own copy rather than on the table held by
            ' inputForm.NkyShainInfoInputData.
            guideDataSet.Merge(jigyoshoData)
            ' A new guide object replaces whatever guiJalnorex held from the previous Enter, so
            ' only the guide for the box just entered stays referenced.
            guiJalnorex = New NkyJalnorexGuide2(Me, NkyJalnorexGuide2.Shurui.Jigyosho, guideDataSet)
            guiJalnorex.MyDataHolder = New NkyJalnorexGuide2DataHolder()
            ' ParmInterface points back at this page, which implements NkyJalnorexGuide2Interface,
            ' and TargetControl is the box that raised Enter, so the guide has both a callback and
            ' the control it serves.
            guiJalnorex.MyDataHolder.ParmInterface = Me
            guiJalnorex.TargetControl = sender
            ' After the guide is shown, the box's shortcut table is rebuilt on every entry: Enter
            ' and Shift+Enter move to the next and previous control, and the four Ctrl plus
            ' keypad-operator keys all map to the same numeric KeyActions value.
            guiJalnorex.ShowGuide(NkyJalnorexGuide2.ReturnKubun.Others)
            'ショートカットキーを設定する
            txtJigyoshoCode.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection( _
                New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, _
                New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), _
                                                      CType(1024, GrapeCity.Win.Input.KeyActions), _
                                                      CType(1024, GrapeCity.Win.Input.KeyActions), _
                                                      CType(1024, GrapeCity.Win.Input.KeyActions), _
                                                      GrapeCity.Win.Input.KeyActions.NextControl, _
                                                      GrapeCity.Win.Input.KeyActions.PreviousControl})
        Catch ex As Exception
            ' Every failure in the handler, from the cast to the shortcut setup, ends here; the
            ' message is shown and the event returns normally.
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as txtJigyoshoCode_Enter, with the NkyKoyouKbnData master, Shurui.KoyouKbn and
    ''' guideFlg 4; the local keeps the name jigyoshoData although it holds NkyKoyouKbnData.
    ''' </summary>
    Private Sub txtKoyouKbnID_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKoyouKbnID.Enter
        'F1選択にて雇用区分ガイドを使用
        Try
            Dim inputForm As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
            Dim jigyoshoData As NkyKoyouKbnData = inputForm.NkyShainInfoInputData.NkyKoyouKbnData
            guideFlg = 4
            Dim guideDataSet As New DataSet
            ' The guide receives a merged copy of only the NkyKoyouKbnData master, so its list
            ' holds rows of that master and nothing else.
            guideDataSet.Merge(jigyoshoData)
            guiJalnorex = New NkyJalnorexGuide2(Me, NkyJalnorexGuide2.Shurui.KoyouKbn, guideDataSet)
            guiJalnorex.MyDataHolder = New NkyJalnorexGuide2DataHolder()
            guiJalnorex.MyDataHolder.ParmInterface = Me
            guiJalnorex.TargetControl = sender
            guiJalnorex.ShowGuide(NkyJalnorexGuide2.ReturnKubun.Others)
            'ショートカットキーを設定する
            txtKoyouKbnID.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection( _
                New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, _
                New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), _
                                                      CType(1024, GrapeCity.Win.Input.KeyActions), _
                                                      CType(1024, GrapeCity.Win.Input.KeyActions), _
                                                      CType(1024, GrapeCity.Win.Input.KeyActions), _
                                                      GrapeCity.Win.Input.KeyActions.NextControl, _
                                                      GrapeCity.Win.Input.KeyActions.PreviousControl})
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same guide flow again, for the NkyShikyuKbnData master with Shurui.ShikyuKbn and guideFlg 5.
    ''' </summary>
    Private Sub txtShikyuKbnID_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtShikyuKbnID.Enter
        'F1選択にて支給区分ガイドを使用
        Try
            Dim inputForm As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
            Dim shikyuKbnData As NkyShikyuKbnData = inputForm.NkyShainInfoInputData.NkyShikyuKbnData
            guideFlg = 5
            Dim guideDataSet As New DataSet
            guideDataSet.Merge(shikyuKbnData)
            guiJalnorex = New NkyJalnorexGuide2(Me, NkyJalnorexGuide2.Shurui.ShikyuKbn, guideDataSet)
            guiJalnorex.MyDataHolder = New NkyJalnorexGuide2DataHolder()
            guiJalnorex.MyDataHolder.ParmInterface = Me
            guiJalnorex.TargetControl = sender
            guiJalnorex.ShowGuide(NkyJalnorexGuide2.ReturnKubun.Others)
            'ショートカットキーを設定する
            txtShikyuKbnID.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection( _
                New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, _
                New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), _
                                                      CType(1024, GrapeCity.Win.Input.KeyActions), _
                                                      CType(1024, GrapeCity.Win.Input.KeyActions), _
                                                      CType(1024, GrapeCity.Win.Input.KeyActions), _
                                                      GrapeCity.Win.Input.KeyActions.NextControl, _
                                                      GrapeCity.Win.Input.KeyActions.PreviousControl})
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all five free-item boxes; it takes the guide number from the box name,
    ''' filters the free-item master to that box's heading and gives only those rows to the guide.
    ''' </summary>
    Private Sub txtFreeKomokuGuide1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFreeKomokuGuide1.Enter, _
                                                                                                       txtFreeKomokuGuide2.Enter, _
                                                                                                       txtFreeKomokuGuide3.Enter, _
                                                                                                       txtFreeKomokuGuide4.Enter, _
                                                                                                       txtFreeKomokuGuide5.Enter
        ' The sender is cast to JalnorexNumericEditor, so all five boxes must be that type. The
        ' guide number comes from the last character of its name: for txtFreeKomokuGuide3 the
        ' character "3" becomes 3 through NullReplace.NInt and guideFlg is 3 + 5 = 8, so the five
        ' boxes map to 6 through 10, after the 3 to 5 used by the other guides.
        Try
            'F1選択にてフリー項目ガイドを使用
            'ActiveControl.Nameを保持する
            '現在のコントロール名
            Dim controlName As String = CType(sender, JalnorexNumericEditor).Name
            ' 現在のコントロール名の一番最後の文字(1 ~ 5)に５を足す(フリー項目管理画面用)
            guideFlg = NullReplace.NInt(controlName.Substring(controlName.Length - 1, 1)) + 5
            Dim inputForm As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
            Dim freeKomokuData As NkyFreeKoumokuData = inputForm.NkyShainInfoInputData.NkyFreeKoumokuData
            ' selectData starts as Nothing and is assigned only when ActiveControl.Name matches
            ' one of the five cases below.
            Dim selectData As NkyFreeKoumokuData.M_NkyFreeKoumokuRow() = Nothing
            Dim guideDataSet As New DataSet
            'フォーカスがあたっているコントロールを基に、
            'フリー項目マスタを検索し、ガイドに渡すデータの取得を行う
            Select Case Me.ActiveControl.Name
                ' Each case filters table 0 on FreeMidashiID equal to the box number and sorts by
                ' FreeKoumokuCode; for txtFreeKomokuGuide2 only rows with FreeMidashiID = 2 come
                ' back, in ascending code order.
                Case "txtFreeKomokuGuide1"
                    'ガイド1にてガイドの１を押された時
                    'フリー見出し１のデータを抽出し、ソートをかける
                    selectData = DirectCast(freeKomokuData.Tables(0).Select("FreeMidashiID = 1 ", "FreeKoumokuCode"), NkyFreeKoumokuData.M_NkyFreeKoumokuRow())
                Case "txtFreeKomokuGuide2"
                    'ガイド2にてガイドの2を押された時
                    'フリー見出し2のデータを抽出し、ソートをかける
                    selectData = DirectCast(freeKomokuData.Tables(0).Select("FreeMidashiID = 2 ", "FreeKoumokuCode"), NkyFreeKoumokuData.M_NkyFreeKoumokuRow())

                Case "txtFreeKomokuGuide3"
                    'ガイド3にてガイドの3を押された時
                    'フリー見出し3のデータを抽出し、ソートをかける
                    selectData = DirectCast(freeKomokuData.Tables(0).Select("FreeMidashiID = 3 ", "FreeKoumokuCode"), NkyFreeKoumokuData.M_NkyFreeKoumokuRow())

                Case "txtFreeKomokuGuide4"
                    'ガイド4にてガイドの4を押された時
                    'フリー見出し4のデータを抽出し、ソートをかける
                    selectData = DirectCast(freeKomokuData.Tables(0).Select("FreeMidashiID = 4 ", "FreeKoumokuCode"), NkyFreeKoumokuData.M_NkyFreeKoumokuRow())
                Case "txtFreeKomokuGuide5"
                    'ガイド5にてガイドの5を押された時
                    'フリー見出し5のデータを抽出し、ソートをかける
                    selectData = DirectCast(freeKomokuData.Tables(0).Select("FreeMidashiID = 5 ", "FreeKoumokuCode"), NkyFreeKoumokuData.M_NkyFreeKoumokuRow())
            End Select

            'ガイドに渡す空のデータセットを生成する
            Dim putData As New NkyFreeKoumokuData

            '抽出した分だけrowを追加する
            For i As Integer = 0 To selectData.Length - 1
                ' ImportRow copies each selected row, with its values and row state, into the
                ' empty typed table, so the guide sees the filtered rows in sorted order while the
                ' parent form's table is left unchanged.
                putData.Tables(0).ImportRow(selectData(i))
            Next

            'DataSetにマージする
            guideDataSet.Merge(putData)

            'ガイドを呼ぶ
            guiJalnorex = New NkyJalnorexGuide2(Me, NkyJalnorexGuide2.Shurui.FreeKoumoku, guideDataSet)
            ' Guide setup matches the single-master handlers, here with Shurui.FreeKoumoku and the
            ' filtered DataSet.
            guiJalnorex.MyDataHolder = New NkyJalnorexGuide2DataHolder()
            guiJalnorex.MyDataHolder.ParmInterface = Me
            guiJalnorex.TargetControl = sender
            guiJalnorex.ShowGuide(NkyJalnorexGuide2.ReturnKubun.Others)

            'ショートカットキーを設定する
            txtFreeKomokuGuide1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection( _
                New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, _
                New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), _
                                                      CType(1024, GrapeCity.Win.Input.KeyActions), _
                                                      CType(1024, GrapeCity.Win.Input.KeyActions), _
                                                      CType(1024, GrapeCity.Win.Input.KeyActions), _
                                                      GrapeCity.Win.Input.KeyActions.NextControl, _
                                                      GrapeCity.Win.Input.KeyActions.PreviousControl})
            ' The same shortcut table is assigned to boxes 2 to 5 as well as box 1, whichever of
            ' the five raised Enter.
            txtFreeKomokuGuide2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection( _
                New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, _
                New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), _
                                                      CType(1024, GrapeCity.Win.Input.KeyActions), _
                                                      CType(1024, GrapeCity.Win.Input.KeyActions), _
                                                      CType(1024, GrapeCity.Win.Input.KeyActions), _
                                                      GrapeCity.Win.Input.KeyActions.NextControl, _
                                                      GrapeCity.Win.Input.KeyActions.PreviousControl})
            txtFreeKomokuGuide3.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection( _
                New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, _
                New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), _
                                                      CType(1024, GrapeCity.Win.Input.KeyActions), _
                                                      CType(1024, GrapeCity.Win.Input.KeyActions), _
                                                      CType(1024, GrapeCity.Win.Input.KeyActions), _
                                                      GrapeCity.Win.Input.KeyActions.NextControl, _
                                                      GrapeCity.Win.Input.KeyActions.PreviousControl})
            txtFreeKomokuGuide4.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection( _
                New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, _
                New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), _
                                                      CType(1024, GrapeCity.Win.Input.KeyActions), _
                                                      CType(1024, GrapeCity.Win.Input.KeyActions), _
                                                      CType(1024, GrapeCity.Win.Input.KeyActions), _
                                                      GrapeCity.Win.Input.KeyActions.NextControl, _
                                                      GrapeCity.Win.Input.KeyActions.PreviousControl})
            txtFreeKomokuGuide5.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection( _
                New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, _
                New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), _
                                                      CType(1024, GrapeCity.Win.Input.KeyActions), _
                                                      CType(1024, GrapeCity.Win.Input.KeyActions), _
                                                      CType(1024, GrapeCity.Win.Input.KeyActions), _
                                                      GrapeCity.Win.Input.KeyActions.NextControl, _
                                                      GrapeCity.Win.Input.KeyActions.PreviousControl})

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Entering the employee code box runs the employee search for the category picked with
    ''' optShainSentaku1 to 3 and opens the search window; the option-button Click handlers below
    ''' start this by moving focus here.
    ''' </summary>
    Private Sub txtShainCode_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtShainCode.Enter
        Try
            Dim inputForm As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
            ' The SF6, F7 and F8 function keys are disabled and their captions cleared on every
            ' entry, before any of the early returns, so they stay off even when no search runs.
            inputForm.UclBaseFunctionControl.SF6Enabled = False
            inputForm.UclBaseFunctionControl.SF6KeyText = String.Empty
            inputForm.UclBaseFunctionControl.F7Enabled = False
            inputForm.UclBaseFunctionControl.F7KeyText = String.Empty
            inputForm.UclBaseFunctionControl.F8Enabled = False
            inputForm.UclBaseFunctionControl.F8KeyText = String.Empty

            ' No search runs while errorFlag is set or while popUpFlg is False.
            If errorFlag Then
                Return
            End If

            If Not Me.popUpFlg Then
                Return
            End If

            ' 2014/04 社員検索の定時・再雇用単位取得対応 ADD START
            Me.isTaishokuYmdCheck = False
            ' 2014/04 社員検索の定時・再雇用単位取得対応 ADD END
            If Not PageSave() Then
                ' isTaishokuYmdCheck is False only while PageSave runs; when the save fails the
                ' method stops here, and when it succeeds the flag is set back to True before the
                ' search.
                Return
            End If
            ' 2014/04 社員検索の定時・再雇用単位取得対応 ADD START
            Me.isTaishokuYmdCheck = True
            ' 2014/04 社員検索の定時・再雇用単位取得対応 ADD END

            Dim parentBase As FormBase
            Dim searchForm As FormBase

            ' taishoSyainKbn follows the option buttons: optShainSentaku1 gives 0,
            ' optShainSentaku2 gives 1, and any other state gives 2.
            Dim taishoSyainKbn As Integer = 0
            '状態を取得する 0:在籍者 1:在職者 2:退職者

            If optShainSentaku1.Checked Then
                taishoSyainKbn = 0
            ElseIf optShainSentaku2.Checked Then
                taishoSyainKbn = 1
            Else
                taishoSyainKbn = 2
            End If


            ' The search holder is created once and reused on later entries, so ParmTsuki, ParmKai
            ' and ParmSanteiKaishiYm, which this method never assigns, reach GetData with whatever
            ' the holder already carries.
            If nkyShainSearchDataHolder Is Nothing Then
                nkyShainSearchDataHolder = New NkyShainSearchDataHolder
            End If

            '部課は、社員番号<From>取得処理の結果を設定
            nkyShainSearchDataHolder.ParmBukaCodeFrom = inputForm.parBukaCodeFrom

            '部課は、社員番号<To>取得処理の結果を設定
            nkyShainSearchDataHolder.ParmBukaCodeTo = inputForm.parBukaCodeTo

            '社員検索画面へ受渡す選択可否
            If inputForm.shainMode = 1 Then
                ' shainMode 1 sends ParmSentakuKahi "0" and further down sets ParmIsReadOnly to
                ' True; any other mode sends "1" and False.
                nkyShainSearchDataHolder.ParmSentakuKahi = "0"
            Else
                nkyShainSearchDataHolder.ParmSentakuKahi = "1"
            End If

            '呼出し元画面ID
            nkyShainSearchDataHolder.ParmyobiMotoGamenId = "frmNkyShainInfoInput"
            '呼出し元処理区分
            nkyShainSearchDataHolder.ParmYobiMotoTyp = "1"

            Dim searchGW As New NkyShainSearchBusinessLogicGW

            Dim searchResult As NkyShainSearchResultData

            ' GetData receives the page's UserContext, the fixed argument 0, caller type "1", the
            ' category as text, the department code range taken from the input form, and the
            ' holder's ParmTsuki, ParmKai and ParmSanteiKaishiYm.
            searchResult = searchGW.GetData(Me.UserContext, 0, nkyShainSearchDataHolder.ParmYobiMotoTyp, taishoSyainKbn.ToString, nkyShainSearchDataHolder.ParmBukaCodeFrom, nkyShainSearchDataHolder.ParmBukaCodeTo, nkyShainSearchDataHolder.ParmTsuki, nkyShainSearchDataHolder.ParmKai, nkyShainSearchDataHolder.ParmSanteiKaishiYm)

            ' An empty table 0 means no employee matches; the method then undoes the category
            ' change instead of opening the search window.
            If searchResult.NkyShainInfoDataSet.Tables(0).Rows.Count = 0 Then
                ' A message is shown for category 1 or 2 only; an empty result for category 0
                ' returns without one.
                Select Case taishoSyainKbn
                    Case 1
                        UIUtil.ShowMessage(Me.UserContext, "Nky_Err_ZaishokuShainNotExist", "", "", "", "", "", "")
                    Case 2
                        UIUtil.ShowMessage(Me.UserContext, "Nky_Err_TaishokuShainNotExist", "", "", "", "", "", "")
                End Select

                ' The option buttons go back to lastShainSentaku, the last category accepted, and
                ' inputForm.shainStatus is set to match; with lastShainSentaku 0 after a click on
                ' optShainSentaku3, optShainSentaku1 is checked again and shainStatus becomes 0.
                Select Case lastShainSentaku
                    Case 0
                        Me.optShainSentaku1.Checked = True
                    Case 1
                        Me.optShainSentaku2.Checked = True
                    Case 2
                        Me.optShainSentaku3.Checked = True
                End Select

                inputForm.shainStatus = lastShainSentaku
                ' cugiKanriID and maeKanriID are recomputed from kanriID and the restored buttons,
                ' so they follow the restored category rather than the one that returned no rows.
                cugiKanriID = inputForm.ProcessCigiShain(kanriID, Me.optShainSentaku1, Me.optShainSentaku2, Me.optShainSentaku3)
                maeKanriID = inputForm.ProcessMaeShain(kanriID, Me.optShainSentaku1, Me.optShainSentaku2, Me.optShainSentaku3)
                Return
            End If

            ' Only after a non-empty result does the holder get the input form's employee list,
            ' the furigana, the category string, this page as callback interface, the code box and
            ' the parent form.
            nkyShainSearchDataHolder.ParmShainInfoList = inputForm.NkyShainInfoInputData.ShainInfoInputData
            nkyShainSearchDataHolder.ParmFuriGana = inputForm.parShainNameFurigana
            '対象者区分
            nkyShainSearchDataHolder.ParmTaisyoSyainKbn = NullReplace.NStr(taishoSyainKbn)
            nkyShainSearchDataHolder.ParmInterface = Me
            nkyShainSearchDataHolder.ParmTxtShainCode = txtShainCode
            nkyShainSearchDataHolder.ParmFrmParent = CType(Me.ParentForm, FormBase)

            'データホルダー生成　モード取得

            If inputForm.shainMode = 1 Then
                Me.nkyShainSearchDataHolder.ParmIsReadOnly = True
            Else
                Me.nkyShainSearchDataHolder.ParmIsReadOnly = False
            End If

            parentBase = DirectCast(Me.ParentForm, FormBase)

            'フォームナビゲーター生成 
            searchForm = Me.form

            '初回だけフォーム生成
            If (form Is Nothing) Then
                ' The search window is created on the first search that returns rows; later
                ' searches reuse the same frmNkyShainSearch instance held in form.
                form = New frmNkyShainSearch
            End If

            form.StartPosition = FormStartPosition.CenterScreen
            ' searchForm is read from form again because the earlier read ran before form was
            ' created and holds Nothing on the first search.
            searchForm = Me.form

            ' The window's FormID and HelpID take its control Name, its DataHolder is the shared
            ' search holder, and it is flagged as a modal dialog opened in Add mode.
            searchForm.FormID = searchForm.Name
            searchForm.HelpID = searchForm.Name
            searchForm.DataHolder = nkyShainSearchDataHolder
            searchForm.IsModalDialog = True
            searchForm.SetFormOpenMode(FwkConst.FormOpenMode.Add)

            If Not (form Is Nothing) Then
                ' The search window gets the user context returned by
                ' FormController.Instance.Copy2NewUserContext for the parent form's context.
                searchForm.UserContext = FormController.Instance.Copy2NewUserContext(parentBase.UserContext)
            Else
                searchForm.UserContext = Me.UserContext
            End If

            ' Show returns at once, so the input form is brought to the front and ShainInfoSelect
            ' runs with the holder straight after.
            form.Show()
            inputForm.BringToFront()

            '社員検索画面にて、１行選択した時
            form.ShainInfoSelect(nkyShainSearchDataHolder)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clicking an option button moves focus to txtShainCode only when its category differs from
    ''' inputForm.shainStatus, which raises txtShainCode_Enter and runs the search for the new
    ''' category; clicking the current category does nothing.
    ''' </summary>
    Private Sub optShainSentaku1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optShainSentaku1.Click
        Try
            Dim inputForm As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)

            '今入力している状態は ”在籍者”　でない場合
            If 0 <> inputForm.shainStatus Then

                '画面上をフォーカス
                txtShainCode.Focus()

            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same rule for category 1: focus moves only when shainStatus is not 1.
    ''' </summary>
    Private Sub optShainSentaku2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optShainSentaku2.Click
        Try
            Dim inputForm As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)

            '今入力している状態は”在職者”　でない場合

            If 1 <> inputForm.shainStatus Then

                '画面上をフォーカス
                txtShainCode.Focus()

            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same rule for category 2: focus moves only when shainStatus is not 2.
    ''' </summary>
    Private Sub optShainSentaku3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optShainSentaku3.Click
        Try

            Dim inputForm As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)

            '今入力している状態は”退職者”　でない場合

            If 2 <> inputForm.shainStatus Then

                '画面上をフォーカス
                txtShainCode.Focus()

            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub


    'サーバー問い合わせ
    '画面表示データの取得
    Private Sub GetShainData(ByVal targetKanriID As Integer)
        Try
            Dim inputForm As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
            ' The gateway is called with the parent's UserContext, the fixed value 3 and
            ' targetKanriID; each per-employee data set in the result then replaces the matching
            ' one on inputForm.NkyShainInfoInputData.
            Dim shainInfoGW As New NkyShainInfoInputBusinessLogicGW

            Dim shainInfoResult As NkyShainInfoInputResultData

            '社員情報の取得
            shainInfoResult = shainInfoGW.GetData(inputForm.UserContext, 3, targetKanriID)

            ' Only per-employee sets are replaced; the masters NkyJigyoshoData, NkyKoyouKbnData,
            ' NkyShikyuKbnData and NkyFreeKoumokuData that the guide handlers read are not touched
            ' here.
            inputForm.NkyShainInfoInputData.NkyShainInfoData = shainInfoResult.NkyShainInfoData
            inputForm.NkyShainInfoInputData.NkyShainFreeKoumokuData = shainInfoResult.NkyShainFreeKoumokuData
            inputForm.NkyShainInfoInputData.NkyShainKyuyoShikyubiData = shainInfoResult.NkyShainKyuyoShikyubiData
            inputForm.NkyShainInfoInputData.NkyShainShoyoShikyubiData = shainInfoResult.NkyShainShoyoShikyubiData
            inputForm.NkyShainInfoInputData.NkyShainHaigushaData = shainInfoResult.NkyShainHaigushaData
            inputForm.NkyShainInfoInputData.NkyShainFuyoshaData = shainInfoResult.NkyShainFuyoshaData
            inputForm.NkyShainInfoInputData.NkyShainFuyoNinzuData = shainInfoResult.NkyShainFuyoNinzuData
            inputForm.NkyShainInfoInputData.NkyShainKyuyoTankaData = shainInfoResult.NkyShainKyuyoTankaData
            inputForm.NkyShainInfoInputData.NkyShainKyuyoShikyuData = shainInfoResult.NkyShainKyuyoShikyuData
            inputForm.NkyShainInfoInputData.NkyShainKyuyoKojoData = shainInfoResult.NkyShainKyuyoKojoData
            inputForm.NkyShainInfoInputData.NkyShainShoyoShikyuData = shainInfoResult.NkyShainShoyoShikyuData
            inputForm.NkyShainInfoInputData.NkyShainShoyoKojoData = shainInfoResult.NkyShainShoyoKojoData
            inputForm.NkyShainInfoInputData.NkyShainHokenData = shainInfoResult.NkyShainHokenData
            inputForm.NkyShainInfoInputData.NkyShainToukyuRirekiData = shainInfoResult.NkyShainToukyuRirekiData
            inputForm.NkyShainInfoInputData.NkyShainKanyuRirekiData = shainInfoResult.NkyShainKanyuRirekiData
            inputForm.NkyShainInfoInputData.NkyShainJyuminzeiData = shainInfoResult.NkyShainJyuminzeiData
            inputForm.NkyShainInfoInputData.NkyShainTsukinTeikiData = shainInfoResult.NkyShainTsukinTeikiData
            inputForm.NkyShainInfoInputData.NkyShainFurikomiKozaData = shainInfoResult.NkyShainFurikomiKozaData

            ' The rate data and NkyGensenData are replaced in the same pass as the other sets.
            inputForm.NkyShainInfoInputData.NkyShainRyoritsuData = shainInfoResult.NkyShainRyoritsuData
            inputForm.NkyShainInfoInputData.NkyGensenData = shainInfoResult.NkyGensenData

        Catch ex As Exception
            ' When GetData throws, the error is only reported and nothing on inputForm has been
            ' replaced yet.
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the starting category and processing mode from the parent form's shainStatus and
    ''' shainMode.
    ''' </summary>
    Private Sub InitGamenData()
        Try
            ' lastShainSentaku records the category that an empty employee search falls back to;
            ' shainStatus 0, 1 or 2 checks the matching button, and any other value, for example
            ' -1, falls back to optShainSentaku1 and 0.
            Dim inputForm As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)

            '社員選択の初期状態を設定する
            If inputForm.shainStatus = 0 Then
                Me.optShainSentaku1.Checked = True
                Me.lastShainSentaku = 0
            ElseIf inputForm.shainStatus = 1 Then
                Me.optShainSentaku2.Checked = True
                Me.lastShainSentaku = 1
            ElseIf inputForm.shainStatus = 2 Then
                Me.lastShainSentaku = 2
                Me.optShainSentaku3.Checked = True
            Else
                Me.optShainSentaku1.Checked = True
                Me.lastShainSentaku = 0
            End If

            ' InitData runs after the category is set and before the mode branch.
            InitData()

            ' 処理モード　履歴モードの場合
            If inputForm.shainMode = 1 Then
                ' shainMode 1, history mode, gives processMode 1 and ProcessModeHenKo; every other
                ' shainMode gives processMode 2 and SetTeyiSeyiMode.
                processMode = 1
                ProcessModeHenKo()
            Else
                processMode = 2
                SetTeyiSeyiMode()
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

End Class
