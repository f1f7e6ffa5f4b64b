' A form collects a submission date, a date range, and employee selection filters, then gathers
' data and sends it to the report engine. On load it registers exclusion and sets default dates.
' It then picks the report by the client's starting fiscal year and sets the MyNumber output
' option from the lock status. F9 validates the inputs and fetches the data through the
' business-logic gateway into resultData. It then narrows the output-style table to one style,
' bundles three tables with custom print info, and starts the report. F6 opens the print-style
' entry screen as a modal dialog.
Imports FW = Jalnorex.Ixvorio.Framework
Imports NkyData = Jalnorex.Ixvorio.Nky.Data
Imports ComData = Jalnorex.Ixvorio.Common.Data
Imports Infragistics.Win.UltraWinTree
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Report
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports FwData = Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
''' <summary>
''' 雇用保険資格喪失届出力
''' </summary>
<ClassVersionAttribute("11.3.4")> _
Public Class frmNkyKoyoSoshitsuOutput
    Inherits frmNkyOutputBase

#Region "定数宣言"
    ''' <summary>日付フォーマット</summary>
    Private Const STR_FORMATYMD As String = "yyyyMMdd"
    ''' <summary>印刷対象データなし</summary>
    Private Const ID_ERR_NOTPRINTDATA As String = "ID_Err_NotPrintData"
    Private Const STR_HEISEI As String = "平成"
    ''' <summary>クラス名</summary>
    ''' <remarks>各メソッドで使用するため定数として保持
    ''' クラス名称変更時は、この定数を変更すれば関連するメソッドも変更されます。</remarks>
    Private Const CLASSNAME As String = "frmNkyKoyoSoshitsuOutput"
#End Region

#Region "変数宣言"
    ''' <summary>処理結果データクラス</summary>
    ''' <remarks>取得したデータを保持する</remarks>
    Private resultData As NkyKoyoSoshitsuOutputResultData
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' The base form is constructed before InitializeComponent, so designer controls are created on
    ''' top of the base setup.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
#End Region

#Region "イベント処理"
    ''' <summary>
    ''' フォームロード
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>排他制御・基本モードで起動</remarks>
    Private Sub frmNkyKoyoSoshitsuOutput_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The wait dialog is closed in the normal path and again in Finally only if it is still
        ' set, so an exception anywhere in loading still closes it.
        Dim dlgWait As New JalnorexProgressDialog
        Try
            dlgWait.UseWaitMessage = True
            dlgWait.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            dlgWait.Show(Me)

            ' 排他制御登録
            ExclusionRegist()
            ' 現在の日付を取得
            Dim formDate As Date = DateTime.Now
            ' 提出日付にシステム日付をセットする。
            Me.dteTeishutsuBi.Value = formDate
            ' Only the day combo is cleared, so the submission date starts with today's era, year
            ' and month but a blank day.
            Me.dteTeishutsuBi.CmbDay.Value = Nothing
            Me.dteShikakuBiFrom.Value = formDate
            ' AddMonths clamps to the last day of the target month, so loading on the 31st before
            ' a 30-day month gives a To date of the 30th.
            formDate = formDate.AddMonths(1)
            Me.dteShikakuBiTo.Value = formDate

            ' These mark this form as the caller before the report list is requested.
            YobidasuMotoFormID = CLASSNAME
            YobidasuMotoType = "9"
            'v9.17
            If UserContext.Komonsaki.FromJigyoNendo.Year <= 2015 Then
                ' Fiscal years up to 2015 use the plain report; from 2016 the MyNumber variant is
                ' listed, which matches the 2016 threshold used just below.
                Me.GetReportList(New String() {"NkyKoyoSoshitsu"})
            Else
                MyBase.GetReportList(New String() {"NkyKoyoSoshitsuMyNumber"})
            End If
            '/v9.17

            'ADD V3.50 Start
            ' マイナンバーロック制御を行う。
            If 2016 <= UserContext.Komonsaki.FromJigyoNendo.Year Then
                ' From 2016 the form works in MyNumber mode and picks a default output option from
                ' the lock status.
                IsMyNumberKbn = True

                Dim lockStatus As FwkConst.MyNumberLockStatus
                Dim myNumberLogic As New FW.UI.ServiceGateway.FwkMyNumberUtilLogicGW
                lockStatus = myNumberLogic.GetMyNumberLockStatus(UserContext)

                ' Only these three statuses change the option; any other status leaves the radio
                ' buttons as designed.
                Select Case lockStatus
                    Case FwkConst.MyNumberLockStatus.EX_UNLOCKED, _
                         FwkConst.MyNumberLockStatus.EX_UNSETPASS, FwkConst.MyNumberLockStatus.EX_LOCKED

                        ' ＤｏｃｕｗｏｒｋｓのＯＣＲチェックボックスがはずれていれば出力準備を行う
                        If Me.optPrintOut.Checked AndAlso _
                            Me.optOutput.Enabled AndAlso _
                            Not NkyCommon.DocuWorksChecked(ForcedHideDocuWorksCheck) Then

                            ' Unmasked output is the default only when printing is chosen,
                            ' unmasked output is enabled, and the DocuWorks check is off;
                            ' otherwise the masked option is used.
                            Me.optOutput.Checked = True
                        Else
                            Me.optOutputMask.Checked = True
                        End If

                End Select
            Else
                ' Before 2016 MyNumber is not output at all.
                Me.optNotOutput.Checked = True
            End If
            'ADD V3.50 End

            dlgWait.Close()
            dlgWait.Dispose()
            ' Clearing the reference keeps Finally from closing the dialog again, and the employee
            ' grid is filled after the dialog is gone.
            dlgWait = Nothing
            ''v15.04
            SetShainListGrid()

        Catch ex As Exception
            ' Errors are shown to the user and not rethrown, so the form still opens.
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            If Not dlgWait Is Nothing Then
                dlgWait.Close()
                dlgWait.Dispose()
                dlgWait = Nothing
            End If
        End Try
    End Sub
    ''' <summary>
    ''' F9キー押下時
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyKoyoSoshitsuOutput_F9KeyDown() Handles MyBase.F9KeyDown
        Dim dlgWait As New JalnorexProgressDialog
        Try

            Dim selectCustomInfo As NkyCommonSelectCustomInfo
            Dim customInfo As NkyKoyoSoshitsuOutputCustomInfo

            Dim dataInfo As FW.Report.Engine.PrintShijiDataInfo
            Dim teishutsuymdFrom As Date
            Dim teishutsuymdTo As Date

            dlgWait.UseWaitMessage = True
            dlgWait.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            dlgWait.Show(Me)
            '資格喪失日FROM・TO検証処理

            ''v15.01
            Me.dteShikakuBiFrom.ClearError()
            ' Error marks from an earlier attempt are cleared so that only this run's validation
            ' shows.
            Me.dteShikakuBiTo.ClearError()
            'Add V2.14
            '提出年月日の日付項目に未入力があった場合、
            '初期表示データを保持する処理をおこなう。
            If Me.ActiveControl.Name.Equals(Me.dteTeishutsuBi.Name) Then
                ' Resetting and then restoring the inner active control makes the date control
                ' handle its focus change again before its values are read.
                Dim cont As Control = Me.dteTeishutsuBi.ActiveControl
                Me.dteTeishutsuBi.ActiveControl = Nothing
                Me.dteTeishutsuBi.ActiveControl = cont
            End If

            ' Value is read even when the control is blank, but it is only compared when both
            ' DBValues hold dates.
            teishutsuymdFrom = Me.dteShikakuBiFrom.Value
            teishutsuymdTo = Me.dteShikakuBiTo.Value

            If Not (DBNull.Value Is Me.dteShikakuBiFrom.DBValue) AndAlso _
               Not (DBNull.Value Is Me.dteShikakuBiTo.DBValue) AndAlso _
                0 < teishutsuymdFrom.CompareTo(teishutsuymdTo) Then
                Me.dteShikakuBiTo.SetError()
                Me.dteShikakuBiTo.cmbYear.Focus()
                UIUtil.ShowMessage(UserContext, "Nky_Err_SoshitsuDateCompare", "", "", "", "", "", "")
                ' Exiting inside Try still runs Finally, which closes the wait dialog.
                Exit Sub
            End If
            'Add V2.14

            If "1".Equals(NullReplace.NStr(cboOuputShiji.SelectedItem.Value)) Then
                If Not ValidatedFormCode() Then
                    Exit Sub
                End If
            End If

            If "2".Equals(NullReplace.NStr(cboOuputShiji.SelectedItem.Value)) Then
                If Not ValidatedLstSentaku() Then
                    Exit Sub
                End If
            End If

            selectCustomInfo = New NkyCommonSelectCustomInfo
            ' 個別・連続指示
            selectCustomInfo.Kobetsu = NullReplace.NStr(cboOuputShiji.SelectedItem.Value)

            ' 事業所FROM
            selectCustomInfo.JigyoshoFrom = NullReplace.NStr(cboJigyoshoCodeFrom.DBValue).TrimEnd
            ' 事業所TO
            selectCustomInfo.JigyoshoTo = NullReplace.NStr(cboJigyoshoCodeTo.DBValue).TrimEnd

            ' 部課FROM
            selectCustomInfo.BukaCodeFrom = NullReplace.NStr(cboBukaCodeFrom.DBValue).TrimEnd
            ' 部課TO
            selectCustomInfo.BukaCodeTo = NullReplace.NStr(cboBukaCodeTo.DBValue).TrimEnd

            ' 社員FROM
            selectCustomInfo.ShainFrom = NullReplace.NStr(cboShainCodeFrom.DBValue).TrimEnd

            ' 社員TO
            selectCustomInfo.ShainTo = NullReplace.NStr(cboShainCodeTo.DBValue).TrimEnd

            selectCustomInfo.SelectList = GetKanriID()

            ' 日付整形処理
            Dim introymdFrom As String = String.Empty
            If Not DBNull.Value Is Me.dteShikakuBiFrom.DBValue Then
                ' Dates go to the gateway as yyyyMMdd text, and a blank date is sent as an empty
                ' string.
                introymdFrom = Format(Me.dteShikakuBiFrom.DBValue, STR_FORMATYMD)
            End If
            Dim introymdTo As String = String.Empty
            If Not DBNull.Value Is Me.dteShikakuBiTo.DBValue Then
                introymdTo = Format(Me.dteShikakuBiTo.DBValue, STR_FORMATYMD)
            End If

            ' データ取得処理
            Dim logicGW As New ServiceGateway.NkyKoyoSoshitsuOutputBusinessLogicGW
            Me.resultData = logicGW.GetData(UserContext, selectCustomInfo, introymdFrom, introymdTo)

            ''v15.01

            'Add V2.14
            Dim sb As New StringBuilder
            ' The filter keeps only rows with style type 2 and style code 015; Clone copies the
            ' schema and the table name without any rows.
            sb.Append("OutputStyleType = 2 AND OutputStyleCode = 015")
            Dim selectedRows As DataRow()
            Dim outputedDeleteOutputStyleOf015 As New DataTable
            outputedDeleteOutputStyleOf015 = Me.resultData.NkyOutputStyleData.Tables(0).Clone
            selectedRows = Me.resultData.NkyOutputStyleData.Tables(0).Select(sb.ToString)
            Dim dtIndex As Integer
            For dtIndex = 0 To selectedRows.Length - 1
                outputedDeleteOutputStyleOf015.ImportRow(selectedRows(dtIndex))
            Next
            ' The table is removed by name before the filtered clone, which has the same name, is
            ' added, because a DataSet rejects duplicate table names. The removal assumes the
            ' first table is named M_NkyOutputStyle.
            Me.resultData.NkyOutputStyleData.Tables.Remove("M_NkyOutputStyle")
            Me.resultData.NkyOutputStyleData.Tables.Add(outputedDeleteOutputStyleOf015)
            'Add V2.14

            ' 対象データ無し判定
            If 0 = Me.resultData.NkyShainAndnkyShainHokenData.Tables(0).Rows.Count Then
                UIUtil.ShowMessage(UserContext, ID_ERR_NOTPRINTDATA, "", "", "", "", "", "")
                Exit Sub
            End If

            ' 引数設定
            Dim printData As New DataSet
            ' Copies are added because a DataTable can belong to only one DataSet. The order is
            ' style, employees, then client info.
            printData.Tables.Add(Me.resultData.NkyOutputStyleData.Tables(0).Copy)
            printData.Tables.Add(Me.resultData.NkyShainAndnkyShainHokenData.Tables(0).Copy)
            printData.Tables.Add(Me.resultData.CmmKomonsakiInfoData.Tables(0).Copy)
            'v15.04

            customInfo = New NkyKoyoSoshitsuOutputCustomInfo
            customInfo.TeishutsuBiEra = NullReplace.NStr(Me.dteTeishutsuBi.CmbEra.Value)
            customInfo.TeishutsuBiYear = NullReplace.NStr(Me.dteTeishutsuBi.CmbYear.Value)
            customInfo.TeishutsuBiMonth = NullReplace.NStr(Me.dteTeishutsuBi.CmbMonth.Value)
            'Modify V2.14
            customInfo.TeishutsuBiDay = NullReplace.NStr(Me.dteTeishutsuBi.CmbDay.Value)
            ' The MyNumber list is built from the same employee data that is printed.
            customInfo.MyNumberList = CreateShainMyNumberList(Me.resultData.NkyShainAndnkyShainHokenData)


            ' 引数設定
            dataInfo = New FW.Report.Engine.PrintShijiDataInfo
            ' The report ID comes from the first cell of the report list sheet and is paired with
            ' the data and custom info.
            dataInfo.Add(NullReplace.NStr(Me.ReportListSheet(0, 0).Value), printData, customInfo)

            ' The wait dialog is closed before the report starts, so it does not stay over the
            ' report engine's own screens.
            dlgWait.Close()
            dlgWait.Dispose()
            dlgWait = Nothing

            '帳票出力
            MyBase.ReportStartCallingAuto(dataInfo)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            If Not dlgWait Is Nothing Then
                dlgWait.Close()
                dlgWait.Dispose()
                dlgWait = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' F6キー押下時
    ''' </summary>
    ''' <remarks>出力様式画面</remarks>
    Private Sub frmNkyKoyoSoshitsuOutput_F6KeyDown() Handles MyBase.F6KeyDown
        Try
            Dim printStyle As New frmNkyPrintStyleEntry
            Dim rtn As DialogResult
            ' The print-style screen opens modally with this form as owner, and this method waits
            ' until it closes.
            rtn = FormController.Instance.ShowDialog(printStyle, Me, Nothing)
            If rtn = Windows.Forms.DialogResult.Cancel Then
            End If
            ' The dialog is disposed after it closes whatever its result, but it is skipped if
            ' ShowDialog throws.
            printStyle.Dispose()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region


End Class
