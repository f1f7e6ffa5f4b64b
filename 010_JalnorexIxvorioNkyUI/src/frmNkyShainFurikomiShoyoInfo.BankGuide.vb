' Shows one employee's transfer-account details in a child form. The form reads its data sets from
' the owning frmNkyShainInfoInput, fills the employee labels, then passes the account rows
' filtered by KYUYOSHOYOKBN to SetShainFurikomiKozaInfo. Loading uses division '2', and the copy
' button reloads with division '1'. Entering the bank fields opens a NkyJalnorexGuide2 lookup,
' with guideFlg recording which field opened it. While focus is in one of eight bank or branch
' editors, F5 is enabled and toggles overwrite mode through UwakagiChange. Leaving those editors
' disables F5 again.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Linq
Imports System.Windows.Forms


Imports Jalnorex.Ixvorio.Common.Iko.Data
Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports GrapeCity.Win.Input
Imports GrapeCity.Win.MultiRow
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports System.Data
'''<summary>
''' 給与口座の振込情報を表示する
''' </summary>
Partial Public Class frmNkyShainFurikomiShoyoInfo
    Inherits frmNkyBase
    Implements NkyJalnorexGuide2Interface


#Region "フィールド定義(共通)"

#End Region

#Region "フィールド定義(個別)"
#End Region

#Region "フィールド定義用(IME)"

#End Region

#Region "コントロール定義"
#End Region

#Region "フォームイベント"

    '-- コントロールの値などの初期化処理 --'
    Private Sub frmNkyShainFurikomiShoyoInfo_Load(ByVal sender As Object, _
                                                  ByVal e As EventArgs) _
                                                  Handles MyBase.Load
        ' The function key is turned off before FormLoad so that F5 starts disabled. Focus then
        ' goes to the control that UIUtil.FindControl finds under the name "txtShitenName". Any
        ' exception is shown to the user rather than raised, so the form still opens.
        Try

            'ファンクションキーの状態変更
            SetFunctionKey(False)

            FormLoad()

            Me.ActiveControl = UIUtil.FindControl(Me, "txtShitenName")

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try

    End Sub

    '-- 終了処理 --'
    Private Sub frmNkyShainFurikomiShoyoInfo_Closing(ByVal sender As Object, _
                                                     ByVal e As CancelEventArgs) Handles Me.Closing
        Try
            ' Moving focus to btnAffirmation first makes the field being edited raise its Leave
            ' handlers, such as the furigana restore below, before FormSave runs.
            btnAffirmation.Focus()

            FormSave()

        Catch ex As Exception
            ' e.Cancel is never set, so the form closes even when FormSave throws.
            ShowExceptionMessage(ex)
        End Try
    End Sub

    '-- キー押下処理（上書き切り替え） --'
    Private Sub frmNkyShainFurikomiShoyoInfo_F5KeyDown() Handles Me.F5KeyDown

        Try
            ' F5 passes False here, while the overwrite-checkbox handler passes True. F5 is only
            ' enabled while one of the eight bank or branch editors has focus.
            UwakagiChange(False)

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub


#Region "個別フォームイベント"

#Region "給与口座情報からの複写"
    Private Sub btnKyuyoCopy_Click(ByVal sender As Object, _
                                   ByVal e As EventArgs) _
                                   Handles btnKyuyoCopy.Click
        Try

            ' Me.Owner must be a frmNkyShainInfoInput. Any other owner type makes CType throw. A
            ' missing owner leaves frmParents as Nothing, so the next line throws. Both cases end
            ' in the Catch block.
            Dim frmParents As frmNkyShainInfoInput = CType(Me.Owner, frmNkyShainInfoInput)
            Dim KyuyoMastData As Jalnorex.Ixvorio.Nky.Data.NkyUserContextData
            KyuyoMastData = frmParents.UserContext

            ' The message is identified by the key "Nky_Con_kyuyoSyoyoInput" and is shown with the
            ' owner's user context. Only a Yes answer copies; any other answer returns focus to
            ' txtBankCode1.
            If UIUtil.ShowMessage(KyuyoMastData, "Nky_Con_kyuyoSyoyoInput", "", "", "", "", "", "") = DialogResult.Yes Then
                ' With no rows where KYUYOSHOYOKBN is '1', answering Yes does nothing and focus
                ' stays where it was.
                If 0 < NkyShainFurikomiKoza1Info.Length Then
                    'コピーするデータが取得できた場合
                    ' 振込情報を複製する。
                    kyuyoShoyoKbn = 1
                    ' InitData reads kyuyoShoyoKbn = 1, fills the form from the division '1' rows,
                    ' and then resets the flag.
                    InitData()
                End If
            Else
                'アクティブにする
                txtBankCode1.Focus()
            End If

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

    '-- 基本情報（フリガナの入力の解除　1_給与）--'
    Private Sub txtShitenName1_Leave(ByVal sender As Object, _
                                     ByVal e As EventArgs) Handles txtShitenName1.Leave

        ' txtShitenName1.Leave is also handled by txtBankShitenName_Leave, and both turn the
        ' function key off.
        Try
            'ファンクションキーの状態変更
            SetFunctionKey(False)

            'フリガナテキストボックスの文字が無かった場合は、前回の内容を表示（全角スペース１文字をTrimEndを実行してスペース無に変更）
            If txtShitenName1.ReadOnly = False AndAlso txtShitenNameFurigana1.IsOverWrite = True AndAlso _
               String.Empty.Equals(NStr(txtShitenNameFurigana1.Text).TrimEnd(Nothing)) = True Then
                txtShitenNameFurigana1.Text = tmpShitenNameFurigana1
            End If

            ' The saved value is cleared on every leave, so the restore works once. A second leave
            ' with blank furigana leaves it blank.
            tmpShitenNameFurigana1 = String.Empty
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    '-- 基本情報（フリガナの入力の解除　1_給与）--'
    Private Sub txtKozaName1_Leave(ByVal sender As Object, _
                                   ByVal e As EventArgs) Handles txtKozaName1.Leave
        Try
            'フリガナテキストボックスの文字が無かった場合は、前回の内容を表示（全角スペース１文字をTrimEndを実行してスペース無に変更）
            If String.Empty.Equals(NStr(txtKozaNameFurigana1.Text).TrimEnd(Nothing)) = True Then
                ' Unlike the branch-name case, there is no ReadOnly or overwrite check here and
                ' tmpKozaNameFurigana1 is not cleared. The same saved text is therefore restored
                ' on every leave that finds the furigana blank.
                txtKozaNameFurigana1.Text = tmpKozaNameFurigana1
            End If

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub
    '-- 基本情報（フリガナの入力の解除　2_給与）--'
    Private Sub txtShitenName2_Leave(ByVal sender As Object, _
                                     ByVal e As EventArgs) Handles txtShitenName2.Leave


        Try
            'ファンクションキーの状態変更
            SetFunctionKey(False)

            'フリガナテキストボックスの文字が無かった場合は、前回の内容を表示（全角スペース１文字をTrimEndを実行してスペース無に変更）
            If txtShitenName2.ReadOnly = False AndAlso txtShitenNameFurigana2.IsOverWrite = True AndAlso _
               String.Empty.Equals(NStr(txtShitenNameFurigana2.Text).TrimEnd(Nothing)) = True Then
                ' Same rule as for set 1: editable branch name, furigana in overwrite mode, and
                ' blank after trimming trailing white space.
                txtShitenNameFurigana2.Text = tmpShitenNameFurigana2
            End If

            ' Clearing the value makes the set 2 restore one-shot, as in set 1.
            tmpShitenNameFurigana2 = String.Empty
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub
    '-- 基本情報（フリガナの入力の解除　2_給与）--'
    Private Sub txtKozaName2_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtKozaName2.Leave

        Try

            'フリガナテキストボックスの文字が無かった場合は、前回の内容を表示（全角スペース１文字をTrimEndを実行してスペース無に変更）
            If String.Empty.Equals(NStr(txtKozaNameFurigana2.Text).TrimEnd(Nothing)) = True Then
                ' As in set 1, tmpKozaNameFurigana2 is kept, so the restore can happen again on
                ' each later leave.
                txtKozaNameFurigana2.Text = tmpKozaNameFurigana2
            End If

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

#Region "ガイド画面"


    Private Sub txtFurikomiBankID_Enter(ByVal sender As Object, _
                                        ByVal e As EventArgs) Handles txtFurikomiBankID.Enter

        Try

            ' guideFlg is set before the guide opens to record which field is being served: 1
            ' here, 2 for txtBankCode1 and 3 for txtBankCode2.
            guideFlg = 1

            Dim tmpParams As New DataSet()
            ' Merging into a new DataSet gives the guide its own DataSet object instead of the
            ' furikomiBankData instance itself.
            tmpParams.Merge(furikomiBankData)

            'ガイドへのデータ連携
            guiBuka = New NkyJalnorexGuide2(Me, NkyJalnorexGuide2.Shurui.FurikomiBank, tmpParams)
            guiBuka.MyDataHolder = New NkyJalnorexGuide2DataHolder
            ' The form passes itself as the NkyJalnorexGuide2Interface it implements.
            guiBuka.MyDataHolder.ParmInterface = Me
            guiBuka.TargetControl = sender       'ガイドを表示するコントロールを格納する
            ' The guide is shown with ReturnKubun.Others and is anchored to the sender control
            ' stored just above.
            guiBuka.ShowGuide(NkyJalnorexGuide2.ReturnKubun.Others)

            'ショートカットキーの設定
            txtFurikomiBankID.Shortcuts = New ShortcutCollection( _
            New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, _
            New KeyActions() {KeyActions.None, _
                              KeyActions.None, _
                              KeyActions.None, _
                              KeyActions.None, _
                              KeyActions.NextControl, _
                              KeyActions.PreviousControl} _
           )

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try

    End Sub

    Private Sub txtBankCode1_Enter(ByVal sender As Object, _
                                   ByVal e As EventArgs) Handles txtBankCode1.Enter

        Try

            ' The value 2 marks the guide as serving set 1, the bank code that goes with
            ' txtShitenCode1.
            guideFlg = 2

            Dim tmpParams As New DataSet()
            ' The bank-and-branch data is copied into a fresh DataSet, as the furikomi-bank guide
            ' does with its own data.
            tmpParams.Merge(bankShitenData)

            'ガイドへのデータ連携
            guiBuka = New NkyJalnorexGuide2(Me, NkyJalnorexGuide2.Shurui.Ginnkou, tmpParams)
            guiBuka.MyDataHolder = New NkyJalnorexGuide2DataHolder
            guiBuka.MyDataHolder.ParmInterface = Me
            ' Bank and branch codes are joined with no separator. For example, "0001" and "123"
            ' give "0001123"; an empty branch code gives just "0001".
            guiBuka.BankCodeFull = txtBankCode1.Text + txtShitenCode1.Text
            guiBuka.TargetControl = sender       'ガイドを表示するコントロールを格納する
            guiBuka.ShowGuide(NkyJalnorexGuide2.ReturnKubun.Others)

            'ショートカットキーの設定
            txtBankCode1.Shortcuts = New ShortcutCollection( _
            New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, _
            New KeyActions() {KeyActions.None, _
                              KeyActions.None, _
                              KeyActions.None, _
                              KeyActions.None, _
                              KeyActions.NextControl, _
                              KeyActions.PreviousControl} _
           )

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try

    End Sub

    Private Sub txtBankCode2_Enter(ByVal sender As Object, _
                                   ByVal e As EventArgs) Handles txtBankCode2.Enter

        Try

            ' The value 3 marks the guide as serving set 2.
            guideFlg = 3

            Dim tmpParams As New DataSet()
            tmpParams.Merge(bankShitenData)

            'ガイドへのデータ連携
            guiBuka = New NkyJalnorexGuide2(Me, NkyJalnorexGuide2.Shurui.Ginnkou, tmpParams)
            guiBuka.MyDataHolder = New NkyJalnorexGuide2DataHolder
            guiBuka.MyDataHolder.ParmInterface = Me
            ' The full code is built from set 2's fields in the same way as set 1's.
            guiBuka.BankCodeFull = txtBankCode2.Text + txtShitenCode2.Text
            guiBuka.TargetControl = sender       'ガイドを表示するコントロールを格納する
            guiBuka.ShowGuide(NkyJalnorexGuide2.ReturnKubun.Others)

            'ショートカットキーの設定
            txtBankCode2.Shortcuts = New ShortcutCollection( _
            New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, _
            New KeyActions() {KeyActions.None, _
                              KeyActions.None, _
                              KeyActions.None, _
                              KeyActions.None, _
                              KeyActions.NextControl, _
                              KeyActions.PreviousControl} _
           )

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try

    End Sub

#End Region

    '-- フリガナ先頭に支店ガイドが付加されてしまう件の対応（画面データにてフォーカスが当たるテキストボックス時、ファンクションキーを有効にする。 --'
    Private Sub txtBankShitenName_Enter(ByVal sender As Object, _
                                        ByVal e As EventArgs) Handles txtShitenNameFurigana2.Enter, _
                                                                      txtShitenName2.Enter, _
                                                                      txtShitenCode2.Enter, _
                                                                      txtBankNameFurigana2.Enter, _
                                                                      txtShitenNameFurigana1.Enter, _
                                                                      txtShitenName1.Enter, _
                                                                      txtShitenCode1.Enter, _
                                                                      txtBankNameFurigana1.Enter

        ' Both temporary bank-name furigana values are cleared whenever any of the eight editors
        ' gains focus. Focus entering these editors also enables F5 with the "上書切替" label.
        tempBankNameFurigana1 = String.Empty
        tempBankNameFurigana2 = String.Empty

        'ファンクションキーの状態変更
        SetFunctionKey(True)
    End Sub

    ''' <summary>
    ''' This pairs with the Enter handler above, so the F5 overwrite toggle is only available while
    ''' one of these editors has focus.
    ''' </summary>
    Private Sub txtBankShitenName_Leave(ByVal sender As Object, _
                                        ByVal e As EventArgs) Handles txtShitenNameFurigana2.Leave, _
                                                                      txtShitenName2.Leave, _
                                                                      txtShitenCode2.Leave, _
                                                                      txtBankNameFurigana2.Leave, _
                                                                      txtShitenNameFurigana1.Leave, _
                                                                      txtShitenName1.Leave, _
                                                                      txtShitenCode1.Leave, _
                                                                      txtBankNameFurigana1.Leave

        'ファンクションキーの状態変更
        SetFunctionKey(False)
    End Sub

    Private Sub txtBankCode1_TextChanged(ByVal sender As Object, _
                                         ByVal e As EventArgs) Handles txtBankCode1.TextChanged

        Try

            ' A bank code that is empty after trimming trailing white space always clears the bank
            ' name. The furigana and branch fields are cleared only when they are not in overwrite
            ' mode, so values the user typed in overwrite mode survive.
            If String.Empty.Equals(NStr(txtBankCode1.Text).TrimEnd(Nothing)) = True Then

                txtBankName1.Text = String.Empty
                If txtBankNameFurigana1.IsOverWrite = False Then
                    txtBankNameFurigana1.Text = String.Empty
                End If
                If txtShitenCode1.IsOverWrite = False Then
                    txtShitenCode1.Text = String.Empty
                End If
                If txtShitenName1.IsOverWrite = False Then
                    txtShitenName1.Text = String.Empty
                End If
                If txtShitenNameFurigana1.IsOverWrite = False Then
                    txtShitenNameFurigana1.Text = String.Empty
                End If


            End If

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try

    End Sub

    Private Sub txtBankCode2_TextChanged(ByVal sender As Object, _
                                         ByVal e As EventArgs) Handles txtBankCode2.TextChanged

        Try

            ' Set 2 follows the same clearing rule as set 1.
            If String.Empty.Equals(NStr(txtBankCode2.Text).TrimEnd(Nothing)) = True Then

                txtBankName2.Text = String.Empty
                If txtBankNameFurigana2.IsOverWrite = False Then
                    txtBankNameFurigana2.Text = String.Empty
                End If
                If txtShitenCode2.IsOverWrite = False Then
                    txtShitenCode2.Text = String.Empty
                End If
                If txtShitenName2.IsOverWrite = False Then
                    txtShitenName2.Text = String.Empty
                End If
                If txtShitenNameFurigana2.IsOverWrite = False Then
                    txtShitenNameFurigana2.Text = String.Empty
                End If

            End If

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' A change to the overwrite checkbox on any of the eight editors calls UwakagiChange(True).
    ''' </summary>
    Private Sub txtShikyubiDay1_OverWriteCheckedChanged() Handles txtShitenNameFurigana2.OverWriteCheckedChanged, _
                                                                  txtShitenName2.OverWriteCheckedChanged, _
                                                                  txtShitenCode2.OverWriteCheckedChanged, _
                                                                  txtBankNameFurigana2.OverWriteCheckedChanged, _
                                                                  txtShitenNameFurigana1.OverWriteCheckedChanged, _
                                                                  txtShitenName1.OverWriteCheckedChanged, _
                                                                  txtShitenCode1.OverWriteCheckedChanged, _
                                                                  txtBankNameFurigana1.OverWriteCheckedChanged

        Try

            UwakagiChange(True)

        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try

    End Sub

#End Region

#End Region

#Region "Privateメソッド(個別)"


    ''' <summary>
    ''' The F5 label and F5's enabled state always change together. True shows "上書切替" and enables
    ''' the key; False blanks the label and disables it.
    ''' </summary>
    Private Sub SetFunctionKey(ByVal flg As Boolean)

        Try

            If flg = True Then
                UclBaseFunctionControl.F5KeyText = "上書切替"
            Else
                UclBaseFunctionControl.F5KeyText = String.Empty
            End If

            UclBaseFunctionControl.F5Enabled = flg
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try

    End Sub

#Region "各フォームデータの抽出用プロパティ"

    ''' <summary>
    ''' The filter is rebuilt from prmbukaCode on each access, so setLbl must set prmbukaCode before
    ''' reading this property.
    ''' </summary>
    Private ReadOnly Property NkyBukaInfo() As NkyBukaData.M_NkyBukaRow()
        Get
            Dim expression As String
            expression = "BukaCode = '" & prmbukaCode & "'"
            Return bukaData.M_NkyBuka.Select(expression)
        End Get
    End Property

    Private ReadOnly Property NkyShainInfoInfo() As NkyShainInfoData.M_NkyShainInfoRow()
        Get
            ' An empty filter expression returns every row of M_NkyShainInfo.
            Return shainInfoData.M_NkyShainInfo.Select(String.Empty)
        End Get
    End Property

    Private ReadOnly Property NkyFurikomiBankInfo(ByVal furikomiBankId As String) As NkyFurikomiBankData.M_NkyFurikomiBankRow()
        Get
            Dim expression As String
            ' For example, an ID of "5" produces the expression " FURIKOMIBANKID ='5' ".
            expression = " " & "FURIKOMIBANKID" & " ='" & furikomiBankId & "' "
            Return furikomiBankData.M_NkyFurikomiBank.Select(expression)
        End Get
    End Property

    Private ReadOnly Property NkyBankShitenInfo(ByVal bankCode As String, ByVal shitenCode As String) As NkyBankShitenData.M_NkyBankShitenRow()
        Get
            Dim expression As String
            ' For example, bank "0001" and branch "123" produce " BANKCODE ='0001' AND SHITENCODE
            ' = '123'".
            expression = " " & "BANKCODE" & " ='" & bankCode & "' AND " & "SHITENCODE" & " = '" & shitenCode & "'"
            Return bankShitenData.M_NkyBankShiten.Select(expression)
        End Get
    End Property

    Private ReadOnly Property NkyShainFurikomiKozaInfo() As NkyShainFurikomiKozaData.M_NkyShainFurikomiKozaRow()
        Get
            ' An empty filter returns all account rows, whatever their division.
            Return shainFurikomiKozaData.M_NkyShainFurikomiKoza.Select("")
        End Get
    End Property

    Private ReadOnly Property NkyShainFurikomiKoza1Info() As NkyShainFurikomiKozaData.M_NkyShainFurikomiKozaRow()
        Get
            Dim expression As String
            ' KYUYOSHOYOKBN is compared as the string '1'. These rows are the ones the copy button
            ' reads.
            expression = " " & "KYUYOSHOYOKBN" & " ='1' "
            Return shainFurikomiKozaData.M_NkyShainFurikomiKoza.Select(expression)
        End Get
    End Property

    Private ReadOnly Property NkyShainFurikomiKoza2Info() As NkyShainFurikomiKozaData.M_NkyShainFurikomiKozaRow()
        Get
            Dim expression As String
            ' The division '2' rows are the ones the form shows on load.
            expression = " " & "KYUYOSHOYOKBN" & " ='2' "
            Return shainFurikomiKozaData.M_NkyShainFurikomiKoza.Select(expression)
        End Get
    End Property

#End Region

    Private Sub FormLoad()

        ' Loading always fills the form from the division '2' rows.
        kyuyoShoyoKbn = 2

        InitData()

    End Sub

    Private Sub InitData()

        Try

            ' Each call reads all five data-set references from the owner's NkyShainInfoInputData
            ' again, so a reload after copying sees the owner's current data.
            Dim frmParents As frmNkyShainInfoInput = CType(Me.Owner, frmNkyShainInfoInput)

            shainInfoData = frmParents.NkyShainInfoInputData.NkyShainInfoData
            bukaData = frmParents.NkyShainInfoInputData.NkyBukaData
            shainFurikomiKozaData = frmParents.NkyShainInfoInputData.NkyShainFurikomiKozaData
            furikomiBankData = frmParents.NkyShainInfoInputData.NkyFurikomiBankData
            bankShitenData = frmParents.NkyShainInfoInputData.NkyBankShitenData

            ' setLbl must run after the assignments above, because it reads shainInfoData and
            ' bukaData.
            setLbl()

            ' Any value other than 1 or 2 fills nothing.
            If kyuyoShoyoKbn = 1 Then
                SetShainFurikomiKozaInfo(NkyShainFurikomiKoza1Info)
            ElseIf kyuyoShoyoKbn = 2 Then
                SetShainFurikomiKozaInfo(NkyShainFurikomiKoza2Info)
            End If
            ' The flag is reset to its type's default after every call, so callers must set it
            ' again before the next InitData.
            kyuyoShoyoKbn = Nothing

        Catch ex As Exception
            ' Errors are shown here and not raised, so the copy-button handler goes on normally
            ' even when a reload fails.
            ShowExceptionMessage(ex)
        End Try

    End Sub

    Private Sub setLbl()

        ' Only the first employee row is used. With no rows, the code, name and department labels
        ' keep their current contents.
        If 0 < NkyShainInfoInfo.Length Then
            txtShainCode.DBValue = NStr(NkyShainInfoInfo(0).NShainCode).TrimEnd(Nothing)
            lblShainName.Text = NStr(NkyShainInfoInfo(0).NShainName).TrimEnd(Nothing)
            ' prmbukaCode is stored here so that NkyBukaInfo, read on the next line, filters by
            ' this employee's department.
            prmbukaCode = NStr(NkyShainInfoInfo(0).NBukaCode).TrimEnd(Nothing)
            ' The department name is set only when the code is not empty and a matching department
            ' row exists. Otherwise lblBukaName keeps its previous text.
            If 0 < NkyBukaInfo.Length AndAlso ("".Equals(prmbukaCode) = False) Then
                lblBukaName.Text = NStr(NkyBukaInfo(0).NBukaName).TrimEnd(Nothing)
            End If
        End If
    End Sub

#End Region

End Class
