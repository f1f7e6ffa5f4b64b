' Edits the Yuukyu settings held in the first row of the parent frmNkyBasicInfoEntry's
' M_NkyBasicInfo table, so that row is the state all methods here share. When the page is picked
' from the tree, InitData copies that row into radio buttons, the month combo and text boxes.
' PageSave writes the controls back into the same row. PageBeforeSelect runs PageCheck and a
' month/day consistency check first, and saves only when leaving is allowed. txtYuukyuKanzanJikan
' has an overwrite mode switched by F5, which SetFunctionKey enables only while that box has
' focus. The reference date is edited as separate month and day boxes kept in step with a calendar
' control, and its year is supplied by the code, never by the user.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

Partial Public Class frmNkyBasicYukyuInfo
    Inherits frmNkyTreePageBase

#Region "Override From Base"
    ''' <summary>
    ''' ページ破棄処理
    ''' </summary>
    ''' <returns>移動禁止の場合 True</returns>
    ''' <remarks>移動禁止の場合はここで True を返す</remarks>
    Protected Overrides Function PageBeforeSelect() As Boolean
        ' Returning True keeps the user on this page. Reaching the end without a Return yields
        ' False, which lets the selection move.
        Try
            ' チェック処理
            If Me.PageCheck() Then
                ' A failure reported by the base PageCheck blocks leaving before any of this
                ' page's own checks run.
                Return True
            Else
                Dim inputCheckMsg As Boolean = False

                ' Clears marks left by an earlier failed attempt, so only the current failure
                ' stays highlighted.
                Me.txtYuukyuKijunMonth.ClearError()
                Me.txtYuukyuKijunDay.ClearError()

                ' 給与計算期間（月）が入力されている場合(日が未入力ならエラー)
                If NullReplace.NInt(Me.txtYuukyuKijunMonth.DBValue) <> 0 Then
                    ' NInt turning the value into 0 counts as empty. Month and day must be entered
                    ' together or both left blank.
                    If NullReplace.NInt(Me.txtYuukyuKijunDay.DBValue) = 0 Then
                        Me.txtYuukyuKijunDay.SetError()
                        Me.txtYuukyuKijunDay.Focus()
                        inputCheckMsg = True
                    End If
                End If

                ' 給与計算期間（日）が入力されている場合(月が未入力ならエラー)
                If NullReplace.NInt(Me.txtYuukyuKijunDay.DBValue) <> 0 Then
                    ' This cannot fire together with the check above: that one needs a month and
                    ' no day, this one a day and no month.
                    If NullReplace.NInt(Me.txtYuukyuKijunMonth.DBValue) = 0 Then
                        Me.txtYuukyuKijunMonth.SetError()
                        Me.txtYuukyuKijunMonth.Focus()
                        inputCheckMsg = True
                    End If
                End If

                ' 給与計算期間が入力されている場合、存在する日付ならOK
                If NullReplace.NInt(Me.txtYuukyuKijunDay.DBValue) <> 0 AndAlso NullReplace.NInt(Me.txtYuukyuKijunMonth.DBValue) <> 0 Then
                    ' 基本情報の日付型は常にその年の1月とする
                    If (Not NkyCommon.IsExistsDate(DirectCast(UserContext, Framework.Data.UserContextData).Komonsaki.FromBasicJigyoNendo.Year, NullReplace.NInt(Me.txtYuukyuKijunMonth.DBValue), NullReplace.NInt(Me.txtYuukyuKijunDay.DBValue))) Then
                        ' Needs both parts present, so it is exclusive with the two checks above
                        ' and at most one box is marked. The date is tested in the
                        ' FromBasicJigyoNendo year. For example, 2/29 fails when that year is 2023
                        ' and passes when it is 2024.
                        Me.txtYuukyuKijunDay.SetError()
                        Me.txtYuukyuKijunDay.Focus()
                        inputCheckMsg = True
                    End If
                End If

                ' 入力不整合
                If inputCheckMsg Then
                    ' 入力不整合メッセージの場合
                    UIUtil.ShowMessage(DirectCast(DirectCast(Me.ParentForm, frmNkyBasicInfoEntry).UserContext, Framework.Data.UserContextData), "Nky_Err_ShikyuDateInput")
                    ' Blocks navigation without calling PageSave, so the row keeps its previous
                    ' values.
                    Return True
                End If

                ' データオブジェクトを更新
                Me.PageSave()

            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Function

    ''' <summary>
    ''' ページ表示処理
    ''' </summary>
    ''' <remarks>ツリーから選択して画面を表示した時の表示処理をここに宣言</remarks>
    Protected Overrides Sub PageAfterSelect()
        Try
            ' Refreshes the controls from the shared row each time the page is shown, so edits
            ' saved by an earlier visit appear again.
            Call Me.InitData()
            '機能キー制御
            Call SetFunctionKey(False)
        Catch ex As Exception
            ' InitData catches its own errors, so this mainly reports failures from
            ' SetFunctionKey.
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

    ''' <summary>
    '''コンボボックスの初期表示値を編集不能にする。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmNkyBasicYukyuInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The first combo item becomes the "no month" entry. Choosing it makes PageSave store
        ' DBNull in NYuukyuKoushinTsuki.
        Try
            ' InitializeComponent()にて設定できないため、ロードイベント内にて対応
            Me.cboKoushinMonth.Items(0).Value = DBNull.Value
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    '''F5キー押下イベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyBasicYukyuInfo_F5KeyDown() Handles Me.F5KeyDown
        Try
            Dim entryFrom As frmNkyBasicInfoEntry = DirectCast(Me.ParentForm, frmNkyBasicInfoEntry)

            ' F5Enabled is True only between the Enter and Leave events of txtYuukyuKanzanJikan,
            ' so F5 does nothing elsewhere on the page.
            If Not entryFrom.UclBaseFunctionControl.F5Enabled Then
                Return
            End If
            ' Focus() moves focus to the box and returns True when that succeeds. Only then is the
            ' overwrite mode flipped.
            If Me.txtYuukyuKanzanJikan.Focus Then
                Me.txtYuukyuKanzanJikan.IsOverWrite = Not Me.txtYuukyuKanzanJikan.IsOverWrite
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub


    ''' <summary>
    '''総合事業人員配置～フォーカスIN
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtYuukyuKanzanJikan_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtYuukyuKanzanJikan.Enter
        Try
            ' Turns on F5 as the overwrite toggle while this box is being edited.
            Call SetFunctionKey(True)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    '''総合事業人員配置～フォーカスOut
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtYuukyuKanzanJikan_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtYuukyuKanzanJikan.Leave
        Try
            ' Removes the F5 label and disables F5 once focus leaves the box.
            Call SetFunctionKey(False)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub


    ''' <summary>
    ''' 「繰り越し日指定」ラジオボタンの選択が変わった時に繰越日に入力可能とするかを設定する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub optKurikoshiDay_CheckedChanged(ByVal sender As Object, _
                                               ByVal e As System.EventArgs) _
                                               Handles optKurikoshiDay3.CheckedChanged, _
                                                       optKurikoshiDay2.CheckedChanged, _
                                                       optKurikoshiDay1.CheckedChanged
        Try
            ' The handler is wired to all three options and looks only at option 3. Any change in
            ' the group therefore settles the day box's state.
            If Me.optKurikoshiDay3.Checked Then

                ' 日指定が選択された場合
                Me.txtKurikoshiDay.Enabled = True
                ' Enabled, ReadOnly and TabStop are switched together, so the box is either fully
                ' usable or fully out of the tab order.
                Me.txtKurikoshiDay.ReadOnly = False
                Me.txtKurikoshiDay.TabStop = True

            Else

                ' 日指定が選択されていない場合
                Me.txtKurikoshiDay.DBValue = DBNull.Value
                ' Blanking the box means PageSave stores DBNull for NYuukyuKurikoshiNissu while
                ' option 1 or 2 is chosen.
                Me.txtKurikoshiDay.Enabled = False
                Me.txtKurikoshiDay.ReadOnly = True
                Me.txtKurikoshiDay.TabStop = False

            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    '---------------------------------------------------------
    '上書切替処理
    '---------------------------------------------------------
    ''' <summary>
    ''' 上書き切り替え
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub txtYuukyuKanzanJikan_OverWriteCheckedChanged() Handles txtYuukyuKanzanJikan.OverWriteCheckedChanged
        Try
            Dim entryFrom As frmNkyBasicInfoEntry = DirectCast(Me.ParentForm, frmNkyBasicInfoEntry)
            Dim data As NkyBasicInfoData = entryFrom.NkyBasicInfoResultData.NkyBasicInfoData
            ' With no row there is nothing to show, and the toggle changes only the mode, not the
            ' value.
            If 0 = data.M_NkyBasicInfo.Rows.Count Then

                Return
            End If

            Dim rowData As NkyBasicInfoData.M_NkyBasicInfoRow = DirectCast(data.M_NkyBasicInfo.Rows(0), NkyBasicInfoData.M_NkyBasicInfoRow)
            ' In overwrite mode the box shows the stored NYuukyuKanzanJikan. Otherwise it shows a
            ' value derived from NNichiShoteiRoudouJikan. The user's own typing is lost on each
            ' toggle.
            If txtYuukyuKanzanJikan.IsOverWrite = True Then

                Me.txtYuukyuKanzanJikan.DBValue = rowData.NYuukyuKanzanJikan
            Else

                If CType(rowData.NNichiShoteiRoudouJikan, Object) IsNot System.DBNull.Value Then
                    ' Rounds up to a whole number. For example, 7.25 becomes 8 and 7 stays 7.
                    Me.txtYuukyuKanzanJikan.DBValue = Math.Ceiling(NullReplace.NDec(rowData.NNichiShoteiRoudouJikan))
                Else
                    Me.txtYuukyuKanzanJikan.DBValue = DBNull.Value
                End If
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' データ初期表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitData()
        Try
            ' データソースに設定
            Dim entryFrom As frmNkyBasicInfoEntry = DirectCast(Me.ParentForm, frmNkyBasicInfoEntry)
            Dim data As NkyBasicInfoData = entryFrom.NkyBasicInfoResultData.NkyBasicInfoData

            ' With no row, the controls keep whatever they last showed.
            If 0 = data.M_NkyBasicInfo.Rows.Count Then

                Return
            End If

            Dim rowData As NkyBasicInfoData.M_NkyBasicInfoRow = DirectCast(data.M_NkyBasicInfo.Rows(0), NkyBasicInfoData.M_NkyBasicInfoRow)

            '有給付与者区分
            If CType(rowData.NYuukyuFuyoKbn, Object) Is System.DBNull.Value OrElse NullReplace.NBool(rowData.NYuukyuFuyoKbn) Then
                Me.optFuyoKbn1.Checked = True
            Else
                Me.optFuyoKbn2.Checked = True
            End If
            '有給更新月
            NkyCommon.SetComboxSelectItem(Me.cboKoushinMonth, rowData.NYuukyuKoushinTsuki)
            '有給付与上限日数
            Me.txtFuyoGendoDay.DBValue = rowData.NYuukyuFuyoGendoNissu
            '有給更新開始年
            Me.txtKoushinStartYear.DBValue = rowData.NYuukyuKoushinKaishiNen
            '有給の減額補償
            If CType(rowData.NYuukyuMinusKbn, Object) Is System.DBNull.Value OrElse NullReplace.NBool(rowData.NYuukyuMinusKbn) = False Then
                Me.optYuukyuMinusKbn1.Checked = True
            Else
                Me.optYuukyuMinusKbn2.Checked = True
            End If
            '有給加算日数
            Me.txtYuukyuKasanNissu.DBValue = rowData.NYuukyuKasanNissu
            '有給繰越区分
            If CType(rowData.NYuukyuKurikoshiKbn, Object) Is System.DBNull.Value Then
                ' Setting a carry-over option raises optKurikoshiDay_CheckedChanged. That handler
                ' blanks txtKurikoshiDay unless option 3 is chosen.
                Me.optKurikoshiDay1.Checked = True
            Else
                ' A code other than 1, 2 or 3 matches no case and leaves the radio group as it
                ' already was.
                Select Case NullReplace.NInt(rowData.NYuukyuKurikoshiKbn)
                    Case NullReplace.NInt("1")
                        Me.optKurikoshiDay1.Checked = True
                    Case NullReplace.NInt("2")
                        Me.optKurikoshiDay2.Checked = True
                    Case NullReplace.NInt("3")
                        Me.optKurikoshiDay3.Checked = True
                End Select
            End If
            '有給繰越し日数
            Me.txtKurikoshiDay.DBValue = rowData.NYuukyuKurikoshiNissu
            '有給付与限度日数計 'リリース短納期臨対No.W-00018　2016/11/15
            Me.txtYuukyuFuyoGendoNissuKei.DBValue = rowData.NYuukyuFuyoGendoNissuKei
            '有給繰り替え区分
            If CType(rowData.NYuukyuFurikaeKbn, Object) Is System.DBNull.Value OrElse NullReplace.NBool(rowData.NYuukyuFurikaeKbn) = True Then
                Me.optYuukyuFurikaeKbn1.Checked = True
            Else
                Me.optYuukyuFurikaeKbn2.Checked = True
            End If
            '有給繰り替え単位区分 'リリース短納期臨対No.W-00018　2016/11/15
            If CType(rowData.NYuukyuFurikaeTanniKbn, Object) Is System.DBNull.Value OrElse "1".Equals(rowData.NYuukyuFurikaeTanniKbn) = True Then
                Me.optYuukyuFurikaeTanniKbn1.Checked = True
            Else
                Me.optYuukyuFurikaeTanniKbn2.Checked = True
            End If
            '時間単位有給付与区分
            If CType(rowData.NJikanYuukyuFuyoKbn, Object) Is System.DBNull.Value OrElse NullReplace.NBool(rowData.NJikanYuukyuFuyoKbn) = True Then
                Me.optJikanYuukyuFuyoKbn1.Checked = True
            Else
                Me.optJikanYuukyuFuyoKbn2.Checked = True
            End If
            '時間単位有給付与日数
            Me.txtJikanYuukyuFuyoNissu.DBValue = rowData.NJikanYuukyuFuyoNissu
            '有給換算時間上書き切り替え状態を反映
            If CType(rowData.NYuukyuKanzanJikanKbn, Object) Is System.DBNull.Value OrElse NullReplace.NBool(rowData.NYuukyuKanzanJikanKbn) = False Then
                Me.txtYuukyuKanzanJikan.IsOverWrite = False
            Else
                Me.txtYuukyuKanzanJikan.IsOverWrite = True
            End If
            '有給換算時間
            If Me.txtYuukyuKanzanJikan.IsOverWrite = True Then
                Me.txtYuukyuKanzanJikan.DBValue = rowData.NYuukyuKanzanJikan
            Else
                If CType(rowData.NNichiShoteiRoudouJikan, Object) IsNot System.DBNull.Value Then
                    Me.txtYuukyuKanzanJikan.DBValue = Math.Ceiling(NullReplace.NDec(rowData.NNichiShoteiRoudouJikan))
                Else
                    Me.txtYuukyuKanzanJikan.DBValue = DBNull.Value
                End If
            End If

            ' Only month and day of YuukyuKijunDate are shown. PageSave decides the year.
            If rowData.IsYuukyuKijunDateNull Then

                ' 両方未入力とする
                Me.txtYuukyuKijunMonth.DBValue = DBNull.Value
                Me.txtYuukyuKijunDay.DBValue = DBNull.Value
            Else
                Me.txtYuukyuKijunMonth.DBValue = rowData.YuukyuKijunDate.Month
                Me.txtYuukyuKijunDay.DBValue = rowData.YuukyuKijunDate.Day
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 六十時間を超える時間外労働
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub lbl60OverWork_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbl60OverWork.LinkClicked
        Try
            ' A throwaway form acts as the owner window for the help viewer and is disposed at End
            ' Using.
            Using fe As New System.Windows.Forms.Form()

                fe.Hide()
                ' Opens the page frmNkyBasicYukyuInfo_01.htm inside Nky.chm, found under the path
                ' from GetHelpChmPath(False).
                HelpController.Instance.ShowHelp(fe, PathInfo.GetHelpChmPath(False) + "Nky.chm", "frmNkyBasicYukyuInfo_01.htm")

            End Using
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 終了ボタン押下処理
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Function PageSave() As Boolean
        Try

            Dim entryFrom As frmNkyBasicInfoEntry = DirectCast(Me.ParentForm, frmNkyBasicInfoEntry)
            Dim data As NkyBasicInfoData = entryFrom.NkyBasicInfoResultData.NkyBasicInfoData

            ' Nothing converts to False for a Boolean function. No path here returns True, and
            ' PageBeforeSelect ignores the result.
            If 0 = data.M_NkyBasicInfo.Rows.Count Then

                Return Nothing
            End If

            Dim rowData As NkyBasicInfoData.M_NkyBasicInfoRow = DirectCast(data.M_NkyBasicInfo.Rows(0), NkyBasicInfoData.M_NkyBasicInfoRow)

            '有給付与者区分
            If Me.optFuyoKbn1.Checked = True Then
                rowData.NYuukyuFuyoKbn = True
            Else
                rowData.NYuukyuFuyoKbn = False
            End If
            '有給更新月
            rowData.NYuukyuKoushinTsuki = Me.cboKoushinMonth.SelectedItem.Value
            '有給付与上限日数
            rowData.NYuukyuFuyoGendoNissu = Me.txtFuyoGendoDay.DBValue
            '有給更新開始年
            rowData.NYuukyuKoushinKaishiNen = Me.txtKoushinStartYear.DBValue
            '有給の減額補償
            If Me.optYuukyuMinusKbn1.Checked = True Then
                rowData.NYuukyuMinusKbn = False
            Else
                rowData.NYuukyuMinusKbn = True
            End If
            '有給加算日数
            rowData.NYuukyuKasanNissu = Me.txtYuukyuKasanNissu.DBValue


            '有給繰越区分
            If Me.optKurikoshiDay1.Checked = True Then
                ' Option 1 stores 1 and option 2 stores 2. Anything else, including no option
                ' checked, stores 3.
                rowData.NYuukyuKurikoshiKbn = NullReplace.NInt("1")
            ElseIf Me.optKurikoshiDay2.Checked = True Then
                rowData.NYuukyuKurikoshiKbn = NullReplace.NInt("2")
            Else
                rowData.NYuukyuKurikoshiKbn = NullReplace.NInt("3")
            End If
            '有給繰越し日数
            rowData.NYuukyuKurikoshiNissu = Me.txtKurikoshiDay.DBValue
            '有給付与限度日数計 'リリース短納期臨対No.W-00018　2016/11/15
            rowData.NYuukyuFuyoGendoNissuKei = Me.txtYuukyuFuyoGendoNissuKei.DBValue
            '有給繰り替え区分
            If Me.optYuukyuFurikaeKbn1.Checked = True Then
                rowData.NYuukyuFurikaeKbn = True
            Else
                rowData.NYuukyuFurikaeKbn = False
            End If
            '有給繰り替え単位区分 'リリース短納期臨対No.W-00018　2016/11/15
            If Me.optYuukyuFurikaeTanniKbn1.Checked = True Then
                rowData.NYuukyuFurikaeTanniKbn = "1"
            Else
                rowData.NYuukyuFurikaeTanniKbn = "0"
            End If
            '時間単位有給付与区分
            If Me.optJikanYuukyuFuyoKbn1.Checked = True Then
                rowData.NJikanYuukyuFuyoKbn = True
            Else
                rowData.NJikanYuukyuFuyoKbn = False
            End If
            '時間単位有給付与日数
            rowData.NJikanYuukyuFuyoNissu = Me.txtJikanYuukyuFuyoNissu.DBValue
            '有給換算時間上書き切り替え状態を反映
            If Me.txtYuukyuKanzanJikan.IsOverWrite = True Then
                rowData.NYuukyuKanzanJikan = Me.txtYuukyuKanzanJikan.DBValue
                rowData.NYuukyuKanzanJikanKbn = True
            Else
                rowData.NYuukyuKanzanJikan = Me.txtYuukyuKanzanJikan.DBValue
                rowData.NYuukyuKanzanJikanKbn = False
            End If

            ' If either part is blank the date is cleared and the method stops. Everything above
            ' is already written to the row by then.
            If IsDBNull(Me.txtYuukyuKijunMonth.DBValue) OrElse IsDBNull(Me.txtYuukyuKijunDay.DBValue) Then

                ' 給与計算期間に入力が無い場合はnull
                rowData.SetYuukyuKijunDateNull()
                Return Nothing
            End If

            ' A new date gets the FromBasicJigyoNendo year, the same year PageBeforeSelect
            ' validated.
            If rowData.IsYuukyuKijunDateNull Then

                ' 年は常に共通情報年
                rowData.YuukyuKijunDate = CType(DirectCast(UserContext, Framework.Data.UserContextData).Komonsaki.FromBasicJigyoNendo.Year.ToString + "/" + CType(Me.txtYuukyuKijunMonth.DBValue, String) + "/" + CType(Me.txtYuukyuKijunDay.DBValue, String), Date)
            Else

                ' 年は元のデータのまま（元の年に存在しない日付の場合は共通情報年）
                Dim kijunYear As Integer = rowData.YuukyuKijunDate.Year
                ' An existing date keeps its year unless the new month/day does not exist in it.
                ' For example, stored 2024 with input 2/29 keeps 2024. Stored 2023 with input 2/29
                ' falls back to the FromBasicJigyoNendo year.
                If Not NkyCommon.IsExistsDate(kijunYear, NullReplace.NInt(Me.txtYuukyuKijunMonth.DBValue), NullReplace.NInt(Me.txtYuukyuKijunDay.DBValue)) Then
                    kijunYear = DirectCast(UserContext, Framework.Data.UserContextData).Komonsaki.FromBasicJigyoNendo.Year
                End If
                ' The date is built as a year/month/day string and converted with CType.
                rowData.YuukyuKijunDate = CType(kijunYear.ToString + "/" + CType(Me.txtYuukyuKijunMonth.DBValue, String) + "/" + CType(Me.txtYuukyuKijunDay.DBValue, String), Date)
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Function
#Region " 貼付処理"

    ''' <summary>
    ''' 機能キー制御
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetFunctionKey(ByVal flg As Boolean)

        Try
            Dim entryFrom As frmNkyBasicInfoEntry = DirectCast(Me.ParentForm, frmNkyBasicInfoEntry)

            ' True labels F5 and enables it as the overwrite toggle. False clears the label and
            ' disables it, which F5KeyDown checks before acting.
            If flg.Equals(True) Then

                '上書切り替え用
                entryFrom.UclBaseFunctionControl.F5KeyText = "上書切替"       'F5キーで上書切り替えを動作させる
                entryFrom.UclBaseFunctionControl.F5Enabled = True
            Else
                '上書切り替え用
                entryFrom.UclBaseFunctionControl.F5KeyText = String.Empty    'F5キー機能を無効にする
                entryFrom.UclBaseFunctionControl.F5Enabled = False
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub
#End Region

    '' <summary>
    '' 見れるけど選択できないようにする年月日
    '' </summary>
    '' <remarks></remarks>
    Private Sub btnCalendar_Click(sender As Object, e As EventArgs) Handles btnYuukyuKijunDate.Click, btnYuukyuKijunDate.ValueChanged
        ' Handles both Click and ValueChanged, so each pick copies into the text boxes.
        Try

            ' Does nothing when the control holds no date.
            If Not btnYuukyuKijunDate.Value Is Nothing Then
                ' Only month and day are copied. The calendar's year is discarded, since PageSave
                ' supplies the year.
                txtYuukyuKijunMonth.DBValue = btnYuukyuKijunDate.Value.Month
                txtYuukyuKijunDay.DBValue = btnYuukyuKijunDate.Value.Day
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Before the calendar is used, loads it from the month and day boxes, so it opens on the date
    ''' already typed.
    ''' </summary>
    Private Sub btnCalendar_GotFocus(sender As Object, e As EventArgs) Handles btnYuukyuKijunDate.GotFocus
        Dim targetDate As Date
        Dim maxDay As Integer
        Try
            ' 日付に存在がない場合「0000/00」に遷移させる
            If IsDBNull(Me.txtYuukyuKijunMonth.DBValue) OrElse IsDBNull(Me.txtYuukyuKijunDay.DBValue) Then

                ' If either box is blank, the calendar is cleared instead of showing a partial
                ' date.
                Me.btnYuukyuKijunDate.DBValue = DBNull.Value
                Exit Sub
            End If

            ' 移す年月は共通情報の年に合わせる
            targetDate = DirectCast(UserContext, Framework.Data.UserContextData).Komonsaki.FromBasicJigyoNendo

            ' 年月から該当月の最大日数を取得
            maxDay = DateTime.DaysInMonth(targetDate.Year, CType(Me.txtYuukyuKijunMonth.DBValue, Integer))

            ' 存在する日付ならそのまま
            If maxDay >= CType(Me.txtYuukyuKijunDay.DBValue, Integer) Then

                ' The month/day exists in the FromBasicJigyoNendo year, so that date is shown as
                ' it is.
                Me.btnYuukyuKijunDate.DBValue = CType(targetDate.Year.ToString + "/" + CType(Me.txtYuukyuKijunMonth.DBValue, String) + "/" + CType(Me.txtYuukyuKijunDay.DBValue, String), Date)
            Else

                ' 日付に存在がない場合は月末に変換する
                Me.txtYuukyuKijunDay.DBValue = maxDay
                Me.btnYuukyuKijunDate.DBValue = CType(targetDate.Year.ToString + "/" + CType(Me.txtYuukyuKijunMonth.DBValue, String) + "/" + CType(Me.txtYuukyuKijunDay.DBValue, String), Date)
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub


End Class
