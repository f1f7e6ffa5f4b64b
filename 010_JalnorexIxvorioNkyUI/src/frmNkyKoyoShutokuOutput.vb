' Collects a submission date, a range of qualification-acquisition dates and filter selections,
' then on F9 fetches print data through NkyKoyoShutokuOutputBusinessLogicGW and passes it to the
' report engine. Load sets default dates and picks the report layout by the client's starting
' fiscal year. For 2016 and later it also sets the My Number output option from the lock status.
' F9 validates the input and stores the three result tables in the class fields. CheckResult and
' ReSelectOutputStyle read those fields, so they only work after GetData has filled them in the
' same F9 pass.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway

Public Class frmNkyKoyoShutokuOutput
    Inherits frmNkyOutputBase

    Private Const OUTPUTSTYLECODE_015 As String = "015"
    Private Const STR_HEISEI As String = "平成"

    Private Const ID_ERR_NOTPRINTDATA As String = "ID_Err_NotPrintData"
    ''' <summary>
    ''' Message ID shown by F9 when the From acquisition date is later than the To date.
    ''' </summary>
    Private Const NKY_ERR_SHUTOKUDATECOMPARE As String = "Nky_Err_ShutokuDateCompare"                 '資格取得日の大小チェックエラー

    Private Const STR_FRMNKYPRINTSTYLEENTRY As String = "frmNkyPrintStyleEntry"      '出力様式フォーマット作成

    ''' <summary>
    ''' These four fields stay Nothing until F9 has called GetData; each F9 run overwrites them.
    ''' </summary>
    Private koyoShutokuOutputResultData As NkyKoyoShutokuOutputResultData            '雇用保険出力データ
    Private komonsakiInfoData As CmmKomonsakiInfoData                                '顧問先情報データ
    Private outputStyleData As NkyOutputStyleData                                    '出力様式データ
    Private koyoShutokuOutputForPrint As DataSet                                     '雇用保険出力データ(印刷用)


#Region "フォーム初期処理"

    ''' <summary>
    '''  フォーム起動時処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyKoyoShutokuOutput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim progressDialog As JalnorexProgressDialog = New JalnorexProgressDialog()
        Try

            progressDialog.UseWaitMessage = True
            progressDialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            progressDialog.Show(Me)

            Me.ExclusionRegist()

            Dim currentDate As Date = Date.Now

            ' 提出年月日に今日の日付を初期表示する
            Me.dteTeishutsuBi.Value = currentDate
            ' Clearing only the day leaves today's era, year and month showing, with a blank day
            ' that F9 later passes on as an empty string.
            Me.dteTeishutsuBi.cmbDay.Value = Nothing

            ' 資格取得日From初期設定 
            Me.dteShikakuBiFrom.Value = currentDate

            ' 資格取得日Fromの月に1を足したものを資格取得日Toの初期表示にする
            currentDate = currentDate.AddMonths(1)
            Me.dteShikakuBiTo.Value = currentDate

            ' （障害者区分対応）伝票一覧テキストより帳票項目一覧と出力イメージレイアウトを取得する
            If UserContext.Komonsaki.FromJigyoNendo.Year <= 2015 Then
                GetReportList(New String() {"NkyKoyoShutoku"})
            Else
                GetReportList(New String() {"NkyKoyoShutokuMyNumber"})
            End If
            ' 呼出元フォームID、種類区分設定
            Me.YobidasuMotoFormID = "frmNkyKoyoShutokuOutput"
            Me.YobidasuMotoType = "9"
            ' 社員一覧のセット
            Me.SetShainListGrid()

            '認証設定【特定対応】
            If 2016 <= UserContext.Komonsaki.FromJigyoNendo.Year Then
                Me.IsMyNumberKbn = True
                'マイナンバーのロック状態に応じて、チェックを設定する
                Dim setMyNumberLockUtilLogic As New FwkMyNumberUtilLogicGW
                Dim myNumberStatus As FwkConst.MyNumberLockStatus = setMyNumberLockUtilLogic.GetMyNumberLockStatus(Me.UserContext)
                If myNumberStatus.Equals(FwkConst.MyNumberLockStatus.UnLocked) _
                    OrElse myNumberStatus.Equals(FwkConst.MyNumberLockStatus.HideAndOpen) _
                    OrElse myNumberStatus.Equals(FwkConst.MyNumberLockStatus.None) Then

                    ' Full output is chosen only in print mode with optOutput enabled and
                    ' DocuWorks not checked; otherwise the masked option is used.
                    If Me.optPrintOut.Checked AndAlso Me.optOutput.Enabled AndAlso Not NkyCommon.DocuWorksChecked(Me.ForcedHideDocuWorksCheck) Then
                        Me.optOutput.Checked = True
                    Else
                        Me.optOutputMask.Checked = True
                    End If

                End If
            Else
                Me.optNotOutput.Checked = True
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            ' The Finally block closes the progress dialog even when loading fails partway.
            progressDialog.Close()
            progressDialog.Dispose()
        End Try

    End Sub

#End Region

#Region "イベント"

    ''' <summary>
    ''' F6キー押下時の処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyKoyoShutokuOutput_F6KeyDown() Handles MyBase.F6KeyDown
        Try
            ' Opens the print-style entry form as a modal dialog owned by this form.
            FormController.Instance.ShowDialog(New frmNkyPrintStyleEntry, Me, Nothing)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    '''  F9キー押下時処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyKoyoShutokuOutput_F9KeyDown() _
        Handles MyBase.F9KeyDown

        Dim progressDialog As New JalnorexProgressDialog
        Try
            progressDialog.UseWaitMessage = True
            progressDialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            progressDialog.Show(Me)

            ' Clears any error mark from an earlier F9 run before the range is checked again.
            Me.dteShikakuBiTo.ClearError()

            'アクティブなコントロールがdteTeishutsuBiの場合（曖昧日付入力欄下部の項目選択欄を選択している場合）
            If Me.ActiveControl.Name.Equals(Me.dteTeishutsuBi.Name) Then
                ' Resetting the date control's inner active control and then restoring it makes
                ' the control re-handle the focused part, so a choice made in its lower list is
                ' taken in before the values are read.
                Dim objFocus As Control = Me.dteTeishutsuBi.ActiveControl
                Me.dteTeishutsuBi.ActiveControl = Nothing
                Me.dteTeishutsuBi.ActiveControl = objFocus
            End If

            Dim fromDate As Date = Me.dteShikakuBiFrom.Value
            Dim toDate As Date = Me.dteShikakuBiTo.Value

            ' The order check runs only when both dates are filled; a blank end leaves the range
            ' open. For example, From 2024-05-01 with To 2024-04-30 gives CompareTo > 0 and the
            ' error.
            If Not (Me.dteShikakuBiFrom.DBValue Is DBNull.Value OrElse _
                    Me.dteShikakuBiTo.DBValue Is DBNull.Value) AndAlso _
                fromDate.CompareTo(toDate) > 0 Then
                '資格取得日の比較チェック
                Me.dteShikakuBiTo.SetError()
                Me.dteShikakuBiTo.cmbYear.Focus()
                Call UIUtil.ShowMessage(UserContext, Me.NKY_ERR_SHUTOKUDATECOMPARE, "", "", "", "", "", "")
                ' Exit Try jumps to Finally, so the progress dialog is still closed.
                Exit Try
            End If


            ' 様式選択が行われている場合はフォームコードの入力チェック
            If "1".Equals(NullReplace.NStr(Me.cboOuputShiji.SelectedItem.Value)) AndAlso Not Me.ValidatedFormCode Then
                Exit Try
            ElseIf "2".Equals(NullReplace.NStr(Me.cboOuputShiji.SelectedItem.Value)) AndAlso Not Me.ValidatedLstSentaku Then
                ' リスト選択が行われている場合は文字数バイト数のチェック
                Exit Try
            End If

            'データを取得する
            Dim selectCustomInfoData As New NkyCommonSelectCustomInfo
            ' NStr turns a null DBValue into a string and TrimEnd drops trailing padding, so each
            ' filter reaches the gateway as a trimmed string.
            selectCustomInfoData.Kobetsu = NullReplace.NStr(Me.cboOuputShiji.DBValue).TrimEnd
            selectCustomInfoData.JigyoshoFrom = NullReplace.NStr(Me.cboJigyoshoCodeFrom.DBValue).TrimEnd
            selectCustomInfoData.JigyoshoTo = NullReplace.NStr(Me.cboJigyoshoCodeTo.DBValue).TrimEnd
            selectCustomInfoData.BukaCodeFrom = NullReplace.NStr(Me.cboBukaCodeFrom.DBValue).TrimEnd
            selectCustomInfoData.BukaCodeTo = NullReplace.NStr(Me.cboBukaCodeTo.DBValue).TrimEnd
            selectCustomInfoData.ShainFrom = NullReplace.NStr(Me.cboShainCodeFrom.DBValue).TrimEnd
            selectCustomInfoData.ShainTo = NullReplace.NStr(Me.cboShainCodeTo.DBValue).TrimEnd
            selectCustomInfoData.SelectList = Me.GetKanriID()

            Dim logic As New NkyKoyoShutokuOutputBusinessLogicGW()

            ' 印刷データの取得
            koyoShutokuOutputResultData = logic.GetData(UserContext, fromDate, toDate, selectCustomInfoData)

            ' The three result tables are kept in fields so that CheckResult and
            ' ReSelectOutputStyle can read them.
            komonsakiInfoData = koyoShutokuOutputResultData.KomonsakiInfoData
            outputStyleData = koyoShutokuOutputResultData.OutputStyleData
            koyoShutokuOutputForPrint = koyoShutokuOutputResultData.KoyoShutokuOutputDataForPrint

            ' When the print table has zero rows, a message is shown and nothing is sent to the
            ' report.
            If Not Me.CheckResult Then
                Call UIUtil.ShowMessage(Me.UserContext, Me.ID_ERR_NOTPRINTDATA, "", "", "", "", "", "")
                Exit Try
            End If

            '一旦データセットから該当様式を取り出す。このとき、書き方、書き位置指定により帳票項目を再選択する。
            ReSelectOutputStyle()

            ' Copy is needed because a DataTable can belong to only one DataSet; adding the
            ' originals would throw. The table order is client info, output style, then print
            ' data.
            Dim ds As New DataSet
            ds.Tables.Add(Me.komonsakiInfoData.Tables(0).Copy)
            ds.Tables.Add(Me.outputStyleData.Tables(0).Copy)
            ds.Tables.Add(Me.koyoShutokuOutputForPrint.Tables(0).Copy)           'データテーブル(固定テーブル)

            Dim customInfo As New NkyKoyoShutokuOutputCustomInfo

            ' 出力指示情報の中の追加情報に提出年月日を設定する
            customInfo.TeishutsuBiEra = NullReplace.NStr(Me.dteTeishutsuBi.cmbEra.Value)
            customInfo.TeishutsuBiYear = NullReplace.NStr(Me.dteTeishutsuBi.cmbYear.Value)
            customInfo.TeishutsuBiMonth = NullReplace.NStr(Me.dteTeishutsuBi.cmbMonth.Value)
            customInfo.TeishutsuBiDay = NullReplace.NStr(Me.dteTeishutsuBi.cmbDay.Value)

            '〔"MyNumberList"〕項目名の設定
            customInfo.MyNumberList = CreateShainMyNumberList(koyoShutokuOutputForPrint)


            Dim pio As New PrintShijiDataInfo
            ' The report key comes from the first cell of ReportListSheet, which GetReportList
            ' filled during Load.
            pio.Add(NullReplace.NStr(Me.ReportListSheet(0, 0).Value), ds, customInfo)

            ' The dialog is closed before the report starts and set to Nothing so that Finally
            ' does not close it a second time.
            progressDialog.Close()
            progressDialog.Dispose()
            progressDialog = Nothing
            Me.ReportStartCallingAuto(pio)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            If (Not progressDialog Is Nothing) Then
                progressDialog.Close()
                progressDialog.Dispose()
                progressDialog = Nothing
            End If
        End Try
    End Sub

#End Region

#Region "メソッド"

    ''' <summary>
    ''' 一旦データセットから該当様式を取り出す。このとき、書き方、書き位置指定により帳票項目を再選択する。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ReSelectOutputStyle()

        Dim sb As New StringBuilder
        Dim rows As DataRow()

        '・出力様式区分="2"
        sb.Append(" OutputStyleType = '2'")

        '・出力様式コード(Sub030.Sheet1.出力様式コード)="015"
        sb.Append(" AND OutputStyleCode = '015'")

        Dim dt As New DataTable

        ' Clone copies only the schema, and ImportRow then copies each matching row with its
        ' values into the new table.
        dt = Me.outputStyleData.Tables(0).Clone

        rows = Me.outputStyleData.Tables(0).Select(sb.ToString)

        For i As Integer = 0 To rows.Length - 1
            dt.ImportRow(rows(i))
        Next

        ' The unfiltered table is removed before the filtered one is added; F9 then copies
        ' Tables(0) of this set into the print DataSet.
        Me.outputStyleData.Tables.RemoveAt(0)
        Me.outputStyleData.Tables.Add(dt)

    End Sub

    ''' <summary>
    ''' Viewに設定されたデータが存在するかチェックする
    ''' </summary>
    ''' <returns>True:１件以上データが存在する,False:データなし</returns>
    ''' <remarks></remarks>
    Private Function CheckResult() As Boolean

        ' Only the first table of the print data is counted; any row at all counts as printable
        ' data.
        If koyoShutokuOutputForPrint.Tables(0).Rows.Count = 0 Then
            Return False
        End If

        Return True
    End Function

#End Region

End Class
