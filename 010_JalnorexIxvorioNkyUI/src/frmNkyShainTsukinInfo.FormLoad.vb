' Fills an employee's commuting-allowance page from data already loaded by the parent
' employee-input form. FormLoad copies that form's datasets, key and mode into members, reads one
' pay-summary setting, then clears the page and hands over to InitData. InitData either only
' applies the mode check, when there is no employee row, or fills the name fields and then calls
' the combo, radio and commuter-pass sheet setters in a fixed order. changeableFlg is False for
' the whole load and becomes True only after InitData returns.
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Nky.Data
Imports GrapeCity.Win.Input

Partial Public Class frmNkyShainTsukinInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface

#Region "メンバー変数"
#End Region

#Region "コントロール"
#End Region

#Region "フォームLoad"
    ''' <summary>
    ''' Expects ParentForm to be a frmNkyShainInfoInput and ShainInfoData's first table to hold at
    ''' least one row, because KanriID is read from Rows(0) without a check.
    ''' </summary>
    Private Sub FormLoad()
        Me.changeableFlg = False
        Dim frmInsatu As frmNkyShainInfoInput = Me.ParentForm
        Me.nkyShainInfo = frmInsatu.NkyShainInfoInputData.NkyShainInfoData
        Me.nkyKyuyoKintai = frmInsatu.NkyShainInfoInputData.NkyKyuyoKintaiData
        Me.nkyTsukinKbn = frmInsatu.NkyShainInfoInputData.NkyTsukinKbnDataAll
        Me.nkyShainTsukinTeiki = frmInsatu.NkyShainInfoInputData.NkyShainTsukinTeikiData
        Me.bukaData = frmInsatu.NkyShainInfoInputData.NkyBukaData
        Me.prmKanriID = NInt(frmInsatu.NkyShainInfoInputData.NkyShainInfoData.Tables(0).Rows(0).Item("KanriID"))
        Me.processMode = frmInsatu.shainMode
        '報酬支給区分定義の読込み
        Dim strWhere As String = String.Format(
            "JimushoID='{0}' AND NaibuID={1} AND KoumokuKbn='3' AND KoumokuID='2'" _
            , frmInsatu.UserContext.JimushoID _
            , frmInsatu.UserContext.Komonsaki.NaibuID.ToString)
        Dim row As Jalnorex.Ixvorio.Nky.Data.NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow
        ' Select(...)(0) takes the first matching definition row and throws if this office and
        ' client have no row with item division 3 and item ID 2.
        row = CType(frmInsatu.NkyShainInfoInputData.NkyKyuyoShikyuData.M_NkyKyuyoShikyu.Select(strWhere)(0), Jalnorex.Ixvorio.Nky.Data.NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow)
        Me.HoushuShukeiKbn = row.HoushuShukeiKbn
        ClearForm()
        InitData()

        Me.changeableFlg = True
    End Sub

#End Region

#Region "画面の初期処理"
    Private Sub InitData()
        Dim frmNyusha As frmNkyShainInfoInput = Me.ParentForm
        ' An empty employee array means a new record. Only ChkMode runs, and the fields keep
        ' whatever ClearForm left.
        If 0 = ShainInfoData.Length Then
            'データなし＝新規のモードチェック
            ChkMode()
            Exit Sub
        End If

        Me.txtShainCode.Text = NStr(ShainInfoData(0).NShainCode)
        Me.Code = NStr(ShainInfoData(0).NShainCode)
        Me.syaYinNyuyokuKodoHosiki = frmNyusha.GetSyaYinNyuyokuKodoHosiki
        Me.lblShainName.Text = NStr(ShainInfoData(0).NShainName)
        Me.txtTsukinKyori.DBValue = ShainInfoData(0).NTsukinKyori
        Me.txtChushajoDai.DBValue = ShainInfoData(0).NChushajoDai
        Me.prmbukaCode = NStr(ShainInfoData(0).NBukaCode)
        ' The department label is set only when a department row exists. Otherwise it keeps its
        ' cleared text.
        If 0 <> nkyBuka.Length Then
            Me.lblBukaName.Text = NStr(nkyBuka(0).NBukaName)
        End If
        ShowObjectShain()
        ' SetCboTsukinKbn runs before SetShikyuHouhou so the sheet's column 4 combo editor already
        ' exists when the pass rows are written.
        SetCboTsukinKbn()
        SetKeisanTaishou()
        'セット中は通常イベントを起こさない
        RemoveHandler chkHendoTsukinhiInputKbn.CheckedChanged, AddressOf chkHendoTsukinhiInputKbn_CheckedChanged
        SetShikyuHouhou()
        SetTeikiIgaiValue()
        SetTsukinhiInputAreaEnabled()
        ChkMode()
        'イベント再開
        AddHandler chkHendoTsukinhiInputKbn.CheckedChanged, AddressOf chkHendoTsukinhiInputKbn_CheckedChanged
    End Sub

    ''' <summary>月区分関連の初期処理
    '''   月区分定義より
    '''   コンボボックスのデータをセットする。
    ''' </summary>
    Private Sub SetCboTsukinKbn()
        Dim row As Jalnorex.Ixvorio.Nky.Data.NkyTsukinKbnData.M_NkyTsukinKbnRow
        Dim strEndYmdOneDaysAgo As String
        Dim wRows As DataRow()

        Me.cboTsukinKbnID.Items.Clear()
        Me.cboHendoTsukinKbnID.Items.Clear()

        For Each row In TsukinKbnData
            Dim wTsukinKbnName As String = TsukinKbnNameEdit(NStr(row.NTsukinKbnName).TrimEnd)
            '表示用の文字列
            Dim strTsukinKbnID As String = wTsukinKbnName & "[" & Strings.Right(Space(7) & NDec(row.Hikazei).ToString("#,##0"), 7) & "円]"

            ' The old-amount suffix is added only when the client's starting fiscal year is 2026
            ' or earlier, and never for division IDs 1 and 8.
            If 2026 >= UserContext.Komonsaki.FromJigyoNendo.Year AndAlso
               Not (row.TsukinKbnID = 1 Or row.TsukinKbnID = 8) Then

                strEndYmdOneDaysAgo = String.Empty
                '該当月区分の開始年月日の１日前を取得
                strEndYmdOneDaysAgo = DateTime.Parse(Format(NInt(row.StartYmd), "0000/00/00")).AddDays(-1).ToString("yyyyMMdd")
                '１日前に終了した旧月区分があるか探す
                wRows = Nothing
                wRows = nkyTsukinKbn.M_NkyTsukinKbn.Select(
                    "TsukinKbnID = " & row.TsukinKbnOldID &
                    " AND EndYmd = '" & strEndYmdOneDaysAgo & "'")
                ' Only the first predecessor row that ended the day before is shown, padded to 6
                ' characters rather than 7.
                If wRows.Length > 0 Then
                    strTsukinKbnID = strTsukinKbnID &
                        " [※" & Strings.Right(Space(6) & NDec(wRows(0)("Hikazei")).ToString("#,##0"), 6) & "円]"
                End If
            End If

            ' Division 1 goes to the label, built from the untrimmed-by-TsukinKbnNameEdit name,
            ' and is left out of cboTsukinKbnID. Every division, including 1, is still added to
            ' cboHendoTsukinKbnID.
            If row.TsukinKbnID = 1 Then
                Me.lblKotsuTsukinKbnID.Text = NStr(row.NTsukinKbnName).TrimEnd _
                    & " [" & Strings.Right(Space(7) & NDec(row.Hikazei).ToString("#,##0"), 7) & "円]"
            Else
                Me.cboTsukinKbnID.Items.Add(Nothing, strTsukinKbnID, row.NTsukinKbnID)
            End If
            Me.cboHendoTsukinKbnID.Items.Add(Nothing, strTsukinKbnID, row.NTsukinKbnID)
        Next row

        Dim cmbEdit As New GrapeCity.Win.ElTabelle.Editors.ComboBoxEditor
        cmbEdit.Editable = False

        ' Setting MaxDropDownItems to the item count shows the whole list without scrolling.
        cmbEdit.MaxDropDownItems = cboHendoTsukinKbnID.Items.Count

        ' Only each item's display text is copied into the sheet editor. The NTsukinKbnID carried
        ' by the combo items is not copied.
        For Each item As ComboItem In Me.cboHendoTsukinKbnID.Items
            cmbEdit.Items.Add(item.Content)
        Next

        shtTsukinTeiki.Columns(4).Editor = cmbEdit
    End Sub

    ''' <summary>勤怠金額計算対象データを画面の「計算対象」プルダウンにセットする。
    ''' </summary>
    Private Sub SetKeisanTaishou()

        Dim row As Jalnorex.Ixvorio.Nky.Data.NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow
        Dim wKentaiIndexNo As Integer
        Dim strKintaiName As String

        '給与項目をセット
        Me.cboTsukinhiKoumoku.Items.Clear()
        Me.cboKotsuTsukinhiKoumoku.Items.Clear()
        ' Only the first combo gets a leading blank entry. The clone loop later copies that blank
        ' entry into the second combo too.
        Me.cboTsukinhiKoumoku.Items.Add(String.Empty)
        For Each row In KyuyoKintaiYoyakuData
            ' The division and ID strings are concatenated before conversion. For example,
            ' division "3" and ID "2" give 32.
            wKentaiIndexNo = NInt(NStr(row.NKoumokuKbn) & NStr(row.NKoumokuID))
            strKintaiName = "勤怠" & " " & NStr(row.NKoumokuName)
            Me.cboTsukinhiKoumoku.Items.Add(Nothing, strKintaiName, wKentaiIndexNo)
        Next row

        'ユーザ分
        Dim index As Integer = 0
        For Each row In KyuyoKintaiYuzaData
            ' index moves in step with the For Each, so it reads the same row's display order. For
            ' example, order 5 becomes "勤怠05 name".
            Dim ComboNo As Integer = NInt(KyuyoKintaiYuzaData(index).NHyojiJunjo)
            wKentaiIndexNo = NInt(NStr(row.NKoumokuKbn) & NStr(row.NKoumokuID))
            strKintaiName = "勤怠" & (NStr(ComboNo).PadLeft(2, "0"c)) & " " & NStr(row.NKoumokuName)
            Me.cboTsukinhiKoumoku.Items.Add(Nothing, strKintaiName, wKentaiIndexNo)
            index += 1
        Next row

        For Each item As ComboItem In Me.cboTsukinhiKoumoku.Items
            ' Clone gives the second combo its own item objects with the same content as the
            ' first.
            Me.cboKotsuTsukinhiKoumoku.Items.Add(item.Clone)
        Next
    End Sub

    ''' <summary>通勤定期情報の画面表示</summary>
    Private Sub SetShikyuHouhou()

        Dim Row As Jalnorex.Ixvorio.Nky.Data.NkyShainTsukinTeikiData.M_NkyShainTsukinTeikiRow
        Dim index As Integer

        '全てのデータを削除
        Me.shtTsukinTeiki.Clear(New GrapeCity.Win.ElTabelle.Range(0, 0, Me.shtTsukinTeiki.MaxColumns - 1, Me.shtTsukinTeiki.MaxRows - 1), CType(1, GrapeCity.Win.ElTabelle.DataTransferMode))

        '通勤定期情報テーブルの項目数だけループ
        For Each Row In ShainTsukinTeikiData

            '通勤定期月数
            Me.shtTsukinTeiki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, index), Row.NTeikiTsukisu)

            '通勤定期支給月数
            Me.shtTsukinTeiki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(1, index), Row.NTeikiShikyuTsuki)

            '通勤手当種別
            Me.shtTsukinTeiki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(3, index), Row.NTeikiShikyu)

            '月区分
            If Not Row.IsTeikiTsukinKbnNull Then
                ' The month-division cell is written only when TeikiTsukinKbn is not null, so null
                ' rows keep the cleared cell.
                SetSheetDBValueTsukinKubun(index, Row.TeikiTsukinKbn)
            End If

            '支給区分
            Dim tempPosi As GrapeCity.Win.ElTabelle.Position
            tempPosi = New GrapeCity.Win.ElTabelle.Position(5, index)
            ' Stored values map to cell values as follows: null gives "0", "0" gives "2", and "1"
            ' gives "1". Any other stored value leaves the cell as cleared.
            If Row.IsTeikiShikyuKbnNull Then
                Me.shtTsukinTeiki.Controller.SetDBValue(tempPosi, "0")
            ElseIf "0".Equals(NStr(Row.NTeikiShikyuKbn)) Then
                Me.shtTsukinTeiki.Controller.SetDBValue(tempPosi, "2")
            ElseIf "1".Equals(NStr(Row.NTeikiShikyuKbn)) Then
                Me.shtTsukinTeiki.Controller.SetDBValue(tempPosi, "1")
            End If
            '備考
            Me.shtTsukinTeiki.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(6, index), Row.NBiko)

            ' index starts at 0 by default, so each pass record fills the next sheet row in table
            ' order. Column 2 is not written here.
            index += 1
        Next Row
    End Sub


    ''' <summary>社員データの画面表示</summary>
    Private Sub ShowObjectShain()
        Dim frmNyusha As frmNkyShainInfoInput = Me.ParentForm

        ' shainStatus values 0, 1 and 2 check the first, second and third option buttons. Any
        ' other value leaves all three as ClearForm set them.
        If NInt("0") = frmNyusha.shainStatus Then
            Me.optShainSentaku1.Checked = True
        ElseIf NInt("1") = frmNyusha.shainStatus Then
            Me.optShainSentaku2.Checked = True
        ElseIf NInt("2") = frmNyusha.shainStatus Then
            Me.optShainSentaku3.Checked = True
        End If
    End Sub

#End Region

End Class
