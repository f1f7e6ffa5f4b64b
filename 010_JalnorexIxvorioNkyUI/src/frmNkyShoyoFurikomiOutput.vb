' Prints bonus transfer request forms for the bank transfer amounts of a chosen bonus round. On
' load, the form fetches the bonus payment date and transfer bank master data through the gateway
' in mode 1. It fills the bonus round combo and the From/To bank combos from that data and
' prepares the report list. On F9 it checks the date and bank ranges and calls EditSeachParamet,
' which fetches the print rows through the gateway in mode 2. EditAccountData then adds the
' per-account amount columns and drops rows with a zero amount, and a copy of the table goes to
' the report engine. The lists kailist, bankCodeFrom and bankCodeTo hold values at the same index
' as their combo's items, so every SelectedIndex lookup relies on that alignment.
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Data.JalnorexAppDataSet
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Message
Imports Jalnorex.Ixvorio.Framework.Report
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data


Public Class frmNkyShoyoFurikomiOutput

#Region " 定数 "

    '更新処理区分用定数
    Private Const ACTION_KBN_1 As Integer = 1
    Private Const ACTION_KBN_2 As Integer = 2
    '値設定用定数
    Private Const INPUT_FLG As Boolean = True

    '表示用文字列定数
    Private Const STR_KAI As String = "回"
    Private Const STR_SPACE As String = "　"
    Private Const STR_GETU As String = "月"
    Private Const STR_NEN As String = "年"
    Private Const STR_SPACE_HANKAKU As String = " "

    Private Const STR_KYUYOSHOYOFLG As String = "2"             '給与賞与フラグ 賞与

#End Region

#Region " メンバー変数 "

    '検索結果格納用
    Private nkyShoyoFurikomiOutputResultData As NkyShoyoFurikomiOutputResultData

    '支給日CSVデータ格納用
    Private nkyShoyoShikyubiData As NkyShoyoShikyubiData

    '振込銀行CSVデータ格納用
    Private nkyFurikomiBankData As NkyFurikomiBankData

    '帳票用データ
    Private shoyoInfoDataForPrint As New DataSet

    '金融機関コンボボックス項目
    Private bankCodeFrom As New ArrayList
    ''' <summary>
    ''' Each entry is the trimmed bank code for the combo item at the same index. Index 0 is the
    ''' blank entry that GetCboGinkou adds first, so SelectedIndex can be used directly.
    ''' </summary>
    Private bankCodeTo As New ArrayList

    'タイトルバーに表示する「賞与回」を制御するフィールド
    Private initKai As String

    '自動計算用
    Private kailist As New ArrayList
    ''' <summary>
    ''' Filled by GetCboSikyuKai in the same order as the cboSikyuKai items, so
    ''' kailist(cboSikyuKai.SelectedIndex) gives the bonus round of the selected item.
    ''' </summary>
    Private shikyubiList As New ArrayList
    Private mdateUtil As New DateUtil
    Private jpEra As JapaneseEra = Nothing

    ''' <summary>
    ''' Set to True by F9 and read by EditSeachParamet; no shown code resets it to False.
    ''' </summary>
    Private checkFlag As Boolean = False

#End Region

#Region " コンストラクタ "

    '************************************************************************************* 
    '機能：コンストラクタ
    '機能説明:フォームオープン時の処理を行う。
    '<機能呼出先> 
    '   なし
    '*************************************************************************************
    Public Sub New()

        '----------------------------------------------------------
        'このメソッドは Windows フォーム デザイナで必要です。
        '----------------------------------------------------------
        InitializeComponent()

    End Sub

#End Region

#Region " フォームロードイベント "
    ''' <summary>
    ''' Loads the master data first and only then builds the combos, because InitPage reads
    ''' nkyShoyoShikyubiData and nkyFurikomiBankData, which are set just after the mode 1 call.
    ''' </summary>
    Private Sub frmNkyShoyoFurikomiOutput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim processingDialog As New JalnorexProgressDialog
        Try
            processingDialog.UseWaitMessage = True
            processingDialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            processingDialog.Show(Me)

            '排他をかける
            ExclusionRegist()

            '****************************************
            '* ビジネスロジック層(初期情報の取得)の呼び出し
            '****************************************
            Dim bl As New NkyShoyoFurikomiOutputBusinessLogicGW

            ' Mode 1 with every filter set to Nothing requests the initial data only. The result
            ' carries the two master tables read below, and mode 2 in EditSeachParamet returns the
            ' print rows instead.
            nkyShoyoFurikomiOutputResultData = bl.GetData( _
                                UserContext, _
                                1, _
                                Nothing, _
                                Nothing, _
                                Nothing, _
                                Nothing, _
                                Nothing, _
                                Nothing _
                                )

            nkyShoyoShikyubiData = nkyShoyoFurikomiOutputResultData.ShoyoShikyubiData
            nkyFurikomiBankData = nkyShoyoFurikomiOutputResultData.FurikomiBankData

            '****************************************
            '* 画面項目の設定
            '****************************************
            'ドロップダウンリスト、日付エディタの設定
            InitPage()

            '****************************************
            '* 画面制御情報の設定
            '****************************************
            YobidasuMotoFormID = "frmNkyShoyoFurikomiOutput"
            YobidasuMotoType = "6"

            '賞与回から帳票名を取得
            If Me.cboSikyuKai.SelectedIndex <> -1 Then
                ' Runs only when GetCboSikyuKai preselected a round; otherwise ShikyuKai is left
                ' as it was.
                ShikyuKai = NullReplace.NInt(kailist(cboSikyuKai.SelectedIndex))
            End If
            Me.GetReportList(New String() {"NkyFurikomiIrai"})

            '帳票名の設定
            ChangeReportName("NkyFurikomiIraiEdit") = "賞与振込依頼書"

            '処理区分一覧の設定
            SetShainListGrid()

            ' Closed on the success path and set to Nothing so the Finally block skips it. On an
            ' exception the Finally block does the closing.
            processingDialog.Close()
            processingDialog.Dispose()
            processingDialog = Nothing
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            If Not processingDialog Is Nothing Then
                processingDialog.Close()
                processingDialog.Dispose()
                processingDialog = Nothing
            End If
        End Try

    End Sub
#End Region

#Region " F9イベント "

    '<機能呼出元> 
    '  名称:各コントロール                  説明:各コントロールのF9KeyDownイベント
    '<機能呼出先> 
    '   なし 
    Private Sub frmNkyShoyoFurikomiOutput_F9KeyDown() Handles MyBase.F9KeyDown
        ' Validates the screen, fetches and edits the print data, then hands a copy to the print
        ' instruction screen. Every failed check shows a message and returns, and the Finally
        ' block closes the progress dialog.
        Dim processingDialog As New JalnorexProgressDialog
        Try
            processingDialog.UseWaitMessage = True
            processingDialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            processingDialog.Show(Me)
            checkFlag = True

            '日付範囲チェック用に取得（ミリ秒まで一致）
            Dim dateFrom As DateTime = txtKobetuSikyubiFrom.Value
            Dim dateTo As DateTime = txtKobetuSikyubiTo.Value

            '個別支給日のエラーを設定
            txtKobetuSikyubiFrom.ClearError()
            txtKobetuSikyubiTo.ClearError()
            optGinkoFrom.ClearError()
            optGinkoTo.ClearError()

            '*******フォーマットチェック処理**************
            'なし

            '*******ファイル存在チェック処理**************
            'なし

            '****************************************
            '* B)検索パラメータの編集処理
            '****************************************
            '金融機関コードが無選択の時を考慮
            Dim codeFrom As String
            ' Index -1 (nothing chosen) and index 0 (the blank entry) both give String.Empty, and
            ' the range check treats that as no bound.
            If -1 = optGinkoFrom.SelectedIndex Then
                codeFrom = String.Empty
            Else
                codeFrom = NullReplace.NStr(bankCodeFrom(optGinkoFrom.SelectedIndex))
            End If

            Dim codeTo As String
            If -1 = optGinkoTo.SelectedIndex Then
                codeTo = String.Empty
            Else
                codeTo = NullReplace.NStr(bankCodeTo(optGinkoTo.SelectedIndex))
            End If

            '****************************************
            '* 入力チェック(アプリケーション検証)
            'チェック内容 --------------------------
            '個別支給日
            '   FromがToを超えていないか？
            '金融機関コード
            '   金融機関コードのFromがToを超えていないか
            '****************************************
            If Not txtKobetuSikyubiFrom.DBValue Is DBNull.Value AndAlso Not txtKobetuSikyubiTo.DBValue Is DBNull.Value AndAlso dateFrom.CompareTo(dateTo) > 0 Then
                '個別支給日でFromがToを超えている場合
                txtKobetuSikyubiTo.SetError()
                txtKobetuSikyubiTo.cmbYear.Focus()
                UIUtil.ShowMessage(UserContext, _
                                   "Nky_Err_ShikyuDateCompare")
                Return
            End If
            ' The check runs only when both ends are set. For example, From "0005" and To "0001"
            ' give CompareTo > 0, so both combos are marked and the From combo gets focus.
            If Not String.Empty.Equals(codeFrom) AndAlso _
               Not String.Empty.Equals(codeTo) AndAlso _
               codeFrom.CompareTo(codeTo) > 0 Then
                optGinkoFrom.SetError()
                optGinkoTo.SetError()
                optGinkoFrom.Focus()
                UIUtil.ShowMessage(UserContext, _
                                  "Nky_Err_GinkoCodeCompare")
                Return
            End If

            ' Empty text means no bonus round could be listed or chosen. Without this check,
            ' kailist(SelectedIndex) in EditSeachParamet would fail.
            If cboSikyuKai.DisplayText = "" Then
                UIUtil.ShowMessage(UserContext, _
                                   "ID_Err_NotPrintData")
                Return
            End If

            '****************************************
            '* 分岐パラメータの編集処理
            'チェック内容 --------------------------
            '分岐パラメータ選択が個別支給日のとき
            '   選択リストに項目が存在するかチェック
            '****************************************
            If EditSeachParamet() Then
                ' True means EditSeachParamet stopped before fetching data; F9 then ends without a
                ' message of its own.
                Return
            End If

            '****************************************
            '* C)対象データの存在チェック処理
            '****************************************
            If Not checkResult() Then
                ' checkResult tests the freshly fetched table. The row count is checked again
                ' after EditAccountData because that method deletes zero-amount rows.
                UIUtil.ShowMessage(UserContext, _
                                   "ID_Err_NotPrintData")
                Return
            End If

            '****************************************
            '* D)帳票用データの編集処理
            '****************************************
            EditAccountData()

            If shoyoInfoDataForPrint.Tables(0).Rows.Count = 0 Then
                UIUtil.ShowMessage(UserContext, _
                                   "ID_Err_NotPrintData")
                Return
            End If

            '****************************************
            '* E)個人情報セキュリティ対策
            '****************************************
            'データセットのコピーを生成
            Dim dsCopy As New DataSet
            ' DataTable.Copy copies both schema and rows, so the report gets a table separate from
            ' shoyoInfoDataForPrint.
            dsCopy.Tables.Add(shoyoInfoDataForPrint.Tables(0).Copy)

            '****************************************
            '* (1)帳票制御データに設定する内容
            '****************************************
            Dim customInfo As New NkyFurikomiIraiOutputCustomInfo
            '帳票制御データ(発行元事業所TEL)設定
            customInfo.KomonsakiTel1 = UserContext.KomonsakiTel1
            customInfo.Kyuyoshoyoflg = STR_KYUYOSHOYOFLG             '帳票印字用の給与賞与フラグを設定(画面には出さない)

            '****************************************
            '* (2)出力パラメータの設定
            '****************************************
            Dim dataInf As New PrintShijiDataInfo
            ' The report ID here must match the name set with ChangeReportName during load.
            dataInf.Add("NkyFurikomiIraiEdit", dsCopy, customInfo)
            ' The dialog is closed before printing starts and set to Nothing so the Finally block
            ' does not close it twice.
            processingDialog.Close()
            processingDialog.Dispose()
            processingDialog = Nothing
            '****************************************
            '* F)印刷指示機能の呼び出し
            '****************************************
            MyBase.ReportStartCallingAuto(dataInf)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            If Not processingDialog Is Nothing Then
                processingDialog.Close()
                processingDialog.Dispose()
                processingDialog = Nothing
            End If
        End Try

    End Sub
#End Region

#Region " 自動計算処理（支給日の設定） "

    '****************************************
    '* 機能      :支給回コンボリストの値が変ったときに社員一覧を再設定する。
    '****************************************
    Private Sub cboSikyuKai_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSikyuKai.SelectedIndexChanged
        Try
            '****************************************
            '* 画面制御情報の設定
            '****************************************
            YobidasuMotoFormID = "frmNkyShoyoFurikomiOutput"
            YobidasuMotoType = "6"
            ' Re-reads the round from kailist so ShikyuKai follows the combo before the employee
            ' grid is rebuilt.
            ShikyuKai = NullReplace.NInt(kailist(cboSikyuKai.SelectedIndex))

            '前コードの社員一覧がある場合は再設定
            SetShainListGrid()

        Catch ex As Exception
            ' 例外が発生した時の処理
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            ' Redraw is set back to True whether or not the grid rebuild throws.
            shtShain.Redraw = True
        End Try
    End Sub
#End Region

#Region "◆◆◆ 補助処理 ◆◆◆"

#Region " 画面初期化 "

    '<機能説明> 
    '   初期画面項目の設定を行います。
    '<機能呼出元> 
    '  名称:frmNkyShoyoFurikomiOutput_Load   説明:フォームロード 
    '<機能呼出先> 
    '   なし
    Private Sub InitPage()
        ' Both combos are built from master data loaded in mode 1, so InitPage must run after that
        ' call.
        GetCboSikyuKai()
        GetCboGinkou()

    End Sub
#End Region

#Region " 銀行コード一覧設定 "

    '****************************************
    '* 機能:金融機関コードを表示する
    '****************************************
    Private Sub GetCboGinkou()

        'CSVデータから、ソート処理を行い銀行一覧を表示する
        Dim selectSortExpression As String = "BankCode Asc, ShitenCode Asc "
        ' An empty filter selects every bank row, sorted by bank code and then branch code.
        Dim selectRows As DataRow() = nkyFurikomiBankData.M_NkyFurikomiBank.Select(String.Empty, selectSortExpression)
        Dim fibKekka() As NkyFurikomiBankData.M_NkyFurikomiBankRow = _
                 DirectCast(selectRows, NkyFurikomiBankData.M_NkyFurikomiBankRow())
        ' Clone gives an empty table with the same schema. Importing rows in sorted order keeps
        ' newTable.Rows(i) equal to fibKekka(i).
        Dim newTable As DataTable = nkyFurikomiBankData.Tables(0).Clone()

        ' With no bank rows, both combos and both code lists stay empty, and the blank entry is
        ' not added either.
        If 0 <> fibKekka.Length Then

            '空白の銀行コードを設定
            bankCodeFrom.Add(String.Empty)
            bankCodeTo.Add(String.Empty)

            optGinkoFrom.Items.Add(String.Empty)
            optGinkoTo.Items.Add(String.Empty)

            Dim i As Integer
            For i = 0 To fibKekka.Length - 1
                Dim displayStr As String
                ' For example, BankCode "0001 " and ShitenCode "123" produce "0001123", followed
                ' by a space, the trimmed bank name, a space and the branch name.
                newTable.ImportRow(fibKekka(i))
                '銀行コード＋支店コード＋銀行名＋支店名を設定
                displayStr = Trim(NullReplace.NStr(newTable.Rows(i).Item("BankCode"))) & _
                                  NullReplace.NStr(newTable.Rows(i).Item("ShitenCode")) & _
                                  " " & _
                                  Trim(NullReplace.NStr(newTable.Rows(i).Item("BankName"))) & _
                                  " " & _
                                  NullReplace.NStr(newTable.Rows(i).Item("ShitenName"))
                '配列に格納
                bankCodeFrom.Add(NullReplace.NStr(newTable.Rows(i).Item("BankCode")).TrimEnd())
                ' Only the bank code is stored, not the branch code, so all branches of one bank
                ' share a value and the F9 range check compares bank codes only.
                bankCodeTo.Add(NullReplace.NStr(newTable.Rows(i).Item("BankCode")).TrimEnd())

                'コンボボックス表示
                optGinkoFrom.Items.Add(displayStr)
                optGinkoTo.Items.Add(displayStr)
            Next
        End If
    End Sub
#End Region

#Region " 賞与回数計算処理 "

    ''****************************************
    ''* 機能:賞与支給回コンボをセットします。
    ''****************************************
    Private Sub GetCboSikyuKai()
        YobidasuMotoFormID = "frmNkyShoyoFurikomiOutput"
        YobidasuMotoType = "6"

        ' Only rows with ShikyuKbnID 0 and Tsuki 0 are listed, in ascending Kai order.
        Dim selectCondition As String = " ShikyuKbnID = 0 AND Tsuki = 0"

        Dim selectSortExpression As String = " Kai ASC "
        Dim selectRows As DataRow() = nkyShoyoShikyubiData.M_NkyShoyoShikyubi.Select(selectCondition, selectSortExpression)
        Dim ssKekka() As NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow = _
                 DirectCast(selectRows, NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow())
        Dim newTable As DataTable = nkyShoyoShikyubiData.Tables(0).Clone()

        ' initKai starts as the first (lowest) Kai. Any listed row whose InputFlg is true then
        ' overwrites it, so the last such row wins.
        If 0 <> ssKekka.Length Then

            '初期処理区分を設定
            initKai = NullReplace.NStr(selectRows(0).Item("Kai"))

            Dim IndexCnt As Integer
            For IndexCnt = 0 To ssKekka.Length - 1
                newTable.ImportRow(ssKekka(IndexCnt))

                ' Rows without a payment date are skipped entirely, which keeps kailist,
                ' shikyubiList and the combo items aligned index for index.
                If newTable.Rows(IndexCnt).Item("Shikyubi") IsNot DBNull.Value Then

                    If NullReplace.NBool(newTable.Rows(IndexCnt).Item("InputFlg")) Then
                        '入力フラグが「１」なら初期対象賞与回として設定
                        initKai = NullReplace.NStr(newTable.Rows(IndexCnt).Item("Kai"))
                    End If

                    '西暦を和暦に変換
                    jpEra = mdateUtil.ToJapaneseEra(CDate(NullReplace.NStr(newTable.Rows(IndexCnt).Item("Shikyubi"))))

                    '支給回選択イベント用に賞与回数と支給日をマスターから取得
                    kailist.Add(NullReplace.NStr(newTable.Rows(IndexCnt).Item("Kai")))
                    shikyubiList.Add(NullReplace.NStr(newTable.Rows(IndexCnt).Item("Shikyubi")))

                    Me.cboSikyuKai.Items.Add(NkyCommon.ShoyoShikyuKai(NullReplace.NStr(newTable.Rows(IndexCnt).Item("Kai")), CDate(newTable.Rows(IndexCnt).Item("Shikyubi"))))
                End If
            Next
            Dim index As Integer
            For index = 0 To cboSikyuKai.Items.Count - 1
                ' Selects the first item, in ascending Kai order, whose text contains initKai
                ' followed by "回"; if none matches, nothing is selected.
                If IsThisKai(cboSikyuKai.Items(index).ToString()) Then
                    '初期表示を行う
                    cboSikyuKai.SelectedIndex = index
                    Exit For
                End If
            Next
        End If
    End Sub

    Private Function IsThisKai(ByVal item As String) As Boolean
        ' A match at position 0 is treated the same as no match (-1), so the round text must
        ' appear after the start of the item text.
        If 0 < item.IndexOf(initKai & "回") Then
            Return True
        End If
        Return False
    End Function

#End Region

#Region " 検索パラメータの編集処理 "

    '<機能説明> 
    '検索条件を編集し、ビジネスロジック層から 
    '帳票用データを取得します。
    '<機能呼出元> 
    '  名称:frmNkyShoyoFurikomiOutput_F9KeyDown   説明:出力処理 
    '<機能呼出先> 
    '   なし
    Private Function EditSeachParamet() As Boolean

        ' Assumes an item is selected; F9 has already rejected an empty combo text before calling
        ' this method.
        Dim strKai As String = NullReplace.NStr(kailist(cboSikyuKai.SelectedIndex))

        '分岐パラメータが個別支給日の時
        If checkFlag AndAlso "2".Equals(NullReplace.NStr(CType(cboOuputShiji.SelectedItem, GrapeCity.Win.Input.ListItemBase).Value)) Then

            '選択リストに項目があるかチェック、なければtrue.
            If Not ValidatedLstSentaku() Then
                ' Returning True tells F9 to stop before any data is fetched; a False result from
                ' ValidatedLstSentaku ends the method here.
                Return True
            End If
        End If

        If "2".Equals(NullReplace.NStr(CType(cboOuputShiji.SelectedItem, GrapeCity.Win.Input.ListItemBase).Value)) Then
            If Not ValidatedLstSentaku() Then
                Return True
            End If
        End If

        '個別支給日の値を文字列で取得
        Dim kobetsuShikyubiFrom As String

        '日付がDBNullか否かで文字列に代入する値を決定
        If txtKobetuSikyubiFrom.DBValue Is DBNull.Value Then
            kobetsuShikyubiFrom = String.Empty
        Else
            ' An empty string stands for no bound. Otherwise DateTime.ToString gives text in the
            ' current culture's format.
            kobetsuShikyubiFrom = txtKobetuSikyubiFrom.Value.ToString
        End If

        Dim kobetsuShikyubiTo As String

        '日付がDBNullか否かで文字列に代入する値を決定
        If txtKobetuSikyubiTo.DBValue Is DBNull.Value Then
            kobetsuShikyubiTo = String.Empty
        Else
            kobetsuShikyubiTo = txtKobetuSikyubiTo.Value.ToString
        End If

        '金融機関コードが無選択の時を考慮
        Dim codeFrom As String
        If -1 = optGinkoFrom.SelectedIndex Then
            codeFrom = String.Empty
        Else
            codeFrom = NullReplace.NStr(bankCodeFrom(optGinkoFrom.SelectedIndex))
        End If

        Dim codeTo As String
        If -1 = optGinkoTo.SelectedIndex Then
            codeTo = String.Empty
        Else
            codeTo = NullReplace.NStr(bankCodeTo(optGinkoTo.SelectedIndex))
        End If

        Dim commonCustom As New NkyCommonSelectCustomInfo
        With commonCustom

            '分岐パラメータの設定
            .Kobetsu = NullReplace.NStr((CType(cboOuputShiji.SelectedItem, GrapeCity.Win.Input.ListItemBase).Value))                       '分岐パラメータ
            '念のため施設コードを不明コードから空文字に変換   ※落としたパラメータは不明コードとなるため
            .JigyoshoFrom = NullReplace.NStr(cboJigyoshoCodeFrom.DBValue)                               '事業所コードFrom
            .JigyoshoTo = NullReplace.NStr(cboJigyoshoCodeTo.DBValue)                                   '事業所コードTo
            .BukaCodeFrom = NullReplace.NStr(cboBukaCodeFrom.DBValue)                                   '部課コードFrom
            .BukaCodeTo = NullReplace.NStr(cboBukaCodeTo.DBValue)                                       '部課コードTo
            .ShainFrom = NullReplace.NStr(cboShainCodeFrom.DBValue)                                     '社員コードFrom
            .ShainTo = NullReplace.NStr(cboShainCodeTo.DBValue)                                         '社員コードTo
            .SelectList = GetKanriID()
        End With

        '****************************************
        '* ビジネスロジック層(対象者一覧)の呼び出し
        '****************************************
        Dim gw As New NkyShoyoFurikomiOutputBusinessLogicGW
        ' Mode 2 passes the round, the date and bank ranges and the filter info, and replaces the
        ' result held since load.
        nkyShoyoFurikomiOutputResultData = gw.GetData( _
                                                   UserContext, _
                                                   2, _
                                                   commonCustom, _
                                                   strKai, _
                                                   kobetsuShikyubiFrom, _
                                                   kobetsuShikyubiTo, _
                                                   codeFrom, _
                                                   codeTo _
                                                  )

        ' Replaced on every F9, so EditAccountData always works on the table just fetched.
        shoyoInfoDataForPrint = nkyShoyoFurikomiOutputResultData.ShoyoFurikomiOutputDataForPrint

        Return False

    End Function

#End Region

#Region " 対象データチェック "
    '<機能説明> 
    'データセットの存在チェックを行う。
    '<機能呼出元> 
    '  名称:frmNkyShoyoFurikomiOutput_F9KeyDown   説明:出力処理
    '<機能呼出先> 
    '   なし
    Private Function checkResult() As Boolean
        ' Assumes the fetched data set has at least one table; only the first table is checked.
        If 0 = shoyoInfoDataForPrint.Tables(0).Rows.Count Then
            Return False
        End If
        Return True
    End Function
#End Region

#Region " 検索結果データセット編集 "

    '<機能説明> 
    '  データセットに列を追加する。
    '<機能呼出元> 
    '  名称:frmNkyShoyoFurikomiOutput_F9KeyDown   説明:出力処理
    '<機能呼出先> 
    '   なし 
    Private Sub EditAccountData()

        '検索結果データセットより帳票用データテーブル取得
        Dim dt As New DataTable
        ' dt becomes a reference to the fetched table, and the new DataTable created above is
        ' discarded. The added columns and deletions therefore change shoyoInfoDataForPrint
        ' itself, which F9 then copies.
        dt = shoyoInfoDataForPrint.Tables(0)

        '　データセットへ列の追加
        Dim KozaFurikomi As New DataColumn("KozaFurikomi")
        Dim KozaFurikomi1 As New DataColumn("KozaFurikomi1")
        Dim KozaFurikomi2 As New DataColumn("KozaFurikomi2")

        dt.Columns.Add(KozaFurikomi)
        dt.Columns.Add(KozaFurikomi1)
        dt.Columns.Add(KozaFurikomi2)

        Dim i As Integer
        For i = 0 To dt.Rows.Count - 1
            ' With no BankCodeC, the whole net payment goes to KozaFurikomi1. Otherwise the
            ' FurikomiKC amount is split off: SashihikiShikyuA 300000 and FurikomiKC 50000 give
            ' 250000 and 50000, while a FurikomiKC of 400000 (not less than 300000) gives 300000
            ' and 0.
            If dt.Rows(i)("BankCodeC") Is DBNull.Value Then
                dt.Rows(i)(KozaFurikomi1) = NullReplace.NDec(dt.Rows(i)("SashihikiShikyuA"))
                dt.Rows(i)(KozaFurikomi2) = NullReplace.NDec("0")
            ElseIf 0 <= NullReplace.NDec(dt.Rows(i)("FurikomiKC")).CompareTo(NullReplace.NDec(dt.Rows(i)("SashihikiShikyuA"))) Then
                '控除額≧支給額のとき
                dt.Rows(i)(KozaFurikomi1) = NullReplace.NDec(dt.Rows(i)("SashihikiShikyuA"))
                dt.Rows(i)(KozaFurikomi2) = NullReplace.NDec("0")
            Else
                dt.Rows(i)(KozaFurikomi1) = NullReplace.NDec(dt.Rows(i)("SashihikiShikyuA")) - NullReplace.NDec(dt.Rows(i)("FurikomiKC"))
                dt.Rows(i)(KozaFurikomi2) = NullReplace.NDec(dt.Rows(i)("FurikomiKC"))
            End If

            ' A FurikomiKozaIDKC of 1 picks KozaFurikomi1 (250000 in the example above), and any
            ' other value picks KozaFurikomi2 (50000).
            If 1 = NullReplace.NInt(dt.Rows(i)("FurikomiKozaIDKC")) Then
                '給与口座への振込があるとき
                dt.Rows(i)(KozaFurikomi) = dt.Rows(i)(KozaFurikomi1)
            Else
                dt.Rows(i)(KozaFurikomi) = dt.Rows(i)(KozaFurikomi2)
            End If

        Next

        '(KozaFurikomi）に「０」が設定されている場合は削除
        Dim EditRow As DataRow()
        ' Rows whose chosen amount is 0 are removed. For example, a row with no BankCodeC and a
        ' FurikomiKozaIDKC other than 1 gets KozaFurikomi2 = 0 and is dropped.
        EditRow = dt.Select("KozaFurikomi = 0")
        Dim editDr As DataRow
        For Each editDr In EditRow
            editDr.Delete()
        Next
        ' Delete only marks the rows; AcceptChanges removes them, so the Rows.Count check in F9
        ' sees only the remaining rows.
        dt.AcceptChanges()

    End Sub
#End Region

#End Region

End Class
