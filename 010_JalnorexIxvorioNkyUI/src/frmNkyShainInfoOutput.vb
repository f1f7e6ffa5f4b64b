' Runs an employee-information report. On load it shows a wait dialog, registers exclusion, loads
' the report list and fills the selection grid and combos. On F9 it works out the apply date and
' checks the input for the chosen output mode. It then fills the shared search-criteria object
' from the range combos, fetches data through the service gateway and passes a two-table dataset
' to the base class to print. The criteria must be filled before the gateway call because that
' call reads them.
Imports Jalnorex.Ixvorio.Framework.Bind
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library.Custom
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway


<ClassVersionAttribute("11.3.0")> Public Class frmNkyShainInfoOutput
    Inherits frmNkyOutputBase

    '--------------------------------------------------------------------------------
    ' 定数の宣言
    '--------------------------------------------------------------------------------
    Private Const STR_ERROR As String = "ID_Err_NotPrintData" 'データが存在しませんでした。

    '----------------------------------------------------------------------------
    ' 社員情報授与データクラス
    '----------------------------------------------------------------------------
    Private shainInfoOutputResultData As NkyShainInfoOutputResultData

    ''' <summary>共通検索（汎用）データクラス</summary>
    Private commonSelectCustomInfo As New NkyCommonSelectCustomInfo

    ''' <summary>
    ''' Holds the ShainInfo dataset from the last fetch; only its first table is checked and
    ''' printed.
    ''' </summary>
    Private nkyShainInfoOutputDataForPrint As New DataSet

    ''' <summary>
    ''' Eight-digit year-month-day string, rebuilt on each F9 press and used both for the fetch and
    ''' for the print instruction.
    ''' </summary>
    Private TekiyoYMD As String

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub frmNkyShainInfoOutput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Dialog As New JalnorexProgressDialog
        Try
            Dialog.UseWaitMessage = True
            Dialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            Dialog.Show(Me)

            ' 排他登録
            ExclusionRegist()

            GetReportList("NkyShainInfo")
            YobidasuMotoFormID = "frmNkyShainInfoOutput"
            YobidasuMotoType = "2"

            ' 全リストのセットと検索条件コンボデータセット
            SetShainListGrid()

            Dialog.Close()
            Dialog.Dispose()

        Catch ex As Exception
            Dialog.Close()
            Dialog.Dispose()
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F9ボタン押下イベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyShainInfoOutput_F9KeyDown() Handles Me.F9KeyDown

        Dim dialog As New JalnorexProgressDialog
        Try

            dialog.UseWaitMessage = True
            dialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            dialog.Show(Me)

            TekiyoYMD = GetApplyDate(txtTekiyoYMD.DBValue).ToString("yyyyMMdd")
            ' Mode "1" needs the form-code check and mode "2" the list-selection check; any other
            ' value skips both. Exit Sub here still runs Finally, which closes the dialog.
            If "1".Equals(NStr(cboOuputShiji.SelectedItem.Value)) Then
                If ValidatedFormCode() = False Then
                    Exit Sub
                End If
            End If
            If "2".Equals(NStr(cboOuputShiji.SelectedItem.Value)) Then
                If ValidatedLstSentaku() = False Then
                    Exit Sub
                End If
            End If
            ' Trims trailing spaces from each combo value into the criteria object that GetData
            ' reads next.
            SetCommonSelectCustomInfo()
            Dim shainInfoOutputGW As New ServiceGateway.NkyShainInfoOutputBusinessLogicGW
            shainInfoOutputResultData = shainInfoOutputGW.GetData(UserContext, TekiyoYMD, commonSelectCustomInfo)

            nkyShainInfoOutputDataForPrint = shainInfoOutputResultData.ShainInfo

            ' When the first table is empty, a no-data message is shown and nothing is printed.
            If checkResult() = False Then
                Call UIUtil.ShowMessage(UserContext, STR_ERROR, "", "", "", "", "", "")
                Exit Sub
            End If

            ' 帳票データテーブルのセット
            Dim daishouData As New DataSet
            ' A copy is added because a DataTable can belong to only one DataSet, and the original
            ' stays in the field's dataset.
            daishouData.Tables.Add(nkyShainInfoOutputDataForPrint.Tables(0).Copy)
            Dim basicInfoData As New NkyBasicInfoData
            ' The first basic-info row goes into a fresh typed table, so the report gets the
            ' employee table first and the basic-info table second.
            basicInfoData.M_NkyBasicInfo.ImportRow(NkyBasicInfoRow(0))
            daishouData.Tables.Add(basicInfoData.M_NkyBasicInfo.Copy)
            Dim printShijiDsList As New PrintShijiDataInfo
            printShijiDsList.Add("NkyShainInfoEdit", daishouData, TekiyoYMD)

            ' The dialog is cleared before the report starts, so it is not shown during printing
            ' and Finally does not close it twice.
            dialog.Close()
            dialog.Dispose()
            dialog = Nothing

            ' 帳票出力
            Call MyBase.ReportStartCallingAuto(printShijiDsList)

        Catch ex As Exception
            ' Finally still runs after this and closes the dialog if it is open.
            ShowExceptionMessage(ex)
            Exit Sub
        Finally
            If dialog IsNot Nothing Then
                dialog.Close()
                dialog.Dispose()
                dialog = Nothing
            End If
        End Try

    End Sub

    Private Sub frmNkyShainInfoOutput_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
    End Sub

    Private Sub SetCommonSelectCustomInfo()
        commonSelectCustomInfo.Kobetsu = NStr(Me.cboOuputShiji.DBValue).TrimEnd
        commonSelectCustomInfo.JigyoshoFrom = NStr(Me.cboJigyoshoCodeFrom.DBValue).TrimEnd
        commonSelectCustomInfo.JigyoshoTo = NStr(Me.cboJigyoshoCodeTo.DBValue).TrimEnd
        commonSelectCustomInfo.BukaCodeFrom = NStr(Me.cboBukaCodeFrom.DBValue).TrimEnd
        commonSelectCustomInfo.BukaCodeTo = NStr(Me.cboBukaCodeTo.DBValue).TrimEnd
        commonSelectCustomInfo.ShainFrom = NStr(Me.cboShainCodeFrom.DBValue).TrimEnd
        commonSelectCustomInfo.ShainTo = NStr(Me.cboShainCodeTo.DBValue).TrimEnd
        ' The list selection from GetKanriID goes into the same criteria object.
        commonSelectCustomInfo.SelectList = GetKanriID()
    End Sub

    ''' <summary>
    ''' Returns True only when the first table of the fetched dataset has at least one row.
    ''' </summary>
    Private Function checkResult() As Boolean
        If nkyShainInfoOutputDataForPrint.Tables(0).Rows.Count = 0 Then
            Return False
        Else
            Return True
        End If
    End Function
End Class
