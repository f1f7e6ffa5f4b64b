' Builds the print-preview input for a social insurance loss notice from date, office, department,
' employee and selection-list filters. Load picks one or two report groups from the first
' insurance master row and records the choice in isKumiaiOutput. F9 and CheckResult read that
' flag, so Load must run before F9. F9 validates the filters and reads style, notice, advisor,
' office and insurance data through a service gateway using call kinds 1 to 5. When two groups are
' used, it splits the notice rows into two datasets and hands one dataset per report row to
' ReportStartCallingAuto.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data

''' ----------------------------------------------------------------------
''' <summary>
'''     社会保険資格喪失届出力
''' </summary>
''' <remarks>
''' </remarks>
''' ----------------------------------------------------------------------
Partial Public Class frmNkyShahoSoshitsuOutput
    Inherits frmNkyOutputBase
#Region "定数定義"

    ''' <summary>
    ''' Report group used by both branches of SetReportList: on its own for non-union output, and
    ''' second after the union group otherwise.
    ''' </summary>
    Private Const PRINT_GROUP_CODE As String = "NkyShahoSoshitsuMyNumber"

    ''' <summary>
    ''' Passed first to GetReportList. F9 pairs report row j with dataList item j, and dataList
    ''' holds the union dataset first.
    ''' </summary>
    Private Const PRINT_GROUP_CODE_Kumiai As String = "NkyShahoSoshitsuKumiaiMyNumber"

    ''' <summary>
    ''' Key that CheckResult passes to ReportListSheet: a value above zero plus an empty
    ''' listDataForPrint table makes the check fail.
    ''' </summary>
    Private Const CLASS_NAME As String = "NkyShahoSoshitsuMyNumberEdit"

    ''' <summary>
    ''' CheckResult key for the union report. It is paired with listDataKumiaiForPrint.
    ''' </summary>
    Private Const CLASS_NAME_Kumiai As String = "NkyShahoSoshitsuKumiaiMyNumberEdit"

    ''' <summary>
    ''' Message shown when CheckResult returns False.
    ''' </summary>
    Private Const ID_ERR_NOTPRINTDATA As String = "ID_Err_NotPrintData"
    ''' <summary>
    ''' Format for the submission date and the qualification date bounds sent to gateway call kind
    ''' 2.
    ''' </summary>
    Private Const STR_FORMATYMD As String = "yyyyMMdd"
    ''' <summary>
    ''' When the output instruction combo, with trailing spaces trimmed, equals this value, F9 also
    ''' requires ValidatedLstSentaku.
    ''' </summary>
    Private Const BY_PERSON As String = "個別指定"

#End Region

#Region " 変数定義 "

    ''' <summary>
    ''' Result of gateway call kind 2. Only its ListDataForPrint is used.
    ''' </summary>
    Private nkyShahoSoshitsuOutputResultData As NkyShahoSoshitsuOutputResultData

    ''' <summary>
    ''' In F9 its M_NkyOutputStyle table is swapped for a copy that holds only style codes 014 and
    ''' 015. That filtered table is copied into every report dataset.
    ''' </summary>
    Private nkyOutputStyleData As NkyOutputStyleData

    ''' <summary>
    ''' In union mode, after F9 it keeps only rows whose ResultKind does not end in 2 or 5.
    ''' </summary>
    Private listDataForPrint As DataSet 'リスト帳票データ

    ''' <summary>
    ''' Copy of the notice data without the rows whose ResultKind ends in 1 or 4. It is filled only
    ''' in union mode.
    ''' </summary>
    Private listDataKumiaiForPrint As DataSet 'リスト帳票(組合)データ

    Private cmmKomonsakiInfoData As CmmKomonsakiInfoData

    Private nkyJigyoshoData As New NkyJigyoshoData

    ''' <summary>
    ''' SetReportList replaces this at load, and F9 reads it again with call kind 5 before printing.
    ''' </summary>
    Private nkyHokenData As New NkyHokenData

    ''' <summary>
    ''' Set only by SetReportList. It selects two datasets over one in F9 and the branch taken in
    ''' CheckResult.
    ''' </summary>
    Private isKumiaiOutput As Boolean = False

#End Region

#Region " コンストラクタ "

    ''' ----------------------------------------------------------------------
	''' <summary>
	''' コンストラクタ
	''' </summary>
	''' <remarks>
	''' </remarks>
	''' ----------------------------------------------------------------------
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub
#End Region

#Region " フォームのイベント "

    ''' ----------------------------------------------------------------------
    ''' <summary>
    ''' フォームロード時のイベント
    ''' </summary>
    ''' <remarks>
    ''' タイトル部コントロールの初期設定を行います。
    ''' </remarks>
    ''' ----------------------------------------------------------------------
    Private Sub frmNkyShahoSoshitsuOutput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Starts as Nothing so that Finally only closes a dialog that was actually created.
        Dim pd As JalnorexProgressDialog = Nothing
        Try

            pd = New JalnorexProgressDialog()
            pd.UseWaitMessage = True
            pd.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            pd.Show(Me)

            ExclusionRegist()

            Dim systemDate As Date = DateTime.Now
            Me.dteTeishutsuBi.Value = systemDate
            ' Blanks the day part of the submission date. F9 then sends an empty TeishutsuBiDay
            ' unless the user picks a day.
            CType(Me.dteTeishutsuBi.cmbDay, GrapeCity.Win.Input.Combo).Value = Nothing

            ' Default qualification range: from five days before today to one month after that. If
            ' today is the 10th, From is the 5th and To is the 5th of the next month.
            Me.dteShikakuBiFrom.Value = systemDate.AddDays(-5)
            Me.dteShikakuBiTo.Value = systemDate.AddDays(-5).AddMonths(1)

            'レポート一覧の設定
            SetReportList()

            'データ引渡し元フォームID,データ引渡し元処理区分
            YobidasuMotoFormID = "frmNkyShahoSoshitsuOutput"
            YobidasuMotoType = "7"

            ' Runs after SetReportList, so the report rows and isKumiaiOutput are already set.
            SetShainListGrid()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            ' The dialog is closed on both success and failure. An exception only produces a
            ' message and the form stays open.
            If Not pd Is Nothing Then
                pd.Close()
                pd.Dispose()
            End If
        End Try
    End Sub

#End Region

#Region "＜Btn押下時の処理＞"
    ''' ----------------------------------------------------------------------
    ''' <summary>
    ''' F6キー押下のイベント
    ''' </summary>
    ''' <remarks>
    ''' 出力様式一覧画面を呼び出します。
    ''' </remarks>
    ''' ----------------------------------------------------------------------
	Private Sub frmNkyShahoSoshitsuOutput_F6KeyDown() Handles Me.F6KeyDown
		Try
			Dim frmNkyPrintStyleEntry As New frmNkyPrintStyleEntry
			' The dialog result is not used. The form is disposed right after the modal call
			' returns.
			Dim dr As DialogResult = FormController.Instance.ShowDialog(frmNkyPrintStyleEntry, Me, Nothing)
			frmNkyPrintStyleEntry.Dispose()
		Catch ex As Exception
			NkyCommon.ShowExceptionMessage(ex)
		End Try
	End Sub
#End Region

#Region "出力"
	''' ----------------------------------------------------------------------
	''' <summary>
    ''' 			確認画面(プレビュー)を表示する。
	''' </summary>
	''' <remarks>
	''' </remarks>
	''' ----------------------------------------------------------------------
	Private Sub frmNkyShahoSoshitsuOutput_F9KeyDown() Handles Me.F9KeyDown
		' Created before Try so that every Return inside Try still reaches the Finally that closes
		' it.
		Dim pd As New JalnorexProgressDialog
		Try
			pd.UseWaitMessage = True
			pd.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
			pd.Show(Me)
			'textboxのポインタを消したいがテクニックが不明
			If Me.ActiveControl.Name.Equals(Me.dteTeishutsuBi.Name) Then
				Dim c As Control = Me.dteTeishutsuBi.ActiveControl
				Me.dteTeishutsuBi.ActiveControl = Nothing
				Me.dteTeishutsuBi.ActiveControl = c
			End If

            ' Clears the mark from an earlier attempt, so a corrected range is not still flagged.
            Me.dteShikakuBiTo.ClearError()
            ' Compared only when both bounds are entered. From later than To marks To, focuses its
            ' year part, shows the message and stops.
            If Me.dteShikakuBiFrom.DBValue IsNot DBNull.Value AndAlso _
               Me.dteShikakuBiTo.DBValue IsNot DBNull.Value AndAlso _
               Me.dteShikakuBiFrom.Value.CompareTo(Me.dteShikakuBiTo.Value) > 0 Then
                Me.dteShikakuBiTo.SetError()
                DirectCast(Me.dteShikakuBiTo.cmbYear, Control).Focus()
                UIUtil.ShowMessage(UserContext, "Nky_Err_SoshitsuDateCompare", "", "", "", "", "", "")
                Return
            End If
            If Not Me.ValidatedFormCode() Then Return

            '選択個人の場合、選択リストのチェックをする
            If BY_PERSON.Equals(NullReplace.NStr(Me.cboOuputShiji.DBValue).TrimEnd) AndAlso Not Me.ValidatedLstSentaku Then
                Return
            End If

            Dim nkyShahoSoshitsuOutputBusinessLogicGW As New UI.ServiceGateway.NkyShahoSoshitsuOutputBusinessLogicGW

            '帳票様式マスタで必要データを取得
            nkyOutputStyleData = nkyShahoSoshitsuOutputBusinessLogicGW.GetData(UserContext, 1, Nothing, Nothing, Nothing, Nothing, False).NkyOutputStyleData

            '喪失届のデータを取得する。
            Dim styleData As New DataTable
            '取得条件の作成
            Dim where As String = "OutputStyleCode = '015'" & _
            "OR OutputStyleCode = '014'"

            ' Picks the rows with style codes 014 and 015 from the style master.
            Dim ds() As DataRow = nkyOutputStyleData.M_NkyOutputStyle.Select(where)
            Dim dr() As NkyOutputStyleData.M_NkyOutputStyleRow = DirectCast(ds, NkyOutputStyleData.M_NkyOutputStyleRow())

            ' Clone copies only the schema. ImportRow then adds each matching row while keeping
            ' its row state.
            styleData = nkyOutputStyleData.M_NkyOutputStyle.Clone

            For outputStyle As Integer = 0 To ds.Length - 1
                'QueryDataTable.ImportRowでRowStateがUnchangedのデータがAddedに化ける問題の回避
                styleData.ImportRow(dr(outputStyle))

            Next
            ' The filtered table takes the master's place, so the later Tables(0) reads and copies
            ' see only codes 014 and 015.
            nkyOutputStyleData.Tables.Remove(nkyOutputStyleData.M_NkyOutputStyle)
            nkyOutputStyleData.Tables.Add(styleData)
            '選択条件の値を取得
            Dim selectCustomInfo As New NkyCommonSelectCustomInfo
            selectCustomInfo.Kobetsu = NullReplace.NStr(Me.cboOuputShiji.DBValue).TrimEnd
            selectCustomInfo.JigyoshoFrom = NullReplace.NStr(Me.cboJigyoshoCodeFrom.DBValue).TrimEnd
            selectCustomInfo.JigyoshoTo = NullReplace.NStr(Me.cboJigyoshoCodeTo.DBValue).TrimEnd
            selectCustomInfo.BukaCodeFrom = NullReplace.NStr(Me.cboBukaCodeFrom.DBValue).TrimEnd
            selectCustomInfo.BukaCodeTo = NullReplace.NStr(Me.cboBukaCodeTo.DBValue).TrimEnd
            selectCustomInfo.ShainFrom = NullReplace.NStr(Me.cboShainCodeFrom.DBValue).TrimEnd
            selectCustomInfo.ShainTo = NullReplace.NStr(Me.cboShainCodeTo.DBValue).TrimEnd
            selectCustomInfo.SelectList = Me.GetKanriID


            '帳票様式区分１と帳票様式区分２をチェックする。
            Dim _isNotGetData As Boolean = False
            For i As Integer = 0 To nkyOutputStyleData.Tables(0).Rows.Count - 1
                If "014".Equals(nkyOutputStyleData.Tables(0).Rows(i).Item("OutputStyleCode")) AndAlso _
                   "1".Equals(nkyOutputStyleData.Tables(0).Rows(i).Item("OutputStyleKbn")) Then
                    _isNotGetData = True
                End If
            Next
            If Not Me.cboJigyoshoCodeFrom.DBValue Is DBNull.Value OrElse _
               Not Me.cboJigyoshoCodeTo.DBValue Is DBNull.Value Then
                _isNotGetData = True
            End If
            '出力するデータの取得
            Dim concaTeishutsuBi As String = Format(Me.dteTeishutsuBi.Value, STR_FORMATYMD)

            Dim fromShikakuBi As String = Format(Me.dteShikakuBiFrom.Value, STR_FORMATYMD)
            Dim toShikatuBi As String = Format(Me.dteShikakuBiTo.Value, STR_FORMATYMD)
            If Me.dteTeishutsuBi.DBValue Is DBNull.Value Then
                concaTeishutsuBi = String.Empty
            End If
            If Me.dteShikakuBiFrom.DBValue Is DBNull.Value Then
                fromShikakuBi = DateTime.MinValue.ToString
            End If
            If Me.dteShikakuBiTo.DBValue Is DBNull.Value Then
                toShikatuBi = DateTime.MaxValue.ToString
            End If

            nkyShahoSoshitsuOutputResultData = nkyShahoSoshitsuOutputBusinessLogicGW.GetData(UserContext, 2, selectCustomInfo, concaTeishutsuBi, fromShikakuBi, toShikatuBi, _isNotGetData)
            listDataForPrint = nkyShahoSoshitsuOutputResultData.ListDataForPrint

            'カスタムデータに設定する値を取得
            Dim nkyShahoSoshitsuOutputCustomInfo As New NkyShahoSoshitsuOutputCustomInfo
            ' The era, year, month and day parts are passed as separate strings. Day can be empty,
            ' as set at load.
            nkyShahoSoshitsuOutputCustomInfo.TeishutsuBiEra = NullReplace.NStr(dteTeishutsuBi.cmbEra.Value)
            nkyShahoSoshitsuOutputCustomInfo.TeishutsuBiYear = NullReplace.NStr(dteTeishutsuBi.cmbYear.Value)
            nkyShahoSoshitsuOutputCustomInfo.TeishutsuBiMonth = NullReplace.NStr(dteTeishutsuBi.cmbMonth.Value)
            nkyShahoSoshitsuOutputCustomInfo.TeishutsuBiDay = NullReplace.NStr(dteTeishutsuBi.cmbDay.Value)

            ' An office bound that is not entered goes to the report as an empty string.
            If Not cboJigyoshoCodeFrom.DBValue Is DBNull.Value Then
                nkyShahoSoshitsuOutputCustomInfo.JigyoshoFrom = NullReplace.NStr(cboJigyoshoCodeFrom.DBValue)
            Else
                nkyShahoSoshitsuOutputCustomInfo.JigyoshoFrom = String.Empty
            End If
            If Not cboJigyoshoCodeTo.DBValue Is DBNull.Value Then
                nkyShahoSoshitsuOutputCustomInfo.JigyoshoTo = NullReplace.NStr(cboJigyoshoCodeTo.DBValue)
            Else
                nkyShahoSoshitsuOutputCustomInfo.JigyoshoTo = String.Empty
            End If

            nkyShahoSoshitsuOutputCustomInfo.MyNumberKbn = NullReplace.NInt(MyBase.GetMyNumberKbnSelect)
            ' Built before the union split, so the list covers rows of both groups.
            nkyShahoSoshitsuOutputCustomInfo.MyNumberList = CreateShainMyNumberList2(listDataForPrint)

            '印字するデータセット
            Dim dataList As New System.Collections.Generic.List(Of DataSet)
            ' Both sets start as the same rows. The union copy drops ResultKind ending in 1 or 4,
            ' and the main set drops 2 or 5. For example, "11" stays only in the main set, "12"
            ' only in the union copy, and "13" in both. ToList runs before removal so rows are not
            ' removed while enumerating.
            If Me.isKumiaiOutput Then
                '組合員用と非組合員用のDataSetを用意する
                Me.listDataKumiaiForPrint = Me.listDataForPrint.Copy
                Me.listDataKumiaiForPrint.Tables(0).AsEnumerable.Where(Function(r1) NullReplace.NStr(r1.Item("ResultKind")).EndsWith("1") OrElse NullReplace.NStr(r1.Item("ResultKind")).EndsWith("4")).ToList.ForEach(Sub(r2) Me.listDataKumiaiForPrint.Tables(0).Rows.Remove(r2))
                Me.listDataForPrint.Tables(0).AsEnumerable.Where(Function(r1) NullReplace.NStr(r1.Item("ResultKind")).EndsWith("2") OrElse NullReplace.NStr(r1.Item("ResultKind")).EndsWith("5")).ToList.ForEach(Sub(r2) Me.listDataForPrint.Tables(0).Rows.Remove(r2))

                dataList.Add(Me.listDataKumiaiForPrint)
                dataList.Add(Me.listDataForPrint)
            Else
                dataList.Add(Me.listDataForPrint)
            End If

            '印字するデータが無ければ抜ける
            If Not Me.CheckResult Then
                UIUtil.ShowMessage(UserContext, ID_ERR_NOTPRINTDATA, "", "", "", "", "", "")
                Return
            End If

            '事業所データを取得する
            cmmKomonsakiInfoData = nkyShahoSoshitsuOutputBusinessLogicGW.GetData(UserContext, 3, Nothing, Nothing, Nothing, Nothing, False).CmmKomonsakiInfoData
            nkyJigyoshoData = nkyShahoSoshitsuOutputBusinessLogicGW.GetData(UserContext, 4, Nothing, Nothing, Nothing, Nothing, False).JigyosyoData
            nkyHokenData = nkyShahoSoshitsuOutputBusinessLogicGW.GetData(UserContext, 5, Nothing, Nothing, Nothing, Nothing, False).hokenDdata
            '印字するためのデータを設定
            Dim isElement As New PrintShijiDataInfo
            ' Every report row receives five tables in this order: style, its own notice data
            ' (dataList item j), advisor info, office, insurance.
            For j As Integer = 0 To Me.ReportListSheet.Rows.Count - 1
                Dim printTargetDataSet As New DataSet
                printTargetDataSet.Tables.Add(nkyOutputStyleData.Tables(0).Copy) '帳票様式
                printTargetDataSet.Tables.Add(dataList.Item(j).Tables(0).Copy)
                printTargetDataSet.Tables.Add(cmmKomonsakiInfoData.Tables(0).Copy)
                printTargetDataSet.Tables.Add(nkyJigyoshoData.Tables(0).Copy) '事業所データ
                printTargetDataSet.Tables.Add(nkyHokenData.Tables(0).Copy) '保険データ
                ' Column 0 of report row j is the key for its dataset and the shared custom info.
                isElement.Add(NullReplace.NStr(ReportListSheet()(0, j).Value), printTargetDataSet, nkyShahoSoshitsuOutputCustomInfo)
            Next
            ' The dialog is closed and set to Nothing before the report starts, so it is off
            ' screen during preview and Finally does not close it twice.
            pd.Close()
            pd.Dispose()
            pd = Nothing
            ReportStartCallingAuto(isElement)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            If Not pd Is Nothing Then
                pd.Close()
                pd.Dispose()
                pd = Nothing
            End If
        End Try
    End Sub
#End Region

#Region "Methods"

    ''' ----------------------------------------------------------------------
    ''' <summary>
    ''' レポート一覧の設定
    ''' </summary>
    ''' <remarks>
    ''' 
    ''' </remarks>
    ''' ----------------------------------------------------------------------
    Private Sub SetReportList()
        Dim ShahoShutokuOutputBusinessLogicGW As New UI.ServiceGateway.NkyShahoShutokuOutputBussinessLogicGW
        ' The insurance master is read through the ShahoShutoku output gateway with call kind 5.
        ' Only its first M_NkyHoken row is checked.
        nkyHokenData = ShahoShutokuOutputBusinessLogicGW.GetData(UserContext, 5, Nothing, Nothing, Nothing, Nothing, False).hokenDdata
        '保険証区分がが健保組合の場合は、組合員用をプレビューに表示すします。
        If nkyHokenData.M_NkyHoken(0).KenpoKbn.Equals("1") Then
            Me.isKumiaiOutput = True
            Me.GetReportList(PRINT_GROUP_CODE_Kumiai, PRINT_GROUP_CODE)
        Else
            'その他の場合は、非組合員用をプレビュー
            Me.GetReportList(PRINT_GROUP_CODE)
            Me.lblMyNumberHosoku.Location = New Point(Me.lblMyNumberHosoku.Location.X, Me.lblMyNumberHosoku.Location.Y - 23)
        End If
    End Sub
    ''' ----------------------------------------------------------------------
    ''' <summary>
    ''' データの存在チェック
    ''' </summary>
    ''' <remarks>
    ''' 
    ''' </remarks>
    ''' ----------------------------------------------------------------------
    Private Function CheckResult() As Boolean
        ' Union mode fails only when at least one key is nonzero and neither report has both a key
        ' above zero and rows. Example: union key 1 with 0 union rows and main key 0 returns
        ' False. Union key 1 with 3 rows returns True.
        If Me.isKumiaiOutput Then
            If (Me.ReportListSheet(CLASS_NAME_Kumiai, frmFwkPrintShijiBase.ColumnShurui.ClassName) <> 0 OrElse _
            Me.ReportListSheet(CLASS_NAME, frmFwkPrintShijiBase.ColumnShurui.ClassName) <> 0) AndAlso _
            (0 >= Me.ReportListSheet(CLASS_NAME_Kumiai, frmFwkPrintShijiBase.ColumnShurui.ClassName) OrElse _
            0 >= Me.listDataKumiaiForPrint.Tables(0).Rows.Count) AndAlso _
            (0 >= Me.ReportListSheet(CLASS_NAME, frmFwkPrintShijiBase.ColumnShurui.ClassName) OrElse _
            0 >= Me.listDataForPrint.Tables(0).Rows.Count) Then
                Return False
            End If
        Else
            ' Fails only when the report key is above zero and the notice table is empty. A key of
            ' zero passes even with no rows.
            If 0 < Me.ReportListSheet(CLASS_NAME, frmFwkPrintShijiBase.ColumnShurui.ClassName) AndAlso Me.listDataForPrint.Tables(0).Rows.Count = 0 Then
                Return False
            End If
        End If

        Return True
    End Function
#End Region

End Class
