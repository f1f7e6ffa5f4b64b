' Drives the form that prints the monthly attendance detail report (勤怠明細), from picking a pay
' month to handing a dataset to the report engine. On load it fetches pay-date rows (service mode
' 1), fills the pay-month and employment-class dropdowns in InitPage, and registers an exclusion
' lock. Changing the month reloads the class list (mode 2). F9 re-fetches detail data (mode 3) and
' filters it with the on-screen conditions. It then calls the service per class (mode 4) and per
' employee row (mode 5), and assembles six tables for the "NkyKintaiMeisaiEdit" report. Every
' GetData call overwrites kintaiMeisaiOutputResultData, so each result is read straight after its
' call.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Framework.Data

<Global.Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("11.3.0")> _
Partial Public Class frmNkyKintaiMeisaiOutput

#Region " 定数定義 "

    ''' <summary>
    ''' First entry of the employment-class dropdown; when it is selected, F9 adds no KoyouKbnID
    ''' condition to the detail filter.
    ''' </summary>
    Private Const ALL As String = "すべて"
    ''' <summary>
    ''' Suffix of each pay-month dropdown entry; it is also passed to IsInitMonth and GetShikyuTsuki
    ''' to find the month inside that text, so the three uses must stay consistent.
    ''' </summary>
    Private Const GETUBUN As String = "月分"
    Private Const GETU As String = "月"
    Private Const HISHIKYU As String = "日支給"
    ''' <summary>
    ''' Compared with the trimmed DBValue of cboOuputShiji: range mode turns on the code From/To
    ''' bounds, and individual mode turns on the KanriID list condition.
    ''' </summary>
    Private Const STR_BY_RANGE As String = "範囲指定"
    Private Const STR_BY_PERSON As String = "個別指定"

    Private Const SPACE As String = "　"
    Private Const CONMA As String = ","
    Private Const INYOUFU As String = "'"

    Private Const KAKO_LEFT As String = "("
    Private Const KAKO_RIGHT As String = ")"
    Private Const INPUT_FLG_TRUE As Boolean = True

    ''' <summary>
    ''' Message ID shown when no pay month is selected or when the filter matches no detail rows.
    ''' </summary>
    Private Const ID_ERR_NOTPRINTDATA As String = "ID_Err_NotPrintData"

#End Region

#Region " Field "

    ''' <summary>
    ''' Holds only the most recent service result; each GetData call replaces it.
    ''' </summary>
    Private kintaiMeisaiOutputResultData As NkyKintaiMeisaiOutputResultData

    '	個別データ格納用
    Private kyuyoShikyubiData As NkyKyuyoShikyubiData
    Private kyuyoMeisaiData As NkyKyuyoMeisaiData

    '   一覧表示データ
    Private kyuyoInfoDataForList As DataSet
    Private titleNamesForList As DataSet
    Private shainForList As DataSet


    '   勤怠情報を出力するためのデータ
    Private basicInfoData As NkyBasicInfoData
    Private kyuyoKintaiData As NkyKyuyoKintaiData
    Private kyuyoYuukyuData As NkyKyuyoYuukyuData


    '	初期表示された対象月
    Private initMonth As String = String.Empty

    '	雇用区分、部課の集計
    Private titleNames As String()
    Private koyouKbnSum As String()
    Private bukaSum As String()

    '	改ページのため
    Private recordNum As Integer = 0
    Private pageNum As Integer = 0
    ''' <summary>
    ''' Break key for the F9 loop, holding the employment class of the previous detail row so title
    ''' data is fetched once per class.
    ''' </summary>
    Private koyouKbn As String = String.Empty

#End Region

#Region " 画面ロード "

    '*******************************************************************************
    '処理名  : 画面ロード
    '機能    : マスタから選択すべき項目の一覧を取得し、設定を行う
    '返り値  :
    '補足事項:
    '*******************************************************************************
    Private Sub frmNkyKintaiMeisaiOutput_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Declared outside the Try so the Catch can still close and dispose the dialog if an
        ' exception occurs.
        Dim progress As JalnorexProgressDialog = Nothing
        Try
            progress = New JalnorexProgressDialog()

            ' プログレスバーを進捗がわかる方式へ変更する
            progress.UseWaitMessage = True
            progress.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"

            progress.Show(Me)

            '排他制御テーブルに登録
            Me.ExclusionRegist()

            '    個別データ格納用
            Me.kyuyoShikyubiData = New NkyKyuyoShikyubiData()
            Me.kyuyoMeisaiData = New NkyKyuyoMeisaiData()

            '   一覧データ格納用
            Me.kyuyoInfoDataForList = New DataSet()

            '  サービスゲートウェイオブジェクトの生成
            Dim service As New ServiceGateway.NkyKintaiMeisaiOutputBusinessLogicGW()

            '   (1)給与支給日を取得する
            Me.kintaiMeisaiOutputResultData = service.GetData(Me.UserContext, Me.initMonth, 1, Nothing, Nothing, Nothing)
            ' The mode 1 call above runs while initMonth is still empty, because InitPage sets it
            ' only afterwards; the pay-date table must be stored here first, since InitPage reads
            ' it.
            Me.kyuyoShikyubiData = Me.kintaiMeisaiOutputResultData.NkyKyuyoShikyubiProperty

            Me.InitPage()

            '   帳票編集一覧表示
            Me.GetReportList(New String() {"NkyKintaiMeisai"})

            Me.YobidasuMotoFormID = "frmNkyKintaiMeisaiOutput"
            Me.YobidasuMotoType = "4"

            '排他制御用支給月情報格納
            If cboSikyuugetu.DisplayText <> "" Then
                ' The exclusion month is parsed from the selected dropdown text; with no month
                ' entry selected the text is empty and 0 is stored.
                Me.ShikyuTsuki = NInt(getShikyuHi())
            Else
                Me.ShikyuTsuki = 0
            End If

            'プログレスバーを非表示にする
            progress.Close()

            progress.Dispose()

        Catch ex As Exception
            If progress IsNot Nothing Then
                progress.Close()
                progress.Dispose()
            End If
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

#End Region

#Region " 支給月選択時一覧再描画 "

    '*******************************************************************************
    '処理名  : 支給月選択時一覧再描画
    '機能    : 支給月選択時、個別データを再描画する
    '返り値  :
    '補足事項:
    '*******************************************************************************
    Private Sub cboSikyuugetu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSikyuugetu.SelectedIndexChanged

        Try

            '   雇用区分一覧取得
            Dim service As New ServiceGateway.NkyKintaiMeisaiOutputBusinessLogicGW()

            '  (2)雇用区分を取得する
            Me.kintaiMeisaiOutputResultData = service.GetData(Me.UserContext, NStr(NInt(getShikyuHi())), 2, Nothing, Nothing, Nothing)
            ' Mode 2 is called with the month parsed from the newly selected entry, so the class
            ' list matches that month.
            Me.kyuyoInfoDataForList = Me.kintaiMeisaiOutputResultData.KoyoukbnInfoProperty

            Dim filter As String = String.Empty
            Dim orderby As String = "KoyouKbnID ASC"
            ' Sorted by KoyouKbnID here, whereas InitPage lists classes in the table's own order.
            Dim kyuyoInfoRow As DataRow() = Me.kyuyoInfoDataForList.Tables(0).Select(filter, orderby)
            Dim kyuyoInfoDataForListTbl As DataTable = Me.kyuyoInfoDataForList.Tables(0).Clone()

            '   雇用区分をクリア
            Me.cboKoyoukubun.Items.Clear()

            '雇用区分プルダウン先頭行追加
            Me.cboKoyoukubun.Items.Add(ALL)

            If 0 <> kyuyoInfoRow.Length Then

                For index As Integer = 0 To kyuyoInfoRow.Length - 1 Step 1
                    kyuyoInfoDataForListTbl.ImportRow(kyuyoInfoRow(index))
                    ' Each item shows the class name and keeps the class ID as Description, which
                    ' F9 reads to build the KoyouKbnID condition; row index in the clone matches
                    ' index because exactly one row is imported per pass.
                    Me.cboKoyoukubun.Items.Add(Nothing, NStr(kyuyoInfoDataForListTbl.Rows(index)("KoyouKbnName")).TrimEnd(), NStr(kyuyoInfoDataForListTbl.Rows(index)("KoyouKbnId")).TrimEnd())
                Next
            End If

            ' Reset to すべて so a month change never keeps a class from the previous month.
            Me.cboKoyoukubun.SelectedIndex = 0

            Me.YobidasuMotoFormID = "frmNkyKintaiMeisaiOutput"
            Me.YobidasuMotoType = "4"

            '排他制御用支給月情報格納
            Me.ShikyuTsuki = NInt(getShikyuHi())

            SetShainListGrid()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)

        End Try

    End Sub

#End Region


#Region " 出力処理 "

    Private Sub frmNkyKintaiMeisaiOutput_F9KeyDown() Handles Me.F9KeyDown

        ' Created before the Try so the Finally closes it on every exit, including the validation
        ' Returns below.
        Dim progress As New JalnorexProgressDialog()
        Try

            ' プログレスバーを進捗がわかる方式へ変更する
            progress.UseWaitMessage = True
            progress.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"

            progress.Show(Me)

            '********************Validate*********************

            '範囲指定の場合、コードチェックを行う
            If (STR_BY_RANGE.Equals(NStr(Me.cboOuputShiji.DBValue).TrimEnd())) AndAlso (Not Me.ValidatedFormCode()) Then
                Return
            End If

            '個別指定の場合、リストにチェックがあるか判断する
            If (STR_BY_PERSON.Equals(NStr(Me.cboOuputShiji.DBValue).TrimEnd())) AndAlso (Not ValidatedLstSentaku()) Then
                Return
            End If

            If Me.cboSikyuugetu.DisplayText = "" Then
                UIUtil.ShowMessage(Me.UserContext, ID_ERR_NOTPRINTDATA, "", "", "", "", "", "")
                Return
            End If

            '*********************出力用データの取得*********************
            titleNamesForList = New DataSet()
            shainForList = New DataSet()

            '  サービスゲートウェイオブジェクトの生成
            Dim service As New ServiceGateway.NkyKintaiMeisaiOutputBusinessLogicGW()

            ' Mode 3 receives initMonth (set at load), while the row filters below use the month
            ' currently selected, obtained through getShikyuHi.
            Me.kintaiMeisaiOutputResultData = service.GetData(Me.UserContext, Me.initMonth, 3, Nothing, Nothing, Nothing)
            Me.kyuyoShikyubiData = Me.kintaiMeisaiOutputResultData.NkyKyuyoShikyubiProperty

            '   基本情報
            Me.basicInfoData = Me.kintaiMeisaiOutputResultData.NkyBasicInfoProperty


            '   勤怠データ
            Me.kyuyoKintaiData = Me.kintaiMeisaiOutputResultData.NkyKyuyoKintaiProperty

            '   有休データ
            Me.kyuyoYuukyuData = Me.kintaiMeisaiOutputResultData.NkyKyuyoYuukyuProperty

            ' Finds the pay-date row of the selected month, e.g. month 4 gives "ShikyuKbnID = 0
            ' AND Kai = 1 AND Tsuki = 4"; kyuyoInfoDR(0) is indexed later, so at least one row
            ' must match once detail rows exist.
            Dim kyuyoInfoFilter As String = "ShikyuKbnID = 0 AND Kai = 1 AND Tsuki = " & NStr(NInt(getShikyuHi()))

            Dim kyuyoInfoRow As DataRow() = Me.kyuyoShikyubiData.M_NkyKyuyoShikyubi.Select(kyuyoInfoFilter)

            Dim kyuyoInfoDR As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow() = kyuyoInfoRow

            '   個別データ格納用

            Me.kyuyoMeisaiData = Me.kintaiMeisaiOutputResultData.NkyKyuyoMeisaiProperty

            '抽出条件*****************************

            Dim kyuyoMeisaiFilter As String = "Tsuki = " & NStr(NInt(getShikyuHi())) & " AND Kai = 1"

            ' A specific class adds its ID from Description, e.g. "Tsuki = 4 AND Kai = 1 AND
            ' KoyouKbnID = 2".
            If Not ALL.Equals(NStr(Me.cboKoyoukubun.Items(Me.cboKoyoukubun.SelectedIndex).Content).TrimEnd()) Then
                kyuyoMeisaiFilter = kyuyoMeisaiFilter & " AND KoyouKbnID = " & _
                NStr(Me.cboKoyoukubun.Items(Me.cboKoyoukubun.SelectedIndex).Description).TrimEnd()
            End If

            ' Each bound is added only when its box is non-empty, so a blank From or To leaves
            ' that side open; the codes are quoted, so comparison is by string, not number.
            If STR_BY_RANGE.Equals(NStr(Me.cboOuputShiji.DBValue).TrimEnd()) AndAlso _
            (Not String.Empty.Equals(NStr(Me.cboJigyoshoCodeFrom.DBValue).TrimEnd())) Then
                kyuyoMeisaiFilter = kyuyoMeisaiFilter & " AND JigyoshoCode >= '" & _
                NStr(Me.cboJigyoshoCodeFrom.DBValue).TrimEnd() & "'"
            End If

            If STR_BY_RANGE.Equals(NStr(Me.cboOuputShiji.DBValue).TrimEnd()) AndAlso _
            (Not String.Empty.Equals(NStr(Me.cboJigyoshoCodeTo.DBValue).TrimEnd())) Then
                kyuyoMeisaiFilter = kyuyoMeisaiFilter & " AND JigyoshoCode <= '" & _
                NStr(Me.cboJigyoshoCodeTo.DBValue).TrimEnd() & "'"
            End If

            If STR_BY_RANGE.Equals(NStr(Me.cboOuputShiji.DBValue).TrimEnd()) AndAlso _
            (Not String.Empty.Equals(NStr(Me.cboBukaCodeFrom.DBValue).TrimEnd())) Then
                kyuyoMeisaiFilter = kyuyoMeisaiFilter & " AND BukaCode >= '" & _
                NStr(Me.cboBukaCodeFrom.DBValue).TrimEnd() & "'"
            End If

            If STR_BY_RANGE.Equals(NStr(Me.cboOuputShiji.DBValue).TrimEnd()) AndAlso _
            (Not String.Empty.Equals(NStr(Me.cboBukaCodeTo.DBValue).TrimEnd())) Then
                kyuyoMeisaiFilter = kyuyoMeisaiFilter & " AND BukaCode <= '" & _
                NStr(Me.cboBukaCodeTo.DBValue).TrimEnd() & "'"
            End If

            If STR_BY_RANGE.Equals(NStr(Me.cboOuputShiji.DBValue).TrimEnd()) AndAlso _
            (Not String.Empty.Equals(NStr(Me.cboShainCodeFrom.DBValue).TrimEnd())) Then
                kyuyoMeisaiFilter = kyuyoMeisaiFilter & " AND ShainCode >= '" & _
                NStr(Me.cboShainCodeFrom.DBValue).TrimEnd() & "'"
            End If

            If STR_BY_RANGE.Equals(NStr(Me.cboOuputShiji.DBValue).TrimEnd()) AndAlso _
            (Not String.Empty.Equals(NStr(Me.cboShainCodeTo.DBValue).TrimEnd())) Then
                kyuyoMeisaiFilter = kyuyoMeisaiFilter & " AND ShainCode <= '" & _
                NStr(Me.cboShainCodeTo.DBValue).TrimEnd() & "'"
            End If

            ' Individual mode ORs together the checked KanriIDs inside parentheses; see
            ' getSentakuListSqlStr.
            If STR_BY_PERSON.Equals(NStr(Me.cboOuputShiji.DBValue).TrimEnd()) Then
                kyuyoMeisaiFilter = kyuyoMeisaiFilter & " AND (" & getSentakuListSqlStr() & ")"
            End If

            ' Class must be the first sort key, because the loop detects a new class only when it
            ' differs from the previous row.
            Dim orderby As String = "KoyouKbnID ASC, BukaCode ASC, ShainCode ASC"
            Dim kyuyoMeisaiRow As DataRow() = Me.kyuyoMeisaiData.T_NkyKyuyoMeisai.Select(kyuyoMeisaiFilter, orderby)

            Dim kyuyoMeisaiDR As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow() = kyuyoMeisaiRow

            ' The matched rows are copied into a clone of the table's schema, so the report
            ' receives only the filtered rows, in sorted order.
            Dim kyuyoMeisaiRowTbl As DataTable = New DataTable()
            kyuyoMeisaiRowTbl = Me.kyuyoMeisaiData.Tables(0).Clone()
            Dim index As Integer

            For index = 0 To kyuyoMeisaiRow.Length - 1 Step 1
                kyuyoMeisaiRowTbl.ImportRow(kyuyoMeisaiRow(index))
            Next

            ' Nothing to print: show the message and leave; the Finally closes the progress
            ' dialog.
            If 0 = kyuyoMeisaiDR.Length Then

                UIUtil.ShowMessage(Me.UserContext, ID_ERR_NOTPRINTDATA, "", "", "", "", "", "")
                Return
            End If

            '   改ページセット
            Me.koyouKbn = String.Empty

            '   雇用区分、部課情報の集計
            For i As Integer = 0 To kyuyoMeisaiDR.Length - 1 Step 1

                '雇用区分をカウントしTitleデータ取得
                If Not Me.koyouKbn.Equals(NStr(kyuyoMeisaiDR(i).NKoyouKbnID).TrimEnd()) Then
                    ' koyouKbn is cleared just before the loop, so the first row always triggers
                    ' this title fetch (mode 4) for its class.
                    Me.kintaiMeisaiOutputResultData = service.GetData(Me.UserContext, _
                                                                      NStr(kyuyoInfoDR(0).NShikyubi).TrimEnd(), _
                                                                      4, _
                                                                      NStr(kyuyoMeisaiDR(i).NKoyouKbnID).TrimEnd(), _
                                                                      Nothing, _
                                                                      Nothing)


                    titleNamesForList.Merge(Me.kintaiMeisaiOutputResultData.TitleNamesProperty)

                    ' Pads each class to 24 title rows with blank rows, e.g. 20 titles gives
                    ' rowCount 20 to 23, which adds 4 blank rows; 24 or more titles adds none.
                    If Me.kintaiMeisaiOutputResultData.TitleNamesProperty.Tables(0).Rows.Count < 24 Then

                        For rowCount As Integer = Me.kintaiMeisaiOutputResultData.TitleNamesProperty.Tables(0).Rows.Count To 23

                            Dim emptyTitle As DataRow = titleNamesForList.Tables(0).NewRow()
                            titleNamesForList.Tables(0).Rows.Add(emptyTitle)

                        Next
                    End If

                End If


                ' Records the class of this row so the next row only refetches titles when the
                ' class changes.
                Me.koyouKbn = NStr(kyuyoMeisaiDR(i).NKoyouKbnID).TrimEnd()
                '一覧表示データの取得

                Me.kintaiMeisaiOutputResultData = service.GetData(Me.UserContext, _
                                                                  NStr(kyuyoInfoDR(0).NShikyubi).TrimEnd(), _
                                                                  5, _
                                                                  NStr(kyuyoMeisaiDR(i).NKoyouKbnID).TrimEnd(), _
                                                                  NStr(NInt(getShikyuHi())), _
                                                                  NStr(kyuyoMeisaiDR(i).NKanriID).TrimEnd())

                ' Mode 5 runs once per detail row, with that row's class, the selected month and
                ' its KanriID, and each employee result is merged into one dataset.
                Me.shainForList.Merge(Me.kintaiMeisaiOutputResultData.ShainProperty)

            Next

            'データセットオブジェクト生成
            Dim ds As New DataSet()
            ' Table order in ds is titles, employees, filtered details, attendance, paid leave,
            ' then basic info; the report receives these tables in this order.
            ds.Tables.Add(Me.titleNamesForList.Tables(0).Copy())

            ds.Tables.Add(Me.shainForList.Tables(0).Copy())

            ds.Tables.Add(kyuyoMeisaiRowTbl.Copy())

            ds.Tables.Add(Me.kyuyoKintaiData.Tables(0).Copy())
            ds.Tables.Add(Me.kyuyoYuukyuData.Tables(0).Copy())

            Dim oBasicInfoData As New NkyBasicInfoData()

            ' Only the first row is imported into a fresh basic-info set.
            oBasicInfoData.M_NkyBasicInfo.ImportRow(Me.NkyBasicInfoRow(0))

            ds.Tables.Add(oBasicInfoData.M_NkyBasicInfo.Copy())

            '*********************出力用CustomInfoオブジェクト取得*********************
            Dim customInfo As New NkyKintaiMeisaiOutputCustomInfo()


            customInfo.JigyoshoFrom = NStr(Me.cboJigyoshoCodeFrom.DBValue).TrimEnd()
            customInfo.JigyoshoTo = NStr(Me.cboJigyoshoCodeTo.DBValue).TrimEnd()
            customInfo.BukaCodeFrom = NStr(Me.cboBukaCodeFrom.DBValue).TrimEnd()
            customInfo.BukaCodeTo = NStr(Me.cboBukaCodeTo.DBValue).TrimEnd()
            customInfo.ShainFrom = NStr(Me.cboShainCodeFrom.DBValue).TrimEnd()
            customInfo.ShainTo = NStr(Me.cboShainCodeTo.DBValue).TrimEnd()

            ' The checked KanriIDs are passed to the report regardless of output mode.
            customInfo.SelectList = Me.GetKanriID()

            customInfo.ShikyuGetu = getShikyuHi()

            ' JikanKbn is set only when basic info has a table with at least one row; otherwise it
            ' stays unset.
            If 0 < Me.basicInfoData.Tables.Count AndAlso 0 < Me.basicInfoData.Tables(0).Rows.Count Then

                customInfo.JikanKbn = NStr(Me.basicInfoData.Tables(0).Rows(0)("JikanKbn"))

            End If

            '*********************出力用Shijiオブジェクト生成*********************
            Dim shiji As New PrintShijiDataInfo()

            ' Registers the dataset and conditions under the report key "NkyKintaiMeisaiEdit".
            shiji.Add("NkyKintaiMeisaiEdit", ds, customInfo)

            '   プログレスダイアログ閉じる
            progress.Close()
            progress.Dispose()
            ' Cleared so the Finally does not close the already disposed dialog a second time.
            progress = Nothing

            '*********************RDX実行*********************
            MyBase.ReportStartCallingAuto(shiji)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
            ' Return inside the Catch still runs the Finally, which closes the dialog.
            Return
        Finally
            If progress IsNot Nothing Then
                progress.Close()
                progress.Dispose()
                progress = Nothing
            End If
        End Try

    End Sub

#End Region

#Region " ページの初期化 "


    '*******************************************************************************
    '処理名  : ページの初期化
    '機能    : 支給月・雇用区分のプルダウンの設定を行う
    '返り値  :
    '補足事項:
    '*******************************************************************************
    Private Sub InitPage()

        '  (1)給与支給日を取得する
        Dim filterOfKyuyoShikyubi As String = "ShikyuKbnID = 0 AND Kai = 1"
        ' Sorting by Tsuki makes the dropdown ascend by month and makes row 0 the earliest month.
        Dim orderby As String = "Tsuki ASC"

        Dim kyuyoShirubiRow As DataRow() = Me.kyuyoShikyubiData.M_NkyKyuyoShikyubi.Select(filterOfKyuyoShikyubi, orderby)
        Dim kyuyoShirubiDR As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow() = kyuyoShirubiRow


        '支払月のデータがあるか判定する
        If (0 <> kyuyoShirubiDR.Length) Then

            ' initMonth defaults to the earliest month, and then each row with InputFlg set
            ' overwrites it, so the last flagged row in month order wins.
            Me.initMonth = NStr(kyuyoShirubiDR(0).NTsuki).TrimEnd()

            For index As Integer = 0 To kyuyoShirubiDR.Length - 1 Step 1

                If NBool(kyuyoShirubiDR(index).NInputFlg) Then
                    Me.initMonth = NStr(kyuyoShirubiDR(index).NTsuki).TrimEnd()
                End If

                If kyuyoShirubiDR(index).IsShikyubiNull() Then

                    Continue For

                Else

                    '支給月プルダウン追加
                    cboSikyuugetu.Items.Add(GetShiharaiTsuki(kyuyoShirubiDR(index).NTsuki).TrimEnd().PadLeft(2, " "c) _
                                            & GETUBUN _
                                            & SPACE _
                                            & getDateField(NStr(kyuyoShirubiDR(index).NShikyubi).TrimEnd(), 2).PadLeft(2, " "c) _
                                            & GETU _
                                            & getDateField(NStr(kyuyoShirubiDR(index).NShikyubi).TrimEnd(), 3).PadLeft(2, " "c) _
                                            & HISHIKYU)

                End If

            Next


            ' Selects the first entry that IsThisMonth matches to initMonth; if none matches, the
            ' selection is left unchanged.
            For index As Integer = 0 To cboSikyuugetu.Items.Count - 1 Step 1
                If IsThisMonth(cboSikyuugetu.Items(index).ToString()) Then
                    cboSikyuugetu.SelectedIndex = index
                    Exit For
                End If
            Next

        End If

        'データ初期化
        Dim service As New ServiceGateway.NkyKintaiMeisaiOutputBusinessLogicGW()

        '  (2)雇用区分を取得する
        Me.kintaiMeisaiOutputResultData = service.GetData(Me.UserContext, Me.initMonth, 2, Nothing, Nothing, Nothing)


        ' Same mode 2 call as the month-change handler, but keyed by initMonth instead of the
        ' dropdown text.
        Me.kyuyoInfoDataForList = Me.kintaiMeisaiOutputResultData.KoyoukbnInfoProperty

        ' Select() with no arguments returns every row in the table's own order.
        Dim infoClmnRow As DataRow() = Me.kyuyoInfoDataForList.Tables(0).Select()
        Dim infoClmnDataTbl As DataTable = Me.kyuyoInfoDataForList.Tables(0).Clone()

        '   雇用区分をクリア
        cboKoyoukubun.Items.Clear()

        '雇用区分プルダウン先頭行追加
        cboKoyoukubun.Items.Add(ALL)

        '雇用区分のデータがあるか判定する
        If (0 <> infoClmnRow.Length) Then

            For index As Integer = 0 To infoClmnRow.Length - 1 Step 1

                infoClmnDataTbl.ImportRow(infoClmnRow(index))
                ' Name is displayed and the ID is kept as Description, the same layout as the
                ' month-change handler.
                cboKoyoukubun.Items.Add(Nothing, _
                                                              NStr(infoClmnDataTbl.Rows(index)("KoyouKbnName")).TrimEnd(), _
                                                              NStr(infoClmnDataTbl.Rows(index)("KoyouKbnId")).TrimEnd())
            Next
        End If

        ' すべて is selected by default.
        cboKoyoukubun.SelectedIndex = 0

    End Sub

#End Region

#Region " 選択された従業員のSQL条件を取得 "

    '*******************************************************************************
    '処理名  : 選択された従業員のSQL条件を取得
    '機能    : 選択された従業員のSQL条件を取得
    '返り値  : 選択された従業員に該当するSQL条件
    '補足事項:
    '*******************************************************************************
    Private Function getSentakuListSqlStr() As String
        Dim sb As New StringBuilder

        ' Returns Nothing when no list is available, and then "" is returned.
        Dim sentakuArray As String() = GetKanriID()

        If sentakuArray Is Nothing Then
            Return ""
        End If

        Dim i As Integer
        For i = 0 To sentakuArray.Length - 1

            ' Every element except the last is followed by OR, e.g. {id1, id2} gives " KanriID =
            ' 'id1' OR  KanriID = 'id2'"; an empty array gives "".
            If i <> sentakuArray.Length - 1 Then
                sb.Append(" KanriID = '" & sentakuArray(i) & "' OR ")
            Else
                sb.Append(" KanriID = '" & sentakuArray(i) & "'")
            End If

        Next

        Return sb.ToString

    End Function

#End Region

#Region " 年月日から、その一部を取得する "
    '処理概要 : 引数にセットされた年月日から、指定した部分を取得する

    Private Function getDateField(ByVal srcDate As String, ByVal field As Integer) As String

        Dim srcDate_d As String
        Dim MatchDate_Month As String
        Dim MatchDate_Day As String

        If srcDate Is Nothing Then
            Return Nothing
        End If

        ' Only a 10-character value shaped yyyy/MM/dd is accepted, and anything else returns
        ' Nothing.
        If srcDate.Length <> 10 Then
            Return Nothing
        End If

        srcDate_d = srcDate
        ' Splitting on '/' gives year, month and day at indexes 0, 1 and 2.
        Dim srcDateArray As String() = srcDate_d.Split(CType("/", Char))

        If field = 1 Then
            Return srcDateArray(0)
        End If

        If field = 2 Then

            '******* 月
            MatchDate_Month = srcDateArray(1)

            '** zero巻き分(0x)の場合を考慮
            If MatchDate_Month.Length = 2 AndAlso MatchDate_Month.StartsWith("0") Then
                ' Strips one leading zero, e.g. month part "04" becomes "4"; the caller pads it
                ' back to width two with a space.
                Return MatchDate_Month.Substring(1)
            Else
                Return MatchDate_Month
            End If

        End If

        If field = 3 Then

            '******* 日
            MatchDate_Day = srcDateArray(2)

            '** zero巻き分(0x)の場合を考慮
            If MatchDate_Day.Length = 2 AndAlso MatchDate_Day.StartsWith("0") Then
                Return MatchDate_Day.Substring(1)
            Else
                Return MatchDate_Day
            End If

        End If

        ' Any field value other than 1, 2 or 3 returns Nothing.
        Return Nothing

    End Function

    Private Function IsThisMonth(ByVal item As String) As Boolean

        ' Compares the dropdown text against initMonth, using the 月分 suffix to locate the month.
        Return IsInitMonth(Me.initMonth, item, GETUBUN)

    End Function

#End Region

#Region "支給月情報を取得検索"

    Private Function getShikyuHi() As String

        Dim Shikyu As String
        ' Parses the month from the selected dropdown text using the 月分 suffix; F9 and the change
        ' handler turn it into an integer with NInt before filtering.
        Shikyu = GetShikyuTsuki(Me.cboSikyuugetu.DisplayText, GETUBUN)
        Return Shikyu

    End Function

#End Region

End Class
