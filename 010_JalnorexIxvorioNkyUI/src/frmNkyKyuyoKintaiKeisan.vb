' Edits, for each employment category, the formulas that compute attendance items, in a grid with
' one row per item. Each formula has up to five operands joined by four operators. On load the
' form takes its data sets from the owning entry form, fills the category combo and the operand
' dropdowns, and writes the row captions. It then shows the first category's formulas and disables
' the rows of unused items. Switching category validates the grid, writes it into the previous
' category's formula rows and loads the new category; closing validates, writes formulas and then
' each item's formula-use flag, and a failed check cancels the switch or the close.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports GrapeCity.Win.ElTabelle
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI.UIUtil
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Data.FwkConst
Imports Jalnorex.Ixvorio.Nky.UI.NkyCommon
Imports GrapeCity.Win.ElTabelle.Editors
Imports System.Linq
Imports Infragistics.Win.UltraWinEditors
Imports System.Data.DataTableExtensions
Imports GrapeCity.Win.Input

''' <summary>
''' Grid layout that every method relies on: columns 0, 2, 4, 6 and 8 hold operands for formula
''' positions 1 to 5, and columns 1, 3, 5 and 7 hold the operators between them. Rows list the
''' reserved attendance items first, then the user items, in the order of the two row properties
''' below.
''' </summary>
<ClassVersionAttribute("11.3.1")>
Public Class frmNkyKyuyoKintaiKeisan
    Inherits frmNkyBase

    '****************************************************************
    '** 定数                                                       **
    '****************************************************************
    '****************************************************************
    '** 変数宣言                                                   **
    '****************************************************************
    '雇用情報
    Private nkyKyuyoKintai As NkyKyuyoKintaiData
    Private nkyKoyouKbn As NkyKoyouKbnData
    Private nkyKyuyoKeisanShiki As NkyKyuyoKeisanShikiData
    Private nkyKyuyoKoumokuZokusei As NkyKyuyoKoumokuZokuseiData
    ''' <summary>
    ''' Employment category whose formulas the grid shows; it filters KyuyoKeisanShikiData, so it
    ''' must still hold the old category while the grid is written back on a switch.
    ''' </summary>
    Private nkyKoyouKbnID As Integer
    ''' <summary>
    ''' Combo index of that category, used to restore the selection when a switch is refused.
    ''' </summary>
    Private nkyKoyouKbnIDx As Integer
    Private nKyKoumokuZokuseiCode As String
    '入力
    Private nkykeisan1 As Editors.SuperiorComboEditor = New SuperiorComboEditor()
    ''' <summary>
    ''' One dropdown editor per operand column. All five get the same list: an empty entry, then
    ''' each used attendance item, with its label as Content and its numeric code as Description.
    ''' </summary>
    Private nkykeisan2 As Editors.SuperiorComboEditor = New SuperiorComboEditor()
    Private nkykeisan3 As Editors.SuperiorComboEditor = New SuperiorComboEditor()
    Private nkykeisan4 As Editors.SuperiorComboEditor = New SuperiorComboEditor()
    Private nkykeisan5 As Editors.SuperiorComboEditor = New SuperiorComboEditor()
    'フラグ
    Private isFlg As Boolean = False
    ''' <summary>
    ''' errColumn and errRow hold the cell last rejected by ChkNyuryoku, so LeaveCell can send the
    ''' cursor back there and a later check can clear its mark.
    ''' </summary>
    Private errColumn As Integer
    Private errRow As Integer
    ''' <summary>
    ''' True while that single-cell error mark is shown.
    ''' </summary>
    Private errFlg As Boolean = False
    ''' <summary>
    ''' Set when ChkErr fails, so the next category switch clears every operand error mark before
    ''' checking again.
    ''' </summary>
    Private errKoumokuFlg As Boolean = False
    '位置
    Private columnsIndex As Dictionary(Of Integer, Integer) = New Dictionary(Of Integer, Integer)

    ''' <summary>
    ''' Only builds the designer controls; data loading happens in the Load handler.
    ''' </summary>
    Public Sub New()
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()
    End Sub

    '勤怠項目用予約データ
    Private ReadOnly Property KyuyoKintaiYoyakuData As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow()
        Get
            ' Reserved attendance items are those with an attribute code, sorted by that code;
            ' their sheet rows start at 0.
            Dim filter As String = "KOUMOKUKBN = '1' AND KOUMOKUZOKUSEICODE IS NOT NULL"
            ' Each read runs a new Select, so callers that index the result several times rely on
            ' its filter and sort columns not changing in between.
            Return nkyKyuyoKintai.M_NkyKyuyoKintai.Select(filter, "KoumokuZokuseiCode")
        End Get
    End Property
    '勤怠項目用ユーザーデータ
    Private ReadOnly Property KyuyoKintaiYuzaData As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow()
        Get
            ' User items are those without an attribute code, sorted by display order; user item j
            ' sits on sheet row j plus the reserved count.
            Dim filter As String = "KOUMOKUKBN = '1' AND KOUMOKUZOKUSEICODE IS NULL"
            Return nkyKyuyoKintai.M_NkyKyuyoKintai.Select(filter, "HyojiJunjo")
        End Get
    End Property
    '給与計算式用データ
    Private ReadOnly Property KyuyoKeisanShikiData As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow()
        Get
            ' Formula rows of the current category only, sorted by item and position. Callers pass
            ' indexes from their copy to UpdateKyuyoKeisanShiki, which reads this property again,
            ' so both reads must give the same order.
            Dim filter As String = "KOYOUKBNID = '" & nkyKoyouKbnID & "'AND KOUMOKUKBN = '1'"
            Return nkyKyuyoKeisanShiki.M_NkyKyuyoKeisanShiki.Select(filter, "KoumokuID ,KeisanShikiID")
        End Get
    End Property
    '給与計算式用データ
    Private ReadOnly Property KyuyoKeisanShikiData_KeisanKoumoku1(ByVal row As Integer) As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow()
        Get

            ' Position-1 formula rows of one item across all categories; the parameter is an item
            ' ID, not a sheet row.
            Dim filter As String = "KEISANSHIKIID = '1' AND KOUMOKUID = '" & row & "' AND KOUMOKUKBN = '1'"
            Return nkyKyuyoKeisanShiki.M_NkyKyuyoKeisanShiki.Select(filter, "KOYOUKBNID")
        End Get
    End Property
    '雇用区分用データ
    Private ReadOnly Property KoyouKbnData As NkyKoyouKbnData.M_NkyKoyouKbnRow()
        Get
            ' Categories whose trimmed name is not blank, in ID order; the first one becomes the
            ' initial selection.
            Return nkyKoyouKbn.M_NkyKoyouKbn.Select("TRIM(KOYOUKBNNAME) <> ''", "KoyouKbnID")
        End Get
    End Property
    '給与項目属性用データ
    Private ReadOnly Property KyuyoKoumokuZokuseiData As NkyKyuyoKoumokuZokuseiData.M_NkyKyuyoKoumokuZokuseiRow()
        Get
            ' Attribute rows of attendance items whose code equals nKyKoumokuZokuseiCode.
            Dim filter As String = "KOUMOKUKBN = '1' AND KOUMOKUZOKUSEICODE = '" & nKyKoumokuZokuseiCode & "'"
            Return nkyKyuyoKoumokuZokusei.M_NkyKyuyoKoumokuZokusei.Select(filter)
        End Get
    End Property
    '初期化
    Private Sub FormLoad()
        ' DirectCast throws if the owner is not the entry form; the Load handler catches and
        ' reports it. SaveData later writes into the rows of the four data sets read here.
        Dim frmOwner As frmNkyKyuyoInfoEntry = DirectCast(Me.Owner, frmNkyKyuyoInfoEntry)
        '勤怠情報データテーブル
        nkyKyuyoKintai = frmOwner.NkyKyuyoInfoEntryData.NkyKyuyoKintaiData
        '雇用区分データテーブル
        nkyKoyouKbn = frmOwner.NkyKyuyoInfoEntryData.NkyKoyouKbnData
        '給与計算式データテーブル
        nkyKyuyoKeisanShiki = frmOwner.NkyKyuyoInfoEntryData.NkyKyuyoKeisanShikiData
        '給与項目属性データテーブル
        nkyKyuyoKoumokuZokusei = frmOwner.NkyKyuyoInfoEntryData.NkyKyuyoKoumokuZokuseiData
        'データ設定
        InitData()
    End Sub
    '初期化
    Private Sub InitData()
        ' Order matters. The category must be chosen before formulas are filtered by
        ' nkyKoyouKbnID, and the dropdown items must exist before SetValue looks them up by code;
        ' disabling rows comes last.
        Call GetKoyouKbnData()
        '計算項目
        Call GetKeisanGoumoku()
        '勤怠情報
        Call GetKyuyoKintaiData()
        '給与計算式
        Call GetKyuyoKeisanShikiData()
        '制御設定
        Call GetSeigyo()
    End Sub
    '勤怠情報
    Private Sub GetKyuyoKintaiData()
        Dim kintaiyoyakudata() As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow = KyuyoKintaiYoyakuData
        Dim kintaiyuzadata() As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow = KyuyoKintaiYuzaData
        '勤怠データがない場合
        If 0 = kintaiyoyakudata.Length AndAlso
           0 = kintaiyuzadata.Length Then
            ' With no attendance items there are no captions to set.
            Exit Sub
        End If
        '予約項目
        For i As Integer = 0 To kintaiyoyakudata.Length - 1
            With kintaiyoyakudata(i)
                ' Row header i takes the name of reserved item i; NStr turns a null name into
                ' text.
                shtKintaiKeisan.RowHeaders(i).Caption = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(kintaiyoyakudata(i).NKoumokuName)
            End With
        Next
        '予備項目
        For j As Integer = 0 To kintaiyuzadata.Length - 1
            With kintaiyuzadata(j)
                ' User items continue after the reserved rows; for example, with 3 reserved items,
                ' user item 0 labels row 3.
                shtKintaiKeisan.RowHeaders(j + kintaiyoyakudata.Length).Caption = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(kintaiyuzadata(j).NKoumokuName)
            End With
        Next
    End Sub
    '雇用区分 
    Private Sub GetKoyouKbnData()
        Dim data() As NkyKoyouKbnData.M_NkyKoyouKbnRow = KoyouKbnData

        ' An empty category table leaves the combo empty and nkyKoyouKbnID at its default.
        If 0 < data.Length Then

            For i As Integer = 0 To data.Length - 1
                ' Content is the category name and Description its ID, which SetNkyKoyouKbnID
                ' reads back.
                cboKoyouKbn.Items.Add(Nothing,
                                     Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(data(i).NKoyouKbnName),
                                     Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(data(i).NKoyouKbnID))
            Next
            ' The category is set before the formulas load. If setting SelectedIndex below raises
            ' the change handler, isFlg is still False there, so the handler only sets it True
            ' without saving or reloading.
            nkyKoyouKbnID = NullReplace.NInt(data(0).NKoyouKbnID)
            cboKoyouKbn.SelectedIndex = 0
        End If

    End Sub
    '給与計算式
    Private Sub GetKyuyoKeisanShikiData()
        Dim keire As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow() = KyuyoKeisanShikiData
        Dim kyr As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow() = KyuyoKintaiYoyakuData
        Dim kur As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow() = KyuyoKintaiYuzaData
        ' Clears every operand and resets the operators first, so positions the new category lacks
        ' do not keep the previous category's values.
        GetNothing()

        '勤怠計算式データがない場合
        If 0 = keire.Length Then
            ' With no formula rows the grid stays cleared.
            Exit Sub
        End If
        '勤怠項目属性コードに該当する給与計算式情報を検索し、給与計算式の入力部にセット
        For i = 0 To keire.Length - 1
            Dim keikisnShikiID As Integer = Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(keire(i).NKeisanShikiID)
            ' ParameterKbn "0" means the position holds a constant; "1" with item kind "1" means
            ' it references another attendance item by ID. The operator code fills the cell before
            ' that position.
            Dim kintai_k = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(keire(i).NParameterEnzanshiKbn).TrimEnd()
            Dim kintai_l = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(keire(i).NParameterKbn).TrimEnd()
            Dim kintai_m = Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(keire(i).NParameterKoumokuKbn).TrimEnd()
            Dim kintai_n = Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(keire(i).NParameterKoumokuID)

            For yoyaku_i = 0 To kyr.Length - 1
                With kyr(yoyaku_i)
                    ' Matches the formula row to the sheet row of the item it belongs to by
                    ' scanning both item lists.
                    If (Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(kyr(yoyaku_i).NKoumokuID) = Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(keire(i).NKoumokuID)) Then
                        ' Constants go into the operand cell formatted by formatMoney. A reference
                        ' shows the dropdown label whose code is the kind and ID joined; for
                        ' example, kind "1" and ID 5 give 15.
                        If ("0".Equals(kintai_l)) Then
                            '定数
                            SetDoroppudaunText(keikisnShikiID, keire(i).NParameterKoteichi, yoyaku_i)
                        ElseIf ("1".Equals(kintai_l) AndAlso "1".Equals(kintai_m)) Then
                            '項目
                            SetValue(keikisnShikiID, yoyaku_i, kintai_m, kintai_n)
                        End If
                        ' The operator is written for every matched formula row, constant or
                        ' reference; position 1 has no operator cell.
                        Call GetSiki(kintai_k, keikisnShikiID, yoyaku_i)
                    End If
                End With

            Next

            For yuza_j = 0 To kur.Length - 1
                With kur(yuza_j)
                    If (Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(kur(yuza_j).NKoumokuID) = Jalnorex.Ixvorio.Framework.Library.NullReplace.NInt(keire(i).NKoumokuID)) Then
                        If ("0".Equals(kintai_l)) Then
                            ' Same handling for user items, whose sheet row is offset by the
                            ' reserved count.
                            SetDoroppudaunText(keikisnShikiID, keire(i).NParameterKoteichi, yuza_j + kyr.Length)
                        ElseIf ("1".Equals(kintai_l) AndAlso "1".Equals(kintai_m)) Then
                            SetValue(keikisnShikiID, yuza_j + kyr.Length, kintai_m, kintai_n)
                        End If
                        Call GetSiki(kintai_k, keikisnShikiID, yuza_j + kyr.Length)
                    End If
                End With
            Next

        Next
    End Sub
    '給与計算項目名を取得
    Private Sub GetKeisanGoumoku()
        ' inputNo is the code stored as each item's Description: kind and ID concatenated, then
        ' parsed. For example, kind "1" and ID 12 give 112, which UpdateKyuyoKeisanShiki later
        ' splits back apart.
        Dim inputNo As Integer
        ' row counts every item, used or not, so it tracks the sheet row even when unused items
        ' get no dropdown entry.
        Dim row As Integer = 0
        Dim kyr As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow() = KyuyoKintaiYoyakuData
        Dim kur As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow() = KyuyoKintaiYuzaData
        nkykeisan1.ItemHeight = 15
        nkykeisan2.ItemHeight = 15
        nkykeisan3.ItemHeight = 15
        nkykeisan4.ItemHeight = 15
        nkykeisan5.ItemHeight = 15

        ' Each dropdown shows up to 22 entries of height 15 before scrolling.
        nkykeisan1.MaxDropDownItems = 22
        nkykeisan2.MaxDropDownItems = 22
        nkykeisan3.MaxDropDownItems = 22
        nkykeisan4.MaxDropDownItems = 22
        nkykeisan5.MaxDropDownItems = 22
        ' The empty first entry lets an operand be cleared. It also makes an empty cell count as a
        ' listed choice in chkIntput.
        nkykeisan1.Items.Add(String.Empty)
        nkykeisan2.Items.Add(String.Empty)
        nkykeisan3.Items.Add(String.Empty)
        nkykeisan4.Items.Add(String.Empty)
        nkykeisan5.Items.Add(String.Empty)
        '項目名称設定
        '予約項目
        For i As Integer = 0 To kyr.Length - 1
            With kyr(i)
                ' Only items whose use flag is on become selectable operands.
                If Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(.NKoumokuUseFlg) Then
                    '項目区分を取得
                    inputNo = NullReplace.NInt(NullReplace.NStr(.NKoumokuKbn) & NullReplace.NStr(.NKoumokuID))
                    '項目名
                    Dim itemName As String = "勤怠 " & NullReplace.NStr(.NKoumokuName)
                    ' Maps an item ID to its sheet row; ChkKeisan uses it to find the row of a
                    ' referenced item. Only used items are entered, which are also the only ones
                    ' listed in the dropdowns.
                    columnsIndex(.KoumokuID) = row
                    Call GetDoroppudaun(itemName, inputNo)
                End If
                ' The increment sits outside the use check so unused items still take a row.
                row += 1
            End With
        Next

        '予備項目
        For shuf As Integer = 0 To kur.Length - 1
            With kur(shuf)
                If Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(.NKoumokuUseFlg) Then
                    Dim shi As Integer
                    ' Display order of the user item. For example, order 3 gives a label starting
                    ' 勤怠03 followed by the name, while reserved labels are 勤怠 and a space before
                    ' the name.
                    shi = NullReplace.NInt(KyuyoKintaiYuzaData(shuf).NHyojiJunjo)
                    '項目区分を取得
                    inputNo = NullReplace.NInt(NullReplace.NStr(.NKoumokuKbn) & NullReplace.NStr(.NKoumokuID))
                    '項目名
                    Dim itemName As String = "勤怠" & NullReplace.NStr(shi).PadLeft(2, "0"c) & " " & NullReplace.NStr(.NKoumokuName)
                    columnsIndex(.KoumokuID) = row
                    Call GetDoroppudaun(itemName, inputNo)
                End If
                row += 1

            End With
        Next
        'セルにタイプセットと入力コントロールタイプ
        For i = 0 To shtKintaiKeisan.MaxRows - 1

            ' Every sheet row up to MaxRows gets the same five editors, including rows past the
            ' item count.
            shtKintaiKeisan(0, i).Editor = nkykeisan1
            shtKintaiKeisan(2, i).Editor = nkykeisan2
            shtKintaiKeisan(4, i).Editor = nkykeisan3
            shtKintaiKeisan(6, i).Editor = nkykeisan4
            shtKintaiKeisan(8, i).Editor = nkykeisan5

        Next
    End Sub
    '給与計算項目追加
    Private Sub GetDoroppudaun(ByVal val As String, ByVal code As Integer)
        ' The five lists are built in step, so the same index names the same item in each.
        nkykeisan1.Items.Add(Nothing, val, code)
        nkykeisan2.Items.Add(Nothing, val, code)
        nkykeisan3.Items.Add(Nothing, val, code)
        nkykeisan4.Items.Add(Nothing, val, code)
        nkykeisan5.Items.Add(Nothing, val, code)
    End Sub
    '計算項目定数設定
    Private Sub SetDoroppudaunText(ByVal KeisanShikiID As Integer, ByVal val As Object, ByVal row As Integer)
        ' A null constant leaves the operand cell as GetNothing cleared it.
        If (val IsNot DBNull.Value) Then
            ' Position n maps to operand column 2n minus 2: 1 to 0, 2 to 2, up to 5 to 8.
            Select Case KeisanShikiID
                Case 1
                    shtKintaiKeisan(0, row).Text = NkyCommon.formatMoney(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(val))
                Case 2
                    shtKintaiKeisan(2, row).Text = NkyCommon.formatMoney(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(val))
                Case 3
                    shtKintaiKeisan(4, row).Text = NkyCommon.formatMoney(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(val))
                Case 4
                    shtKintaiKeisan(6, row).Text = NkyCommon.formatMoney(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(val))
                Case 5
                    shtKintaiKeisan(8, row).Text = NkyCommon.formatMoney(Jalnorex.Ixvorio.Framework.Library.NullReplace.NStr(val))
            End Select
        End If
    End Sub
    '計算項目設定
    Private Sub SetValue(ByVal KeisanShikiID As Integer, ByVal row As Integer, ByVal pKoumkoKbn As String, ByVal ParameterKoumokuID As Integer)
        ' Finds the dropdown entry whose Description equals the code built from kind and ID and
        ' shows its Content; for example, "1" and 7 give 17. With no match the cell stays empty.
        Select Case KeisanShikiID
            Case 1
                For i As Integer = 0 To nkykeisan1.Items.Count - 1
                    If (NullReplace.NInt(nkykeisan1.Items(i).Description) = NullReplace.NInt(pKoumkoKbn & NullReplace.NStr(ParameterKoumokuID))) Then
                        shtKintaiKeisan(0, row).Text = NullReplace.NStr(nkykeisan1.Items(i).Content)
                    End If
                Next
            Case 2
                For i As Integer = 0 To nkykeisan2.Items.Count - 1
                    If (NullReplace.NInt(nkykeisan2.Items(i).Description) = NullReplace.NInt(pKoumkoKbn & NullReplace.NStr(ParameterKoumokuID))) Then
                        shtKintaiKeisan(2, row).Text = NullReplace.NStr(nkykeisan2.Items(i).Content)
                    End If
                Next
            Case 3
                For i As Integer = 0 To nkykeisan3.Items.Count - 1
                    If (NullReplace.NInt(nkykeisan3.Items(i).Description) = NullReplace.NInt(pKoumkoKbn & NullReplace.NStr(ParameterKoumokuID))) Then
                        shtKintaiKeisan(4, row).Text = NullReplace.NStr(nkykeisan3.Items(i).Content)
                    End If

                Next
            Case 4
                For i As Integer = 0 To nkykeisan4.Items.Count - 1
                    If (NullReplace.NInt(nkykeisan4.Items(i).Description) = NullReplace.NInt(pKoumkoKbn & NullReplace.NStr(ParameterKoumokuID))) Then
                        shtKintaiKeisan(6, row).Text = NullReplace.NStr(nkykeisan4.Items(i).Content)
                    End If
                Next
            Case 5
                For i As Integer = 0 To nkykeisan5.Items.Count - 1
                    If (NullReplace.NInt(nkykeisan5.Items(i).Description) = NullReplace.NInt(pKoumkoKbn & NullReplace.NStr(ParameterKoumokuID))) Then
                        shtKintaiKeisan(8, row).Text = NullReplace.NStr(nkykeisan5.Items(i).Content)
                    End If
                Next
        End Select

    End Sub
    '演算式取得
    Private Sub GetSiki(ByVal pEnzanshiKbn As String, ByVal KeisanShikiID As Integer, ByVal row As Integer)
        Dim psiki As String = Nothing
        ' Operator codes 1 to 4 map to full-width ＋, －, × and ÷; any other code leaves psiki as
        ' Nothing.
        If "1".Equals(pEnzanshiKbn) Then
            psiki = "＋"
        ElseIf "2".Equals(pEnzanshiKbn) Then
            psiki = "－"
        ElseIf "3".Equals(pEnzanshiKbn) Then
            psiki = "×"
        ElseIf "4".Equals(pEnzanshiKbn) Then
            psiki = "÷"
        End If

        ' Position n's operator goes in column 2n minus 3, between operands n−1 and n; position 1
        ' has none, so code 1 writes nothing.
        Select Case KeisanShikiID
            Case 2
                shtKintaiKeisan(1, row).Text = psiki
            Case 3
                shtKintaiKeisan(3, row).Text = psiki
            Case 4
                shtKintaiKeisan(5, row).Text = psiki
            Case 5
                shtKintaiKeisan(7, row).Text = psiki
        End Select
    End Sub
    '演算式設定
    Private Function SetSiki(ByVal pEnzanshiKbn As String) As String

        ' Reverse of GetSiki: turns symbol text back into code 1 to 4. Any other text, including
        ' empty, returns Nothing.
        If "＋".Equals(pEnzanshiKbn) Then
            Return "1"
        ElseIf "－".Equals(pEnzanshiKbn) Then
            Return "2"
        ElseIf "×".Equals(pEnzanshiKbn) Then
            Return "3"
        ElseIf "÷".Equals(pEnzanshiKbn) Then
            Return "4"
        End If

    End Function
    '計算式の制御を取得する
    Private Sub GetSeigyo()
        ' An item whose use flag is off gets all nine cells of its row disabled; ChkErr skips such
        ' rows by testing column 0's Enabled.
        Dim kyr = KyuyoKintaiYoyakuData
        Dim kur = KyuyoKintaiYuzaData
        For i As Integer = 0 To kyr.Length - 1
            With kyr(i)
                If Not Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(.NKoumokuUseFlg) Then

                    For j As Integer = 0 To 8
                        shtKintaiKeisan(j, i).Enabled = False
                    Next
                End If
            End With
        Next

        For N As Integer = 0 To kur.Length - 1
            With kur(N)
                If Not Jalnorex.Ixvorio.Framework.Library.NullReplace.NBool(.NKoumokuUseFlg) Then
                    For I As Integer = 0 To 8
                        shtKintaiKeisan(I, N + kyr.Length).Enabled = False
                    Next
                End If
            End With
        Next
    End Sub
    '勤怠計算項目に紐づく給与計算式の初期化
    Private Sub GetNothing()
        ' Resets every sheet row up to MaxRows: operands become empty text and operator cells get
        ' the value "0".
        For i As Integer = 0 To shtKintaiKeisan.MaxRows - 1
            shtKintaiKeisan(0, i).Text = String.Empty
            shtKintaiKeisan(2, i).Text = String.Empty
            shtKintaiKeisan(4, i).Text = String.Empty
            shtKintaiKeisan(6, i).Text = String.Empty
            shtKintaiKeisan(8, i).Text = String.Empty
            shtKintaiKeisan(1, i).Value = "0"
            shtKintaiKeisan(3, i).Value = "0"
            shtKintaiKeisan(5, i).Value = "0"
            shtKintaiKeisan(7, i).Value = "0"
        Next
    End Sub
    '雇用区分切替時にグローバル変数に値を保持する
    Private Sub SetNkyKoyouKbnID()
        ' Reads the selected category ID from the entry's Description and remembers its index. The
        ' combo input handlers call this before a change, so both values still describe the
        ' category the grid shows.
        nkyKoyouKbnID = NullReplace.NInt(cboKoyouKbn.Items(cboKoyouKbn.SelectedIndex).Description)
        '雇用区分の位置を記録
        nkyKoyouKbnIDx = NullReplace.NInt(cboKoyouKbn.SelectedIndex)
    End Sub
    '雇用区分が変更された時
    Private Sub GetNkyKyuyoKeisanShikiData()
        ' The new category must be recorded before the grid reloads, because the reload filters by
        ' nkyKoyouKbnID.
        SetNkyKoyouKbnID()
        Call GetKyuyoKeisanShikiData()
    End Sub
    '保存
    Private Sub SaveData()
        '給与計算式
        Call SetKyuyoKeisanShikiData()
        '勤怠情報
        Call SetKyuyoKintaiData()
    End Sub
    '勤怠情報 
    Private Sub SetKyuyoKintaiData()
        ' With no attendance items there is nothing to flag.
        If (0 = KyuyoKintaiYoyakuData.Length) AndAlso
            (0 = KyuyoKintaiYuzaData.Length) Then
            Exit Sub
        End If
        ' SaveData runs this after SetKyuyoKeisanShikiData, because GetNKeisanShikiUseFlgValue
        ' reads the position-1 formula rows that call has just written.
        For i As Integer = 0 To KyuyoKintaiYoyakuData.Length - 1
            ' Level 2 marks items that use a formula and level 1 those that do not.
            Dim NKeisanShikiUseFlg As Boolean = GetNKeisanShikiUseFlgValue(KyuyoKintaiYoyakuData(i).KoumokuID, i)
            If (NKeisanShikiUseFlg = True) Then
                ' The property is queried again for each write; the flag and level are not filter
                ' or sort columns, so index i still names the same row.
                KyuyoKintaiYoyakuData(i).NKeisanShikiUseFlg = NKeisanShikiUseFlg
                KyuyoKintaiYoyakuData(i).NKeisanLevel = 2
            Else
                KyuyoKintaiYoyakuData(i).NKeisanShikiUseFlg = NKeisanShikiUseFlg
                KyuyoKintaiYoyakuData(i).NKeisanLevel = 1
            End If
        Next

        For j As Integer = 0 To KyuyoKintaiYuzaData.Length - 1
            ' User item j's sheet row is j plus the reserved count.
            Dim NKeisanShikiUseFlg As Boolean = GetNKeisanShikiUseFlgValue(KyuyoKintaiYuzaData(j).KoumokuID, j + KyuyoKintaiYoyakuData.Length)
            If (NKeisanShikiUseFlg = True) Then
                KyuyoKintaiYuzaData(j).NKeisanShikiUseFlg = NKeisanShikiUseFlg
                KyuyoKintaiYuzaData(j).NKeisanLevel = 2
            Else
                KyuyoKintaiYuzaData(j).NKeisanShikiUseFlg = NKeisanShikiUseFlg
                KyuyoKintaiYuzaData(j).NKeisanLevel = 1

            End If
        Next
    End Sub
    '勤怠計算式使用フラグ値取得
    Private Function GetNKeisanShikiUseFlgValue(ByVal row As Integer, ByVal index As Integer) As Boolean
        Dim NKeisanShikiUseFlg As Boolean = False
        Dim val As String
        ' row is the KoumokuID; index is its sheet row, reserved items first, then user items.
        val = shtKintaiKeisan(0, index).Text.TrimEnd
        '計算項目にデータがあれば計算式使用すると判断
        If (Not String.Empty.Equals(val)) Then
            NKeisanShikiUseFlg = True
            Return NKeisanShikiUseFlg
        End If
        '計算式データを索引
        Dim keisan As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow() = KyuyoKeisanShikiData_KeisanKoumoku1(row)
        For i As Integer = 0 To keisan.Length - 1
            '項目、または定数にデータがあると判断
            If (Not (keisan(i).NParameterKoumokuID Is DBNull.Value) Or
                Not (keisan(i).NParameterKoteichi Is DBNull.Value)) Then
                NKeisanShikiUseFlg = True
                Exit For
            End If
        Next
        Return NKeisanShikiUseFlg
    End Function
    '給与計算式 
    Private Sub SetKyuyoKeisanShikiData()
        ' Writes the grid into the current category's formula rows; nkyKoyouKbnID must still name
        ' the category the grid shows.
        Dim keire = KyuyoKeisanShikiData

        Dim kyr = KyuyoKintaiYoyakuData
        Dim kur = KyuyoKintaiYuzaData

        '勤怠データがない場合
        If 0 = kyr.Length AndAlso
           0 = kur.Length Then
            Exit Sub
        End If
        '予約項目
        For i As Integer = 0 To kyr.Length - 1
            For j As Integer = 0 To keire.Length - 1

                ' Each stored formula row of this item is updated from the cells of its position;
                ' positions without a stored row are not written.
                If keire(j).KoumokuID = kyr(i).KoumokuID Then

                    Select Case keire(j).KeisanShikiID
                        Case 1
                            ' Position 1 has no operator, so an empty code is passed and stored as
                            ' DBNull unless the operand is empty.
                            Call UpdateKyuyoKeisanShiki(j, i, 0, String.Empty, nkykeisan1)
                        Case 2
                            ' The operator cell's symbol is turned back into its code before the
                            ' update.
                            Dim val As String = SetSiki(shtKintaiKeisan(1, i).Text.TrimEnd)
                            Call UpdateKyuyoKeisanShiki(j, i, 2, val, nkykeisan2)
                        Case 3
                            Dim val As String = SetSiki(shtKintaiKeisan(3, i).Text.TrimEnd)
                            Call UpdateKyuyoKeisanShiki(j, i, 4, val, nkykeisan3)
                        Case 4
                            Dim val As String = SetSiki(shtKintaiKeisan(5, i).Text.TrimEnd)
                            Call UpdateKyuyoKeisanShiki(j, i, 6, val, nkykeisan4)
                        Case 5
                            Dim val As String = SetSiki(shtKintaiKeisan(7, i).Text.TrimEnd)
                            Call UpdateKyuyoKeisanShiki(j, i, 8, val, nkykeisan5)
                    End Select

                End If
            Next
        Next
        '予備項目
        For j As Integer = 0 To kur.Length - 1
            For N As Integer = 0 To keire.Length - 1
                If keire(N).KoumokuID = kur(j).KoumokuID Then
                    Select Case keire(N).KeisanShikiID
                        Case 1
                            ' User items use the sheet row offset by the reserved count.
                            Call UpdateKyuyoKeisanShiki(N, j + kyr.Length, 0, String.Empty, nkykeisan1)
                        Case 2
                            Dim nkykeisanText2 As String = SetSiki(shtKintaiKeisan(1, j + kyr.Length).Text.TrimEnd)
                            Call UpdateKyuyoKeisanShiki(N, j + kyr.Length, 2, nkykeisanText2, nkykeisan2)
                        Case 3
                            Dim nkykeisanText3 As String = SetSiki(shtKintaiKeisan(3, j + kyr.Length).Text.TrimEnd)
                            Call UpdateKyuyoKeisanShiki(N, j + kyr.Length, 4, nkykeisanText3, nkykeisan3)
                        Case 4
                            Dim nkykeisanText4 As String = SetSiki(shtKintaiKeisan(5, j + kyr.Length).Text.TrimEnd)
                            Call UpdateKyuyoKeisanShiki(N, j + kyr.Length, 6, nkykeisanText4, nkykeisan4)
                        Case 5
                            Dim nkykeisanText5 As String = SetSiki(shtKintaiKeisan(7, j + kyr.Length).Text.TrimEnd)
                            Call UpdateKyuyoKeisanShiki(N, j + kyr.Length, 8, nkykeisanText5, nkykeisan5)
                    End Select

                End If
            Next
        Next
    End Sub
    ' 給与計算式更新
    Private Sub UpdateKyuyoKeisanShiki(ByVal i As Integer, ByVal row As Integer, ByVal column As Integer, ByVal ParameterEnzanshiKbn As String, ByVal keisan As SuperiorComboEditor)

        ' i indexes KyuyoKeisanShikiData, which is reselected on each access with the same filter
        ' and sort as the caller's copy.
        If (String.Empty.Equals(ParameterEnzanshiKbn)) Then
            '演算式区分
            KyuyoKeisanShikiData(i).NParameterEnzanshiKbn = DBNull.Value
        Else
            KyuyoKeisanShikiData(i).NParameterEnzanshiKbn = ParameterEnzanshiKbn
        End If

        ' An operand matching a dropdown label is stored as an item reference; anything else,
        ' including a number or empty text, is stored as a constant.
        If (ChkCbo(row, column, keisan) <> -2) Then
            '項目選択
            KyuyoKeisanShikiData(i).NParameterKbn = "1"
            '項目区分
            KyuyoKeisanShikiData(i).NParameterKoumokuKbn = NullReplace.NStr(keisan.Items(ChkCbo(row, column, keisan)).Description).Substring(0, 1)
            ' The Description splits into kind and ID: for example, 112 gives kind "1" and ID 12.
            Dim ParameterKoumokuID As String = NullReplace.NStr(keisan.Items(ChkCbo(row, column, keisan)).Description).Substring(1)
            '項目ID
            KyuyoKeisanShikiData(i).NParameterKoumokuID = NullReplace.NInt(ParameterKoumokuID)
        Else
            '定数選択
            KyuyoKeisanShikiData(i).NParameterKbn = "0"
            '項目区分
            KyuyoKeisanShikiData(i).NParameterKoumokuKbn = DBNull.Value
            '項目ID
            KyuyoKeisanShikiData(i).NParameterKoumokuID = DBNull.Value
        End If
        ' The constant is kept only when the text parses as a decimal, so a reference label stores
        ' DBNull here.
        If NkyCommon.IsDecimal(shtKintaiKeisan(column, row).Text.TrimEnd) Then
            '定数
            KyuyoKeisanShikiData(i).NParameterKoteichi = Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(shtKintaiKeisan(column, row).Text.TrimEnd)
        Else
            KyuyoKeisanShikiData(i).NParameterKoteichi = DBNull.Value
        End If
        ' An empty operand ends with operator code "1" whatever the operator cell holds, so an
        ' empty position 1 also gets "1".
        If String.Empty.Equals(shtKintaiKeisan(column, row).Text.TrimEnd) Then
            KyuyoKeisanShikiData(i).NParameterEnzanshiKbn = "1"
        End If
    End Sub
    '指定セルの値に一致する計算項目の位置を取り出す
    Private Function ChkCbo(ByVal row As Integer, ByVal column As Integer, ByVal keisan As SuperiorComboEditor) As Integer
        ' Returns the index of the first entry whose Content equals the trimmed cell text, or -2
        ' when the cell is empty or matches none. Index 0, the empty entry, can never match.
        For i As Integer = 0 To keisan.Items.Count - 1
            Dim val As String = shtKintaiKeisan(column, row).Text.TrimEnd

            If (Not String.Empty.Equals(val)) AndAlso (val.Equals(CStr(keisan.Items(i).Content))) Then
                Return i
            End If
        Next
        Return -2

    End Function
    'データチェック
    Private Function ChkErr() As Boolean
        Dim cnt As Integer = 0
        Dim nkykeisanText1 As String
        Dim nkykeisanText2 As String
        Dim nkykeisanText3 As String
        Dim nkykeisanText4 As String
        Dim mNkykeisanText5 As String
        ' Checks only the item rows, and skips rows whose column 0 is disabled; it stops at the
        ' first row that fails.
        cnt = KyuyoKintaiYoyakuData.Length + KyuyoKintaiYuzaData.Length
        For i As Integer = 0 To cnt - 1
            If (shtKintaiKeisan(0, i).Enabled = True) Then
                nkykeisanText1 = shtKintaiKeisan(0, i).Text.TrimEnd
                nkykeisanText2 = shtKintaiKeisan(2, i).Text.TrimEnd
                nkykeisanText3 = shtKintaiKeisan(4, i).Text.TrimEnd
                nkykeisanText4 = shtKintaiKeisan(6, i).Text.TrimEnd
                mNkykeisanText5 = shtKintaiKeisan(8, i).Text.TrimEnd
                If (Not ChkKeisanNull(i, nkykeisanText1, nkykeisanText2, nkykeisanText3, nkykeisanText4, mNkykeisanText5)) OrElse (Not ChkKeisan(i)) Then
                    ' Tells the next category switch to clear all operand error marks before
                    ' checking again.
                    errKoumokuFlg = True
                    Return False
                End If
            End If
        Next
        Return True
    End Function
    '入力ﾁｪｯｸ
    Private Function ChkKeisanNull(ByVal row As Integer, ByVal nkykeisanText1 As String, ByVal nkykeisanText2 As String, ByVal nkykeisanText3 As String, ByVal nkykeisanText4 As String, ByVal mNkykeisanText5 As String) As Boolean
        '空チェック
        If (Not String.Empty.Equals(nkykeisanText2)) AndAlso
           String.Empty.Equals(nkykeisanText1) Then
            ' Operands must be filled from the left: a filled position n needs positions 1 to n−1.
            ' For example, operands 1 and 3 filled with 2 empty fails and marks column 2. Each
            ' failure shows the same message, marks every empty earlier operand and focuses the
            ' sheet.
            UIUtil.ShowMessage(UserContext, "Nky_Err_KeisanShikiNotInput", "", "", "", "", "", "")
            GetKeisanMsg(0, row)
            shtKintaiKeisan.Focus()
            Return False
        End If
        If Not (String.Empty.Equals(nkykeisanText3)) Then
            If String.Empty.Equals(nkykeisanText1) OrElse String.Empty.Equals(nkykeisanText2) Then
                UIUtil.ShowMessage(UserContext, "Nky_Err_KeisanShikiNotInput", "", "", "", "", "", "")
                If (String.Empty.Equals(nkykeisanText2)) Then
                    GetKeisanMsg(2, row)
                End If
                If (String.Empty.Equals(nkykeisanText1)) Then
                    GetKeisanMsg(0, row)
                End If
                shtKintaiKeisan.Focus()
                Return False
            End If
        End If

        If Not (String.Empty.Equals(nkykeisanText4)) Then
            ' An empty Then branch means the row passes; the Else marks each missing earlier
            ' operand.
            If (Not String.Empty.Equals(nkykeisanText1)) AndAlso Not String.Empty.Equals(nkykeisanText2) AndAlso Not String.Empty.Equals(nkykeisanText3) Then
            Else
                UIUtil.ShowMessage(UserContext, "Nky_Err_KeisanShikiNotInput", "", "", "", "", "", "")
                If String.Empty.Equals(nkykeisanText3) Then
                    GetKeisanMsg(4, row)
                End If
                If String.Empty.Equals(nkykeisanText2) Then
                    GetKeisanMsg(2, row)
                End If
                If String.Empty.Equals(nkykeisanText1) Then
                    GetKeisanMsg(0, row)
                End If
                shtKintaiKeisan.Focus()
                Return False
            End If

        End If

        If Not (String.Empty.Equals(mNkykeisanText5)) Then
            If (Not String.Empty.Equals(nkykeisanText1)) AndAlso Not String.Empty.Equals(nkykeisanText2) AndAlso Not String.Empty.Equals(nkykeisanText3) AndAlso Not String.Empty.Equals(nkykeisanText4) Then
            Else
                UIUtil.ShowMessage(UserContext, "Nky_Err_KeisanShikiNotInput", "", "", "", "", "", "")
                If String.Empty.Equals(nkykeisanText4) Then
                    GetKeisanMsg(6, row)
                End If
                If String.Empty.Equals(nkykeisanText3) Then
                    GetKeisanMsg(4, row)
                End If
                If String.Empty.Equals(nkykeisanText2) Then
                    GetKeisanMsg(2, row)
                End If
                If String.Empty.Equals(nkykeisanText1) Then
                    GetKeisanMsg(0, row)
                End If
                shtKintaiKeisan.Focus()
                Return False
            End If

        End If
        Return True
    End Function
    '計算項目チェック
    Private Function ChkKeisan(ByVal row As Integer) As Boolean
        Dim i As Integer

        ' An operand that references an item fails when that item's own row has operand 1 filled,
        ' so an item with a formula cannot appear in another formula. The ID is read from the
        ' Description after its kind digit, and columnsIndex turns it into the sheet row. A row
        ' referencing its own item always fails, since its column 0 is filled.
        If Not (ChkCbo(row, 0, nkykeisan1) = -2) Then
            i = Integer.Parse(NullReplace.NStr(nkykeisan1.Items(ChkCbo(row, 0, nkykeisan1)).Description).Substring(1))

            If Not String.Empty.Equals(shtKintaiKeisan(0, columnsIndex(i)).Text.TrimEnd) Then

                UIUtil.ShowMessage(UserContext, "Nky_Err_KeisanShikiSelect", "", "", "", "", "", "")
                GetKeisanMsg(0, row)
                shtKintaiKeisan.Focus()
                Return False
            End If
        End If
        If Not (ChkCbo(row, 2, nkykeisan2) = -2) Then
            i = Integer.Parse(NullReplace.NStr(nkykeisan2.Items(ChkCbo(row, 2, nkykeisan2)).Description).Substring(1))
            If Not String.Empty.Equals(shtKintaiKeisan(0, columnsIndex(i)).Text.TrimEnd) Then

                UIUtil.ShowMessage(UserContext, "Nky_Err_KeisanShikiSelect", "", "", "", "", "", "")
                GetKeisanMsg(2, row)
                shtKintaiKeisan.Focus()
                Return False
            End If
        End If
        If Not (ChkCbo(row, 4, nkykeisan3) = -2) Then
            i = Integer.Parse(NullReplace.NStr(nkykeisan3.Items(ChkCbo(row, 4, nkykeisan3)).Description).Substring(1))
            If Not String.Empty.Equals(shtKintaiKeisan(0, columnsIndex(i)).Text.TrimEnd) Then

                UIUtil.ShowMessage(UserContext, "Nky_Err_KeisanShikiSelect", "", "", "", "", "", "")
                GetKeisanMsg(4, row)
                shtKintaiKeisan.Focus()
                Return False
            End If
        End If
        If Not (ChkCbo(row, 6, nkykeisan4) = -2) Then
            i = Integer.Parse(NullReplace.NStr(nkykeisan4.Items(ChkCbo(row, 6, nkykeisan4)).Description).Substring(1))
            If Not String.Empty.Equals(shtKintaiKeisan(0, columnsIndex(i)).Text.TrimEnd) Then

                UIUtil.ShowMessage(UserContext, "Nky_Err_KeisanShikiSelect", "", "", "", "", "", "")
                GetKeisanMsg(6, row)
                shtKintaiKeisan.Focus()
                Return False
            End If
        End If
        If Not (ChkCbo(row, 8, nkykeisan5) = -2) Then
            i = Integer.Parse(NullReplace.NStr(nkykeisan5.Items(ChkCbo(row, 8, nkykeisan5)).Description).Substring(1))
            If Not String.Empty.Equals(shtKintaiKeisan(0, columnsIndex(i)).Text.TrimEnd) Then

                UIUtil.ShowMessage(UserContext, "Nky_Err_KeisanShikiSelect", "", "", "", "", "", "")
                GetKeisanMsg(8, row)
                shtKintaiKeisan.Focus()
                Return False
            End If
        End If
        Return True
    End Function
    '入力ﾁｪｯｸ
    Private Function ChkNyuryoku() As Boolean
        Dim column As Integer
        Dim row As Integer
        ' Checks only the active cell, and only when it is an operand column.
        row = shtKintaiKeisan.ActivePosition.Row
        column = shtKintaiKeisan.ActivePosition.Column
        If 0 = column OrElse _
           2 = column OrElse _
           4 = column OrElse _
           6 = column OrElse _
           8 = column Then
            Dim keisan As String
            keisan = shtKintaiKeisan(column, row).Text.TrimEnd
            ' Text equal to a dropdown label, including the empty entry, passes at once. Any other
            ' text must be a decimal from 0 to 999999.99 with at most two decimal places.
            If Not (chkIntput(keisan)) Then
                If Not IsDecimal(keisan) Then
                    '数値を入力してください。
                    Dim result As System.Windows.Forms.DialogResult = UIUtil.ShowMessage(UserContext, "Nky_Err_KeisanShikiInput", "", "", "", "", "", "")
                    If result = System.Windows.Forms.DialogResult.OK Then
                        ' The rejected cell is recorded so LeaveCell can return the cursor there,
                        ' and the next check or category switch can clear its mark.
                        shtKintaiKeisan.Controller.SetCellError(New Position(column, row))
                        errColumn = column
                        errRow = row
                        shtKintaiKeisan.Focus()
                        errFlg = True
                        Return False
                    End If
                End If
                Dim Number As Decimal = Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(keisan)
                ' Accepts 0 to 999999.99 inclusive; for example, 1000000 fails.
                If (Number.CompareTo(Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(0)) < 0 OrElse 0 < Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(keisan).CompareTo(Jalnorex.Ixvorio.Framework.Library.NullReplace.NDec(999999.99))) Then
                    '入力範囲0～999999.99にて矛盾
                    Dim result As System.Windows.Forms.DialogResult = UIUtil.ShowMessage(UserContext, "Nky_Err_KeisanShikiInput", "", "", "", "", "", "")
                    If result = System.Windows.Forms.DialogResult.OK Then
                        shtKintaiKeisan.Controller.SetCellError(New Position(column, row))
                        errColumn = column
                        errRow = row
                        shtKintaiKeisan.Focus()
                        errFlg = True
                        Return False
                    End If
                End If
                ' Counts the digits after the first point: 12.345 has three and fails, while 12.34
                ' passes.
                If (keisan.IndexOf(".") > 0) AndAlso (keisan.Substring(keisan.IndexOf(".") + 1).Length > 2) Then
                    '小数点が3位以上
                    Dim result As System.Windows.Forms.DialogResult = UIUtil.ShowMessage(UserContext, "Nky_Err_KeisanShikiInput", "", "", "", "", "", "")
                    If result = System.Windows.Forms.DialogResult.OK Then
                        shtKintaiKeisan.Controller.SetCellError(New Position(column, row))
                        errColumn = column
                        errRow = row
                        shtKintaiKeisan.Focus()
                        errFlg = True
                        Return False
                    End If
                End If
            End If
        End If
        Return True
    End Function
    '計算項目に入力、または選択されているか
    Private Function chkIntput(ByVal keisan As String) As Boolean
        ' Compares only against nkykeisan1's labels, since all five dropdowns hold the same list.
        For i As Integer = 0 To nkykeisan1.Items.Count - 1
            Dim val As String = NullReplace.NStr(nkykeisan1.Items(i).Content).TrimEnd
            If val.Equals(keisan) Then
                Return True
            End If
        Next
        Return False
    End Function
    '給与計算項目エラーの個所にポインターの座標を設定
    Private Sub GetKeisanMsg(column As Integer, row As Integer)
        ' Moves the cursor to the rejected operand and marks it in error.
        shtKintaiKeisan.ActivePosition = New Position(column, row)
        shtKintaiKeisan.Controller.SetCellError(New Position(column, row))
    End Sub
    'エラー着色を黒に戻す
    Private Sub ErrorsBlackColor()
        ' Clears the marks on operand columns of every sheet row, not only the recorded error
        ' cell.
        Dim count As Integer = shtKintaiKeisan.MaxRows
        For i As Integer = 0 To count - 1
            shtKintaiKeisan.Controller.ClearCellError(New Position(0, i))
            shtKintaiKeisan.Controller.ClearCellError(New Position(2, i))
            shtKintaiKeisan.Controller.ClearCellError(New Position(4, i))
            shtKintaiKeisan.Controller.ClearCellError(New Position(6, i))
            shtKintaiKeisan.Controller.ClearCellError(New Position(8, i))
        Next
        errKoumokuFlg = False
    End Sub
    '画面初期表示
    Private Sub frmNkyKyuyoKintaiKeisan_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The progress dialog is closed and the sheet edit ended in Finally, so both happen even
        ' when loading throws.
        Dim progressDialog As New JalnorexProgressDialog()
        Try
            progressDialog.UseWaitMessage = True
            progressDialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            progressDialog.Show(Me)

            '**********************************************
            ' 初期表示処理
            '**********************************************
            Call SheetEditStrat(Nothing, shtKintaiKeisan)
            'シートコントローラーの初期化
            shtKintaiKeisan.Controller.InitSheet()
            ' Tab moves between cells inside the sheet.
            shtKintaiKeisan.Controller.IsCellMoveOnTab = True
            shtKintaiKeisan.Controller.IsMoveOnTab = True
            'データ初期表示
            Call FormLoad()
            ' Set after loading so later category changes validate, save and reload.
            isFlg = True
            '最初の行にポインター
            Dim rowPosition = shtKintaiKeisan.ActivePosition.Row
            ' Puts the cursor in the first operand column of the active row when there is one.
            If -1 < rowPosition Then shtKintaiKeisan.ActivePosition = New Position(0, rowPosition)


        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            progressDialog.Close()
            progressDialog.Dispose()
            Call SheetEditEnd(shtKintaiKeisan, False)
        End Try

    End Sub
    '雇用区分
    Private Sub cboKoyouKbn_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboKoyouKbn.SelectedIndexChanged
        ' Example: with category A shown and B chosen, the grid is checked and written into A's
        ' rows, nkyKoyouKbnID becomes B, and B's formulas load. If a check fails, isFlg is cleared
        ' and the index set back to A. That raises this handler again, which finds isFlg False and
        ' only sets it back to True.
        Try

            Call SheetEditStrat(Nothing, shtKintaiKeisan)
            ' Clears marks left by earlier checks before checking again.
            If (errFlg = True) AndAlso (isFlg = True) Then
                shtKintaiKeisan.Controller.ClearCellError(New Position(errColumn, errRow))
                errFlg = False
            End If
            If (errKoumokuFlg = True) AndAlso (isFlg = True) Then
                ErrorsBlackColor()
                errKoumokuFlg = False
            End If
            If (isFlg = True) Then
                If (ChkNyuryoku()) Then
                    If (ChkErr()) Then
                        '給与計算式
                        Call SetKyuyoKeisanShikiData()

                        ' The new selection is recorded and loaded only after the old category's
                        ' rows are written.
                        Call GetNkyKyuyoKeisanShikiData()
                    Else
                        isFlg = False
                        ' Setting the index back raises this handler again with isFlg False, so
                        ' the revert neither saves nor reloads.
                        cboKoyouKbn.SelectedIndex = nkyKoyouKbnIDx
                    End If
                Else
                    isFlg = False
                    cboKoyouKbn.SelectedIndex = nkyKoyouKbnIDx
                End If


            Else
                isFlg = True
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            Call SheetEditEnd(shtKintaiKeisan, False)
        End Try

    End Sub
    '雇用区分
    Private Sub cboKoyouKbn_MouseEnter(sender As Object, e As EventArgs) Handles cboKoyouKbn.MouseEnter
        Try
            ' Records the selection still shown before any change, so SelectedIndexChanged writes
            ' to the grid's category and can restore its index.
            If cboKoyouKbn.SelectedIndex <> -1 Then
                Call SetNkyKoyouKbnID()
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
    '雇用区分
    Private Sub cboKoyouKbn_KeyDown(sender As Object, e As KeyEventArgs) Handles cboKoyouKbn.KeyDown
        Try
            If cboKoyouKbn.SelectedIndex <> -1 Then
                ' Same recording as on MouseEnter, for keyboard changes.
                Call SetNkyKoyouKbnID()
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
    '雇用区分
    Private Sub cboKoyouKbn_KeyUp(sender As Object, e As KeyEventArgs) Handles cboKoyouKbn.KeyUp
        Try
            If cboKoyouKbn.SelectedIndex <> -1 Then
                ' Same recording as on MouseEnter.
                Call SetNkyKoyouKbnID()
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
    '雇用区分
    Private Sub cboKoyouKbn_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cboKoyouKbn.MouseWheel
        Try
            If cboKoyouKbn.SelectedIndex <> -1 Then
                ' Same recording as on MouseEnter, for wheel changes.
                Call SetNkyKoyouKbnID()
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
    'セル移動時に入力チェックをする
    Private Sub shtKintaiKeisan_LeaveCell(ByVal sender As Object, ByVal e As LeaveCellEventArgs) Handles shtKintaiKeisan.LeaveCell
        Try
            ' Clears the previous single-cell mark before checking the cell being left.
            If errFlg Then
                shtKintaiKeisan.Controller.ClearCellError(New Position(errColumn, errRow))
                errFlg = False
            End If
            '入力ﾁｪｯｸ
            If (ChkNyuryoku()) Then
                Exit Sub
            Else
                ' A failed check replaces the destination with the rejected cell, keeping the
                ' cursor there.
                e.NewPosition = New Position(errColumn, errRow)
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
    '保存
    Private Sub frmNkyKyuyoKintaiKeisan_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ' Moves focus to the confirm button before the checks read the grid.
            Call btnAffirmation.Focus()
            ' Clears marks from earlier checks so only new failures are shown.
            Call ErrorsBlackColor()
            ' Saves only when both the active cell and every item row pass; otherwise the close is
            ' cancelled and the form stays open.
            If (ChkNyuryoku()) Then
                If (ChkErr()) Then
                    Dim progressDialog As New JalnorexProgressDialog()
                    progressDialog.UseWaitMessage = True
                    progressDialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
                    progressDialog.Show(Me)
                    Try
                        ' Writes into the data set rows taken from the owner form: formulas first,
                        ' then the per-item flags derived from them.
                        SaveData()
                    Finally
                        progressDialog.Close()
                        progressDialog.Dispose()
                    End Try
                Else
                    e.Cancel = True
                End If
            Else
                e.Cancel = True
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            If e.Cancel = True Then
            End If
        End Try
    End Sub
    'シートに入った時のポインター位置を設定
    Private Sub shtKintaiKeisan_Enter(sender As Object, e As System.EventArgs) Handles shtKintaiKeisan.Enter
        Dim count As Integer
        ' Entering with Tab starts at operand 1 of row 0; Shift+Tab starts at operand 5 of the
        ' last item row, found from the reserved and user counts combined minus one.
        If LastKeyData = Keys.Tab Then
            shtKintaiKeisan.ActivePosition = New Position(0, 0)
        ElseIf LastKeyData = (Keys.Tab Or Keys.Shift) Then
            count = 0
            count = KyuyoKintaiYuzaData.Length + KyuyoKintaiYoyakuData.Length - 1
            shtKintaiKeisan.ActivePosition = New Position(8, count)
        End If
        ClearLastKey()
    End Sub

End Class
