' Builds the screen that prints the social insurance acquisition report, either for a date range
' or for selected employees, and hands the finished data sets to the preview logic. On load, the
' insurance master is read once and its first row's KenpoKbn picks one or two report groups. That
' value is kept in nkyHokenData and later decides how F9 splits the result rows. F9 checks the
' inputs, then fetches several data sets through the business-logic gateway by kind (1 to 5). It
' builds one five-table DataSet per report row and previews them in sequence. F6 only opens the
' print-style dialog.
Option Explicit On 

Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Report.Engine

Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports GrapeCity.Win.BaseGrid
Imports GrapeCity.Win.Input
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports System.Windows.Forms

''' <summary>
''' Output form whose F6 and F9 handlers are wired through the base class events. The report list
''' sheet it fills drives how many DataSets F9 produces.
''' </summary>
<ClassVersion("12.1.0")> Public Class frmNkyShahoShutokuOutput
    Inherits frmNkyOutputBase

#Region " 定数定義 "

    '定数宣言
    Const PRINT_GROUP_CODE As String = "NkyShahoShutokuMyNumber" '帳票グループコード   
    Const PRINT_GROUP_CODE_Kumiai As String = "NkyShahoShutokuKumiaiMyNumber" '帳票グループコード
    Const CLASS_NAME As String = "NkyShahoShutokuMyNumberEdit" 'クラスID
    Const CLASS_NAME_KUMIAI As String = "NkyShahoShutokuKumiaiMyNumberEdit" 'クラスID
    Const NKY_ERR_SHIKYUDATECOMPARE As String = "Nky_Err_ShutokuDateCompare" '資格取得日の範囲指定の大小チェック

    Const ID_ERR_NOTPRINTDATA As String = "ID_Err_NotPrintData" '印字対象なし

    Const STR_CONMA As String = ","
    Const STR_INYOUFU As String = "'"
    Const STR_KAKO_LEFT As String = "("
    Const STR_KAKO_RIGHT As String = ")"
    Const STR_FORMATYMD As String = "yyyyMMdd"
    Const BY_RANGE As String = "範囲指定"
    Const BY_PERSON As String = "個別指定"


#End Region

#Region "Enum"

#End Region

#Region "変数定義"

    ''' <summary>
    ''' 出力パラメータ（DB項目）
    ''' </summary>
    ''' <remarks></remarks>
    Dim dataNkyShahoShutokuOutputResultData As NkyShahoShutokuOutputResultData
    ''' <summary>
    ''' The fields below are filled by separate GetData calls in F9 and overwritten on every press,
    ''' so they only hold the last run's data.
    ''' </summary>
    Dim infoCmmKomonsakiInfoData As CmmKomonsakiInfoData
    Dim dataNkyOutputStyleData As NkyOutputStyleData
    ''' <summary>
    ''' Holds the non-union rows after the split in F9, and all result rows when KenpoKbn is not
    ''' "1".
    ''' </summary>
    Dim printNkyShahoShutokuOutputForPrint As New DataSet
    Dim printNkyShahoShutokuKumiaiOutputForPrint As New DataSet
    Dim printData As New DataSet
    Dim seletcustomInfo As New NkyCommonSelectCustomInfo
    Dim nkyJigyoshoData As New NkyJigyoshoData
    ''' <summary>
    ''' First loaded in SetOutputStyleInfo during form load. F9 reads M_NkyHoken(0) from it before
    ''' refreshing it, so the load must have run and row 0 must exist.
    ''' </summary>
    Dim nkyHokenData As New NkyHokenData

#End Region

#Region "プロパティ"

#End Region

#Region "メソッド "

#Region "フォームロード"


    ''' <summary>
    ''' Sets the initial input values and the report list. The progress dialog is released in the
    ''' Try and again in Finally, so an exception cannot leave it open.
    ''' </summary>
    Private Sub frmNkyShahoShutokuOutput_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim dialog As New JalnorexProgressDialog()
        Try
            'プログレスダイアログ
            dialog.UseWaitMessage = True
            dialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            dialog.Show(Me)

            '排他制御
            ExclusionRegist()

            '提出年月日、資格取得日は、システム日付の５日
            Dim today As DateTime = System.DateTime.Now

            dteTeishutsuBi.Value = today
            ' Leaves the day part of the submission date blank, so unless the user picks a day,
            ' TeishutsuBiDay is printed as an empty string.
            CType(dteTeishutsuBi.cmbDay, Combo).Value = Nothing

            ' The range starts five days back and spans one month. For example, if today is the
            ' 20th, From is the 15th and To is the 15th of next month.
            dteShikakuBiFrom.Value = today.AddDays(-5)
            dteShikakuBiTo.Value = today.AddDays(-5).AddMonths(1)

            '出力様式情報を設定する
            SetOutputStyleInfo()

            '呼び出し元FormIDを設定
            YobidasuMotoFormID = "frmNkyShahoShutokuOutput"
            '呼び出し元種類を設定（7:帳票アウトプット）
            YobidasuMotoType = "7"

            '個別指定時　社員一覧グリッドを作成
            SetShainListGrid()

            'プログレスダイアログを閉じる
            dialog.Close()
            dialog.Dispose()
            dialog = Nothing

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            '開放漏れ対策
            If Not dialog Is Nothing Then
                dialog.Close()
                dialog.Dispose()
                dialog = Nothing
            End If
        End Try
    End Sub

#End Region


#Region "ファンクションキー制御"

    ''' <summary>
    ''' Shows the style selection modally and disposes it afterwards. The returned DialogResult is
    ''' not used further.
    ''' </summary>
    Private Sub frmNkyShahoShutokuOutput_F6KeyDown() Handles Me.F6KeyDown
        Try
            '出力様式選択へ
            Dim oPrintStyleEntry As New frmNkyPrintStyleEntry
            Dim ret As DialogResult = FormController.Instance.ShowDialog(oPrintStyleEntry, Me, Nothing)
            oPrintStyleEntry.Dispose()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs validation, data fetch, the union/non-union split, the empty-result check and the
    ''' preview launch, in that order. Every validation failure exits before any data is requested.
    ''' </summary>
    Private Sub frmNkyShahoShutokuOutput_F9KeyDown() Handles Me.F9KeyDown

        Dim dialog As New JalnorexProgressDialog()
        Try
            'プログレスダイアログ
            dialog.UseWaitMessage = True
            dialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            dialog.Show(Me)

            '提出年月日が空になるバグ：ComboBoxに値が入っているが、DBValueに値が入らないため、
            'おそらくフォーカスが初期処理時に移らないため、Enter時の処理が走っていないと思われる
            'Enter時にしている処理を疑似的に行うようにする
            If ActiveControl.Name.Equals(Me.dteTeishutsuBi.Name) Then
                ' Clearing and restoring the inner active control replays the enter handling, so
                ' that DBValue is filled when F9 is pressed while the date control still has
                ' focus.
                Dim ctrl = Me.dteTeishutsuBi.ActiveControl
                Me.dteTeishutsuBi.ActiveControl = Nothing
                Me.dteTeishutsuBi.ActiveControl = ctrl
            End If

            '資格取得日の範囲指定のエラークリア
            dteShikakuBiTo.ClearError()

            '資格取得日の範囲指定FROM≦資格取得日の範囲指定TO
            Dim dtmShikakuKaishiYmd As String
            Dim dtmShikakuShuryoYmd As String

            If dteShikakuBiFrom.DBValue IsNot DBNull.Value Then
                ' Both bounds are formatted as zero-padded yyyyMMdd, so string order equals date
                ' order. A later day always gives a larger string.
                dtmShikakuKaishiYmd = Format(dteShikakuBiFrom.Value, STR_FORMATYMD)
            Else
                ' A blank bound falls back to the default string of the minimum or maximum date.
                ' It is not compared, because the check below needs both sides set, but it is
                ' still passed to GetData.
                dtmShikakuKaishiYmd = DateTime.MinValue.ToString()
            End If

            If dteShikakuBiTo.DBValue IsNot DBNull.Value Then
                dtmShikakuShuryoYmd = Format(dteShikakuBiTo.Value, STR_FORMATYMD)
            Else
                dtmShikakuShuryoYmd = DateTime.MaxValue.ToString()
            End If

            If dteShikakuBiFrom.DBValue IsNot DBNull.Value AndAlso _
                dteShikakuBiTo.DBValue IsNot DBNull.Value AndAlso _
                dtmShikakuKaishiYmd.CompareTo(dtmShikakuShuryoYmd) > 0 Then

                dteShikakuBiTo.SetError()
                dteShikakuBiTo.cmbYear.Focus()
                UIUtil.ShowMessage(UserContext, NKY_ERR_SHIKYUDATECOMPARE, "", "", "", "", "", "")
                Exit Sub
            End If

            '帳票グループコードの存在確認
            If Not ValidatedFormCode() Then
                Exit Sub
            End If

            '出力指示　個別指定時は選択中社員取得のチェック
            If BY_PERSON.Equals(NullReplace.NStr(cboOuputShiji.DBValue).TrimEnd()) Then
                If Not (ValidatedLstSentaku()) Then
                    Exit Sub
                End If
            End If

            Dim bl As New NkyShahoShutokuOutputBussinessLogicGW


            '共通項目取得
            dataNkyOutputStyleData = bl.GetData(UserContext, 1, Nothing, Nothing, Nothing, Nothing, False).OutputStyleData

            '画面項目をセット
            seletcustomInfo.Kobetsu = NullReplace.NStr(cboOuputShiji.DBValue).TrimEnd()
            seletcustomInfo.JigyoshoFrom = NullReplace.NStr(cboJigyoshoCodeFrom.DBValue).TrimEnd()
            seletcustomInfo.JigyoshoTo = NullReplace.NStr(cboJigyoshoCodeTo.DBValue).TrimEnd()
            seletcustomInfo.BukaCodeFrom = NullReplace.NStr(cboBukaCodeFrom.DBValue).TrimEnd()
            seletcustomInfo.BukaCodeTo = NullReplace.NStr(cboBukaCodeTo.DBValue).TrimEnd()
            seletcustomInfo.ShainFrom = NullReplace.NStr(cboShainCodeFrom.DBValue).TrimEnd()
            seletcustomInfo.ShainTo = NullReplace.NStr(cboShainCodeTo.DBValue).TrimEnd()

            seletcustomInfo.SelectList = GetKanriID()


            '出力様式情報のチェック時、グルーピング処理を行う場合要素を1にする
            Dim groupFlg As Boolean = False

            For rowcnt As Integer = 0 To dataNkyOutputStyleData.Tables(0).Rows.Count - 1
                If "014".Equals(dataNkyOutputStyleData.Tables(0).Rows(rowcnt)("OutputStyleCode")) _
                    AndAlso "1".Equals(dataNkyOutputStyleData.Tables(0).Rows(rowcnt)("OutputStyleKbn")) Then
                    groupFlg = True
                End If
            Next

            '条件未指定時もグルーピング制御を行う
            If Not groupFlg And Not cboJigyoshoCodeFrom.DBValue Is DBNull.Value Or Not cboJigyoshoCodeTo.DBValue Is DBNull.Value Then
                groupFlg = True
            End If

            ' Kind 2 returns the print rows for the screen filters, the selected management IDs,
            ' the date bounds and the grouping flag.
            dataNkyShahoShutokuOutputResultData = bl.GetData(UserContext, 2, seletcustomInfo, Nothing, _
                                                                        dtmShikakuKaishiYmd, _
                                                                        dtmShikakuShuryoYmd, _
                                                                        groupFlg)

            printNkyShahoShutokuOutputForPrint = dataNkyShahoShutokuOutputResultData.NkyShahoShutokuOutputDataForPrint

            '印字情報(開始終了年月月を取得)
            Dim printInfo As New NkyShahoShutokuOutputCustomInfo

            printInfo.TeishutsuBiEra = NullReplace.NStr(CType(dteTeishutsuBi.cmbEra, Combo).Value)
            printInfo.TeishutsuBiYear = NullReplace.NStr(CType(dteTeishutsuBi.cmbYear, Combo).Value)
            printInfo.TeishutsuBiMonth = NullReplace.NStr(CType(dteTeishutsuBi.cmbMonth, Combo).Value)
            printInfo.TeishutsuBiDay = NullReplace.NStr(CType(dteTeishutsuBi.cmbDay, Combo).Value)
            printInfo.JigyoshoFrom = NullReplace.NStr(cboJigyoshoCodeFrom.DBValue).TrimEnd()
            printInfo.JigyoshoTo = NullReplace.NStr(cboJigyoshoCodeTo.DBValue).TrimEnd()
            printInfo.KumiaiAddressOutputKbn = optKumiaiAddressOutputYes.Checked
            printInfo.MyNumberKbn = NullReplace.NInt(GetMyNumberKbnSelect)


            ' Builds the My Number list from the rows before any split, so it covers both union
            ' and non-union rows.
            printInfo.MyNumberList = CreateShainMyNumberList2(printNkyShahoShutokuOutputForPrint)

            '出力データの設定を行う
            Dim PrintDataList As New List(Of DataSet)
            If nkyHokenData.M_NkyHoken(0).KenpoKbn.Equals("1") Then
                ' With KenpoKbn "1", the rows are split into two sets. The copy loses ResultKind
                ' endings 1 and 4, and the original loses endings 2 and 5. ToList is taken first
                ' because removing rows while enumerating the table would break the enumeration.
                printNkyShahoShutokuKumiaiOutputForPrint = printNkyShahoShutokuOutputForPrint.Copy()

                printNkyShahoShutokuKumiaiOutputForPrint.Tables(0).AsEnumerable.Where(Function(r1) (NullReplace.NStr(r1("ResultKind")).EndsWith("1") OrElse _
                                                              NullReplace.NStr(r1("ResultKind")).EndsWith("4"))).ToList().ForEach(Sub(r2) printNkyShahoShutokuKumiaiOutputForPrint.Tables(0).Rows.Remove(r2))

                printNkyShahoShutokuOutputForPrint.Tables(0).AsEnumerable.Where(Function(r1) (NullReplace.NStr(r1("ResultKind")).EndsWith("2") OrElse _
                                                              NullReplace.NStr(r1("ResultKind")).EndsWith("5"))).ToList().ForEach(Sub(r2) printNkyShahoShutokuOutputForPrint.Tables(0).Rows.Remove(r2))

                ' The list order (union first, then non-union) must match the row order of
                ' ReportListSheet, because the loop below pairs them by index i.
                PrintDataList.Add(printNkyShahoShutokuKumiaiOutputForPrint)
                PrintDataList.Add(printNkyShahoShutokuOutputForPrint)
            Else
                PrintDataList.Add(printNkyShahoShutokuOutputForPrint)
            End If

            ' Checked after the split, since CheckResult counts the rows of each split set.
            If CheckResult() = False Then
                '結果がゼロ件の場合
                UIUtil.ShowMessage(UserContext, ID_ERR_NOTPRINTDATA, "", "", "", "", "", "")
                Exit Sub
            End If

            '会社情報取得利用
            infoCmmKomonsakiInfoData = bl.GetData(UserContext, 3, Nothing, Nothing, Nothing, Nothing, False).FurikomiBankData

            '事業所情報取得
            nkyJigyoshoData = bl.GetData(UserContext, 4, Nothing, Nothing, Nothing, Nothing, False).JigyosyoData

            '保険マスタヘッダ取得
            nkyHokenData = bl.GetData(UserContext, 5, Nothing, Nothing, Nothing, Nothing, False).hokenDdata

            ' Each report row gets its own DataSet in a fixed table order: style, print rows,
            ' company, office, insurance. Tables are copied because a DataTable already owned by
            ' one DataSet cannot be added to another. ReportListSheet must not have more rows than
            ' PrintDataList.
            Dim printInfoList As New PrintShijiDataInfo
            For i As Integer = 0 To ReportListSheet.Rows.Count - 1
                Dim printData As New DataSet

                printData.Tables.Add(dataNkyOutputStyleData.Tables(0).Copy())
                printData.Tables.Add(PrintDataList.Item(i).Tables(0).Copy())
                printData.Tables.Add(infoCmmKomonsakiInfoData.Tables(0).Copy())
                printData.Tables.Add(nkyJigyoshoData.Tables(0).Copy())
                printData.Tables.Add(nkyHokenData.Tables(0).Copy())


                printInfoList.Add(NullReplace.NStr(ReportListSheet.Item(0, i).Value), printData, printInfo)
            Next


            ' The dialog is closed before previews start and set to Nothing, so Finally does not
            ' close it twice.
            dialog.Close()
            dialog.Dispose()
            dialog = Nothing

            '帳票様式が選択時：プレビュー自動呼び出し（複数時は繰り返し呼び出し）
            ReportStartCallingAuto(printInfoList)


        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            '開放漏れ対策
            If Not dialog Is Nothing Then
                dialog.Close()
                dialog.Dispose()
                dialog = Nothing
            End If
        End Try

    End Sub

#End Region
    ''' <summary>
    ''' Returns False only when at least one report has a count above zero and every report is
    ''' either not counted or has no rows. For example, with KenpoKbn "1", union count 1 with 0 rows
    ''' and non-union count 0 gives False. Union count 1 with 3 rows gives True. Both counts 0 gives
    ''' True. Otherwise, False only when the single report is counted but has no rows.
    ''' </summary>
    Private Function CheckResult() As Boolean
        If nkyHokenData.M_NkyHoken(0).KenpoKbn.Equals("1") Then
            If (ReportListSheet(CLASS_NAME_KUMIAI, ColumnShurui.Maisu) <> 0 OrElse ReportListSheet(CLASS_NAME, ColumnShurui.Maisu) <> 0) AndAlso _
                (ReportListSheet(CLASS_NAME_KUMIAI, ColumnShurui.Maisu) <= 0 OrElse printNkyShahoShutokuKumiaiOutputForPrint.Tables(0).Rows.Count <= 0) AndAlso _
                (ReportListSheet(CLASS_NAME, ColumnShurui.Maisu) <= 0 OrElse printNkyShahoShutokuOutputForPrint.Tables(0).Rows.Count <= 0) Then
                Return False
            End If
        ElseIf ReportListSheet(CLASS_NAME, ColumnShurui.Maisu) > 0 AndAlso printNkyShahoShutokuOutputForPrint.Tables(0).Rows.Count = 0 Then
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' 出力様式情報をセットする
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetOutputStyleInfo()
        ' Kind 5 returns the insurance master. Its first row decides whether both report groups
        ' are listed.
        Dim bl As New NkyShahoShutokuOutputBussinessLogicGW
        nkyHokenData = bl.GetData(UserContext, 5, Nothing, Nothing, Nothing, Nothing, False).hokenDdata

        If nkyHokenData.M_NkyHoken(0).KenpoKbn.Equals("1") Then
            '帳票グループコード,クラスIDをセット
            GetReportList(PRINT_GROUP_CODE_Kumiai, PRINT_GROUP_CODE)
        Else
            '帳票グループコード,クラスIDをセット
            GetReportList(PRINT_GROUP_CODE)
            ' Without the union report, the union address option is hidden and the note label is
            ' moved up 23 pixels to fill the gap.
            gpbKumiaiAddressOutput.Visible = False
            lblMyNumberHosoku.Location = New Point(lblMyNumberHosoku.Location.X, lblMyNumberHosoku.Location.Y - 23)
        End If
    End Sub

#End Region

End Class
