' Bonus denomination-table output screen: on load it fetches bonus payment dates (GetData mode 1),
' fills the payment-round combo and refreshes the employee grid. When F9 is pressed, it validates
' the conditions and fetches the bonus detail rows (mode 2). It filters and sorts those rows
' locally with a DataTable.Select expression, then fetches the denomination master (mode 3) and
' sorts it. It runs the denomination calculation once per remaining employee. The detail table and
' one breakdown table per employee go into one DataSet, which is handed to the base form's report
' call together with the print conditions.
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports System.Text

<ClassVersion("11.3.0")> _
Public Class frmNkyShoyoKinshuOutput
    Inherits frmNkyOutputBase

#Region "定数定義"
    ''' <summary>「年」文字列定数</summary>
    Private Const STR_YEAR As String = "年"
    ''' <summary>「月」文字列定数</summary>
    Private Const STR_MONTH As String = "月"
    ''' <summary>「回」文字列定数</summary>
    Private Const STR_KAI As String = "回"
    ''' <summary>「　」文字列定数</summary>
    Private Const STR_ZENKAKU_SPACE As String = "　"
    Private Const STR_INYOUFU As String = "'"
    ''' <summary>「(」文字列定数</summary>
    Private Const STR_KAKO_LEFT As String = "("
    ''' <summary>「)」文字列定数</summary>
    Private Const STR_KAKO_RIGHT As String = ")"

    'フォームID
    Private Const NKYKINSHU As String = "NkyKinshuEdit"
    '返却メッセージID
    Private Const NKYERRSHIKYUDATECOMPARE As String = "Nky_Err_ShikyuDateCompare"
    Private IDERRNOTPRINTDATA As String = "ID_Err_NotPrintData"
#End Region

    ''' <summary>
    ''' Shared result holder; each GetData call (modes 1, 2 and 3) replaces it, so the sub-data
    ''' fields below are copied out right after the matching call.
    ''' </summary>
    Private nkyShoyoKinshuOutputResultData As NkyShoyoKinshuOutputResultData
    Private nkyShoyoShikyubiData As NkyShoyoShikyubiData
    Private nkyShoyoMeisaiData As NkyShoyoMeisaiData
    Private nkyKinshuData As NkyKinshuData
    ''' <summary>
    ''' Round to preselect in the combo; set by initPage, and it stays Nothing when no payment-date
    ''' rows exist.
    ''' </summary>
    Private initKai As String

    Public Sub New()
        MyBase.New()

        '       この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub

    ''' <summary>
    ''' フォームロード処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmNkyShoyoKinshuOutput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim progress As New JalnorexProgressDialog
        Try
            progress.UseWaitMessage = True
            progress.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            progress.Show(Me)
            ExclusionRegist()
            Dim businessLogicGW As New ServiceGateway.NkyShoyoKinshuOutputBusinessLogicGW
            nkyShoyoKinshuOutputResultData = businessLogicGW.GetData(UserContext, 1)

            nkyShoyoShikyubiData = nkyShoyoKinshuOutputResultData.NkyShoyoShikyubiData

            initPage()
            Me.YobidasuMotoFormID = "frmNkyShoyoKinshuOutput"
            Me.YobidasuMotoType = "6"
            If Me.cboSikyuKai.DisplayText <> "" Then
                ' ShikyuKai is the number before 回 in the combo text, so it follows the text
                ' format that GetKai also relies on; an empty combo gives 0.
                Me.ShikyuKai = NInt(Me.cboSikyuKai.DisplayText.Substring(0, Me.cboSikyuKai.DisplayText.IndexOf(STR_KAI)))
            Else
                Me.ShikyuKai = 0
            End If
            ' The report list is registered before the display name is overridden for the
            ' NkyKinshuEdit form ID.
            GetReportList(New String() {"NkyKinshu"})
            ChangeReportName(NKYKINSHU) = "賞与金種表"
            SetShainListGrid()
            progress.Close()
            progress.Dispose()
        Catch exp As Exception
            ' The dialog is closed here as well as on the success path, because Load has no
            ' Finally block.
            progress.Close()
            progress.Dispose()
            NkyCommon.ShowExceptionMessage(exp)
        End Try
    End Sub

    ''' <summary>
    ''' Repeats the caller settings and the ShikyuKai parsing from Load, so the employee grid is
    ''' rebuilt for the newly chosen round.
    ''' </summary>
    Private Sub cboSikyuKai_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSikyuKai.SelectedIndexChanged
        Try
            Me.YobidasuMotoFormID = "frmNkyShoyoKinshuOutput"
            Me.YobidasuMotoType = "6"
            If Me.cboSikyuKai.DisplayText <> "" Then
                Me.ShikyuKai = NInt(Me.cboSikyuKai.DisplayText.Substring(0, Me.cboSikyuKai.DisplayText.IndexOf(STR_KAI)))
            Else
                Me.ShikyuKai = 0
            End If
            SetShainListGrid()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            ' Sets Redraw back on in Finally, so the employee sheet repaints even when the refresh
            ' throws.
            Me.shtShain.Redraw = True
        End Try
    End Sub

    ''' <summary>
    ''' F9ボタン押下処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShoyoKinshuOutput_F9KeyDown() Handles MyBase.F9KeyDown
        Dim progress As New JalnorexProgressDialog
        Try
            progress.UseWaitMessage = True
            progress.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            progress.Show(Me)
            Me.txtKobetuSikyubiFrom.ClearError()
            Me.txtKobetuSikyubiTo.ClearError()
            ' Value is read before the DBNull check; the two dates are compared only when both
            ' fields hold a value, so an open-ended range passes.
            Dim fromDAte As Date = Me.txtKobetuSikyubiFrom.Value
            Dim toData As Date = Me.txtKobetuSikyubiTo.Value
            If Me.txtKobetuSikyubiFrom.DBValue IsNot DBNull.Value AndAlso Me.txtKobetuSikyubiTo.DBValue IsNot DBNull.Value Then
                If fromDAte.CompareTo(toData) > 0 Then
                    Me.txtKobetuSikyubiTo.SetError()
                    Me.txtKobetuSikyubiTo.cmbYear.Focus()
                    UIUtil.ShowMessage(UserContext, NKYERRSHIKYUDATECOMPARE, "", "", "", "", "", "")
                    Exit Sub
                End If
            End If
            ' Output instruction 1 validates the code ranges and 2 validates the selection list;
            ' these match the two filter branches in MeisaiData.
            If "1".Equals(NStr(Me.cboOuputShiji.SelectedItem.Value).TrimEnd) Then
                If ValidatedFormCode() = False Then
                    Exit Sub
                End If
            ElseIf "2".Equals(NStr(Me.cboOuputShiji.SelectedItem.Value).TrimEnd) Then
                If ValidatedLstSentaku() = False Then
                    Exit Sub
                End If
            End If
            '賞与金種表出力で支給回が選択されていない場合、エラーメッセージを返し、出力しない
            If Me.cboSikyuKai.DisplayText = "" Then
                UIUtil.ShowMessage(UserContext, "ID_Err_NotPrintData", "", "", "", "", "", "")
                Exit Sub
            End If
            Dim businessLogicGW As New ServiceGateway.NkyShoyoKinshuOutputBusinessLogicGW()
            Me.nkyShoyoKinshuOutputResultData = businessLogicGW.GetData(UserContext, 2)
            Me.nkyShoyoMeisaiData = Me.nkyShoyoKinshuOutputResultData.NkyShoyoMeisaiData
            MeisaiData()
            ' The count is taken after MeisaiData has filtered the rows, so this also catches
            ' selections that match nothing or only have a zero or negative net pay.
            If 0 = Me.nkyShoyoMeisaiData.Tables(0).Rows.Count Then
                UIUtil.ShowMessage(UserContext, IDERRNOTPRINTDATA, "", "", "", "", "", "")
                Exit Sub
            End If
            Me.nkyShoyoKinshuOutputResultData = businessLogicGW.GetData(UserContext, 3)
            Me.nkyKinshuData = Me.nkyShoyoKinshuOutputResultData.NkyKinshuData
            ' The master is put into KinshuID order before it is passed to the calculation
            ' service.
            KinshuDataSort()

            Dim reportDs As New DataSet
            reportDs.Tables.Add(Me.nkyShoyoMeisaiData.Tables(0).Copy())
            ' If the denomination master is empty, only the detail table goes into the report
            ' DataSet.
            If Not Me.nkyKinshuData.M_NkyKinshu.Rows.Count = 0 Then
                Dim calcGW As New ServiceGateway.NkyKinshuCalcLogicGW
                For iCount As Integer = 0 To Me.nkyShoyoMeisaiData.Tables(0).Rows.Count - 1
                    Dim ds As DataSet
                    Dim dt As DataTable
                    Dim prtKingaku As Integer
                    ' The net payment (SashihikiShikyu) of each filtered employee row, in sorted
                    ' order, is the amount broken down into denominations.
                    prtKingaku = NInt(Me.nkyShoyoMeisaiData.Tables(0).Rows(iCount)("SashihikiShikyu"))
                    ds = calcGW.Calc(UserContext, Me.nkyKinshuData, prtKingaku)
                    If ds.Tables.Count = 0 Then
                        ' The first empty result stops the loop, so later employees get no
                        ' breakdown table.
                        Exit For
                    End If
                    dt = ds.Tables(0).Copy()
                    ' The row index is appended because a DataSet rejects two tables with the same
                    ' name. For example, the third employee (iCount 2) gets the calculated name
                    ' plus "2", which also ties each table to its detail row by position.
                    dt.TableName &= iCount
                    reportDs.Tables.Add(dt)
                Next
            End If
            Dim customInfo As New NkyKinshuOutputCustomInfo
            customInfo.Kobetsu = NStr(cboOuputShiji.SelectedItem.Value).TrimEnd
            ' The date bounds are passed to the report only when entered; otherwise they keep
            ' their defaults in NkyKinshuOutputCustomInfo.
            If Not String.Empty.Equals(NStr(Me.txtKobetuSikyubiFrom.DBValue).TrimEnd) Then
                customInfo.ShikyuYmdFrom = Me.txtKobetuSikyubiFrom.Value
            End If
            If Not String.Empty.Equals(NStr(Me.txtKobetuSikyubiTo.DBValue).TrimEnd) Then
                customInfo.ShikyuYmdTo = Me.txtKobetuSikyubiTo.Value
            End If
            customInfo.JigyoshoFrom = NStr(cboJigyoshoCodeFrom.DBValue).TrimEnd
            customInfo.JigyoshoTo = NStr(cboJigyoshoCodeTo.DBValue).TrimEnd
            customInfo.BukaCodeFrom = NStr(cboBukaCodeFrom.DBValue).TrimEnd
            customInfo.BukaCodeTo = NStr(cboBukaCodeTo.DBValue).TrimEnd
            customInfo.ShainCodeFrom = NStr(cboShainCodeFrom.DBValue).TrimEnd
            customInfo.ShainCodeTo = NStr(cboShainCodeTo.DBValue).TrimEnd
            customInfo.SelectList = GetKanriID()
            customInfo.Kai = GetKai.TrimStart
            customInfo.Type = "0"

            Dim printData As New PrintShijiDataInfo
            printData.Add(NKYKINSHU, reportDs, customInfo)
            ' The dialog is closed and cleared before the report starts, and the Finally block
            ' skips it once it is Nothing.
            progress.Close()
            progress.Dispose()
            progress = Nothing

            MyBase.ReportStartCallingAuto(printData)
        Catch exp As Exception
            NkyCommon.ShowExceptionMessage(exp)
        Finally
            ' This covers the Exit Sub paths taken after validation messages and any exception,
            ' where the dialog is still open.
            If Not progress Is Nothing Then
                progress.Close()
                progress.Dispose()
                progress = Nothing
            End If
        End Try
    End Sub
    ''' <summary>
    ''' 賞与支給日Table取得
    ''' </summary>
    Private ReadOnly Property ShoyoShikyubiData() As NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow()
        Get
            ' Only rows with ShikyuKbnID 0 and Tsuki 0 are returned, in ascending Kai order. This
            ' same set feeds the combo in initPage.
            Dim filterCond As String = "ShikyuKbnID = 0 AND Tsuki = 0"
            Dim sortCond As String = "Kai ASC"
            Return CType(Me.nkyShoyoShikyubiData.M_NkyShoyoShikyubi.Select(filterCond, sortCond), NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow())
        End Get
    End Property
    Private Sub initPage()
        Dim dateUtil As New DateUtil
        Dim ere As New JapaneseEra

        Dim shoyoShikyubiInfo() As NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow
        shoyoShikyubiInfo = ShoyoShikyubiData
        If 0 <> shoyoShikyubiInfo.Length Then
            ' The default round is the first (lowest) Kai, and each later row with InputFlg set
            ' overwrites it, so the last flagged row wins.
            Me.initKai = NStr(shoyoShikyubiInfo(0)("Kai")).TrimEnd
            For i As Integer = 0 To shoyoShikyubiInfo.Length - 1
                '初期回設定
                If NBool(shoyoShikyubiInfo(i)("InputFlg")) Then
                    Me.initKai = NStr(shoyoShikyubiInfo(i)("Kai")).TrimEnd
                End If
                ' Rows without a payment date are left out of the combo, though they can still set
                ' initKai.
                If Not String.Empty.Equals(NStr(shoyoShikyubiInfo(i)("Shikyubi")).TrimEnd) Then
                    ere = dateUtil.ToJapaneseEra(CDate(shoyoShikyubiInfo(i)("Shikyubi")))
                    Me.cboSikyuKai.Items.Add(NkyCommon.ShoyoShikyuKai(NStr(shoyoShikyubiInfo(i)("Kai")), CDate(shoyoShikyubiInfo(i)("Shikyubi"))))
                End If
            Next
            ' The first combo item containing initKai followed by 回 is selected; with no match, no
            ' item is selected.
            For i As Integer = 0 To Me.cboSikyuKai.Items.Count - 1
                If IsThisKai(Me.cboSikyuKai.Items(i).ToString) Then
                    Me.cboSikyuKai.SelectedIndex = i
                    Exit For
                End If
            Next
        End If
    End Sub
    Private Function IsThisKai(ByVal item As String) As Boolean
        ' A match counts only when the text is found after at least one leading character; a match
        ' at index 0 returns False.
        If 0 < item.IndexOf(Me.initKai & STR_KAI) Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Builds a DataTable.Select filter and sort for the detail rows. For round 2 with a from-date
    ''' entered, the filter starts "Tsuki = '0' AND Kai = '2' AND Shikyubi &gt;= '…'" and always
    ''' ends "AND 0 &lt; SashihikiShikyu".
    ''' </summary>
    Private Sub MeisaiData()
        Dim whereCond As New StringBuilder
        Dim sortCond As String = "Shikyubi ASC, JigyoshoCode ASC, BukaCode ASC, ShainCode ASC"
        whereCond.Append("Tsuki = '0'")

        whereCond.Append(" AND Kai = '" & GetKai().TrimStart & "'")

        '支払処理
        Select Case True
            Case Me.optTaishoGenkin.Checked
                whereCond.Append("AND ShiharaiKbn = '2'")
            Case Me.optTaishoFurikomi.Checked
                whereCond.Append("AND ShiharaiKbn = '1'")
        End Select

        '支給日From
        If Me.txtKobetuSikyubiFrom.DBValue IsNot DBNull.Value Then
            whereCond.Append(" AND Shikyubi >= '" & NStr(Me.txtKobetuSikyubiFrom.Value).TrimEnd & "'")
        End If

        '支給日To
        If Me.txtKobetuSikyubiTo.DBValue IsNot DBNull.Value Then
            whereCond.Append(" AND Shikyubi <= '" & NStr(Me.txtKobetuSikyubiTo.Value).TrimEnd & "'")
        End If

        ' The office, section and employee code ranges apply only for output instruction 1. An
        ' empty bound leaves that side open, and the codes are compared as strings.
        If "1".Equals(NStr(Me.cboOuputShiji.SelectedItem.Value).TrimEnd) Then
            '　事業所FROM
            If Not String.Empty.Equals(NStr(Me.cboJigyoshoCodeFrom.DBValue).TrimEnd) Then
                whereCond.Append(" AND JigyoshoCode >= '" & NStr(Me.cboJigyoshoCodeFrom.DBValue).TrimEnd & "'")
            End If
            '　事業所To
            If Not String.Empty.Equals(NStr(Me.cboJigyoshoCodeTo.DBValue).TrimEnd) Then
                whereCond.Append(" AND JigyoshoCode <= '" & NStr(Me.cboJigyoshoCodeTo.DBValue).TrimEnd & "'")
            End If

            '　部課From
            If Not String.Empty.Equals(NStr(Me.cboBukaCodeFrom.DBValue).TrimEnd) Then
                whereCond.Append(" AND BukaCode >= '" & NStr(Me.cboBukaCodeFrom.DBValue).TrimEnd & "'")
            End If
            '　部課To
            If Not String.Empty.Equals(NStr(Me.cboBukaCodeTo.DBValue).TrimEnd) Then
                whereCond.Append(" AND BukaCode <= '" & NStr(Me.cboBukaCodeTo.DBValue).TrimEnd & "'")
            End If

            '　社員コードFrom
            If Not String.Empty.Equals(NStr(Me.cboShainCodeFrom.DBValue).TrimEnd) Then
                whereCond.Append(" AND ShainCode >= '" & NStr(Me.cboShainCodeFrom.DBValue).TrimEnd & "'")
            End If
            '　社員コードTo
            If Not String.Empty.Equals(NStr(Me.cboShainCodeTo.DBValue).TrimEnd) Then
                whereCond.Append(" AND ShainCode <= '" & NStr(Me.cboShainCodeTo.DBValue).TrimEnd & "'")
            End If


        End If


        '社員選択
        If "2".Equals(NStr(Me.cboOuputShiji.SelectedItem.Value).TrimEnd) Then
            ' Instruction 2 limits the rows to the KanriID values in the selection list instead.
            whereCond.Append(GetSentakuListSql())
        End If
        whereCond.Append(" AND 0 < SashihikiShikyu")
        Me.ShoyoMeisaiDataSet(whereCond.ToString, sortCond)
    End Sub
    ''' <summary>
    ''' Replaces the detail table with a same-schema clone holding only the selected rows, in the
    ''' sort order. The F9 handler then reads the filtered rows through Tables(0).
    ''' </summary>
    Private Sub ShoyoMeisaiDataSet(ByVal whereCond As String, ByVal sortCond As String)
        Dim tbl As DataTable = Me.nkyShoyoMeisaiData.T_NkyShoyoMeisai.Clone
        Dim dtMeisaiData() As NkyShoyoMeisaiData.T_NkyShoyoMeisaiRow
        dtMeisaiData = CType(Me.nkyShoyoMeisaiData.T_NkyShoyoMeisai.Select(whereCond, sortCond), NkyShoyoMeisaiData.T_NkyShoyoMeisaiRow())
        For index As Integer = 0 To dtMeisaiData.Length - 1
            tbl.ImportRow(dtMeisaiData(index))
        Next
        ' Remove and Add swap the table object, so the original unfiltered rows are no longer in
        ' the DataSet after this call.
        Me.nkyShoyoMeisaiData.Tables.Remove(Me.nkyShoyoMeisaiData.T_NkyShoyoMeisai)
        Me.nkyShoyoMeisaiData.Tables.Add(tbl)
    End Sub
    Private Sub KinshuDataSort()
        Dim sortCond As String = "KinshuID ASC"
        Dim sortedRows() As DataRow = Me.nkyKinshuData.M_NkyKinshu.Select(String.Empty, sortCond)
        Dim tbl As DataTable = Me.nkyKinshuData.M_NkyKinshu.Clone
        For index As Integer = 0 To sortedRows.Length - 1
            tbl.ImportRow(sortedRows(index))
        Next
        ' Clear and Merge refill the existing M_NkyKinshu table in place, so the typed table
        ' reference stays valid and now holds the rows in KinshuID order.
        Me.nkyKinshuData.M_NkyKinshu.Clear()
        Me.nkyKinshuData.M_NkyKinshu.Merge(tbl)
    End Sub
    ''' <summary>
    ''' Returns the text before the first 回 in the combo, keeping any leading spaces, which callers
    ''' remove with TrimStart. The text must contain 回, or Substring receives -1 and throws.
    ''' </summary>
    Private Function GetKai() As String
        Dim tmp As String = Me.cboSikyuKai.DisplayText.ToString
        Dim point As Integer = tmp.IndexOf(STR_KAI)

        Return tmp.Substring(0, point)
    End Function
    ''' <summary>
    ''' Builds an OR list over the selection list values. For values 10 and 25 the result is " AND
    ''' (KanriID = 10 OR KanriID = 25)". An empty list returns an empty string and adds no
    ''' restriction.
    ''' </summary>
    Private Function GetSentakuListSql() As String
        Dim result As String
        Dim andCond As String = " AND "
        Dim kanriid As String = "KanriID = "
        Dim sb As New StringBuilder

        If Me.lstSentaku.Items.Count = 1 Then
            ' For a single item, the last index equals the first, giving " AND (KanriID = x)".
            sb.Append(andCond & "(" & kanriid & NStr(Me.lstSentaku.Items(Me.lstSentaku.Items.Count - 1).Value).TrimEnd & ")")
        ElseIf 1 < Me.lstSentaku.Items.Count Then
            sb.Append(andCond & "(" & kanriid & NStr(Me.lstSentaku.Items(0).Value).TrimEnd)
            For i As Integer = 1 To Me.lstSentaku.Items.Count - 1
                sb.Append(" OR " & kanriid & NStr(Me.lstSentaku.Items(i).Value).TrimEnd)
            Next
            sb.Append(")")
        End If
        result = sb.ToString()
        sb = Nothing
        Return result.ToString
    End Function


End Class
