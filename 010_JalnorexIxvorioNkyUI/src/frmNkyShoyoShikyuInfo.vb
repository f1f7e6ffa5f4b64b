' Shows the item rows whose KOUMOKUKBN is '3' from the parent entry form's typed datasets in the
' eight-column sheet shtShikyu, and writes the user's edits back into the same row objects. Rows
' that have an attribute code come first, in attribute-code order, with a locked order column.
' Rows without a code follow, sorted by their order number, with an editable order column.
' PageAfterSelect fills the sheet through InitData and InitKyuyoShikyuData; PageBeforeSelect and
' LeaveCell call PageCheck, which validates the order cell and, when it changed, renumbers through
' OrderChangeData and redraws; PageSave converts the sheet's list codes back to row values and
' renames linked layout rows. The row lists are re-queried on every property read, and two of
' those queries filter on fields that must be assigned just before the read.
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Framework.UI.UIUtil
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Data.NkyShoyoShikyuData
Imports Jalnorex.Ixvorio.Nky.Data.NkyShoyoLayoutData
Imports Jalnorex.Ixvorio.Nky.Data.NkyShoyoKoumokuZokuseiData
Imports Jalnorex.Ixvorio.Framework.UI
Imports GrapeCity.Win.ElTabelle

''' <summary>
''' The dataset fields are set by InitData and refer to the parent form's datasets, so every write
''' here changes the parent's data. row and col hold the order cell PageCheck last flagged;
''' LeaveCell reads them, and the next PageCheck clears that cell. koumokuId and KoumokuZokuseiCode
''' are filter inputs for the layout and attribute properties. nkyShoyoShikyuChangeInfo keeps the
''' user-row snapshot that OrderChangeData renumbers.
''' </summary>
<Global.Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("1.1.0")> _
Public Class frmNkyShoyoShikyuInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase
    '　面情報。
    Dim nkyShoyoInfoEntryResultData As NkyShoyoInfoEntryResultData
    '　支給項目情報。
    Dim nkyShoyoShikyuData As NkyShoyoShikyuData
    '　レイアウト情報。
    Dim nkyShoyoLayoutData As NkyShoyoLayoutData
    '　項目属性情報。
    Dim nkyShoyoKoumokuZokuseiData As NkyShoyoKoumokuZokuseiData
    '　照会項目変更情報。
    Dim nkyShoyoShikyuChangeInfo As NkyShoyoShikyuData.M_NkyShoyoShikyuRow()
    'セルリーブフラグ。
    Private IsLeavingCell As Boolean = False
    '項目ID
    Dim koumokuId As Integer
    '項目属性コード
    Dim KoumokuZokuseiCode As String
    'カレントセル行位置 
    Dim row As Integer
    'カレントセル列位置 
    Dim col As Integer

    Public Sub New()
        ' The base page constructor runs before InitializeComponent builds this page's controls.
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' 選択時の処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub shtShikyu_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtShikyu.Enter
        '　初回選択カーソルを設定する。
        If Me.LastKeyData = (Keys.Shift Or Keys.Back Or Keys.Tab) Then
            ' Keys.Back (8) and Keys.Tab (9) share their bits, so the tested value equals Shift
            ' plus Tab. When focus arrives that way, the search steps left from the last column
            ' past hidden columns to find the rightmost visible one.
            Dim i As Integer = Me.shtShikyu.MaxColumns - 1
            While Me.shtShikyu.Columns(i).Hidden = True
                i = i - 1
            End While
            ' Position takes the column first and then the row, so this is the last visible column
            ' of the bottom row.
            Me.shtShikyu.ActivePosition = New Position(i, Me.shtShikyu.MaxRows - 1)
        ElseIf Me.LastKeyData = (Keys.Tab) Then
            ' Plain Tab entry starts at the first column of the first row. Any other key leaves
            ' the active cell as it was.
            Me.shtShikyu.ActivePosition = New Position(0, 0)
        End If
        '　初回選択カーソルクリア。
        Me.ClearLastKey()
    End Sub
    ''' <summary>
    ''' 画面ロード時イメージを設定する。
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmNkyShoyoShikyuInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' InitSheet prepares the sheet before the Tab movement flags are set on its
            ' controller.
            Me.shtShikyu.Controller.InitSheet()
            '　タブキー以降可能。
            Me.shtShikyu.Controller.IsCellMoveOnTab = True
            Me.shtShikyu.Controller.IsMoveOnTab = True
        Catch ex As Exception
            ' A failure during sheet setup is reported, and the form still finishes loading.
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
    ''' <summary>
    ''' ページを離れる前に
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function PageBeforeSelect() As Boolean
        ' Returns True when PageCheck reports an error; the save is then skipped, and the restored
        ' order cell keeps its flag. Otherwise the sheet is saved into the dataset and the
        ' function ends with the default False; it also returns False after an exception has been
        ' reported.
        Try
            '　Shift+Tabキーの処理。
            Me.btnAffirmation.Focus()

            ' Focus has just moved from the sheet to the confirmation button, so the check runs
            ' while the sheet is no longer focused.
            If True = Me.PageCheck() Then
                Return True
            End If

            '　データを一時保存。
            Me.PageSave()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Function
    ''' <summary>
    ''' ページを離れた後に
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub PageAfterSelect()
        'データ取得。
        Try
            '　Insert文が発生した時に動作するコード
            NkyCommon.SheetEditStrat(Nothing, Me.shtShikyu)
            '　支給情報を設定する。
            Me.InitData()
            '　フォーカスを設定する。
            Me.setFocus()
        Catch ex As Exception
            ' SheetEditEnd runs in Finally, so it always pairs with the SheetEditStrat call at the
            ' top, even when InitData or setFocus throws.
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            '　Insert,Delete,Paste文終了時に動作するコード
            NkyCommon.SheetEditEnd(Me.shtShikyu, False)
        End Try

    End Sub

    ''' <summary>
    ''' セルがリーブほた時初期値を設定する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub shtShikyu_LeaveCell(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.LeaveCellEventArgs) Handles shtShikyu.LeaveCell
        Try

            ' PageCheck returns False when nothing is wrong, and the cell change proceeds as
            ' requested.
            If False = Me.PageCheck() Then
                Exit Sub
            End If

            ' On an error, the move target becomes the column and row that PageCheck stored. This
            ' keeps the cursor on the rejected order cell.
            e.NewPosition = New Position(Me.col, Me.row)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    'Dataset固有情報を扱うプロパティ群。

    ''' <summary>
    ''' 支給項目の情報を取得する（ユーザ追加項目は含まない）
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property NkyShoyoShikyuInfo() As M_NkyShoyoShikyuRow()
        Get
            ' Every read runs a new Select and returns a new array that holds the same DataRow
            ' objects. Edits made through an element therefore land in the table. Sorting by
            ' attribute code fixes which sheet row each fixed item occupies.
            Dim whereStr As String = "KOUMOKUKBN = '3' AND TRIM(KOUMOKUZOKUSEICODE) IS NOT NULL"
            Dim NkyShoyoShikyuRows As M_NkyShoyoShikyuRow() = _
                DirectCast(Me.nkyShoyoShikyuData.M_NkyShoyoShikyu.Select(whereStr, "KOUMOKUZOKUSEICODE"), M_NkyShoyoShikyuRow())
            Return NkyShoyoShikyuRows
        End Get
    End Property
    ''' <summary>
    ''' 支給項目の情報を取得する（ユーザ追加項目分のみ）
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property NkyShoyoShikyuUserInfo() As M_NkyShoyoShikyuRow()
        Get
            ' Sorted by HYOJIJUNJO, so after OrderChangeData changes order numbers, the next read
            ' and redraw place the user rows in their new order.
            Dim whereStr As String = "KOUMOKUKBN = '3' AND KOUMOKUZOKUSEICODE IS NULL"
            Dim NkyShoyoShikyuRows As M_NkyShoyoShikyuRow() = _
                DirectCast(Me.nkyShoyoShikyuData.M_NkyShoyoShikyu.Select(whereStr, "HYOJIJUNJO"), M_NkyShoyoShikyuRow())
            Return NkyShoyoShikyuRows

        End Get
    End Property
    ''' <summary>
    ''' レイアウトマスタを検索する
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property NkyShoyoLayoutDataInfo() As M_NkyShoyoLayoutRow()
        Get
            ' Filters on the koumokuId field, which PageSave sets immediately before reading this
            ' property. For example, koumokuId 12 yields KOUMOKUID ='12'.
            Dim whereStr As String = "KOUMOKUKBN = '3' AND KOUMOKUID ='" & Me.koumokuId & "'"
            Dim NkyShoyoLayoutRows As M_NkyShoyoLayoutRow() = _
                DirectCast(Me.nkyShoyoLayoutData.M_NkyShoyoLayout.Select(whereStr), M_NkyShoyoLayoutRow())
            Return NkyShoyoLayoutRows
        End Get
    End Property
    ''' <summary>
    ''' 項目属性マスタの支給区分属性情報を取得する
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private ReadOnly Property NkyShoyoKoumokuZokuseiInfo() As M_NkyShoyoKoumokuZokuseiRow()
        Get
            ' Filters on KoumokuZokuseiCode, which InitKyuyoShikyuData sets from the trimmed code
            ' of the row it is drawing.
            Dim whereStr As String = "KOUMOKUKBN = '3' AND KOUMOKUZOKUSEICODE = '" & KoumokuZokuseiCode & "'"
            Dim NkyShoyoKoumokuZokuseiRows As M_NkyShoyoKoumokuZokuseiRow() = _
                DirectCast(Me.nkyShoyoKoumokuZokuseiData.M_NkyShoyoKoumokuZokusei.Select(whereStr), M_NkyShoyoKoumokuZokuseiRow())
            Return NkyShoyoKoumokuZokuseiRows
        End Get
    End Property
    ''' <summary>
    ''' データセットとシートの項目マッピングを定義する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitData()
        ' The three datasets are taken by reference from the parent entry form. If the page is
        ' hosted by another form type, the cast fails and the message below is shown.
        Try
            '　支給情報を設定する。
            Dim frm As frmNkyShoyoInfoEntry = DirectCast(Me.ParentForm, frmNkyShoyoInfoEntry)
            '　支給項目情報を設定する。
            Me.nkyShoyoShikyuData = frm.NkyShoyoInfoEntryData.NkyShoyoShikyuData
            '　項目属性情報を設定する。
            Me.nkyShoyoKoumokuZokuseiData = frm.NkyShoyoInfoEntryData.NkyShoyoKoumokuZokuseiData
            '　レイアウト情報を設定する。
            Me.nkyShoyoLayoutData = frm.NkyShoyoInfoEntryData.NkyShoyoLayoutData
            '　支給項目情報を設定する。
            InitKyuyoShikyuData()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try


    End Sub
    ''' <summary>
    ''' データセットとシートの項目マッピングを定義する(支給項目)
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitKyuyoShikyuData()
        ' Sheet columns: 0 is the name, 1 to 6 are list codes, and 7 is the order. Fixed rows take
        ' sheet rows 0 to n-1, and user rows follow at n+i. This routine adds no rows, so the
        ' sheet must already have enough of them. A stored value outside the codes listed below
        ' leaves that cell unchanged.
        Try
            Dim frm As frmNkyShoyoInfoEntry = DirectCast(Me.ParentForm, frmNkyShoyoInfoEntry)
            '　支給項目情報がない時処理しない。
            If 0 = NkyShoyoShikyuInfo.Length AndAlso 0 = NkyShoyoShikyuUserInfo.Length Then
                ' With neither kind of row present, nothing is drawn and the sheet keeps its
                ' current content.
                Exit Sub
            End If
            Dim i As Integer = 0

            '　固定項目をシートへ設定する
            For i = 0 To NkyShoyoShikyuInfo.Length - 1
                Dim NkyShoyoShikyuRow As M_NkyShoyoShikyuRow = NkyShoyoShikyuInfo(i)
                ' The trimmed code is stored in the field before the attribute property is read.
                ' The header then takes the name from the first matching attribute row; if there
                ' is no match, the caption stays unchanged.
                Me.KoumokuZokuseiCode = NkyShoyoShikyuRow.KoumokuZokuseiCode.Trim()
                '　項目属性コード名称
                If 0 <> Me.NkyShoyoKoumokuZokuseiInfo.Length Then
                    ' The attribute property runs its Select again here, on top of the Length
                    ' check above.
                    Me.shtShikyu.RowHeaders(i).Caption = Me.NkyShoyoKoumokuZokuseiInfo(0).KoumokuZokuseiName
                End If

                '　項目名称
                Me.shtShikyu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i), NkyShoyoShikyuRow.NKoumokuName)

                '　減少（要素 > 1 の場合非表示）
                If "1".Equals(NkyShoyoShikyuInfo(i).NKagenKbn) Then
                    ' NKagenKbn "1" is shown as list index 0, and "0" as index 1. PageSave maps 0
                    ' back to "1" and 1 back to "0".
                    Me.shtShikyu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(1, i), 0)
                ElseIf "0".Equals(NkyShoyoShikyuInfo(i).NKagenKbn) Then
                    Me.shtShikyu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(1, i), 1)
                End If
                '　課税区分（要素 > 1 の場合非表示）
                If NkyShoyoShikyuInfo(i).KazeiKbn Then
                    ' KazeiKbn True shows 0 and False shows 1. PageSave reads column 2 as text and
                    ' maps "0" to True.
                    Me.shtShikyu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, i), 0)
                ElseIf Not NkyShoyoShikyuInfo(i).KazeiKbn Then
                    Me.shtShikyu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, i), 1)
                End If
                '　賃金集計設定（要素 > 1 の場合非表示）
                If "1".Equals(NkyShoyoShikyuInfo(i).NChinginShukeiKbn) Then
                    ' NChinginShukeiKbn uses the same flip as the decrease column: "1" shows 0,
                    ' and "0" shows 1.
                    Me.shtShikyu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(3, i), 0)
                ElseIf "0".Equals(NkyShoyoShikyuInfo(i).NChinginShukeiKbn) Then
                    Me.shtShikyu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(3, i), 1)
                End If
                '　報酬集計設定
                If "1".Equals(NkyShoyoShikyuInfo(i).NHoushuShukeiKbn) Then
                    ' NHoushuShukeiKbn "1" shows 0, "2" shows 1, and "0" shows 2. This is not a
                    ' simple flip, so PageSave needs the matching table.
                    Me.shtShikyu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(4, i), 0)
                ElseIf "0".Equals(NkyShoyoShikyuInfo(i).NHoushuShukeiKbn) Then
                    Me.shtShikyu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(4, i), 2)
                ElseIf "2".Equals(NkyShoyoShikyuInfo(i).NHoushuShukeiKbn) Then
                    Me.shtShikyu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(4, i), 1)
                End If
                '　支給端数処理
                If "1".Equals(NkyShoyoShikyuInfo(i).NShikyuHasuShori) Then
                    ' NShikyuHasuShori maps "1"→1, "2"→2, "0"→3 and "3"→0. For example, a stored
                    ' "0" appears as 3, and PageSave turns 3 back into "0".
                    Me.shtShikyu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(5, i), 1)
                ElseIf "0".Equals(NkyShoyoShikyuInfo(i).NShikyuHasuShori) Then
                    Me.shtShikyu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(5, i), 3)
                ElseIf "2".Equals(NkyShoyoShikyuInfo(i).NShikyuHasuShori) Then
                    Me.shtShikyu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(5, i), 2)
                ElseIf "3".Equals(NkyShoyoShikyuInfo(i).NShikyuHasuShori) Then
                    Me.shtShikyu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(5, i), 0)
                End If
                '　タイトル表示区分
                If "1".Equals(NkyShoyoShikyuInfo(i).NTitlePrintKbn) Then
                    ' NTitlePrintKbn "1" shows 0 and "2" shows 1.
                    Me.shtShikyu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(6, i), 0)
                ElseIf "2".Equals(NkyShoyoShikyuInfo(i).NTitlePrintKbn) Then
                    Me.shtShikyu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(6, i), 1)
                End If
                '　表示順序
                Me.shtShikyu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(7, i), NkyShoyoShikyuRow.NHyojiJunjo)
                '　項目を編集不可に設定する
                Me.shtShikyu(7, i).Enabled = False

                NkyShoyoShikyuRow = Nothing
            Next
            '　ユーザ追加項目をシートへ設定する
            Dim fixedRowCount As Integer = NkyShoyoShikyuInfo.Length
            ' User rows are placed after the fixed ones. With 5 fixed rows, user row 0 lands on
            ' sheet row 5.
            For i = 0 To NkyShoyoShikyuUserInfo.Length - 1
                ' The header is built from the order number padded to two digits. For example,
                ' HyojiJunjo 3 gives "支給03", and 12 gives "支給12".
                Dim NkyShoyoShikyuUserRow As M_NkyShoyoShikyuRow = NkyShoyoShikyuUserInfo(i)
                '　行ヘッダ名称
                Me.shtShikyu.RowHeaders(fixedRowCount + i).Caption = "支給" & NkyShoyoShikyuUserRow.HyojiJunjo.ToString().PadLeft(2, "0"c)
                '　項目名称
                Me.shtShikyu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, fixedRowCount + i), NkyShoyoShikyuUserRow.NKoumokuName)

                ' The name cell is explicitly enabled. Unlike fixed rows, column 7 is not disabled
                ' here, and that editable order cell is what PageCheck reads.
                Me.shtShikyu(0, fixedRowCount + i).Enabled = True
                '　減少（要素 > 1 の場合非表示）
                If "1".Equals(NkyShoyoShikyuUserInfo(i).NKagenKbn) Then
                    ' These use the same code mappings as the fixed rows, shifted down by
                    ' fixedRowCount.
                    Me.shtShikyu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(1, fixedRowCount + i), 0)
                ElseIf "0".Equals(NkyShoyoShikyuUserInfo(i).NKagenKbn) Then
                    Me.shtShikyu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(1, fixedRowCount + i), 1)
                End If
                '　課税区分（要素 > 1 の場合非表示）
                If NkyShoyoShikyuUserInfo(i).KazeiKbn Then
                    Me.shtShikyu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, fixedRowCount + i), 0)
                ElseIf Not NkyShoyoShikyuUserInfo(i).KazeiKbn Then
                    Me.shtShikyu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, fixedRowCount + i), 1)
                End If
                '　賃金集計設定（要素 > 1 の場合非表示）
                If "1".Equals(NkyShoyoShikyuUserInfo(i).NChinginShukeiKbn) Then
                    Me.shtShikyu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(3, fixedRowCount + i), 0)
                ElseIf "0".Equals(NkyShoyoShikyuUserInfo(i).NChinginShukeiKbn) Then
                    Me.shtShikyu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(3, fixedRowCount + i), 1)
                End If
                '　報酬集計設定
                If "1".Equals(NkyShoyoShikyuUserInfo(i).NHoushuShukeiKbn) Then
                    Me.shtShikyu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(4, fixedRowCount + i), 0)
                ElseIf "0".Equals(NkyShoyoShikyuUserInfo(i).NHoushuShukeiKbn) Then
                    Me.shtShikyu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(4, fixedRowCount + i), 2)
                ElseIf "2".Equals(NkyShoyoShikyuUserInfo(i).NHoushuShukeiKbn) Then
                    Me.shtShikyu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(4, fixedRowCount + i), 1)
                End If
                '　支給端数処理
                If "1".Equals(NkyShoyoShikyuUserInfo(i).NShikyuHasuShori) Then
                    Me.shtShikyu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(5, fixedRowCount + i), 1)
                ElseIf "0".Equals(NkyShoyoShikyuUserInfo(i).NShikyuHasuShori) Then
                    Me.shtShikyu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(5, fixedRowCount + i), 3)
                ElseIf "2".Equals(NkyShoyoShikyuUserInfo(i).NShikyuHasuShori) Then
                    Me.shtShikyu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(5, fixedRowCount + i), 2)
                ElseIf "3".Equals(NkyShoyoShikyuUserInfo(i).NShikyuHasuShori) Then
                    Me.shtShikyu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(5, fixedRowCount + i), 0)
                End If
                '　タイトル表示区分
                If "1".Equals(NkyShoyoShikyuUserInfo(i).NTitlePrintKbn) Then
                    Me.shtShikyu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(6, fixedRowCount + i), 0)
                ElseIf "2".Equals(NkyShoyoShikyuUserInfo(i).NTitlePrintKbn) Then
                    Me.shtShikyu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(6, fixedRowCount + i), 1)
                End If
                '　表示順序
                Me.shtShikyu.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(7, fixedRowCount + i), NkyShoyoShikyuUserRow.NHyojiJunjo)
                NkyShoyoShikyuUserRow = Nothing
            Next

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub
    ''' <summary>
    ''' 一時保存処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function PageSave() As Boolean
        ' The sheet is read back row by row into the arrays returned by the two properties. Sheet
        ' row i must still match element i, so the sort keys must not change between drawing and
        ' saving. OrderChangeData therefore saves before it renumbers, then redraws.
        Try
            '　支給情報を設定する。
            Dim frm As frmNkyShoyoInfoEntry = DirectCast(Me.ParentForm, frmNkyShoyoInfoEntry)
            '　支給項目情報がない時処理をしない。
            If 0 = NkyShoyoShikyuInfo.Length AndAlso 0 = NkyShoyoShikyuUserInfo.Length Then
                ' With no rows of either kind there is nothing to save, and the function returns
                ' False.
                Exit Function
            End If

            Dim NkyShoyoShikyuRow As M_NkyShoyoShikyuRow

            Dim i As Integer = 0
            '  支給情報
            For i = 0 To NkyShoyoShikyuInfo.Length - 1
                NkyShoyoShikyuRow = NkyShoyoShikyuInfo(i)
                ' A name that is blank after trimming trailing spaces marks the item unused. Its
                ' settings are reset to defaults, but the title column is still taken from the
                ' sheet.
                If String.Empty.Equals(NStr(Me.shtShikyu.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i))).TrimEnd()) Then
                    NkyShoyoShikyuRow.NKoumokuName = Nothing
                    NkyShoyoShikyuRow.NKoumokuUseFlg = False
                    NkyShoyoShikyuRow.NKoumokuZokuseiCode = Nothing
                    NkyShoyoShikyuRow.NKagenKbn = "1"
                    NkyShoyoShikyuRow.NKazeiKbn = True
                    NkyShoyoShikyuRow.NChinginShukeiKbn = "1"
                    NkyShoyoShikyuRow.NHoushuShukeiKbn = "1"
                    ' Title list index 0 becomes "1", and 1 becomes "2". Any other index leaves
                    ' the stored value as it was.
                    Dim titlePrintKbn As Integer = NInt(Me.shtShikyu.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(6, i)))
                    If 0 = titlePrintKbn Then
                        NkyShoyoShikyuRow.NTitlePrintKbn = "1"
                    ElseIf 1 = titlePrintKbn Then
                        NkyShoyoShikyuRow.NTitlePrintKbn = "2"
                    End If
                    NkyShoyoShikyuRow.NKeisanShikiUseFlg = False
                    NkyShoyoShikyuRow.NKeisanTableUseFlg = False
                    NkyShoyoShikyuRow.NKeisanLevel = 0
                    ' For unused items, the calculation flags are off, the level is 0, and the
                    ' rounding code is "3", which the sheet shows as 0.
                    NkyShoyoShikyuRow.NShikyuHasuShori = "3"


                Else
                    ' The name is stored without trailing spaces, which matches the blank test
                    ' above.
                    NkyShoyoShikyuRow.NKoumokuName = NStr(Me.shtShikyu.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, i))).TrimEnd()
                    NkyShoyoShikyuRow.NKoumokuUseFlg = True
                    '　減少（要素 > 1 の場合非表示）
                    Dim KagenKbn As Integer = NInt(Me.shtShikyu.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, i)))
                    ' Decrease index 0 becomes "1", and 1 becomes "0". Any other index keeps the
                    ' previous stored code.
                    If KagenKbn = 0 Then
                        NkyShoyoShikyuRow.NKagenKbn = "1"
                    ElseIf KagenKbn = 1 Then
                        NkyShoyoShikyuRow.NKagenKbn = "0"
                    End If
                    '　課税区分（要素 > 1 の場合非表示）
                    If "1".Equals(NStr(Me.shtShikyu.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(2, i))).TrimEnd()) Then
                        ' Column 2 is compared as text: "1" stores False and "0" stores True, the
                        ' inverse of the load mapping.
                        NkyShoyoShikyuRow.NKazeiKbn = False
                    ElseIf "0".Equals(NStr(Me.shtShikyu.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(2, i))).TrimEnd()) Then
                        NkyShoyoShikyuRow.NKazeiKbn = True
                    End If
                    '　賃金集計設定（要素 > 1 の場合非表示）
                    Dim ChinginShukei As Integer = NInt(Me.shtShikyu.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(3, i)))
                    ' Wage-total index 0 becomes "1", and 1 becomes "0".
                    If ChinginShukei = 0 Then
                        NkyShoyoShikyuRow.NChinginShukeiKbn = "1"
                    ElseIf ChinginShukei = 1 Then
                        NkyShoyoShikyuRow.NChinginShukeiKbn = "0"
                    End If
                    '　報酬集計設定
                    Dim HoushuShukei As Integer = NInt(Me.shtShikyu.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(4, i)))
                    ' Index 0 becomes "1" and 1 becomes "2", reversing the load table for those
                    ' codes.
                    If HoushuShukei = 0 Then
                        NkyShoyoShikyuRow.NHoushuShukeiKbn = "1"
                    ElseIf HoushuShukei = 1 Then
                        NkyShoyoShikyuRow.NHoushuShukeiKbn = "2"
                    ElseIf HoushuShukei = 2 Then
                        NkyShoyoShikyuRow.HoushuShukeiKbn = "0"
                    End If
                    '　タイトル表示区分		
                    Dim titlePrintKbn As Integer = NInt(Me.shtShikyu.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(6, i)))
                    If 0 = titlePrintKbn Then
                        NkyShoyoShikyuRow.NTitlePrintKbn = "1"
                    ElseIf 1 = titlePrintKbn Then
                        NkyShoyoShikyuRow.NTitlePrintKbn = "2"
                    End If


                    ' Used items always get calculation level 4; unused ones get 0 above.
                    NkyShoyoShikyuRow.NKeisanLevel = 4
                    Dim HasuShori As Integer = NInt(Me.shtShikyu.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(5, i)))
                    ' This reverses the load table. For example, index 3 stores "0" and index 0
                    ' stores "3".
                    If HasuShori = 0 Then
                        NkyShoyoShikyuRow.NShikyuHasuShori = "3"
                    ElseIf HasuShori = 1 Then
                        NkyShoyoShikyuRow.NShikyuHasuShori = "1"
                    ElseIf HasuShori = 2 Then
                        NkyShoyoShikyuRow.NShikyuHasuShori = "2"
                    ElseIf HasuShori = 3 Then
                        NkyShoyoShikyuRow.NShikyuHasuShori = "0"
                    End If

                    '　項目名を変更するときレイアウトテーブルの表示項目の更新
                    Dim whereStr As String = String.Format("KoumokuKbn = {0} AND KoumokuID = {1}", NkyShoyoShikyuRow.NKoumokuKbn, NkyShoyoShikyuRow.NKoumokuID)
                    ' Finds layout rows for the same item kind and ID; the values are inserted
                    ' into the filter without quotes.
                    Dim NkyShoyoLayoutRowArray As DataRow() = nkyShoyoLayoutData.M_NkyShoyoLayout.Select(whereStr)
                    For Each NkyShoyoLayoutRow As M_NkyShoyoLayoutRow In NkyShoyoLayoutRowArray
                        ' Only layout rows whose KoumokuHyojiNameKbn is False follow the new item
                        ' name. Rows with their own display name keep it.
                        If False = NkyShoyoLayoutRow.KoumokuHyojiNameKbn Then
                            NkyShoyoLayoutRow.NKoumokuDisplayName = NkyShoyoShikyuRow.NKoumokuName
                        End If
                    Next
                End If
                NkyShoyoShikyuRow = Nothing
            Next
            ' Uses the same offset as drawing, so user row i is read from sheet row fixedRowCount
            ' + i.
            Dim fixedRowCount As Integer = Me.NkyShoyoShikyuInfo.Length
            '  支給情報
            For i = 0 To NkyShoyoShikyuUserInfo.Length - 1
                Dim NkyShoyoShikyuUserRow As M_NkyShoyoShikyuRow = NkyShoyoShikyuUserInfo(i)
                ' A blank name on a user row resets the row as for fixed items. It also detaches
                ' every layout row that points at this item.
                If String.Empty.Equals(NStr(Me.shtShikyu.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, fixedRowCount + i))).TrimEnd()) Then
                    NkyShoyoShikyuUserRow.NKoumokuName = Nothing
                    NkyShoyoShikyuUserRow.NKoumokuUseFlg = False
                    NkyShoyoShikyuUserRow.NKoumokuZokuseiCode = Nothing
                    NkyShoyoShikyuUserRow.NKagenKbn = "1"
                    NkyShoyoShikyuUserRow.NKazeiKbn = True
                    NkyShoyoShikyuUserRow.NChinginShukeiKbn = "1"
                    NkyShoyoShikyuUserRow.NHoushuShukeiKbn = "1"
                    Dim titlePrintKbn As Integer = NInt(Me.shtShikyu.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(6, fixedRowCount + i)))
                    If 0 = titlePrintKbn Then
                        NkyShoyoShikyuUserRow.NTitlePrintKbn = "1"
                    ElseIf 1 = titlePrintKbn Then
                        NkyShoyoShikyuUserRow.NTitlePrintKbn = "2"
                    End If
                    NkyShoyoShikyuUserRow.NKeisanShikiUseFlg = False
                    NkyShoyoShikyuUserRow.NKeisanTableUseFlg = False
                    NkyShoyoShikyuUserRow.NKeisanLevel = 0
                    NkyShoyoShikyuUserRow.NShikyuHasuShori = "3"

                    '　項目を使用しないときレイアウトテーブルの項目情報をクリアする
                    Me.koumokuId = NkyShoyoShikyuUserRow.KoumokuID
                    ' koumokuId was set on the line above, and the property reruns its Select for
                    ' the loop bound and again on each iteration. The rows are walked from the
                    ' last index down to 0.
                    For j As Integer = Me.NkyShoyoLayoutDataInfo.Length - 1 To 0 Step -1
                        Dim NkyShoyoLayoutRow As M_NkyShoyoLayoutRow = Me.NkyShoyoLayoutDataInfo(j)
                        ' BeginEdit and EndEdit group the four assignments into a single row edit,
                        ' so the change is committed together at EndEdit.
                        NkyShoyoLayoutRow.BeginEdit()
                        NkyShoyoLayoutRow.NKoumokuKbn = Nothing
                        ' The ID column is cleared with DBNull.Value, while the other fields are
                        ' cleared with Nothing.
                        NkyShoyoLayoutRow.NKoumokuID = DBNull.Value
                        NkyShoyoLayoutRow.NKoumokuDisplayName = Nothing
                        NkyShoyoLayoutRow.NKoumokuHyojiNameKbn = False
                        NkyShoyoLayoutRow.EndEdit()
                        NkyShoyoLayoutRow = Nothing
                    Next

                Else
                    ' From here on, the branch matches the fixed-row branch, but all sheet
                    ' positions are offset by fixedRowCount.
                    NkyShoyoShikyuUserRow.NKoumokuName = NStr(Me.shtShikyu.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, fixedRowCount + i))).TrimEnd()
                    NkyShoyoShikyuUserRow.NKoumokuUseFlg = True

                    '　減少（要素 > 1 の場合非表示）
                    Dim KagenKbn As Integer = NInt(Me.shtShikyu.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, fixedRowCount + i)))
                    If KagenKbn = 0 Then
                        NkyShoyoShikyuUserRow.NKagenKbn = "1"
                    ElseIf KagenKbn = 1 Then
                        NkyShoyoShikyuUserRow.NKagenKbn = "0"
                    End If
                    '　課税区分（代表のみ表示）
                    If "1".Equals(NStr(Me.shtShikyu.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(2, fixedRowCount + i))).TrimEnd()) Then
                        NkyShoyoShikyuUserRow.NKazeiKbn = False
                    ElseIf "0".Equals(NStr(Me.shtShikyu.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(2, fixedRowCount + i))).TrimEnd()) Then
                        NkyShoyoShikyuUserRow.NKazeiKbn = True
                    End If
                    '　賃金集計設定（要素 > 1 の場合非表示）
                    Dim ChinginShukei As Integer = NInt(Me.shtShikyu.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(3, fixedRowCount + i)))
                    If ChinginShukei = 0 Then
                        NkyShoyoShikyuUserRow.NChinginShukeiKbn = "1"
                    ElseIf ChinginShukei = 1 Then
                        NkyShoyoShikyuUserRow.NChinginShukeiKbn = "0"
                    End If
                    '　報酬集計設定（要素 > 1 の場合非表示）
                    Dim HoushuShukei As Integer = NInt(Me.shtShikyu.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(4, fixedRowCount + i)))
                    If HoushuShukei = 0 Then
                        NkyShoyoShikyuUserRow.NHoushuShukeiKbn = "1"
                    ElseIf HoushuShukei = 1 Then
                        NkyShoyoShikyuUserRow.NHoushuShukeiKbn = "2"
                    ElseIf HoushuShukei = 2 Then
                        NkyShoyoShikyuUserRow.NHoushuShukeiKbn = "0"
                    End If
                    '　タイトル表示区分		
                    Dim titlePrintKbn As Integer = NInt(Me.shtShikyu.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(6, fixedRowCount + i)))
                    If 0 = titlePrintKbn Then
                        NkyShoyoShikyuUserRow.NTitlePrintKbn = "1"
                    ElseIf 1 = titlePrintKbn Then
                        NkyShoyoShikyuUserRow.NTitlePrintKbn = "2"
                    End If
                    ' Used user items also get calculation level 4.
                    NkyShoyoShikyuUserRow.NKeisanLevel = 4

                    Dim HasuShori As Integer = NInt(Me.shtShikyu.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(5, fixedRowCount + i)))
                    If HasuShori = 0 Then
                        NkyShoyoShikyuUserRow.NShikyuHasuShori = "3"
                    ElseIf HasuShori = 1 Then
                        NkyShoyoShikyuUserRow.NShikyuHasuShori = "1"
                    ElseIf HasuShori = 2 Then
                        NkyShoyoShikyuUserRow.NShikyuHasuShori = "2"
                    ElseIf HasuShori = 3 Then
                        NkyShoyoShikyuUserRow.NShikyuHasuShori = "0"
                    End If

                    '　項目名を変更するときレイアウトテーブルの表示項目の更新
                    Dim whereStr As String = String.Format("KoumokuKbn = {0} AND KoumokuID = {1}", NkyShoyoShikyuUserRow.NKoumokuKbn, NkyShoyoShikyuUserRow.NKoumokuID)
                    ' Renames the layout rows of this user item in the same way as for fixed
                    ' items, skipping rows that have their own display name.
                    Dim NkyShoyoLayoutRowArray As DataRow() = nkyShoyoLayoutData.M_NkyShoyoLayout.Select(whereStr)
                    For Each NkyShoyoLayoutRow As M_NkyShoyoLayoutRow In NkyShoyoLayoutRowArray
                        If False = NkyShoyoLayoutRow.KoumokuHyojiNameKbn Then
                            NkyShoyoLayoutRow.NKoumokuDisplayName = NkyShoyoShikyuUserRow.NKoumokuName
                        End If
                    Next
                End If
                NkyShoyoShikyuUserRow = Nothing
            Next
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Function
    ''' <summary>
    '''   表示順序を変更
    ''' </summary>
    ''' <param name="nowPos">変更元の行</param>
    ''' <param name="userNo">変更元の項目名</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function OrderChangeData(ByVal nowPos As Integer, ByVal userNo As Integer) As Boolean
        ' nowPos is the sheet row, and userNo is the 1-based index of that row among the user
        ' rows. The snapshot is taken in HYOJIJUNJO order and then saved from the sheet. PageSave
        ' does not change HyojiJunjo, so the snapshot still lines up with the sheet.
        Try
            '　選択されるのは該当行の項目名なので変更表示順序の行の項目名を取得する
            Me.nkyShoyoShikyuChangeInfo = Me.NkyShoyoShikyuUserInfo
            '　一旦データを退避する
            PageSave()
            '  変更順序を取得
            Dim oldNo As Integer = Me.nkyShoyoShikyuChangeInfo(userNo - 1).HyojiJunjo
            '  入れ替え先の順序を取得
            Dim newNo As Integer = CInt(Me.shtShikyu(7, nowPos).Text)
            ' Closes the gap left by the moved row: every order number above oldNo drops by one.
            ' oldNo belongs to one of the user rows, so it is never above the maximum and this
            ' block runs. Example with orders 1,2,3,4, moving 2 to 4: the others become 1,2,3, and
            ' the moved row stays at 2 for now.
            If Not IsMaxOrder(oldNo) Then
                For i As Integer = 0 To nkyShoyoShikyuChangeInfo.Length - 1
                    Dim NkyShoyoShikyuUserRow As M_NkyShoyoShikyuRow = nkyShoyoShikyuChangeInfo(i)
                    If oldNo.CompareTo(NkyShoyoShikyuUserRow.HyojiJunjo) < 0 Then
                        NkyShoyoShikyuUserRow.HyojiJunjo = NkyShoyoShikyuUserRow.HyojiJunjo - 1
                    End If
                    NkyShoyoShikyuUserRow = Nothing
                Next
            End If

            ' Opens a slot at newNo by raising every order number at or above it, unless newNo is
            ' beyond the maximum recomputed after the first loop. Example moving 4 to 2: the
            ' maximum is 4, so the orders become 1,3,4,5. In the earlier example, 4 is above the
            ' new maximum 3, so this block is skipped.
            If Not Me.IsMaxOrder(newNo) Then
                For i As Integer = 0 To nkyShoyoShikyuChangeInfo.Length - 1
                    Dim NkyShoyoShikyuUserRow As M_NkyShoyoShikyuRow = nkyShoyoShikyuChangeInfo(i)
                    If newNo.CompareTo(NkyShoyoShikyuUserRow.HyojiJunjo) <= 0 Then
                        NkyShoyoShikyuUserRow.HyojiJunjo = NkyShoyoShikyuUserRow.HyojiJunjo + 1
                    End If
                    NkyShoyoShikyuUserRow = Nothing
                Next
            End If
            ' The moved row is overwritten last, which discards any shift either loop applied to
            ' it. This gives 1,3,4,2 or 1,2,3,4 in the examples. The snapshot holds the table's
            ' row objects, so these assignments already change the dataset.
            nkyShoyoShikyuChangeInfo(userNo - 1).HyojiJunjo = newNo
            '  データセットへ連番更新後の情報をコピーする
            nkyShoyoShikyuChangeInfo.CopyTo(Me.NkyShoyoShikyuUserInfo, 0)
        Catch ex As Exception
            ' A non-numeric order text, rejected by CInt, is reported here.
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Function
    ''' <summary>
    '''   連番最大か判定
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function IsMaxOrder(ByVal order As Integer) As Boolean
        Try
            ' The user rows arrive sorted by HYOJIJUNJO, so scanning the adjacent pairs ends with
            ' the largest order number. The only caller path runs after PageCheck has confirmed
            ' that user rows exist.
            Dim maxValue As Integer = Me.NkyShoyoShikyuUserInfo(0).HyojiJunjo
            '  最大連番の取得
            For i As Integer = 0 To Me.NkyShoyoShikyuUserInfo.Length - 2
                If Me.NkyShoyoShikyuUserInfo(i).HyojiJunjo < Me.NkyShoyoShikyuUserInfo(i + 1).HyojiJunjo Then
                    maxValue = Me.NkyShoyoShikyuUserInfo(i + 1).HyojiJunjo
                End If
            Next
            ' Returns True only when order is strictly greater than the maximum. With a maximum of
            ' 4, an order of 5 gives True and 4 gives False.
            If order.CompareTo(maxValue) > 0 Then
                Return True
            End If
            Return False
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Function
    ''' <summary>
    '''   フォーカスを設定する。
    ''' </summary>
    ''' <remarks></remarks>
    Private Function setFocus() As Boolean
        Try
            '　デフォルトフォーカスを設定する.
            If 0 = NkyShoyoShikyuInfo.Length Then
                ' Without fixed rows, the cursor starts on the name cell of the first user row.
                Me.shtShikyu.ActivePosition = New Position(0, 0)
            Else
                ' With fixed rows, the cursor starts on column 1 of the first row.
                Me.shtShikyu.ActivePosition = New Position(1, 0)
            End If
            ' Focus is given to the sheet after the active cell is set, so the cursor appears on
            ' that cell.
            Me.shtShikyu.Focus()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Function

    ''' <summary>
    ''' ページの項目チェック
    ''' </summary>
    ''' <returns>エラーの場合True</returns>
    ''' <remarks></remarks>
    Protected Overrides Function PageCheck() As Boolean
        ' Returns True when an error is found. There is no handler here, so exceptions, such as
        ' CInt on a non-numeric order text, go to the catch blocks of LeaveCell or
        ' PageBeforeSelect.
        Dim nkyShoyoInfoEntry As frmNkyShoyoInfoEntry = DirectCast(Me.ParentForm, frmNkyShoyoInfoEntry)

        '　セルエラーをクリア
        Me.shtShikyu.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(Me.col, Me.row))
        ' The cell flagged last time, at col and row (both 0 until first set), was cleared above.
        ' The active cell now decides what is checked.
        Dim pos As Position = Me.shtShikyu.ActivePosition
        Dim fixedNum As Integer = pos.Row
        Dim userNo As Integer

        userNo = 0

        userNo = fixedNum
        ' Fixed rows have a locked order column, so they need no check.
        If Me.NkyShoyoShikyuInfo.Length > userNo Then
            Return False
        End If
        ' This converts the sheet row into a 1-based user index. For example, with 5 fixed rows,
        ' sheet row 6 gives userNo 2, which is array index 1.
        userNo = fixedNum - Me.NkyShoyoShikyuInfo.Length + 1
        '　行追加項目の場合

        If 0 = NkyShoyoShikyuUserInfo.Length Then
            ' With no user rows there is nothing to validate, and the function returns the default
            ' False.
            Exit Function
        End If
        pos = Me.shtShikyu.ActivePosition
        ' Only the order column, column 7, is validated.
        If pos.Column = 7 Then
            '　行追加項目でない場合
            If userNo > Me.NkyShoyoShikyuUserInfo.Length Then
                ' The active row lies below the last user row, so there is nothing to check.
                Return False
            End If
            '先にエラーをクリアする
            For i As Integer = 0 To Me.shtShikyu.Rows.Count - 1
                ' Clears all error marks in the order column before deciding on a new one.
                Me.shtShikyu.Controller.ClearCellError(New GrapeCity.Win.ElTabelle.Position(7, i))
            Next
            '　順位の場合
            If 0 <> NInt(Me.NkyShoyoShikyuUserInfo(userNo - 1).NHyojiJunjo) Then
                ' Typing 0 over a non-zero order asks for confirmation. On OK, the previous
                ' HyojiJunjo is put back, the cell is flagged and becomes active again, and True
                ' blocks the move. Any other dialog result falls through to the renumbering below.
                If "0".Equals(Me.shtShikyu(7, fixedNum).Text) Then
                    '　メッセージを表示
                    If DialogResult.OK = ShowMessage(nkyShoyoInfoEntry.UserContext, "Nky_Err_KyuyoShikyuJunjoDelete", "", "", "", "", "", "") Then

                        '　表示順は置き換えない
                        Me.shtShikyu.Controller.SetDBValue(New Position(7, fixedNum), NInt(Me.NkyShoyoShikyuUserInfo(userNo - 1).HyojiJunjo))
                        Me.shtShikyu.Controller.SetCellError(New GrapeCity.Win.ElTabelle.Position(7, fixedNum))
                        Me.shtShikyu.ActivePosition = New GrapeCity.Win.ElTabelle.Position(7, fixedNum)
                        ' The flagged position is stored so that LeaveCell redirects back to it
                        ' and the next check clears its mark.
                        Me.row = fixedNum
                        Me.col = 7
                        Me.shtShikyu.Focus()
                        Return True
                    End If

                End If
            End If
        End If

        '----------シートの順序変更-----------------
        pos = Me.shtShikyu.ActivePosition
        ' Renumbers only when the typed order differs from the stored one. For example, if a row
        ' stored 2 and the user typed 4, OrderChangeData moves it, and the redraw lists the rows
        ' in their new order.
        If pos.Column = 7 Then
            '　順位の場合
            Dim oldNum As Integer = Me.NkyShoyoShikyuUserInfo(userNo - 1).HyojiJunjo
            Dim newNum As Integer = CInt(Me.shtShikyu(7, fixedNum).Text)
            If oldNum <> newNum Then
                OrderChangeData(fixedNum, userNo)
                Me.InitKyuyoShikyuData()
            End If
        End If

        ' After a renumber and redraw, the result is still no error, so the cell move or page
        ' change goes ahead.
        Return False
    End Function


End Class
