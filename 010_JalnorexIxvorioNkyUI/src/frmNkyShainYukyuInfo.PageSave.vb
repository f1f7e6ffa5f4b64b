' Moves paid-leave settings between this page's controls and the employee row held by the parent
' input form, and also validates the employee code and steps to another employee. Each method
' reaches that data by casting ParentForm to frmNkyShainInfoInput. The fields kanriID, jimushoID
' and naibuID are shared and select the row by filter. InitGamen sets dtNkyShainInfoData and
' kanriID, which PageSave's filters and fallback row depend on, so it has to run first. PageSave
' then writes the controls back, commits the dataset, and compares against the init-data copy to
' decide whether the matching pay-day row keeps its InputFlg.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway

''' <summary>
''' 社員情報入力画面
''' </summary>
Partial Public Class frmNkyShainYukyuInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface

#Region "コンポーネント"

#End Region

#Region "Page Method"

    ''' <summary>
    ''' データ保存
    ''' </summary>
    Protected Overrides Function PageSave() As Boolean

        ' Stays False unless every step below completes; any exception is shown to the user and
        ' turns into a False return instead of propagating.
        Dim ret As Boolean = False

        Try
            ' The parent form owns the dataset being edited, so every write below changes the
            ' parent's data directly.
            Dim frmNkyShainInfoInput As frmNkyShainInfoInput = Me.ParentForm

            'ヘッダー管理IDをセット
            frmNkyShainInfoInput.parKanriID = kanriID

            Dim row As NkyShainInfoData.M_NkyShainInfoRow
            Dim kyuyoShikyubiData As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow

            ' The filter concatenates the three IDs into quoted string comparisons, so a row is
            ' found only when all three match exactly.
            With frmNkyShainInfoInput.NkyShainInfoInputData.NkyShainInfoData

                'データ設定
                Dim dr() As DataRow = .Tables(0).Select("JimushoID = '" & Me.jimushoID & "'" & " AND NaibuID = '" & naibuID & "' AND KanriID = '" & Me.kanriID & "'")

                ' On a match, the first matching row is edited; otherwise the else branch falls
                ' back to the first row of dtNkyShainInfoData, which InitGamen points at this same
                ' table.
                If dr.Length > 0 Then
                    row = dr(0)

                    '有給付与区分
                    If Me.optFuyoKbn1.Checked Then
                        ' Option 1 stores 1 and option 2 stores 0; if neither is checked, the
                        ' column keeps its old value.
                        row.YuukyuFuyoKbn = 1
                    ElseIf Me.optFuyoKbn2.Checked Then
                        row.YuukyuFuyoKbn = 0
                    End If

                    '年次有給更新月
                    row.NYuukyuKoushinTsuki = Me.cboKoushinMonth.DBValue

                    '有給付与限度日数
                    row.YuukyuFuyoGendoNissu = NullReplace.NInt(Me.txtFuyoGendoDay.DBValue)

                    '年次有給更新開始年
                    row.YuukyuKoushinKaishiNen = NullReplace.NInt(Me.txtKoushinStartYear.DBValue)

                    '年次有給マイナス区分
                    If Me.optYuukyuMinusKbn1.Checked Then
                        ' The mapping here is reversed from the other option pairs: option 1
                        ' stores 0 and option 2 stores 1, which matches InitGamen checking option
                        ' 2 when the flag is true.
                        row.YuukyuMinusKbn = 0
                    ElseIf Me.optYuukyuMinusKbn2.Checked Then
                        row.YuukyuMinusKbn = 1
                    End If

                    '前回有給付与残日数
                    row.ZenkaiYuukyuFuyoNissu = NullReplace.NInt(Me.txtZenkaiFuyoNissu.DBValue)

                    '有給加算日数
                    row.YuukyuKasanNissu = NullReplace.NInt(Me.txtYuukyuKasanNissu.DBValue)

                    '有給振替区分
                    If Me.optYuukyuFurikaeKbn1.Checked Then
                        ' Option 1 stores 1 and option 2 stores 0, which matches InitGamen
                        ' checking option 1 when the flag is true.
                        row.YuukyuFurikaeKbn = 1
                    ElseIf Me.optYuukyuFurikaeKbn2.Checked Then
                        row.YuukyuFurikaeKbn = 0
                    End If

                    '時間有給付与区分
                    If Me.optJikanYuukyuFuyoKbn1.Checked Then
                        ' Option 1 stores 1 and option 2 stores 0, mirroring how InitGamen sets
                        ' these options.
                        row.JikanYuukyuFuyoKbn = 1
                    ElseIf Me.optJikanYuukyuFuyoKbn2.Checked Then
                        row.JikanYuukyuFuyoKbn = 0
                    End If

                    '時間有給付与日数
                    row.JikanYuukyuFuyoNissu = NullReplace.NInt(Me.txtJikanYuukyuFuyoNissu.DBValue)

                Else
                    ' Select with an empty filter returns every row; indexing (0) throws on an
                    ' empty table, and the Catch then turns that into a False return.
                    row = Me.dtNkyShainInfoData.M_NkyShainInfo.Select(String.Empty)(0)

                    '有給付与区分
                    If Me.optFuyoKbn1.Checked Then
                        row.YuukyuFuyoKbn = 1
                    ElseIf Me.optFuyoKbn2.Checked Then
                        row.YuukyuFuyoKbn = 0
                    End If

                    '年次有給更新月
                    row.NYuukyuKoushinTsuki = Me.cboKoushinMonth.DBValue

                    '有給付与限度日数
                    row.YuukyuFuyoGendoNissu = NullReplace.NInt(Me.txtFuyoGendoDay.DBValue)

                    '年次有給更新開始年
                    row.YuukyuKoushinKaishiNen = NullReplace.NInt(Me.txtKoushinStartYear.DBValue)

                    '年次有給マイナス区分
                    If Me.optYuukyuMinusKbn1.Checked Then
                        row.YuukyuMinusKbn = 0
                    ElseIf Me.optYuukyuMinusKbn2.Checked Then
                        row.YuukyuMinusKbn = 1
                    End If

                    '前回有給付与残日数
                    row.ZenkaiYuukyuFuyoNissu = NullReplace.NInt(Me.txtZenkaiFuyoNissu.DBValue)

                    '有給加算日数
                    row.YuukyuKasanNissu = NullReplace.NInt(Me.txtYuukyuKasanNissu.DBValue)

                    '有給振替区分
                    If Me.optYuukyuFurikaeKbn1.Checked Then
                        row.YuukyuFurikaeKbn = 1
                    ElseIf Me.optYuukyuFurikaeKbn2.Checked Then
                        row.YuukyuFurikaeKbn = 0
                    End If

                    '時間有給付与区分
                    If Me.optJikanYuukyuFuyoKbn1.Checked Then
                        row.JikanYuukyuFuyoKbn = 1
                    ElseIf Me.optJikanYuukyuFuyoKbn2.Checked Then
                        row.JikanYuukyuFuyoKbn = 0
                    End If

                    '時間有給付与日数
                    row.JikanYuukyuFuyoNissu = NullReplace.NInt(Me.txtJikanYuukyuFuyoNissu.DBValue)

                End If

                ' Commits every pending change in the dataset, so its rows read as unchanged
                ' afterwards; the base-date writes further down run after this call and stay
                ' pending.
                .AcceptChanges()

            End With

            ' Looks up the snapshot row with the same three IDs so the edited values can be
            ' compared with what was first loaded.
            Dim drInit() As DataRow = Me.dtNkyShainInfoInitData.Tables(0).Select("JimushoID = '" & Me.jimushoID & "'" & " AND NaibuID = '" & Me.naibuID & "'" & " AND KanriID = '" & Me.kanriID & "'")

            ' Picks the pay-day row for the same employee whose Tsuki equals the row's update
            ' month; because Tsuki is compared unquoted, that value is used as a number.
            Dim drShikyu() As DataRow = frmNkyShainInfoInput.NkyShainInfoInputData.NkyShainKyuyoShikyubiData.Tables(0).Select("JimushoID = '" & Me.jimushoID & "'" & " AND NaibuID = '" & Me.naibuID & "'" & " AND KanriID = '" & Me.kanriID & "'" & " AND Tsuki = " & row.YuukyuKoushinTsuki.ToString())
            ' The comparison runs only when both a snapshot row and a pay-day row exist; otherwise
            ' InputFlg is left as it is.
            If drInit.Length > 0 AndAlso drShikyu.Length > 0 Then


                'データ設定
                Dim initRow As NkyShainInfoData.M_NkyShainInfoRow = drInit(0)
                kyuyoShikyubiData = drShikyu(0)

                ' The Then branch is empty on purpose: when all ten settings equal the snapshot,
                ' nothing happens.
                If initRow.YuukyuFuyoKbn = row.YuukyuFuyoKbn AndAlso initRow.YuukyuKoushinTsuki = row.YuukyuKoushinTsuki AndAlso _
                     initRow.YuukyuFuyoGendoNissu = row.YuukyuFuyoGendoNissu AndAlso initRow.YuukyuKoushinKaishiNen = row.YuukyuKoushinKaishiNen AndAlso _
                     initRow.YuukyuMinusKbn = row.YuukyuMinusKbn AndAlso initRow.ZenkaiYuukyuFuyoNissu = row.ZenkaiYuukyuFuyoNissu AndAlso _
                     initRow.YuukyuKasanNissu = row.YuukyuKasanNissu AndAlso initRow.YuukyuFurikaeKbn = row.YuukyuFurikaeKbn AndAlso _
                     initRow.JikanYuukyuFuyoKbn = row.JikanYuukyuFuyoKbn AndAlso initRow.JikanYuukyuFuyoNissu = row.JikanYuukyuFuyoNissu Then

                Else
                    ' At least one paid-leave setting differs from the snapshot, so the pay-day
                    ' row for that month loses its InputFlg.
                    kyuyoShikyubiData.InputFlg = False
                End If
            End If

            '年次有給基準日１
            If IsDBNull(Me.txtYuukyuKijunMonth1.DBValue) OrElse IsDBNull(Me.txtYuukyuKijunDay1.DBValue) Then
                ' A blank month or day clears the stored base date rather than storing a partial
                ' value.
                row.SetYuukyuKijunDate1Null()
            ElseIf row.IsYuukyuKijunDate1Null Then
                ' With no stored date yet, the year comes from the start of the client's basic
                ' fiscal year, and the string is converted to the column's type on assignment.
                row.YuukyuKijunDate1 = _
                    CType(MyBase.UserContext, UserContextData).Komonsaki.FromBasicJigyoNendo.Year.ToString & _
                    "/" & CStr(Me.txtYuukyuKijunMonth1.DBValue) & _
                    "/" & CStr(Me.txtYuukyuKijunDay1.DBValue)
            Else
                ' An existing date keeps its year and takes only the typed month and day; for
                ' example, month 4 and day 1 turn that year's stored date into April 1 of the same
                ' year.
                row.YuukyuKijunDate1 = _
                    row.YuukyuKijunDate1.Year.ToString & _
                    "/" & CStr(Me.txtYuukyuKijunMonth1.DBValue) & _
                    "/" & CStr(Me.txtYuukyuKijunDay1.DBValue)
            End If
            ' Records whether the month box was overwritten; InitGamen resets this to False on
            ' every load.
            row.YuukyuKijunDate1Kbn = Me.txtYuukyuKijunMonth1.IsOverWrite

            '年次有給基準日２
            If IsDBNull(Me.txtYuukyuKijunMonth2.DBValue) OrElse IsDBNull(Me.txtYuukyuKijunDay2.DBValue) Then
                ' Same rule as base date 1: a blank month or day clears the value.
                row.SetYuukyuKijunDate2Null()
            ElseIf row.IsYuukyuKijunDate2Null Then
                ' With no stored date yet, the year comes from the start of the client's basic
                ' fiscal year.
                row.YuukyuKijunDate2 = _
                    CType(MyBase.UserContext, UserContextData).Komonsaki.FromBasicJigyoNendo.Year.ToString & _
                    "/" & CStr(Me.txtYuukyuKijunMonth2.DBValue) & _
                    "/" & CStr(Me.txtYuukyuKijunDay2.DBValue)
            Else
                ' Keeps the stored year and replaces only the month and day.
                row.YuukyuKijunDate2 = _
                    row.YuukyuKijunDate2.Year.ToString & _
                    "/" & CStr(Me.txtYuukyuKijunMonth2.DBValue) & _
                    "/" & CStr(Me.txtYuukyuKijunDay2.DBValue)
            End If


            ' Reached only when every assignment above succeeds, including the implicit
            ' string-to-date conversions.
            ret = True
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
            ret = False
        End Try

        Return ret

    End Function

#End Region

#Region "private Method"

    ''' <summary>
    ''' 画面初期化
    ''' </summary>
    Private Sub InitGamen()

        Try
            Dim frmNkyShainInfoInput As frmNkyShainInfoInput = Me.ParentForm

            'データセット設定
            Me.dtNkyShainInfoData = frmNkyShainInfoInput.NkyShainInfoInputData.NkyShainInfoData

            ' Takes the management ID from the first row of the parent's table; an empty table
            ' throws here and is reported by the Catch.
            Me.kanriID = NullReplace.NInt(frmNkyShainInfoInput.NkyShainInfoInputData.NkyShainInfoData.Tables(0).Rows(0)("KanriID"))

            ' Copies the parent's employee-selection state so the option buttons further down can
            ' reflect it.
            Me.shainStates = frmNkyShainInfoInput.shainStatus

            Me.invokeFlg = False

            Dim shainInfoRow As NkyShainInfoData.M_NkyShainInfoRow

            ' Only the first row is shown; with no rows the method stops, leaving every control
            ' untouched.
            Dim dr() As DataRow = Me.dtNkyShainInfoData.M_NkyShainInfo.Select(String.Empty)
            If dr.Length <> 0 Then
                shainInfoRow = dr(0)
            Else
                Exit Sub
            End If

            '社員番号
            Me.txtShainCode.Text = NullReplace.NStr(dr(0)("ShainCode")).TrimEnd()

            '社員氏名
            Me.lblShainName.Text = NullReplace.NStr(dr(0)("ShainName")).TrimEnd()

            '部課名
            Me.lblBukaName.Text = frmNkyShainInfoInput.GetBukaName(NullReplace.NStr(dr(0)("BukaCode")).TrimEnd())

            '有給更新月
            Me.cboKoushinMonth.SelectedIndex = NullReplace.NInt(shainInfoRow.YuukyuKoushinTsuki)

            '有給付与限度日数
            If String.Empty.Equals(NullReplace.NStr(shainInfoRow.NYuukyuFuyoGendoNissu).TrimEnd()) Then
                ' A value that is empty after trimming becomes DBNull, so the box shows blank
                ' instead of an empty string.
                Me.txtFuyoGendoDay.DBValue = DBNull.Value
            Else
                Me.txtFuyoGendoDay.DBValue = NullReplace.NStr(shainInfoRow.NYuukyuFuyoGendoNissu).TrimEnd()
            End If

            '年次有給更新開始年
            If String.Empty.Equals(NullReplace.NStr(shainInfoRow.NYuukyuKoushinKaishiNen).TrimEnd()) Then
                Me.txtKoushinStartYear.DBValue = DBNull.Value
            Else
                Me.txtKoushinStartYear.DBValue = NullReplace.NStr(shainInfoRow.NYuukyuKoushinKaishiNen).TrimEnd()
            End If

            '年次有給マイナス区分
            If shainInfoRow.YuukyuMinusKbn Then
                ' A true flag checks option 2, which PageSave writes back as 1, so the setting
                ' survives a load-and-save round trip.
                Me.optYuukyuMinusKbn2.Checked = True
            Else
                Me.optYuukyuMinusKbn1.Checked = True
            End If

            ' 前回有給付与残日数
            If String.Empty.Equals(NullReplace.NStr(shainInfoRow.ZenkaiYuukyuFuyoNissu).TrimEnd()) Then
                Me.txtZenkaiFuyoNissu.DBValue = DBNull.Value
            Else
                Me.txtZenkaiFuyoNissu.DBValue = NullReplace.NStr(shainInfoRow.ZenkaiYuukyuFuyoNissu).TrimEnd()
            End If

            '有給加算日数
            If String.Empty.Equals(NullReplace.NStr(shainInfoRow.YuukyuKasanNissu).TrimEnd()) Then
                Me.txtYuukyuKasanNissu.DBValue = DBNull.Value
            Else
                Me.txtYuukyuKasanNissu.DBValue = NullReplace.NStr(shainInfoRow.YuukyuKasanNissu).TrimEnd()
            End If

            '有給振替区分
            If shainInfoRow.YuukyuFurikaeKbn Then
                ' A true flag checks option 1, matching PageSave's option 1 → 1 mapping.
                Me.optYuukyuFurikaeKbn1.Checked = True
            Else
                Me.optYuukyuFurikaeKbn2.Checked = True
            End If

            '時間有給付与区分
            If shainInfoRow.JikanYuukyuFuyoKbn Then
                ' A true flag checks option 1, matching PageSave's option 1 → 1 mapping.
                Me.optJikanYuukyuFuyoKbn1.Checked = True
            Else
                Me.optJikanYuukyuFuyoKbn2.Checked = True
            End If

            '時間有給付与日数
            If String.Empty.Equals(NullReplace.NStr(shainInfoRow.JikanYuukyuFuyoNissu).TrimEnd()) Then
                Me.txtJikanYuukyuFuyoNissu.DBValue = DBNull.Value
            Else
                Me.txtJikanYuukyuFuyoNissu.DBValue = NullReplace.NStr(shainInfoRow.JikanYuukyuFuyoNissu).TrimEnd()
            End If

            '有給付与区分
            If shainInfoRow.YuukyuFuyoKbn Then
                ' A true flag checks option 1, matching PageSave's option 1 → 1 mapping.
                Me.optFuyoKbn1.Checked = True
            Else
                Me.optFuyoKbn2.Checked = True
            End If

            '社員単位状態のセット
            If 0 = shainStates Then
                ' State 0 selects option 1 and state 1 selects option 2; any other value selects
                ' option 3. DoAffirmation maps the options back to 0, 1 and 2.
                Me.optShainSentaku1.Checked = True
            ElseIf 1 = shainStates Then
                Me.optShainSentaku2.Checked = True
            Else
                Me.optShainSentaku3.Checked = True
            End If

            Dim nkyBasicInfoRows As NkyBasicInfoData.M_NkyBasicInfoRow() = Me.nkyBasicInfo
            '基本情報
            If 0 = nkyBasicInfoRows.Length Then
                ' Without basic-info rows, the base-date boxes keep whatever they already hold.
                Exit Sub
            End If

            '年次有給基準日１のセット
            '基本情報.年次有給基準日をセットする。
            If (nkyBasicInfoRows(0).IsYuukyuKijunDateNull) Then
                Me.txtYuukyuKijunMonth1.DBValue = DBNull.Value
                Me.txtYuukyuKijunDay1.DBValue = DBNull.Value
            Else
                ' Only the month and day of the basic-info base date are shown; PageSave supplies
                ' the year again when saving.
                Me.txtYuukyuKijunMonth1.DBValue = nkyBasicInfoRows(0).YuukyuKijunDate.Month
                Me.txtYuukyuKijunDay1.DBValue = nkyBasicInfoRows(0).YuukyuKijunDate.Day
            End If
            ' Both boxes start as not overwritten and the button is disabled, so PageSave stores
            ' False in YuukyuKijunDate1Kbn unless the user changes them.
            Me.txtYuukyuKijunMonth1.IsOverWrite = False
            Me.txtYuukyuKijunDay1.IsOverWrite = False
            Me.btnYuukyuKijunDate1.Enabled = False

            '年次有給基準日２
            Me.txtYuukyuKijunMonth2.DBValue = DBNull.Value
            ' Base date 2 always starts blank on load, whatever value is stored.
            Me.txtYuukyuKijunDay2.DBValue = DBNull.Value


        Catch ex As Exception
            ' Errors are only reported; the controls stay as far as they had been filled.
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' 社員名の書き換え
    ''' </summary>
    Private Sub GetShainInfo(ByRef data As DataSet)

        ' Linear scan for the first row whose kanriID equals the current one; with no match, the
        ' three labels keep their old text.
        For i As Integer = 0 To data.Tables(0).Rows.Count - 1
            If Me.kanriID = NullReplace.NInt(data.Tables(0).Rows(i)("kanriID")) Then
                '社員番号
                Me.txtShainCode.Text = NullReplace.NStr(data.Tables(0).Rows(i).Item("ShainCode")).TrimEnd()

                '社員氏名
                Me.lblShainName.Text = NullReplace.NStr(data.Tables(0).Rows(i).Item("ShainName")).TrimEnd()

                '部課名
                Me.lblBukaName.Text = NullReplace.NStr(data.Tables(0).Rows(i).Item("BukaName")).TrimEnd()
                ' Stops at the first match, so duplicate IDs further down never overwrite the
                ' labels.
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' 社員切替時の処理
    ''' </summary>
    Private Sub DoAffirmation()

        Dim frmNkyShainInfoInput As frmNkyShainInfoInput = Me.ParentForm
        Dim bl As NkyShainInfoInputBusinessLogicGW = New NkyShainInfoInputBusinessLogicGW()

        ' Hands the parent's dataset to the gateway keyed by the first row's management ID before
        ' any mode handling.
        bl.SetData(Me.UserContext, frmNkyShainInfoInput.NkyShainInfoInputData, NullReplace.NInt(frmNkyShainInfoInput.NkyShainInfoInputData.NkyShainInfoData.Tables(0).Rows(0)("KanriID")), False)

        ' A local variable that shadows the field; values set here never reach Me.shainStates, and
        ' it stays 0 if no option is checked.
        Dim shainStates As Integer

        ' Mode 1 switches the parent into repeated-add mode and resets the management ID to 0 for
        ' both this page and the parent.
        If Me.processMode = 1 Then
            '追加モード

            frmNkyShainInfoInput.isLoopAddMode = True

            '管理IDをクリア
            Me.kanriID = 0
            frmNkyShainInfoInput.parKanriID = Me.kanriID

        ElseIf Me.processMode = 2 Then
            '修正モード

            If Me.optShainSentaku1.Checked = True Then
                ' Option 1, 2 or 3 maps to state 0, 1 or 2, the inverse of InitGamen's mapping.
                shainStates = 0
            ElseIf Me.optShainSentaku2.Checked = True Then
                shainStates = 1
            ElseIf Me.optShainSentaku3.Checked = True Then
                shainStates = 2
            End If

            ' 次の管理IDを取得
            Me.cugiKanriID = frmNkyShainInfoInput.GetNextKanriID(Me.kanriID, shainStates)

            '最後のデータとちがう場合
            If Me.cugiKanriID <> 0 Then
                ' A nonzero next ID means there is another employee; the parent's F8 handler moves
                ' to it using the current selection.
                frmNkyShainInfoInput.NkyShainInfo_F8KeyDown(frmNkyShainInfoInput.GetShainSentaku(Me.optShainSentaku1, Me.optShainSentaku2, Me.optShainSentaku3))
                ' After the move, the page takes its ID from parKanriID, which the parent's F8
                ' handler is expected to have updated.
                Me.kanriID = frmNkyShainInfoInput.parKanriID
            End If

        End If

    End Sub

    ''' <summary>
    ''' 項目のチェック処理
    ''' </summary>
    Private Function KomokuChk() As Boolean

        Dim frmNkyShainInfoInput As frmNkyShainInfoInput = Me.ParentForm

        Dim dr() As DataRow

        ' Checks run in a fixed order and the first failure returns False. Each failure marks the
        ' code box as an error, shows a message by key, restores the text from Me.Code and puts
        ' focus back on the box.
        Try

            If 1 = Me.processMode Then

                ' Single quotes in the code are doubled so the typed value cannot break the quoted
                ' filter expression.
                dr = frmNkyShainInfoInput.NkyShainInfoInputData.NkyShainInfoData.Tables(0).Select("ShainCode ='" & NullReplace.NStr(Me.txtShainCode.DBValue).TrimEnd().Replace("'", "''") & "'")
                If 0 = dr.Length Then

                    Me.txtShainCode.SetError()
                    Framework.UI.UIUtil.ShowMessage(frmNkyShainInfoInput.UserContext, "Nky_Err_ShainCodeDuplicate", "", "", "", "", "", "")	    '入力された社員番号は既に登録されています。
                    Me.txtShainCode.Text = Me.Code
                    Me.txtShainCode.Focus()
                    Return False

                End If

            Else
                '社員番号
                If String.Empty.Equals(RTrim(NullReplace.NStr(Me.txtShainCode.DBValue))) Then

                    Me.txtShainCode.SetError()
                    Framework.UI.UIUtil.ShowMessage(frmNkyShainInfoInput.UserContext, "Nky_Err_ShainCodeNotExist", "", "", "", "", "", "")	    '入力されていない項目があります。社員番号を入力してください。
                    Me.txtShainCode.Text = Me.Code
                    Me.txtShainCode.Focus()
                    Return False

                End If

            End If

            '社員No採番区分が1かつ入力された値が999999を超える場合は入力を受け付けない
            If "1".Equals(Me.syaYinNyuyokuKodoHosiki) AndAlso 999999 < NullReplace.NInt(RTrim(NullReplace.NStr(Me.txtShainCode.DBValue))) Then
                Me.txtShainCode.SetError()
                Framework.UI.UIUtil.ShowMessage(frmNkyShainInfoInput.UserContext, "Nky_Err_ShainCodeNumbering", "", "", "", "", "", "")	    '「社員の社員No採番式区分」で選択された種別と異なる形式の社員Noです。ご確認ください。
                Me.txtShainCode.Text = Me.Code
                Me.txtShainCode.Focus()
                Return False
            End If

            '社員No採番区分が1または2の場合
            If "1".Equals(Me.syaYinNyuyokuKodoHosiki) Or "2".Equals(Me.syaYinNyuyokuKodoHosiki) Then
                '数字or「*」かチェック
                If Not NkyCommon.IsValidNumericShainCode(RTrim(NullReplace.NStr(Me.txtShainCode.DBValue))) Then
                    Me.txtShainCode.SetError()
                    Framework.UI.UIUtil.ShowMessage(frmNkyShainInfoInput.UserContext, "Nky_Err_ShainCodeInput", "", "", "", "", "", "")	    '社員番号には数字、「*」以外の値を入力できません。
                    Me.txtShainCode.Text = Me.Code
                    Me.txtShainCode.Focus()
                    Return False
                End If
            End If

            ' MMDDCheck returning True means a month/day problem was found, so the check fails.
            If Me.MMDDCheck() = True Then
                Return False
            End If
        Catch ex As Exception
            ' Any exception during validation fails the check without showing a message.
            Return False
        End Try

        Return True

    End Function

#End Region

End Class
