' Runs the salary information list output screen. On load it registers exclusion, records itself
' as the calling form, fetches the report list and builds the employee grid. Pressing F9 validates
' the chosen output target and copies the combo box ranges into the shared search-condition
' object. It then fetches print data through the business logic gateway and, if the first table
' has rows, passes a copy of it with the apply date to the base class report start. The date
' fields and result data are shared state that F9 fills before SetCommonSelectCustomInfo and
' CheckResult read them.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data
Imports System.ComponentModel

''' <summary>
''' 給与情報一覧表出力
''' </summary>
<ClassVersionAttribute("11.3.0")> _
Partial Public Class frmNkyKyuyoInfoOutput
    Inherits frmNkyOutputBase
    '---------------------------------------------------------
    'クラス名の設定
    '---------------------------------------------------------
    Private Const CLASSNAME As String = "frmNkyKyuyoInfoOutput"

    ''' <summary>給与情報のデータオブジェクト</summary>
    Private kyuyoInfoOutputResultData As NkyKyuyoInfoOutputResultData

    ''' <summary>共通検索条件データオブジェクト</summary>
    Private commonSelectCustomInfo As New NkyCommonSelectCustomInfo
    ''' <summary>
    ''' Holds the print DataSet from the last GetData call; CheckResult reads its first table, so it
    ''' must be assigned before that check.
    ''' </summary>
    Private kyuyoInfoOutputDataForPrint As New DataSet
    ''' <summary>
    ''' Both date strings are set on each F9 press as eight digits, year then month then day, with
    ''' no separators.
    ''' </summary>
    Private TekiyoYMD As String = String.Empty
    Private GyomuYMD As String = String.Empty
    ''' <summary>
    ''' Apply date resolved from the entered date; the report receives it as a Date rather than a
    ''' string.
    ''' </summary>
    Private printDate As Date

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

    Private Sub frmNkyKyuyoInfoOutput_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Starts as Nothing so Finally can tell whether the dialog was ever created before closing
        ' it.
        Dim progressDialog As JalnorexProgressDialog = Nothing
        Try
            progressDialog = New JalnorexProgressDialog
            progressDialog.UseWaitMessage = True
            progressDialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            progressDialog.Show(Me)

            MyBase.ExclusionRegist()
            MyBase.YobidasuMotoFormID = CLASSNAME
            MyBase.YobidasuMotoType = "2"

            'レポートリストの取得
            GetReportList(New String(0) {"NkyKyuyoInfo"})

            'グリッドセット
            SetShainListGrid()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            ' Runs whether loading succeeded or threw, so the wait dialog never stays open.
            If progressDialog IsNot Nothing Then
                progressDialog.Close()
                progressDialog.Dispose()
                progressDialog = Nothing
            End If
        End Try
    End Sub

    Private Sub frmNkyKyuyoInfoOutput_F9KeyDown() Handles MyBase.F9KeyDown
        Dim _dialog As New JalnorexProgressDialog()

        Try

            _dialog.UseWaitMessage = True
            _dialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            _dialog.Show(Me)


            '印刷指示であれば、入力チェック
            '指示対象がコード指定のとき
            If "1".Equals(NullReplace.NStr(cboOuputShiji.SelectedItem.Value)) Then
                If Not ValidatedFormCode() Then
                    Return
                End If
                '指示対象が選択リストのとき
            ElseIf "2".Equals(NullReplace.NStr(cboOuputShiji.SelectedItem.Value)) Then
                If Not ValidatedLstSentaku() Then
                    Return
                End If
            End If

            '適用年月日の取得
            printDate = NkyCommon.GetApplyDate(txtTekiyoYMD.DBValue)
            TekiyoYMD = printDate.ToString("yyyyMMdd")
            ' The gateway is queried with the business date from the user context, not with the
            ' apply date.
            GyomuYMD = UserContext.GyomuDate.ToString("yyyyMMdd")

            '共通検索条件の値を所得
            SetCommonSelectCustomInfo()

            'データオブジェクトを取得
            Dim gw As New NkyKyuyoInfoOutputBusinessLogicGW
            kyuyoInfoOutputResultData = gw.GetData(UserContext, GyomuYMD, commonSelectCustomInfo)
            kyuyoInfoOutputDataForPrint = kyuyoInfoOutputResultData.KyuyoInfoOutputDataForPrint

            ' When the first table has no rows, a no-data message is shown and nothing is printed.
            If CheckResult() = False Then
                UIUtil.ShowMessage(UserContext, "ID_Err_NotPrintData", "", "", "", "", "", "")
                Return
            Else
                Dim printData As New DataSet

                ' A DataTable can belong to only one DataSet, so a copy is added and the fetched
                ' DataSet keeps its own table.
                printData.Tables.Add(kyuyoInfoOutputDataForPrint.Tables(0).Copy)

                ''帳票に渡す情報の生成
                Dim tempData As New NkyKyuyoInfoOutputTempData
                tempData.TekiyoYYYYMMDD = printDate
                tempData.UserContextTemp = UserContext
                Dim printInfo As New PrintShijiDataInfo

                '帳票指示データの生成
                printInfo.Add("NkyKyuyoInfoEdit", printData, tempData)

                'プログレスバーを閉じる
                _dialog.Close()
                _dialog.Dispose()
                ' Clearing the reference stops Finally from closing the dialog a second time; it
                ' is closed before the report starts so it does not sit over it.
                _dialog = Nothing

                'クラスファイルの呼び出し
                MyBase.ReportStartCallingAuto(printInfo)
            End If

        Catch ex As Exception
            'エラーダイアログの表示
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            'プログレスバーを閉じる
            If _dialog IsNot Nothing Then
                _dialog.Close()
                _dialog.Dispose()
                _dialog = Nothing
            End If
        End Try

    End Sub

    ''' <summary>
    ''' 画面クロージングのイベントの処理
    ''' </summary>
    Private Sub frmNkyKyuyoInfoOutput_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
    End Sub

    ''' <summary>
    ''' 検索条件取得
    ''' </summary>
    Private Sub SetCommonSelectCustomInfo()
        With Me.commonSelectCustomInfo
            'ｺﾝﾎﾞボックスの値を取得
            .Kobetsu = NullReplace.NStr(Me.cboOuputShiji.DBValue).TrimEnd()
            .JigyoshoFrom = NullReplace.NStr(Me.cboJigyoshoCodeFrom.DBValue).TrimEnd()
            .JigyoshoTo = NullReplace.NStr(Me.cboJigyoshoCodeTo.DBValue).TrimEnd()
            .BukaCodeFrom = NullReplace.NStr(Me.cboBukaCodeFrom.DBValue).TrimEnd()
            .BukaCodeTo = NullReplace.NStr(Me.cboBukaCodeTo.DBValue).TrimEnd()
            .ShainFrom = NullReplace.NStr(Me.cboShainCodeFrom.DBValue).TrimEnd()
            .ShainTo = NullReplace.NStr(Me.cboShainCodeTo.DBValue).TrimEnd()
            .SelectList = GetKanriID()
        End With

    End Sub

    Private Function CheckResult() As Boolean
        ' Zero rows yields False; Tables(0) must exist or this throws into the F9 handler's Catch.
        If 0 = kyuyoInfoOutputDataForPrint.Tables(0).Rows.Count Then
            ' 処理対象データがない場合、メッセージの表示
            Return False
        End If
        Return True
    End Function

End Class
