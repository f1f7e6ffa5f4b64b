' Validates the numeric cells of the input grid shtInfo against per-column rules read from a title
' table, and loads the detail and title datasets that those rules come from. GetMeisaiDataForDB
' turns the selection controls into a parameter object through GetInputSheetParametersData. It
' then calls the salary or bonus gateway, chosen by m_kinoKbn, and stores the returned datasets in
' m_inputSheetResultData. PageCheck later reads the title table from that same field. Both methods
' DirectCast the field to the result type that m_kinoKbn selects, so the field's type and
' m_kinoKbn must agree.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.ReportEngine
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway

Imports GrapeCity.Win.ElTabelle
Imports GrapeCity.Win.ElTabelle.Editors
Imports GrapeCity.Win.ElTabelle.Extenders
Imports GrapeCity.Win.Input
Imports GrapeCity.Win.Input.Extenders
Imports GrapeCity.Win.WorkBook

Imports Infragistics.Win.UltraWinTabControl

Partial Public Class NkyInputSheetCommon


    'サブ画面入力項目初期表示情報

    ''' <summary>入力シート項目情報に変更があったか確認します</summary>
    Public Function PageCheck(ByVal frm As frmNkyBase) As Boolean

        ' SetFlag records any non-numeric cell. The first such cell, in scan order, also becomes
        ' the active cell.
        Dim SetFlag As Boolean
        Dim i, kubunLayoutID As Integer

        Dim inputSheetData As DataSet, titleData As DataSet

        Dim rowCount As Integer = 0
        Dim colCount As Integer

        ' Each salary rule has one flag. A rule's message appears once, however many cells break
        ' it.
        Dim errKyuyoMinuteFormat As Boolean = False
        Dim errKyuyoDateFormat As Boolean = False
        Dim errFlgKyuyoJikanShoka As Boolean = False
        Dim errKyuyoZenyukyuzanjiCompare As Boolean = False
        Dim errKyuyoFurikaeShoka As Boolean = False
        Dim errKyuyoFurikaeCompare As Boolean = False


        Dim kyuyoSogakuYakuben As Decimal

        ' Only the salary branch reads NkyInputSheetData, and the rule checks further down also
        ' run only for salary.
        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
            titleData = DirectCast(m_inputSheetResultData, NkyKyuyoInputSheetResultData).NkyTitleData
            inputSheetData = DirectCast(m_inputSheetResultData, NkyKyuyoInputSheetResultData).NkyInputSheetData
            i = 18
        Else
            titleData = DirectCast(m_inputSheetResultData, NkyShoyoInputSheetResultData).NkyTitleData
            i = 18
        End If

        SetFlag = False

        ' The scan goes row by row, then column by column. Title row colCount describes sheet
        ' column colCount + 18, so the title table's row count sets how many columns are checked.
        ' Columns before 18 are never examined.
        For rowCount = 0 To Me.shtInfo.MaxRows - 1

            For colCount = 0 To titleData.Tables(0).Rows.Count - 1

                ' Title rows whose Item(3) is null are skipped, so their columns are not validated
                ' at all.
                If titleData.Tables(0).Rows(colCount).Item(3) IsNot DBNull.Value Then

                    ' This branch flags only non-blank text that IsDecimal rejects. The salary
                    ' rule checks in the ElseIf run only on values that IsDecimal accepts.
                    If NkyCommon.IsDecimal(NullReplace.NStr(shtInfo.Controller.GetDBValue(New Position(colCount + 18, rowCount)))) = False Then


                        If String.Empty.Equals(NullReplace.NStr(shtInfo.Controller.GetDBValue(New Position(colCount + 18, rowCount))).Trim()) = False Then

                            shtInfo.Controller.SetCellError(New Position(colCount + 18, rowCount))

                            ' Only the first error moves the cursor, so focus lands on the
                            ' top-left failing cell of this scan.
                            If SetFlag = False Then
                                shtInfo.ActivePosition = New Position(colCount + 18, rowCount)
                            End If

                            SetFlag = True

                        End If


                    ElseIf NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then

                        '単位「分」かつ「勤務状態コード=02」
                        If "1".Equals(NullReplace.NStr(titleData.Tables(0).Rows(colCount).Item(3))) AndAlso "2".Equals(NullReplace.NStr(titleData.Tables(0).Rows(colCount).Item(7))) AndAlso _
                                "1".Equals(NullReplace.NStr(titleData.Tables(0).Rows(colCount).Item(8))) _
                                AndAlso (NullReplace.NDec(shtInfo.Controller.GetDBValue(New Position(colCount + 18, rowCount))) - Decimal.Floor(NullReplace.NDec(shtInfo.Controller.GetDBValue(New Position(colCount + 18, rowCount))))) > 0.6 Then


                            ' The fractional part is the value minus Decimal.Floor of it. For
                            ' example, 7.75 gives 0.75, which exceeds 0.6 and is flagged, while
                            ' 7.30 gives 0.30 and passes.
                            shtInfo.Controller.SetCellError(New Position(colCount + 18, rowCount))

                            errKyuyoMinuteFormat = True

                        End If

                        '単位「分」かつ「勤務状態コード=01」
                        If "1".Equals(NullReplace.NStr(titleData.Tables(0).Rows(colCount).Item(3))) AndAlso "1".Equals(NullReplace.NStr(titleData.Tables(0).Rows(colCount).Item(7))) AndAlso _
                                "010".Equals(NullReplace.NStr(titleData.Tables(0).Rows(colCount).Item(6))) = False _
                                AndAlso (NullReplace.NDec(shtInfo.Controller.GetDBValue(New Position(colCount + 18, rowCount))) - Decimal.Floor(NullReplace.NDec(shtInfo.Controller.GetDBValue(New Position(colCount + 18, rowCount))))) <> 0.5 Then

                            ' Together with the outer test, this lets only whole and half values
                            ' through; Item(6) = "010" is exempt. For example, 2 and 2.5 pass but
                            ' 2.25 (fraction 0.25) fails. Floor rounds down, so -1.5 gives
                            ' fraction 0.5 and passes, while -1.25 gives 0.75 and fails.
                            If (NullReplace.NDec(shtInfo.Controller.GetDBValue(New Position(colCount + 18, rowCount))) - Decimal.Floor(NullReplace.NDec(shtInfo.Controller.GetDBValue(New Position(colCount + 18, rowCount))))) <> 0.0 Then

                                shtInfo.Controller.SetCellError(New Position(colCount + 18, rowCount))

                                errKyuyoDateFormat = True

                            End If

                        End If

                        '単位「時間数」かつ「勤務状態コード=02」
                        If "6".Equals(NullReplace.NStr(titleData.Tables(0).Rows(colCount).Item(3))) AndAlso "2".Equals(NullReplace.NStr(titleData.Tables(0).Rows(colCount).Item(7))) AndAlso _
                                "1".Equals(NullReplace.NStr(titleData.Tables(0).Rows(colCount).Item(8))) _
                                AndAlso (NullReplace.NDec(shtInfo.Controller.GetDBValue(New Position(colCount + 18, rowCount))) - Decimal.Floor(NullReplace.NDec(shtInfo.Controller.GetDBValue(New Position(colCount + 18, rowCount))))) > 0.6 Then

                            ' This is the same fraction limit as the unit "1" rule, applied to
                            ' columns whose Item(3) is "6".
                            shtInfo.Controller.SetCellError(New Position(colCount + 18, rowCount))

                            errKyuyoMinuteFormat = True

                        End If


                        '単位「時間数」かつ「勤務状態コード=01」
                        If "6".Equals(NullReplace.NStr(titleData.Tables(0).Rows(colCount).Item(3))) AndAlso "1".Equals(NullReplace.NStr(titleData.Tables(0).Rows(colCount).Item(7))) _
                                AndAlso (NullReplace.NDec(shtInfo.Controller.GetDBValue(New Position(colCount + 18, rowCount))) - Decimal.Floor(NullReplace.NDec(shtInfo.Controller.GetDBValue(New Position(colCount + 18, rowCount))))) <> 0.5 Then

                            ' This is the whole-or-half rule again for unit "6", but here no
                            ' Item(6) code is exempt.
                            If (NullReplace.NDec(shtInfo.Controller.GetDBValue(New Position(colCount + 18, rowCount))) - Decimal.Floor(NullReplace.NDec(shtInfo.Controller.GetDBValue(New Position(colCount + 18, rowCount))))) <> 0.0 Then

                                shtInfo.Controller.SetCellError(New Position(colCount + 18, rowCount))

                                errKyuyoDateFormat = True

                            End If

                        End If


                        ' For a unit "6" column with code "004", two rules apply: the value must
                        ' be a whole number, and it must not exceed the value in the column whose
                        ' title has unit "6" and code "002".
                        If "6".Equals(NullReplace.NStr(titleData.Tables(0).Rows(colCount).Item(3))) AndAlso "004".Equals(NullReplace.NStr(titleData.Tables(0).Rows(colCount).Item(6))) Then

                            If (NullReplace.NDec(shtInfo.Controller.GetDBValue(New Position(colCount + 18, rowCount))) - Decimal.Floor(NullReplace.NDec(shtInfo.Controller.GetDBValue(New Position(colCount + 18, rowCount))))) <> 0.0 Then

                                shtInfo.Controller.SetCellError(New Position(colCount + 18, rowCount))

                                errFlgKyuyoJikanShoka = True

                            End If

                            ' The layout ID is turned into a sheet column by assuming layout IDs
                            ' number the title rows from 101. For example, ID 101 maps to column
                            ' 18 and ID 105 to column 22.
                            kubunLayoutID = GetKoumokuLayoutID(titleData.Tables(0), "6", "002")
                            kyuyoSogakuYakuben = NullReplace.NDec(shtInfo.Controller.GetDBValue(New Position(kubunLayoutID - 101 + 18, rowCount)))

                            ' For example, 10 in the "002" column and 12 here gives -2, which is
                            ' flagged; equal values pass. This runs even if the whole-number check
                            ' failed, so one cell can raise both messages.
                            If (kyuyoSogakuYakuben - NullReplace.NDec(shtInfo.Controller.GetDBValue(New Position(colCount + 18, rowCount)))) < 0 Then

                                shtInfo.Controller.SetCellError(New Position(colCount + 18, rowCount))

                                errKyuyoZenyukyuzanjiCompare = True

                            End If

                        End If

                        ' For a unit "6" column with code "009", only whole numbers are accepted.
                        If "6".Equals(NullReplace.NStr(titleData.Tables(0).Rows(colCount).Item(3))) AndAlso "009".Equals(NullReplace.NStr(titleData.Tables(0).Rows(colCount).Item(6))) Then

                            If (NullReplace.NDec(shtInfo.Controller.GetDBValue(New Position(colCount + 18, rowCount))) - Decimal.Floor(NullReplace.NDec(shtInfo.Controller.GetDBValue(New Position(colCount + 18, rowCount))))) <> 0.0 Then

                                shtInfo.Controller.SetCellError(New Position(colCount + 18, rowCount))

                                errKyuyoFurikaeShoka = True

                            End If

                        End If

                    End If

                End If
            Next


        Next

        'チェックでエラーが出た場合
        If SetFlag Then
            ' Messages are shown only after the whole scan. Each raised flag gets its own dialog,
            ' in this fixed order.
            UIUtil.ShowMessage(DirectCast(frm.UserContext, Framework.Data.UserContextData), "Nky_Err_NumberCellFormatError", "", "", "", "", "", "")
        End If

        If errKyuyoMinuteFormat Then
            UIUtil.ShowMessage(DirectCast(frm.UserContext, Framework.Data.UserContextData), "Nky_Err_KyuyoMinuteFormat", "", "", "", "", "", "")
        End If

        If errKyuyoDateFormat Then
            UIUtil.ShowMessage(DirectCast(frm.UserContext, Framework.Data.UserContextData), "Nky_Err_KyuyoDateFormat", "", "", "", "", "", "")
        End If

        If errFlgKyuyoJikanShoka Then
            UIUtil.ShowMessage(DirectCast(frm.UserContext, Framework.Data.UserContextData), "Nky_Err_KyuyoJikanShoka", "", "", "", "", "", "")
        End If

        If errKyuyoZenyukyuzanjiCompare Then
            UIUtil.ShowMessage(DirectCast(frm.UserContext, Framework.Data.UserContextData), "Nky_Err_KyuyoZenyukyuzanjiCompare", "", "", "", "", "", "")
        End If

        If errKyuyoFurikaeShoka Then
            UIUtil.ShowMessage(DirectCast(frm.UserContext, Framework.Data.UserContextData), "Nky_Err_KyuyoFurikaeShoka", "", "", "", "", "", "")
        End If

        If errKyuyoFurikaeCompare Then
            UIUtil.ShowMessage(DirectCast(frm.UserContext, Framework.Data.UserContextData), "Nky_Err_KyuyoFurikaeCompare", "", "", "", "", "", "")
        End If


        ' The result is True when any flag is set and False only when every flag is clear. Marked
        ' cells are not cleared here.
        If SetFlag = False Then
            If errKyuyoMinuteFormat Then
                Return True
            End If

            If errKyuyoDateFormat Then
                Return True
            End If

            If errFlgKyuyoJikanShoka Then
                Return True
            End If

            If errKyuyoZenyukyuzanjiCompare Then
                Return True
            End If

            If errKyuyoFurikaeShoka Then
                Return True
            End If

            If errKyuyoFurikaeCompare Then
                Return True
            End If

        Else
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Builds the search parameters for the detail query from the screen's selection controls.
    ''' Unselected ranges become -1 or an empty string.
    ''' </summary>
    Private Function GetInputSheetParametersData(ByVal frm As frmNkyBase) As NkyInputSheetParametersData

        Dim inputParametersData As New NkyInputSheetParametersData

        '月
        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
            ' m_SelOpt fills the field that m_kinoKbn selects. The other field keeps its default.
            inputParametersData.SelectedTsuki = m_SelOpt
        Else
            inputParametersData.SelectedKai = m_SelOpt
        End If

        '支給日
        inputParametersData.Shikyubi = NullReplace.NStr(GetShikyubi(m_SelOpt, frm))

        ' SelectedItem must not be Nothing, because reading .Value from a Nothing item throws a
        ' NullReferenceException.
        If DirectCast(cboKoyouKbn.SelectedItem, ListItemBase).Value IsNot Nothing Then

            '雇用区分イベント実行前のキー
            inputParametersData.OldKoyouKbnID = m_SelKoyoKBN

        Else
            ' KoyouKbnID can be written up to three times in this method. The last block decides
            ' it: the selected value, or -1 when the item has no value. OldKoyouKbnID is set only
            ' when a value exists.
            inputParametersData.KoyouKbnID = -1
        End If

        If DirectCast(cboKoyouKbn.SelectedItem, ListItemBase).Value IsNot Nothing Then

            '雇用区分プルダウン
            inputParametersData.KoyouKbnID = NullReplace.NInt(DirectCast(cboKoyouKbn.SelectedItem, ListItemBase).Value)

            '雇用区分プルダウン
            inputParametersData.KoyouKbnName = NullReplace.NStr(DirectCast(cboKoyouKbn.SelectedItem, ListItemBase).Content)

        Else

            ' When there is no value, the name is cleared alongside the ID so the two stay
            ' consistent.
            inputParametersData.KoyouKbnID = -1
            inputParametersData.KoyouKbnName = String.Empty
        End If


        If DirectCast(cboKoyouKbn.SelectedItem, ListItemBase).Value IsNot Nothing Then


            '雇用区分ID - 雇用区分イベント実行後のキー
            inputParametersData.KoyouKbnID = NullReplace.NInt(DirectCast(cboKoyouKbn.SelectedItem, ListItemBase).Value)

        Else

            ' This assignment overrides the earlier ones, so it alone determines the KoyouKbnID
            ' that is sent.
            inputParametersData.KoyouKbnID = -1

        End If

        '事業所自
        If cboJigyoshoCodeFrom.DBValue IsNot DBNull.Value Then

            ' Office codes are passed as integers, with -1 meaning no selection. Department and
            ' employee codes below are passed as strings instead.
            inputParametersData.JigyoshoCodeFrom = NullReplace.NInt(cboJigyoshoCodeFrom.DBValue)

        Else

            inputParametersData.JigyoshoCodeFrom = -1
        End If

        '事業所至
        If cboJigyoshoCodeTo.DBValue IsNot DBNull.Value Then


            inputParametersData.JigyoshoCodeTo = NullReplace.NInt(cboJigyoshoCodeTo.DBValue)

        Else

            inputParametersData.JigyoshoCodeTo = -1

        End If

        '部課自
        If cboBukaCodeFrom.DBValue IsNot DBNull.Value Then


            ' TrimEnd removes trailing padding, so a padded code and its trimmed form produce the
            ' same parameter.
            inputParametersData.BukaCodeFrom = NullReplace.NStr(cboBukaCodeFrom.DBValue).TrimEnd

        Else

            inputParametersData.BukaCodeFrom = String.Empty

        End If

        '部課至
        If cboBukaCodeTo.DBValue IsNot DBNull.Value Then


            inputParametersData.BukaCodeTo = NullReplace.NStr(cboBukaCodeTo.DBValue).TrimEnd

        Else

            inputParametersData.BukaCodeTo = String.Empty

        End If

        '社員自　社員CDコンボ（かな）
        If cboShainCodeFrom.DBValue IsNot DBNull.Value Then

            ' The employee range follows the same pattern, with an empty string when nothing is
            ' selected.
            inputParametersData.ShainCodeFrom = NullReplace.NStr(cboShainCodeFrom.DBValue).TrimEnd

        Else

            inputParametersData.ShainCodeFrom = String.Empty

        End If

        '社員至 社員CDコンボ（至）
        If cboShainCodeTo.DBValue IsNot DBNull.Value Then

            inputParametersData.ShainCodeTo = NullReplace.NStr(cboShainCodeTo.DBValue).TrimEnd

        Else

            inputParametersData.ShainCodeTo = String.Empty

        End If

        ' FuncKbn tells the back end whether this is the salary or the bonus sheet.
        inputParametersData.FuncKbn = m_kinoKbn

        inputParametersData.ShainHyojiJunKbn = basicInfoShainHyojiJunKbn

        Return inputParametersData

    End Function

    ''' <summary>
    ''' Loads the detail rows and title information for the current selection, then keeps a snapshot
    ''' of the loaded rows in m_PreInputSheetData.
    ''' </summary>
    Private Sub GetMeisaiDataForDB(ByVal frm As frmNkyBase)

        '検索条件を設定
        Dim inputParametersData As NkyInputSheetParametersData = GetInputSheetParametersData(frm)

        '給与入力シートの場合
        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then

            Dim bl As New NkyKyuyoInputSheetBusinessLogicGW
            ' The gateway receives the user context from the form together with the parameters
            ' built above.
            Dim retData As NkyKyuyoInputSheetResultData = bl.GetMeisaiData(frm.UserContext, inputParametersData)

            ' The properties of the existing result object are replaced, not the object itself.
            ' m_inputSheetResultData must therefore already hold a salary result, or the
            ' DirectCast fails.
            With DirectCast(m_inputSheetResultData, NkyKyuyoInputSheetResultData)
                '名寄対象明細
                .NkyInputSheetData = retData.NkyInputSheetData
                'タイトル情報
                .NkyTitleData = retData.NkyTitleData
                '他職種社員情報
                .TashokuShainInfoData = retData.TashokuShainInfoData
                '入社前社員情報
                .NyushaMaeShainInfoData = retData.NyushaMaeShainInfoData
            End With

            ' DataSet.Copy duplicates both the schema and the rows. Later edits to
            ' NkyInputSheetData therefore leave this snapshot as it was when loaded.
            m_PreInputSheetData = DirectCast(m_inputSheetResultData, NkyKyuyoInputSheetResultData).NkyInputSheetData.Copy()

        Else
            ' The bonus path mirrors the salary path, using the bonus gateway and result type.
            Dim bl As New NkyShoyoInputSheetBusinessLogicGW
            Dim retData As NkyShoyoInputSheetResultData = bl.GetMeisaiData(frm.UserContext, inputParametersData)

            'データを設定
            With DirectCast(m_inputSheetResultData, NkyShoyoInputSheetResultData)

                '名寄対象明細
                .NkyInputSheetData = retData.NkyInputSheetData
                'タイトル情報
                .NkyTitleData = retData.NkyTitleData
                '他職種社員情報
                .TashokuShainInfoData = retData.TashokuShainInfoData
                '入社前社員情報
                .NyushaMaeShainInfoData = retData.NyushaMaeShainInfoData
            End With

            ' This is the same independent snapshot as in the salary path, taken from the bonus
            ' dataset.
            m_PreInputSheetData = DirectCast(m_inputSheetResultData, NkyShoyoInputSheetResultData).NkyInputSheetData.Copy()
        End If

    End Sub

End Class
