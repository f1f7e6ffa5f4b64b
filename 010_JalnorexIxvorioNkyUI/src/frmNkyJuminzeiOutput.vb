' Drives a screen that prints the resident-tax report for one pay month and an optional
' municipality code range. On load it fetches pay dates and municipalities once (mode 1) and fills
' the pay-month and From/To combos. F9 validates the range and month, refetches print data in mode
' 2 or 3 depending on the chosen print type, and passes it with the basic-info row to the base
' report routine. The option buttons switch the report list, and leaving either municipality combo
' re-runs the same range check that F9 applies.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Report.Engine

Public Class frmNkyJuminzeiOutput
    Inherits frmNkyOutputBase

#Region "変数定義"
    Private Const STR_GETUBUN As String = "月分"
    Private Const STR_GETU As String = "月"
    Private Const STR_HISHIKYU As String = "日支給"
    Private Const STR_SPACE As String = "　"
    ''' <summary>
    ''' Compared against the row's InputFlg so that the flagged pay month becomes the initial
    ''' selection.
    ''' </summary>
    Private Const INPUT_FLG_TRUE As Boolean = True
    Private Const STR_INYOUFU As String = "'"
    Private Const STR_BY_RANGE As String = "範囲指定"
    Private Const STR_BY_PERSON As String = "個別指定"
    Private Const STR_CONMA As String = ","
    Private Const STR_KAKO_LEFT As String = "("
    Private Const STR_KAKO_RIGHT As String = ")"
    ''' <summary>
    ''' Replaced on each GetData call: it holds the lookup data after load and the print data after
    ''' F9.
    ''' </summary>
    Private nkyJuminzeiOutputResult As NkyJuminzeiOutputResultData
    Private nkyKyuyoShikyubi As NkyKyuyoShikyubiData
    Private nkyShichoson As NkyShichosonData
    ''' <summary>
    ''' Tsuki of the pay month to preselect: the first row by month, or the last row whose InputFlg
    ''' is true.
    ''' </summary>
    Private initMonth As String = String.Empty

    ''' <summary>
    ''' Starts with no tables, so Tables(0) only exists once F9 has assigned a GetData result.
    ''' </summary>
    Private kyuyoInfoDataForPrintDs As DataSet = New DataSet

#End Region

    '----------------------------------------------------------------------------------------
    ' 機能:画面初期化処理
    ' 引数:
    ' 戻値:
    ' 機能説明:
    ' 備考:
    '----------------------------------------------------------------------------------------
    Private Sub frmNkyJuminzeiOutput_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            '排他制御の設定
            ExclusionRegist()
            ' Lookups and combo filling are skipped when the exclusive lock could not be
            ' registered.
            If IsExclusionError Then Exit Sub

            '行政区チェック
            NkyCommon.CheckGyoseiku(UserContext)

            Dim businessLogic As New ServiceGateway.NkyJuminzeiOutputBusinessLogicGW
            ' Mode 1 with empty month and range returns only the pay-date and municipality lookup
            ' tables.
            nkyJuminzeiOutputResult = businessLogic.GetData(UserContext, 1, "", "", "")
            nkyKyuyoShikyubi = nkyJuminzeiOutputResult.NkyKyuyoShikyubiData
            nkyShichoson = nkyJuminzeiOutputResult.NkyShichosonData
            '共通処理の初期化
            Me.InitPage()
            ' Loads the report list for print type 1, which InitPage also checks.
            GetReportList("NkyJuminzei")
        Catch ex As Exception
            '例外の情報を表示
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    '----------------------------------------------------------------------------------------
    ' 機能:画面初期化処理
    ' 引数:
    ' 戻値:
    ' 機能説明:
    ' 備考:
    '----------------------------------------------------------------------------------------
    Private Sub InitPage()
        ' Limits the pay dates to ShikyuKbnID 0 and Kai 1; ascending Tsuki fixes both the default
        ' month and the combo order.
        Dim sSortCriteria As String = "ShikyuKbnID = 0 AND Kai = 1"
        Dim sSortOrder As String = "Tsuki ASC"
        Dim rows As DataRow() = nkyKyuyoShikyubi.M_NkyKyuyoShikyubi.Select(sSortCriteria, sSortOrder)
        ' The typed array view lets the rows be indexed while the untyped rows array supplies the
        ' first Tsuki.
        Dim rowsData As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow() = rows ' copy rows to detail type data
        Dim iCntRow As Integer

        If 0 <> rowsData.Length Then
            ' Defaults to the earliest month, so a month is chosen even when no row has InputFlg
            ' set.
            initMonth = NullReplace.NStr(rows(0)("Tsuki")).TrimEnd()
            '給与支給日の情報をループ
            For iCntRow = 0 To rowsData.Length - 1
                '初期対象月
                If NullReplace.NBool(rowsData(iCntRow)("InputFlg")) = INPUT_FLG_TRUE Then
                    ' Each later flagged row overwrites this, so the last flagged month by Tsuki
                    ' wins.
                    initMonth = NullReplace.NStr(rowsData(iCntRow)("Tsuki")).TrimEnd()
                End If
                '支給日が存在する場合
                If Not String.Empty.Equals(NullReplace.NStr(rowsData(iCntRow)("Shikyubi"))) Then
                    ' Rows with no pay date get no combo item. The text is the pay month, "月分", a
                    ' full-width space, then the pay date's month and day padded to width 2, e.g.
                    ' month 04 and day 05 give " 4月 5日支給".
                    cboSikyuugetu.Items.Add(GetShiharaiTsuki(rowsData(iCntRow)("Tsuki")).TrimEnd().PadLeft(2, " "c) + STR_GETUBUN + STR_SPACE + getDateField(NullReplace.NStr(rowsData(iCntRow)("Shikyubi")).TrimEnd(), 2).PadLeft(2, " "c) + STR_GETU + getDateField(NullReplace.NStr(rowsData(iCntRow)("Shikyubi")).TrimEnd(), 3).PadLeft(2, " "c) + STR_HISHIKYU)
                End If
            Next

            '初期支給日を選択する
            For index As Integer = 0 To cboSikyuugetu.Items.Count - 1
                ' The first item matching initMonth is selected; if none matches, the selection is
                ' left unchanged.
                If IsThisMonth(cboSikyuugetu.Items(index).ToString()) Then
                    cboSikyuugetu.SelectedIndex = index
                    Exit For
                End If
            Next
        End If

        ' The always-true filter takes every municipality, ordered by ShichosonID.
        Dim sSortCriteriaShichoson As String = "1 = 1"
        Dim sSortOrderShichoson As String = "ShichosonID ASC"
        Dim rowsShocoson As DataRow() = nkyShichoson.M_NkyShichoson.Select(sSortCriteriaShichoson, sSortOrderShichoson)
        Dim rowsDataShocoson As NkyShichosonData.M_NkyShichosonRow() = rowsShocoson ' copy rows to detail type data
        ' An empty clone receives the rows one by one, so nkyCopy.Rows(i) always matches
        ' rowsDataShocoson(i).
        Dim nkyCopy As DataTable = nkyShichoson.Tables(0).Clone
        If 0 <> rowsDataShocoson.Length Then
            ' A full-width blank is the first entry in both combos, leaving the From/To range
            ' open.
            Me.cboSityousonFrom.Items.Add("　")
            Me.cboSityousonTo.Items.Add("　")
            For intRowCount As Integer = 0 To rowsDataShocoson.Length - 1
                nkyCopy.ImportRow(rowsDataShocoson(intRowCount))
                ' Shows code plus name, with the trimmed code as the description; F9 and the Leave
                ' check compare and send these descriptions.
                Me.cboSityousonFrom.Items.Add(Nothing, NullReplace.NStr(nkyCopy.Rows(intRowCount).Item("ShichosonCode")).TrimEnd + " " + NullReplace.NStr(nkyCopy.Rows(intRowCount).Item("ShichosonName")).TrimEnd, NullReplace.NStr(nkyCopy.Rows(intRowCount).Item("ShichosonCode")).TrimEnd)
                ' Reset on every pass, so after the loop both combos select the leading blank
                ' entry.
                Me.cboSityousonFrom.SelectedIndex = 0
                Me.cboSityousonTo.Items.Add(Nothing, NullReplace.NStr(nkyCopy.Rows(intRowCount).Item("ShichosonCode")).TrimEnd + " " + NullReplace.NStr(nkyCopy.Rows(intRowCount).Item("ShichosonName")).TrimEnd, NullReplace.NStr(nkyCopy.Rows(intRowCount).Item("ShichosonCode")).TrimEnd)
                Me.cboSityousonTo.SelectedIndex = 0
            Next
        End If

        ' Makes type 1 the default print type, which decides the GetData mode and report key on
        ' F9.
        Me.optInsatuSyurui1.Checked = True
    End Sub

    '----------------------------------------------------------------------------------------
    ' 機能:日付項目を取得する
    ' 引数:[in]
    '         srcDate：日付文字列
    '         field：項目位置(1:年、2:月、3:日)
    ' 戻値:
    ' 機能説明:
    ' 備考:
    '----------------------------------------------------------------------------------------
    Private Function getDateField(ByVal srcDate As String, ByVal field As Integer) As String
        ' Only 10-character values are split, e.g. year/04/05; any other length or Nothing returns
        ' Nothing.
        If srcDate Is Nothing OrElse 10 <> srcDate.Length Then
            Return Nothing
        End If

        Dim day() As String
        Dim m As String
        Dim d As String
        ' Expects two slashes, giving year, month and day in parts 0 to 2.
        day = srcDate.Split("/")

        If 1 = field Then
            Return day(0)
        ElseIf 2 = field Then
            m = day(1)
            ' Drops a leading zero, so "04" becomes "4" and "10" stays "10".
            If 2 = m.Length AndAlso m.StartsWith("0") Then
                Return m.Substring(1)
            Else
                Return m
            End If
        ElseIf 3 = field Then
            d = day(2)
            If 2 = d.Length AndAlso d.StartsWith("0") Then
                Return d.Substring(1)
            Else
                Return d
            End If
        End If
        ' Reached only for a field other than 1 to 3, where d is still Nothing.
        Return d
    End Function

    Private Function IsThisMonth(item As String) As Boolean
        ' The comparison is done by IsInitMonth, using initMonth and the "月分" marker.
        Return IsInitMonth(initMonth, item, STR_GETUBUN)
    End Function

    Private Function getShikyuHi() As String
        ' Turns the displayed pay-month text back into the month value passed to GetData and the
        ' report.
        Return GetShikyuTsuki(cboSikyuugetu.DisplayText, STR_GETUBUN)
    End Function

    Private Function checkResult() As Boolean
        ' An empty first table means nothing to print; a DataSet with no tables would fail here.
        If 0 = kyuyoInfoDataForPrintDs.Tables(0).Rows.Count Then
            Return False
        End If
        Return True
    End Function

    '----------------------------------------------------------------------------------------
    ' 機能:サービスファンクション：報告表示(F9キー)が押された時の処理
    ' 引数:
    ' 戻値:
    ' 機能説明:
    ' 備考:
    '----------------------------------------------------------------------------------------
    Private Sub frmNkyJuminzeiOutput_F9KeyDown() Handles MyBase.F9KeyDown
        '初期化
        Dim progressDialog As JalnorexProgressDialog = New JalnorexProgressDialog()
        Dim fromItem As String
        Dim toItem As String
        Try
            progressDialog.UseWaitMessage = True
            progressDialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            ' The dialog stays open through validation and data fetch; the Finally block closes it
            ' on any exit.
            progressDialog.Show(Me)

            'エラー表示をクリア
            cboSityousonFrom.ClearError()
            ' Errors from an earlier run or from Leave are cleared before the range is checked
            ' again.
            cboSityousonTo.ClearError()
            '発行範囲（開始）≦発行範囲（終了）でのチェック
            If Not -1 = cboSityousonFrom.SelectedIndex AndAlso Not -1 = cboSityousonTo.SelectedIndex Then
                'コンボボックスの項目を設定
                fromItem = NullReplace.NStr(cboSityousonFrom.Items(cboSityousonFrom.SelectedIndex).Description)
                toItem = NullReplace.NStr(cboSityousonTo.Items(cboSityousonTo.SelectedIndex).Description)
                ' Checked only when both combos have a selection and both codes are non-empty.
                ' Codes are compared as strings, so From "02" and To "01" fail, while the blank
                ' entry on either side skips the check.
                If (Not String.IsNullOrEmpty(fromItem) AndAlso Not String.IsNullOrEmpty(toItem) AndAlso fromItem.CompareTo(toItem) > 0) Then
                    cboSityousonTo.SetError()
                    cboSityousonFrom.SetError()
                    UIUtil.ShowMessage(UserContext, "Nky_Err_ShityosonCompare", "", "", "", "", "", "")
                    Exit Sub
                End If
            End If
            '支給月のチェック
            If String.Empty.Equals(NullReplace.NStr(cboSikyuugetu.DisplayText).TrimEnd()) Then
                ' An empty pay-month combo, e.g. when no pay date existed, stops with the no-data
                ' message.
                UIUtil.ShowMessage(UserContext, "ID_Err_NotPrintData", "", "", "", "", "", "")
                Exit Sub
            End If

            Dim businessLogic As New ServiceGateway.NkyJuminzeiOutputBusinessLogicGW()
            If optInsatuSyurui1.Checked Then
                ' Mode 2 fetches print data for type 1. fromItem and toItem stay Nothing when a
                ' combo has no selection.
                nkyJuminzeiOutputResult = businessLogic.GetData(UserContext, 2, getShikyuHi(), fromItem, toItem)
                kyuyoInfoDataForPrintDs = nkyJuminzeiOutputResult.KyuyoInfoDataForPrintDsValue
                If Not checkResult() Then
                    UIUtil.ShowMessage(UserContext, "ID_Err_NotPrintData", "", "", "", "", "", "")
                    Exit Sub
                End If
            ElseIf optInsatuSyurui2.Checked Then
                ' Mode 3 fetches the same range and month for type 2.
                nkyJuminzeiOutputResult = businessLogic.GetData(UserContext, 3, getShikyuHi(), fromItem, toItem)
                kyuyoInfoDataForPrintDs = nkyJuminzeiOutputResult.KyuyoInfoDataForPrintDsValue
                If Not checkResult() Then
                    UIUtil.ShowMessage(UserContext, "ID_Err_NotPrintData", "", "", "", "", "", "")
                    Exit Sub
                End If
            End If

            Dim dsNkyBasicInfo As New DataSet
            ' Table 0 of the report DataSet is a copy of the fetched print data, and table 1
            ' (added next) holds one basic-info row.
            dsNkyBasicInfo.Tables.Add(kyuyoInfoDataForPrintDs.Tables(0).Copy)

            Dim nkyBasicInfo As New NkyBasicInfoData
            ' Only the first basic-info row from the base form is carried into the report.
            nkyBasicInfo.M_NkyBasicInfo.ImportRow(NkyBasicInfoRow(0))
            dsNkyBasicInfo.Tables.Add(nkyBasicInfo.M_NkyBasicInfo.Copy)

            Dim oustomInfo As New NkyJuminzeiOutputCustomInfo
            ' The month text and the code range go to the report as custom values, separate from
            ' the data tables.
            oustomInfo.LocalGetuValue = getShikyuHi()
            oustomInfo.SityousonFromValue = fromItem
            oustomInfo.SityousonToValue = toItem

            Dim printDS As New PrintShijiDataInfo
            If optInsatuSyurui1.Checked Then
                ' The report key must match the print type chosen for GetData above.
                printDS.Add("NkyJuminzeiEdit", dsNkyBasicInfo, oustomInfo)
            ElseIf optInsatuSyurui2.Checked Then
                printDS.Add("NkyJuminzeiUchiwakeEdit", dsNkyBasicInfo, oustomInfo)
            End If
            ' The dialog is closed before the report starts so it does not cover it; setting it to
            ' Nothing stops Finally closing it again.
            progressDialog.Close()
            progressDialog.Dispose()
            progressDialog = Nothing
            'F9処理呼び出し(形式出力)
            MyBase.ReportStartCallingAuto(printDS)
        Catch ex As Exception
            '例外処理
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            ' Also runs for each Exit Sub and exception above, so the dialog never remains open.
            If Not progressDialog Is Nothing Then
                progressDialog.Close()
                progressDialog.Dispose()
                progressDialog = Nothing
            End If
        End Try
    End Sub

    '----------------------------------------------------------------------------------------
    ' 機能:個別印刷種類１（納付先計のみ）を選択する時の処理
    ' 引数:
    ' 戻値:
    ' 機能説明:
    ' 備考:
    '----------------------------------------------------------------------------------------
    Private Sub optInsatuSyurui1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optInsatuSyurui1.CheckedChanged
        ' Loads the report list for type 1 whenever this option's checked state changes.
        GetReportList("NkyJuminzei")
    End Sub

    '----------------------------------------------------------------------------------------
    ' 機能:個別印刷種類２（個人＋納付先計）を選択する時の処理
    ' 引数:
    ' 戻値:
    ' 機能説明:
    ' 備考:
    '----------------------------------------------------------------------------------------
    Private Sub optInsatuSyurui2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optInsatuSyurui2.CheckedChanged
        ' Loads the report list for type 2 whenever this option's checked state changes.
        GetReportList("NkyJuminzeiUchiwake")
    End Sub

    '----------------------------------------------------------------------------------------
    ' 機能:市町村ComboBoxからフォーカスが外れたとき関数
    ' 引数:[in]
    '         sender：イベントハンドラ
    '         e：イベントハンドラ
    ' 戻値:
    ' 機能説明:市町村の範囲をチェックする
    ' 備考:
    '----------------------------------------------------------------------------------------
    Private Sub cboSityousonFrom_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSityousonTo.Leave, cboSityousonFrom.Leave
        ' Handles both combos; sender is whichever combo lost focus.
        Try
            If Not -1 = cboSityousonFrom.SelectedIndex AndAlso Not -1 = cboSityousonTo.SelectedIndex Then
                'コンボボックスの項目を設定
                Dim fromItem As String = NullReplace.NStr(cboSityousonFrom.Items(cboSityousonFrom.SelectedIndex).Description)
                Dim toItem As String = NullReplace.NStr(cboSityousonTo.Items(cboSityousonTo.SelectedIndex).Description)
                ' Uses the same rule as the F9 check: both codes set and From greater than To as
                ' strings.
                If Not String.IsNullOrEmpty(fromItem) AndAlso Not String.IsNullOrEmpty(toItem) AndAlso fromItem.CompareTo(toItem) > 0 Then
                    Dim cob As JalnorexComboEditor = CType(sender, JalnorexComboEditor)
                    ' Focus returns to the combo just left, so the user corrects the value that
                    ' made the range invalid.
                    cob.Focus()
                    cboSityousonFrom.SetError()
                    cboSityousonTo.SetError()
                    UIUtil.ShowMessage(UserContext, "Nky_Err_ShityosonCompare", "", "", "", "", "", "")
                    Return
                Else
                    ' A valid or open range clears the marks set by an earlier failed check on
                    ' either combo.
                    cboSityousonFrom.ClearError()
                    cboSityousonTo.ClearError()
                End If
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub
End Class
