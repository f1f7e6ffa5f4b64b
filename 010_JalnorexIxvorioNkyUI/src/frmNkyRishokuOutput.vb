' Builds the separated-employee report: on F9 it checks the qualification-date range and the
' selection criteria, fetches the separated employees through NkyRishokuOutputBusinessLogicGW, and
' hands a DataSet to ReportStartCallingAuto under the key "NkyRishokuEdit". For each employee it
' derives a reference pay date from the separation date and the pay closing day. It then walks
' back 13 months and sums ChinginShukeiTaisho from payroll detail rows paid in each calendar
' month. The gateway's second argument picks what is fetched: 1 gives the print rows, 2 gives
' client info, and 3 upward gives payroll details, each step up meaning one year earlier.
' GetSearchKanriId turns that step into the management ID used in the row filter. Load sets
' default dates, the report list and the caller identity, and F6 opens the print style dialog.
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports System.Text

<Global.Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("11.3.0")> _
Public Class frmNkyRishokuOutput
    Inherits frmNkyOutputBase

    '印刷対象のグループコード(離職)
    Private Const PRINT_GROUP_CODE As String = "NkyRishoku"
    Private Const OUTPUTSTYLECODE_015 As String = "015"

    '開催回
    Private Const KAI_0 As String = "0"
    Private Const KAI_1 As String = "1"

    ''' <summary>
    ''' Message ID shown when the From date is later than the To date.
    ''' </summary>
    Private Const NKY_ERR_SHIKYUDATECOMPARE As String = "Nky_Err_TaishokuDateCompare"
    ''' <summary>
    ''' Message ID shown when the gateway returns no employee rows to print.
    ''' </summary>
    Private Const ID_ERR_NOTPRINTDATA As String = "ID_Err_NotPrintData"

    Private Const BY_RANGE As String = "範囲指定"
    ''' <summary>
    ''' Compared with the trimmed output-instruction combo text; only in this mode is the list
    ''' selection validated.
    ''' </summary>
    Private Const BY_PERSON As String = "個別指定"

    ''' <summary>日付フォーマット用文字列</summary>
    ''' <remarks></remarks>
    Private Const STR_FORMATYMD As String = "yyyyMMdd"

    ''' <summary>
    ''' Result of gateway mode 1; supplies the output style, the print rows, the pay-date master and
    ''' the basic info used in F9.
    ''' </summary>
    Private dataNkyRishokuOutputResultData As NkyRishokuOutputResultData
    Private dataCmmKomonsakiInfoData As CmmKomonsakiInfoData
    Private dataNkyOutputStyleData As NkyOutputStyleData
    ''' <summary>
    ''' Replaced by every gateway call inside the month loop; only the latest fetch is held.
    ''' </summary>
    Private dataNkyKyuyoMeisaiData As NkyKyuyoMeisaiData
    ''' <summary>
    ''' Tables(0) has one row per separated employee; its column names carry A/B/C suffixes, e.g.
    ''' KanriIDA, KyuyoShimebiC, KoyouShutokuYmdB.
    ''' </summary>
    Private printNkyRishokuOutputForPrint As DataSet
    Private printData As New DataSet

    Private maxlistcount As Integer = 13

    Private taidate As Date
    Public Sub New()
        Me.InitializeComponent()
    End Sub

    ''' <summary>
    ''' The progress dialog is closed on both the success and the exception path, so a failure in
    ''' setup does not leave it on screen.
    ''' </summary>
    Private Sub frmNkyRishokuOutput_Load(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) _
                                     Handles MyBase.Load

        Dim dlgProgress As JalnorexProgressDialog = Nothing
        Try
            dlgProgress = New JalnorexProgressDialog()
            dlgProgress.UseWaitMessage = True
            dlgProgress.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            dlgProgress.Show(Me)

            Me.ExclusionRegist()

            ' Default qualification-date range: today to one month later.
            dteShikakuBiFrom.Value = Date.Today
            dteShikakuBiTo.Value = Date.Today.AddMonths(1)


            Dim groupCode As String() = {PRINT_GROUP_CODE}
            Me.GetReportList(groupCode)

            ' Identifies this form as the caller; F9 sets the same values again after starting the
            ' report.
            Me.YobidasuMotoFormID = "frmNkyRishokuOutput"
            Me.YobidasuMotoType = "7"

            ' グリッドの設定
            Me.SetShainListGrid()

            dlgProgress.Close()
            dlgProgress.Dispose()

        Catch exp As Exception
            If dlgProgress IsNot Nothing Then
                dlgProgress.Close()
                dlgProgress.Dispose()
            End If
            Call NkyCommon.ShowExceptionMessage(exp)
        End Try

    End Sub

    ''' <summary>PF6キー</summary>
    ''' <remarks></remarks>
    Private Sub frmNkyRishokuOutput_F6KeyDown() Handles Me.F6KeyDown
        Try
            ' Opens the print style entry dialog modally with this form as owner.
            FormController.Instance.ShowDialog(New frmNkyPrintStyleEntry(), Me, Nothing)
        Catch exp As Exception
            Call NkyCommon.ShowExceptionMessage(exp)
        End Try

    End Sub
#Region "　出力用処理"

    ''' <summary>
    ''' Validates input, gathers the data for every selected employee into one DataSet and starts
    ''' the report; any validation failure exits early, and Finally closes the dialog.
    ''' </summary>
    Private Sub frmNkyRishokuOutput_F9KeyDown() Handles Me.F9KeyDown

        Dim dlgProgress As New JalnorexProgressDialog()
        Dim Tukiseisan As Integer = 0
        Try
            dlgProgress.UseWaitMessage = True
            dlgProgress.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            dlgProgress.Show(Me)

            ' Clears an error mark left by an earlier run before the dates are checked again.
            dteShikakuBiTo.ClearError()

            Dim strDateFrom As String = String.Empty
            Dim strDateTo As String = String.Empty
            ' An empty date control leaves its string empty, and that empty bound is passed to the
            ' gateway unchanged.
            If Me.dteShikakuBiFrom.DBValue IsNot DBNull.Value Then
                strDateFrom = Format(Me.dteShikakuBiFrom.Value, STR_FORMATYMD)
            End If
            If Me.dteShikakuBiTo.DBValue IsNot DBNull.Value Then
                strDateTo = Format(Me.dteShikakuBiTo.Value, STR_FORMATYMD)
            End If

            ' Compared only when both dates are set, e.g. From "20240301" and To "20240215" gives
            ' CompareTo > 0, so an error is shown and printing stops.
            If Me.dteShikakuBiFrom.DBValue IsNot DBNull.Value AndAlso Me.dteShikakuBiTo.DBValue IsNot DBNull.Value Then
                If strDateFrom.CompareTo(strDateTo) > 0 Then
                    Me.dteShikakuBiTo.SetError()
                    dteShikakuBiTo.cmbYear.Focus()
                    UIUtil.ShowMessage(UserContext, NKY_ERR_SHIKYUDATECOMPARE, "", "", "", "", "", "")
                    Exit Sub
                End If
            End If


            '印刷対象の事業所がフォーム・社員コードならチェック.
            If Me.ValidatedFormCode = False Then
                Exit Sub
            End If

            '一覧の選択されたデータがすべて空の場合はチェック
            If BY_PERSON.Equals(NullReplace.NStr(Me.cboOuputShiji.DBValue).TrimEnd) Then
                ' Only in individual-selection mode is the list checked for at least one chosen
                ' entry.
                If Me.ValidatedLstSentaku() = False Then
                    Exit Sub
                End If
            End If

            ' Each combo value goes through NStr and TrimEnd; SelectList carries the management
            ' IDs chosen in the list.
            Dim riscustomInfo As New NkyCommonSelectCustomInfo

            riscustomInfo.Kobetsu = NullReplace.NStr(Me.cboOuputShiji.DBValue).TrimEnd
            riscustomInfo.JigyoshoFrom = NullReplace.NStr(Me.cboJigyoshoCodeFrom.DBValue).TrimEnd
            riscustomInfo.JigyoshoTo = NullReplace.NStr(Me.cboJigyoshoCodeTo.DBValue).TrimEnd
            riscustomInfo.BukaCodeFrom = NullReplace.NStr(Me.cboBukaCodeFrom.DBValue).TrimEnd
            riscustomInfo.BukaCodeTo = NullReplace.NStr(Me.cboBukaCodeTo.DBValue).TrimEnd
            riscustomInfo.ShainFrom = NullReplace.NStr(Me.cboShainCodeFrom.DBValue).TrimEnd
            riscustomInfo.ShainTo = NullReplace.NStr(Me.cboShainCodeTo.DBValue).TrimEnd
            riscustomInfo.SelectList = Me.GetKanriID

            ' One gateway instance serves every fetch in this handler.
            Dim gw As New NkyRishokuOutputBusinessLogicGW

            '退職者管理テーブル
            Me.dataNkyRishokuOutputResultData = CType(gw.GetData(Me.UserContext, 1, Nothing, strDateFrom, strDateTo, 0, riscustomInfo), NkyRishokuOutputResultData)


            ' Style data and print rows are kept in fields so that ReSelectOutputStyle and
            ' CheckResult can read them.
            Me.dataNkyOutputStyleData = Me.dataNkyRishokuOutputResultData.OutputStyleData
            Me.printNkyRishokuOutputForPrint = Me.dataNkyRishokuOutputResultData.RishokuOutputDataForPrint

            '様式選択
            ReSelectOutputStyle()

            ' Runs after the style filter; with zero employee rows a message is shown and nothing
            ' is printed.
            If (Me.CheckResult() = False) Then
                UIUtil.ShowMessage(UserContext, ID_ERR_NOTPRINTDATA, "", "", "", "", "", "")
                Exit Sub
            End If

            ' Set to True only when the pay-date master row exists with a February Shikyubi and
            ' the basic-info payment day is set and is neither 30 nor 31. When True, the reference
            ' month moves one later and the year-step rules below change.
            Dim getCheckShaho As Boolean = False

            ' FindBy returns Nothing when no row matches the key, so the guard that follows also
            ' covers a missing row.
            Dim kbn As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow = Me.dataNkyRishokuOutputResultData.KyuyoShikyubiData.M_NkyKyuyoShikyubi.FindByJimushoIDNaibuIDShikyuKbnIDTsukiKaiStartYmd(UserContext.JimushoID, UserContext.Komonsaki.NaibuID, 0, 1, 1, "00000000")
            If kbn IsNot Nothing AndAlso kbn.IsShikyubiNull = False Then
                If kbn.Shikyubi.Month = 2 Then
                    If Me.dataNkyRishokuOutputResultData.BasicInfoData.M_NkyBasicInfo(0).IsKyuyoShiharaibiNull = False Then
                        If Me.dataNkyRishokuOutputResultData.BasicInfoData.M_NkyBasicInfo(0).KyuyoShiharaibi <> 30 AndAlso Me.dataNkyRishokuOutputResultData.BasicInfoData.M_NkyBasicInfo(0).KyuyoShiharaibi <> 31 Then
                            getCheckShaho = True
                        End If
                    End If
                End If
            End If

            ' Mode 2 returns the client info, which becomes the first table of the report DataSet.
            Me.dataCmmKomonsakiInfoData = CType(gw.GetData(Me.UserContext, 2, Nothing, Nothing, Nothing, 0, Nothing).KomonsakiInfoData, CmmKomonsakiInfoData)

            Dim rishokuCustomInfo As New NkyRishokuOutputCustomInfo
            Dim tmpDs As DataSet
            ' Table order in tmpDs: client info, filtered output style, employee rows, then one
            ' month-total table per employee.
            tmpDs = New DataSet
            tmpDs.Tables.Add(dataCmmKomonsakiInfoData.Tables(0).Copy)
            tmpDs.Tables.Add(CType(dataNkyOutputStyleData, DataSet).Tables(0).Copy)
            tmpDs.Tables.Add(printNkyRishokuOutputForPrint.Tables(0).Copy)

            ' The same criteria object is reused for every employee, and its fields are
            ' overwritten from each row.
            For i As Integer = 0 To printNkyRishokuOutputForPrint.Tables(0).Rows.Count - 1
                rishokuCustomInfo.KanriID = NullReplace.NInt(printNkyRishokuOutputForPrint.Tables(0).Rows(i).Item("KanriIDA"))
                rishokuCustomInfo.ZennenKanriID = NullReplace.NInt(printNkyRishokuOutputForPrint.Tables(0).Rows(i).Item("ZennenKanriIDA"))

                If printNkyRishokuOutputForPrint.Tables(0).Rows(i).Item("TaishokuYmdA") IsNot DBNull.Value Then
                    rishokuCustomInfo.TaishokuYmd = CDate(printNkyRishokuOutputForPrint.Tables(0).Rows(i).Item("TaishokuYmdA"))
                End If

                ' A missing pay closing day stops the whole print with a message, and the tables
                ' built for earlier employees are discarded.
                If printNkyRishokuOutputForPrint.Tables(0).Rows(i).Item("KyuyoShimebiC") IsNot DBNull.Value Then
                    rishokuCustomInfo.KyuyoShimebi = NullReplace.NInt(printNkyRishokuOutputForPrint.Tables(0).Rows(i).Item("KyuyoShimebiC"))
                Else
                    UIUtil.ShowMessage(UserContext, "Nky_Err_KyuyoShimebiNotFound", "", "", "", "", "", "")
                    Exit Sub
                End If

                Dim Shiharaikbn As Integer = NullReplace.NInt(printNkyRishokuOutputForPrint.Tables(0).Rows(i).Item("KyuyoShiharaiKbn"))

                ' Acquisition and loss dates are kept as yyyyMMdd strings, or as empty strings
                ' when null.
                If printNkyRishokuOutputForPrint.Tables(0).Rows(i).Item("KoyouShutokuYmdB") Is DBNull.Value Then
                    rishokuCustomInfo.KoyouShutokuYmd = String.Empty
                Else
                    rishokuCustomInfo.KoyouShutokuYmd = Format(printNkyRishokuOutputForPrint.Tables(0).Rows(i).Item("KoyouShutokuYmdB"), STR_FORMATYMD)
                End If

                If printNkyRishokuOutputForPrint.Tables(0).Rows(i).Item("KoyouSoshitsuYmdB") Is DBNull.Value Then
                    rishokuCustomInfo.KoyouSoshitsuYmd = String.Empty
                Else
                    rishokuCustomInfo.KoyouSoshitsuYmd = Format(printNkyRishokuOutputForPrint.Tables(0).Rows(i).Item("KoyouSoshitsuYmdB"), STR_FORMATYMD)
                End If

                Dim taikezyou As Date = CDate(printNkyRishokuOutputForPrint.Tables(0).Rows(i).Item("TaishokuYmdA"))
                Dim dtUtil As New DateUtil
                Dim jap As JapaneseEra = dtUtil.ToJapaneseEra(taikezyou)
                ' The row index is added to the table name because DataSet table names must be
                ' unique, e.g. TotalShikyutab0 and TotalShikyutab1.
                Dim tabnm As String = "TotalShikyutab" + NullReplace.NStr(i)

                Dim tabTsuki As New DataTable
                tabTsuki = TotalShikyutab(tabnm)
                ' Reference pay date is the closing day in the separation month, e.g. separation
                ' 2024-03-20 with closing day 25 gives 2024-03-25.
                Dim tmpDate As Date = GetToDate4RishokuSearch(rishokuCustomInfo)
                ' 3 means the current year's data; each increment reaches one year earlier (see
                ' GetSearchKanriId).
                Dim getmode As Integer = 3
                '前回分(合計分)の取得
                Dim tmpyear As Integer = tmpDate.Year
                If rishokuCustomInfo.TaishokuYmd.Month = 12 Then
                    If rishokuCustomInfo.KyuyoShimebi < rishokuCustomInfo.TaishokuYmd.Day Then
                        tmpyear = tmpyear + 1
                    End If
                End If
                ' ===== 支払区分が時間給の場合は、支払日が次月のため対象月を加算 =====
                If Shiharaikbn = 1 OrElse getCheckShaho = True Then
                    ' For hourly pay (payment kind 1), or when getCheckShaho is set, pay falls in
                    ' the following month, so the reference moves one month later.
                    tmpDate = tmpDate.AddMonths(1)
                End If
                ' ===== 離職日が締日の前月の場合で、処理年月が当月になった場合の対処 =====
                If rishokuCustomInfo.KyuyoShimebi < rishokuCustomInfo.TaishokuYmd.Day Then
                    ' A separation after the closing day belongs to the next pay period, e.g.
                    ' closing day 20 and separation 2024-03-25 move 2024-03-20 to 2024-04-20.
                    tmpDate = tmpDate.AddMonths(1)
                End If
                ' Starting year offset: when the fiscal start year is later than the reference
                ' year, getmode skips back by the difference, e.g. fiscal year 2025 and reference
                ' 2024-12 give getmode 4.
                If getCheckShaho = True AndAlso tmpDate.Month = 1 AndAlso rishokuCustomInfo.TaishokuYmd.Year < UserContext.Komonsaki.FromJigyoNendo.Year Then
                    getmode = getmode + (UserContext.Komonsaki.FromJigyoNendo.Year - rishokuCustomInfo.TaishokuYmd.Year)
                Else
                    If UserContext.Komonsaki.FromJigyoNendo.Year > tmpDate.Year Then
                        getmode = getmode + (UserContext.Komonsaki.FromJigyoNendo.Year - tmpDate.Year)
                    End If
                End If


                ' Thirteen months, newest first; every pass adds exactly one row to tabTsuki.
                For ShuseiIdo As Integer = 1 To 13

                    ' Adding a month and then subtracting the day count yields the month's last
                    ' day, e.g. 2024-04-20 becomes 2024-05-20 and then 2024-04-30; taisyouDateBef
                    ' becomes 2024-04-01.
                    tmpDate = tmpDate.AddMonths(1)

                    tmpDate = tmpDate.AddDays(-tmpDate.Day)
                    Dim taisyouDateBef As Date = tmpDate
                    taisyouDateBef = taisyouDateBef.AddDays(-(taisyouDateBef.Day - 1))

                    '月またぎ対応のため、前年度かどうかの判断を変更。
                    Dim stDateFrom As String = taisyouDateBef.Year.ToString + "-" + taisyouDateBef.Month.ToString("0#") + "-" + taisyouDateBef.Day.ToString("0#")
                    ' Both bounds are yyyy-MM-dd literals for DataTable.Select, so Shikyubi is
                    ' matched inclusively across the whole calendar month.
                    Dim stDateTo As String = tmpDate.Year.ToString + "-" + tmpDate.Month.ToString("0#") + "-" + tmpDate.Day.ToString("0#")


                    Dim ShareTotalShikyu As Integer = 0
                    Dim DataSelectTmp As Integer = -1
                    Dim ShuseiFlag As Boolean = False
                    While ShuseiFlag = False


                        ' Each pass refetches the payroll details for the year that getmode
                        ' denotes, and ShuseiIdo passes the month's position (1 to 13) in the
                        ' walk.
                        dataNkyKyuyoMeisaiData = CType(gw.GetData(Me.UserContext, getmode, rishokuCustomInfo, Nothing, Nothing, ShuseiIdo, Nothing).NkyKyuyoMeisaiInfoData, NkyKyuyoMeisaiData)
                        ' Restricts the rows to the management ID that belongs to the year being
                        ' read, and to Kai = 1.
                        Dim kanriidse As Integer = Me.GetSearchKanriId(getmode, rishokuCustomInfo)
                        Dim StrSelect As New StringBuilder
                        StrSelect.Append("Kai = 1 and KanriID = " & NullReplace.NStr(kanriidse))
                        StrSelect.Append(" and Shikyubi >= '" & stDateFrom & "' AND Shikyubi <= '" & stDateTo & "'")
                        Dim selectData As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow() = CType(dataNkyKyuyoMeisaiData.Tables(0).Select(StrSelect.ToString), NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow())
                        If selectData Is Nothing = False Then

                            For SelectI As Integer = 0 To selectData.Length - 1
                                ' NInt turns a null ChinginShukeiTaisho into a number before it is
                                ' added to the month total.
                                ShareTotalShikyu = ShareTotalShikyu + NullReplace.NInt(selectData(SelectI).ChinginShukeiTaisho)
                            Next
                        End If

                        ' Stepping getmode here fetches the earlier year once more; the loop ends
                        ' on the pass after the step, or right away when both bounds share a year.
                        If taisyouDateBef.Year <> tmpDate.Year Then
                            If DataSelectTmp <> taisyouDateBef.Year Then
                                getmode = getmode + 1
                                DataSelectTmp = taisyouDateBef.Year
                            Else
                                ShuseiFlag = True
                            End If
                        Else
                            ShuseiFlag = True
                        End If
                    End While

                    ' The month number comes from the first day of the window; the row is built by
                    ' newrows and added here.
                    Dim tsukinrow As DataRow = newrows(tabTsuki, taisyouDateBef.Month, ShareTotalShikyu)
                    tabTsuki.Rows.Add(tsukinrow)
                    Dim yearbef As Integer = tmpDate.Year
                    ' Steps back one month; AddMonths clamps the day, e.g. 2024-04-30 becomes
                    ' 2024-03-30, and the next pass turns it into 2024-03-31.
                    tmpDate = tmpDate.AddMonths(-1)
                    ' Year-step rules: with getCheckShaho, getmode steps when the new month is
                    ' January and the old year is no later than the fiscal start year. Otherwise
                    ' it steps on a year change within that limit; a getCheckShaho December with
                    ' getmode above 3 never steps. E.g. 2025-01 going to 2024-12 with fiscal year
                    ' 2025 moves getmode from 3 to 4.
                    If getCheckShaho = True AndAlso tmpDate.Month = 1 AndAlso yearbef <= UserContext.Komonsaki.FromJigyoNendo.Year Then
                        getmode = getmode + 1
                    ElseIf getCheckShaho = False OrElse tmpDate.Month <> 12 OrElse getmode = 3 Then
                        If yearbef <> tmpDate.Year And yearbef <= UserContext.Komonsaki.FromJigyoNendo.Year Then

                            getmode = getmode + 1
                        End If
                    End If
                Next


                ' Counts trailing zero months from the oldest end, stopping at the first nonzero
                ' total; the newest row is never counted, e.g. totals 300,120,0,0,0 give delrows
                ' 3.
                Dim delrows As Integer = 0
                For TotalKeisan As Integer = 1 To tabTsuki.Rows.Count - 1
                    Dim tmptotal As Integer = CInt(tabTsuki.Rows(tabTsuki.Rows.Count - TotalKeisan).Item("TotalShikyu"))
                    If tmptotal = 0 Then
                        delrows = delrows + 1
                    Else
                        Exit For
                    End If
                Next
                For DelI As Integer = 0 To delrows - 1
                    ' Rows in the Added state leave the collection on Delete, so index Count-1
                    ' moves to the next older row each time.
                    tabTsuki.Rows(tabTsuki.Rows.Count - 1).Delete()
                Next


                tmpDs.Tables.Add(tabTsuki)
            Next

            ' The whole DataSet goes to the report under the single key "NkyRishokuEdit".
            Dim pdInfo As New PrintShijiDataInfo
            pdInfo.Add("NkyRishokuEdit", tmpDs, Nothing)

            dlgProgress.Close()
            dlgProgress.Dispose()
            ' Set to Nothing so that Finally does not close the dialog a second time.
            dlgProgress = Nothing

            ' 帳票の呼び出し
            Call MyBase.ReportStartCallingAuto(pdInfo)
            ' 遷移元の設定
            Me.YobidasuMotoFormID = "frmNkyRishokuOutput"
            Me.YobidasuMotoType = "7"
        Catch exp As Exception
            Call NkyCommon.ShowExceptionMessage(exp)
        Finally
            ' Also closes the dialog after the early Exit Sub paths taken by the validation
            ' checks.
            If dlgProgress IsNot Nothing Then
                dlgProgress.Close()
                dlgProgress.Dispose()
                dlgProgress = Nothing
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Creates an empty table of month number and total paid, both typed Integer.
    ''' </summary>
    Public Function TotalShikyutab(ByVal tblname As String) As DataTable
        Dim dtTotal As New DataTable
        dtTotal.TableName = tblname
        dtTotal.Columns.Add("Tsuki", GetType(Integer))
        dtTotal.Columns.Add("TotalShikyu", GetType(Integer))
        Return dtTotal
    End Function
    ''' <summary>
    ''' Builds a row against the table's schema but does not add it; the caller adds it.
    ''' </summary>
    Public Function newrows(ByVal tabTsuki As DataTable, ByVal tsuki As Integer, ByVal totalShikyu As Integer) As DataRow
        Dim nrow As DataRow

        nrow = tabTsuki.NewRow
        nrow.Item("Tsuki") = tsuki
        nrow.Item("TotalShikyu") = totalShikyu

        Return nrow
    End Function
    ''' <summary>
    ''' Replaces the style table with a copy that holds only rows of OutputStyleType '2' and
    ''' OutputStyleCode '015'. F9 then copies that table into the report DataSet.
    ''' </summary>
    Private Sub ReSelectOutputStyle()

        Dim tstr_select As New StringBuilder

        tstr_select.Append(" OutputStyleType = '2'")
        tstr_select.Append(" AND OutputStyleCode = '015'")

        Dim dataRows() As DataRow
        Dim dt_select As New DataTable

        ' Clone copies only the schema and keeps the table name; ImportRow then copies the
        ' matching rows with their values.
        dt_select = CType(Me.dataNkyOutputStyleData, DataSet).Tables(0).Clone()
        dataRows = CType(Me.dataNkyOutputStyleData, DataSet).Tables(0).Select(tstr_select.ToString, "")

        For i As Integer = 0 To dataRows.Length - 1
            dt_select.ImportRow(dataRows(i))
        Next

        ' The original is removed before the copy is added because both tables carry the same
        ' name, which a DataSet will not hold twice.
        CType(Me.dataNkyOutputStyleData, DataSet).Tables.RemoveAt(0)
        CType(Me.dataNkyOutputStyleData, DataSet).Tables.Add(dt_select)

    End Sub

    ''' <summary>
    ''' 今年の解析
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ReSelectNowyear(ByVal riscustomInfo As NkyRishokuOutputCustomInfo, cout As Integer)

        Dim tse_select As New StringBuilder
        '次回締日を取得

        Dim taishokudate As Date = riscustomInfo.TaishokuYmd
        taidate = taishokudate.AddMonths(-(cout - 1))

        Dim nendostr As String
        Dim getyear As Integer = taidate.Year
        nendostr = getyear.ToString
        getyear = taidate.Month
        Dim tukostr As String = getyear.ToString("0#")
        Dim Hidustr As String = NullReplace.NStr(riscustomInfo.KyuyoShimebi).TrimEnd
        If Hidustr.Equals(String.Empty) = False Then

            If Hidustr.Length < 2 Then
                Hidustr = "0" + Hidustr
            End If

        Else
            UIUtil.ShowMessage(UserContext, "Nky_Err_KyuyoShimebiNotFound", "", "", "", "", "", "")
            Exit Sub
        End If
        Dim stDate As String = nendostr + "-" & tukostr & "-" & Hidustr

        Dim carykoyou As String = String.Empty
        If String.Empty.Equals(riscustomInfo.KoyouSoshitsuYmd.TrimEnd) Then
            carykoyou = NullReplace.NStr(taishokudate.AddDays(1))
        Else
            carykoyou = riscustomInfo.KoyouSoshitsuYmd.Substring(0, 4) & "-" & riscustomInfo.KoyouSoshitsuYmd.Substring(4, 2) & "-" & riscustomInfo.KoyouSoshitsuYmd.Substring(6, 2)
        End If

        tse_select.Append("KanriID = " & riscustomInfo.KanriID & "")
        tse_select.Append(" AND Kai = 1")
        tse_select.Append(" AND Tsuki = " & taidate.Month & "")
        tse_select.Append(" AND Shikyubi >= '" & stDate & "' AND Shikyubi <= '" & carykoyou & "'")

        Dim dataRows() As DataRow
        Dim dt_select As New DataTable

        dt_select = dataNkyKyuyoMeisaiData.Tables(0).Clone()
        dataRows = dataNkyKyuyoMeisaiData.Tables(0).Select(tse_select.ToString, "")

        For i As Integer = 0 To dataRows.Length - 1
            dt_select.ImportRow(dataRows(i))
        Next

        CType(Me.dataNkyOutputStyleData, DataSet).Tables.RemoveAt(0)
        CType(Me.dataNkyOutputStyleData, DataSet).Tables.Add(dt_select)
    End Sub

    Private Sub ReSelectZennyear(ByVal riscustomInfo As NkyRishokuOutputCustomInfo, cout As Integer)

        Dim tse_select As New StringBuilder
        '次回締日を取得
        Dim taishokudate As Date = riscustomInfo.TaishokuYmd
        taidate = taishokudate.AddMonths(-(cout - 1))

        Dim nendostr As String
        Dim getyear As Integer = taidate.Year
        nendostr = getyear.ToString
        getyear = taidate.Month
        Dim tukostr As String = getyear.ToString
        Dim Hidustr As String = NullReplace.NStr(riscustomInfo.KyuyoShimebi)
        If Hidustr.Length < 2 Then
            Hidustr = "0" + Hidustr
        End If
        Dim stDate As String = nendostr + tukostr + Hidustr

        Dim carykoyou As String = String.Empty
        If String.Empty.Equals(riscustomInfo.KoyouSoshitsuYmd.TrimEnd) Then
            carykoyou = NullReplace.NStr(taishokudate.AddDays(1))
        Else
            carykoyou = riscustomInfo.KoyouSoshitsuYmd
        End If

        tse_select.Append(" KanriID = '" & riscustomInfo.ZennenKanriID & "'")
        tse_select.Append(" AND Kai = '0'")
        tse_select.Append(" AND Tsuki = '" & taidate.Month & "'")
        tse_select.Append(" AND '" & riscustomInfo.KoyouShutokuYmd & "' <= '" & stDate & "' AND '" & stDate & "' <= ' " & carykoyou & "'")

        Dim dataRows() As DataRow
        Dim dt_select As New DataTable

        dt_select = dataNkyKyuyoMeisaiData.Tables(0).Clone()
        dataRows = dataNkyKyuyoMeisaiData.Tables(0).Select(tse_select.ToString, "")

        For i As Integer = 0 To dataRows.Length - 1
            dt_select.ImportRow(dataRows(i))
        Next

        CType(Me.dataNkyOutputStyleData, DataSet).Tables.RemoveAt(0)
        CType(Me.dataNkyOutputStyleData, DataSet).Tables.Add(dt_select)
    End Sub

    ''' <summary>
    ''' データ存在チェック
    ''' </summary>
    ''' <returns>チェック結果</returns>
    ''' <remarks></remarks>
    Private Function CheckResult() As Boolean

        ' Only the employee row count is checked; a style filter that leaves no rows does not stop
        ' printing.
        If 0 = Me.printNkyRishokuOutputForPrint.Tables(0).Rows.Count Then
            Return False
        End If

        Return True
    End Function
    ''' <summary>
    ''' Maps the year step to a management ID: 3 gives the current ID, 4 gives the previous-year ID,
    ''' and 5 fetches mode 6 for the previous year and reads that row's own ZennenKanriID. Any other
    ''' value, or a lookup with no match, returns 0.
    ''' </summary>
    Private Function GetSearchKanriId(ByVal getmode As Integer, ByVal riscustomInfo As NkyRishokuOutputCustomInfo) As Integer

        Dim gw As New NkyRishokuOutputBusinessLogicGW
        Dim getkanriId As Integer
        Select Case getmode
            Case 3
                getkanriId = riscustomInfo.KanriID
            Case 4
                getkanriId = riscustomInfo.ZennenKanriID
            Case 5
                '当年の管理ID

                Dim mydata As DataSet = CType(gw.GetData(Me.UserContext, 6, riscustomInfo, Nothing, Nothing, 0, Nothing, UserContext.JimushoID, UserContext.ZennenNaibuID, riscustomInfo.ZennenKanriID).RishokuOutputDataForPrint, DataSet)

                If mydata.Tables.Count > 0 Then
                    ' Finds the previous-year row whose KanriID equals this employee's
                    ' previous-year ID.
                    Dim dr As DataRow() = mydata.Tables(0).Select("KanriID = " & NullReplace.NStr(riscustomInfo.ZennenKanriID))
                    If dr.Length > 0 Then
                        getkanriId = NullReplace.NInt(dr(0).Item("ZennenKanriID"))
                    End If
                End If
        End Select
        Return getkanriId
    End Function
    ''' <summary>
    ''' Returns the pay closing day within the separation month. When that day does not exist and is
    ''' above 28, it returns the month's last day, e.g. 2024-04-10 with closing day 31 gives
    ''' 2024-05-01 minus one day, which is 2024-04-30.
    ''' </summary>
    Private Function GetToDate4RishokuSearch(ByVal riscustomInfo As NkyRishokuOutputCustomInfo) As Date
        Dim kijun As Date

        Try
            Dim tyoteidate As New Date(riscustomInfo.TaishokuYmd.Year, riscustomInfo.TaishokuYmd.Month, riscustomInfo.KyuyoShimebi)

            kijun = tyoteidate
        Catch ex As ArgumentOutOfRangeException
            If riscustomInfo.KyuyoShimebi > 28 Then
                Dim tyoteidate As New Date(riscustomInfo.TaishokuYmd.Year, riscustomInfo.TaishokuYmd.Month + 1, 1)
                tyoteidate = tyoteidate.AddDays(-1)
                kijun = tyoteidate
            Else
                ' Out-of-range closing days of 28 or less, such as 0, are not adjusted and go to
                ' the caller.
                Throw
            End If

        Catch ex As Exception
            Throw
        End Try


        Return kijun
    End Function
#End Region
End Class
