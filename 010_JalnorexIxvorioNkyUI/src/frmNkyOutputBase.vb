' Provides a base form for output screens that choose which employees to print: all of them, a
' From/To range of Jigyosho, Buka and Shain codes, or a hand-picked list. Load gets the
' basic-info, Buka, Jigyosho and employee datasets in one gateway call, fills the paired combos,
' and the output combo then drives SetFormEnable. In individual mode, SetFormEnable fills the
' employee sheet through SetShainListGrid. Sheet rows are copied into lstSentaku and tinted, and
' the list's item values become the IDs that GetKanriID hands to printing. ExclusionRegist and
' ExclusionRelease share exParam and IsExclusionError, and Load skips all setup once registration
' has been refused.
Imports System.ComponentModel
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Framework.Report
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports GrapeCity.Win.ElTabelle
Imports GrapeCity.Win.Input
Imports System.Data
Imports System.Windows.Forms

''' <summary>
''' Subclasses build the concrete print screens on top of this form. They set the caller properties
''' before the employee list is fetched, and they call the protected helpers for validation,
''' selected IDs, month conversion and my-number lists.
''' </summary>
Public Class frmNkyOutputBase
    Inherits frmFwkPrintShijiBase

#Region "Field"

    ''' <summary>
    ''' Compared with KyuyoShiharaiKbn of the first basic-info row. When the two are equal, the
    ''' month helpers keep months as they are; otherwise they shift by one month, wrapping between 1
    ''' and 12.
    ''' </summary>
    Private Const KyuyoShiharaiKbnToGetsu As String = "0"
    Protected Const OUTPUT_SHIJI_HANI As String = "1"
    Protected Const OUTPUT_SHIJI_KOBETSU As String = "2"

    ''' <summary>
    ''' Set by ExclusionRegist when registration is refused. Load returns before any setup when this
    ''' is True, so the flag must be set before the form loads to have that effect.
    ''' </summary>
    Protected IsExclusionError As Boolean = False
    ''' <summary>
    ''' Filled field by field in ExclusionRegist and reused unchanged by ExclusionRelease, so both
    ''' calls describe the same entry. Closing treats a non-Nothing JimushoID as the sign that
    ''' registration was attempted.
    ''' </summary>
    Protected exParam As ExclusionResultData.ExclusionParameters

    ''' <summary>
    ''' Backing fields for the lazily copied UserContext. While both are Nothing, the next read of
    ''' UserContext makes the copy.
    ''' </summary>
    Private mUserContextData As UserContextData
    Private mNkyUserContextData As NkyUserContextData

    Private basicInfo As NkyBasicInfoData
    Private bukaData As NkyBukaData
    Private jigyoshoData As NkyJigyoshoData
    Private shainInfoData As NkyShainInfoData

    Private outputBaseResultData As NkyOutputBaseResultData

    ''' <summary>
    ''' Records whether the last employee fetch returned rows. SetFormEnable and SetShainListGrid
    ''' copy it into btnAdd.Enabled when the form is in individual mode.
    ''' </summary>
    Private btnAddFlag As Boolean = False

    ''' <summary>
    ''' Caller values exposed by the properties below. They are passed unchanged to the employee
    ''' search dialog and to NkyCommon.GetShainInfo, so a subclass must set them before either of
    ''' those runs.
    ''' </summary>
    Private yobidasuMotoFormIDParm As String = String.Empty
    Private yobidasuMotoTypeParm As String = String.Empty
    Private shikyuTsukiParm As Integer = 0
    Private shikyuKaiParm As Integer = 0
    Private santeiStartTsukiParm As Integer = 0

    ''' <summary>
    ''' Assigning Nothing to a DateTime gives its default value, DateTime.MinValue. GetShainInfo
    ''' receives that value if TaisyokuYmd is never set.
    ''' </summary>
    Private taisyokuYmdParm As DateTime = Nothing

    ''' <summary>
    ''' Both fields stay empty when the basic-info table has no rows. In that case btnAdd_Click uses
    ''' its fallback display format, and shainCodeZeroEdit never pads.
    ''' </summary>
    Private basicInfoShainKbn As String = String.Empty              '社員コード指定
    Private basicInfoShainHyojiJunKbn As String = String.Empty      '社員表示順

    ''' <summary>
    ''' Cleared only at the end of a successful Load. It stays True if Load returns early on an
    ''' exclusion error or throws, and then optCloudKyuyoNo changes never reload the sheet.
    ''' </summary>
    Private isLoading As Boolean = True

#End Region

#Region "コンストラクタ"

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#End Region

#Region "Property"

    ''' <summary>ユーザーコンテキストを返します</summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    Public Property UserContext() As NkyUserContextData
        Get
            ' At design time the getter returns Nothing and never touches FormController.
            If DesignMode = True Then
                Return Nothing
            End If

            'メモリ上にコピーが作成されていない場合
            If mUserContextData Is Nothing AndAlso mNkyUserContextData Is Nothing Then
                '親画面のコンテキストをコピーする
                If FormController.Instance.FindParentForm(Me) IsNot Nothing Then
                    ' The copy is made only while both backing fields are Nothing, so it happens
                    ' once and later reads return the cached value. A value assigned through the
                    ' setter is returned as it is. The parent form's context takes priority over
                    ' the base class's own.
                    mUserContextData = FormController.Instance.Copy2NewUserContext(FormController.Instance.FindParentForm(Me).UserContext)
                Else
                    mUserContextData = FormController.Instance.Copy2NewUserContext(MyBase.UserContext)
                End If

                ' Converts the copied framework context into the Nky context that every other
                ' member of this form reads.
                mNkyUserContextData = NkyCommon.SetNkyUserContext(mUserContextData)

            End If
            Return mNkyUserContextData
        End Get
        Set(ByVal value As NkyUserContextData)
            mNkyUserContextData = value
        End Set
    End Property

    '''--------------------------------------------------------------------------------
    ''' <summary> 
    ''' NkyBasicInfoData（基本情報データ）
    ''' </summary> 
    '''--------------------------------------------------------------------------------
    Protected ReadOnly Property NkyBasicInfoRow() As NkyBasicInfoData.M_NkyBasicInfoRow()
        Get
            ' 抽出条件
            Dim conditions As String = String.Empty

            ' An empty filter selects every row. GetShiharaiTsuki, GetShikyuTsuki and IsInitMonth
            ' index element 0, so they need at least one basic-info row.
            Return DirectCast(Me.basicInfo.M_NkyBasicInfo.Select(conditions), NkyBasicInfoData.M_NkyBasicInfoRow())
        End Get
    End Property

    Private ReadOnly Property BukaInfo() As NkyBukaData.M_NkyBukaRow()
        Get
            ' Rows come back sorted ascending by BukaCode. JigyoshoInfo and ShainInfo follow the
            ' same pattern with their own code columns, and this is the order in which items are
            ' appended to the combos.
            Return DirectCast(Me.bukaData.M_NkyBuka.Select("", "BukaCode"), NkyBukaData.M_NkyBukaRow())
        End Get
    End Property

    Private ReadOnly Property JigyoshoInfo() As NkyJigyoshoData.M_NkyJigyoshoRow()
        Get
            Return DirectCast(Me.jigyoshoData.M_NkyJigyosho.Select("", "JigyoshoCode"), NkyJigyoshoData.M_NkyJigyoshoRow())
        End Get
    End Property

    Private ReadOnly Property ShainInfo() As NkyShainInfoData.M_NkyShainInfoRow()
        Get
            Return DirectCast(Me.shainInfoData.M_NkyShainInfo.Select("", "ShainCode"), NkyShainInfoData.M_NkyShainInfoRow())
        End Get
    End Property

    Private ReadOnly Property AssignColor As Color
        Get
            ' RGB (CC, FF, FF) tints columns 0 and 1 of sheet rows whose column-2 value is already
            ' in lstSentaku, and white marks the rest. Every handler that changes the list resets
            ' these two colors to match it.
            Return Color.FromArgb(&HCC, &HFF, &HFF)
        End Get
    End Property

    '呼出し元画面の画面ID
    Protected Property YobidasuMotoFormID As String
        Get
            Return yobidasuMotoFormIDParm
        End Get
        Set(ByVal value As String)
            yobidasuMotoFormIDParm = value
        End Set

    End Property

    '呼出し元画面の種別（当月情報/前月情報/前年当月情報）
    Protected Property YobidasuMotoType As String
        Get
            Return yobidasuMotoTypeParm
        End Get
        Set(ByVal value As String)
            yobidasuMotoTypeParm = value
        End Set

    End Property

    '給与支払月
    Protected Property ShikyuTsuki As Integer
        Get
            Return shikyuTsukiParm
        End Get
        Set(ByVal value As Integer)
            shikyuTsukiParm = value
        End Set

    End Property

    '支給回
    Protected Property ShikyuKai As Integer
        Get
            Return shikyuKaiParm
        End Get
        Set(ByVal value As Integer)
            shikyuKaiParm = value
        End Set

    End Property

    '算定開始月
    Protected Property SanteiStartTsuki As Integer
        Get
            Return santeiStartTsukiParm
        End Get
        Set(ByVal value As Integer)
            santeiStartTsukiParm = value
        End Set

    End Property

    '退職年月日
    Protected Property TaisyokuYmd As DateTime
        Get
            Return taisyokuYmdParm
        End Get
        Set(ByVal value As DateTime)
            taisyokuYmdParm = value
        End Set

    End Property

#End Region

#Region "フォームイベント"

    ''' <summary>
    ''' フォームロードイベント
    ''' 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmNkyOutputBase_Load(ByVal sender As System.Object, ByVal e As EventArgs) Handles Me.Load
        ' The order matters. The sheet is initialized before data arrives, the datasets are stored
        ' before InitPage fills the combos from them, and isLoading is cleared last so an option
        ' change during setup does not trigger a reload.
        Try
            If Me.DesignMode = True Then
                'デザインモードならば無処理
                Return
            End If

            ' 排他エラーの場合（IsExclusionError が False ではない場合）
            ' 初期処理は行わずに終了
            If IsExclusionError = True Then Return

            'コントロールの初期化
            shtShain.Controller.InitSheet()

            '初期情報を取得します。
            Dim logic As New NkyOutputBaseBussinessLogicGW()
            ' One gateway call returns all four datasets. They feed the combos, the employee
            ' display settings and the UseCloudKyuyo lookup.
            Me.outputBaseResultData = logic.GetData(Me.UserContext)

            basicInfo = outputBaseResultData.InitNkyBasicInfoData

            If Not (NkyBasicInfoRow.Length = 0) Then
                ' Only the first basic-info row is read. Without any rows, both settings keep
                ' their empty defaults.
                Me.basicInfoShainKbn = Me.NkyBasicInfoRow(0).ShainKbn                   '社員コード指定 1:社員コード 2：ナンバー・社員コード
                Me.basicInfoShainHyojiJunKbn = Me.NkyBasicInfoRow(0).ShainHyojiJunKbn   '社員表示順 0:ナンバー 1:シメイ 2:社員コード 3:個人番号ID
            End If
            bukaData = outputBaseResultData.InitNkyBukaData
            jigyoshoData = outputBaseResultData.InitNkyJigyoshoData
            shainInfoData = outputBaseResultData.InitNkyShainInfoData

            '初期表示処理を行います。
            InitPage()

            isLoading = False
        Catch ex As Exception
            ' Any failure is shown to the user and swallowed. This leaves isLoading True and
            ' possibly leaves the combos unfilled.
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 選択一覧の削除ボタン押下イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnSentakuDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSentakuDelete.Click
        ' Does nothing when no list item is selected. For each selected item, the first sheet row
        ' whose column-2 value matches the item's Value (both trimmed) is turned back to white,
        ' then the item is removed, so the tint keeps matching the list.
        Try
            If lstSentaku.SelectedItems.Count = 0 Then
                '選択されていない場合は処理しません。
                Return
            End If

            ' Redraw and list updating are suspended for the loop and resumed in Finally, so they
            ' come back even when an exception is caught.
            shtShain.Redraw = False
            lstSentaku.BeginUpdate()
            'lstSentakuから削除する
            For Each selectedItem As ListItem In lstSentaku.SelectedItems

                'lstSentakuから削除する時、selectedindexがセットされるのでただしい時のみ
                If 0 <= lstSentaku.SelectedIndex Then

                    '選択解除した行の背景色を白にします。
                    Dim highestIndex As Integer = shtShain.MaxRows - 1
                    For index As Integer = 0 To highestIndex
                        Dim returnPos As New Position(2, index)

                        If NStr(shtShain.Controller.GetDBValue(returnPos)).TrimEnd().Equals( _
                            NStr(selectedItem.Value).TrimEnd()) Then

                            shtShain.Controller.SetCellBackColor(New Position(0, index), Color.White)
                            shtShain.Controller.SetCellBackColor(New Position(1, index), Color.White)

                            Exit For
                        End If
                    Next

                    'lstSentakuから削除する
                    lstSentaku.Items.Remove(selectedItem)
                End If
            Next

            '全てのオブジェクトのフォーカスを退去させます。
            shtShain.Focus()

            '項目退避との兼ね合い アクティブコントロール化
            shtShain.ActivePosition = New Position(0, 0)

            ' Once the last item is removed, Delete and Clear are disabled. Only btnAdd_Click or
            ' SetShainListGrid enable them again.
            If lstSentaku.Items.Count = 0 Then
                '選択したデータがない場合は、削除・全クリアボタンを
                '非活性にします。
                Me.btnSentakuDelete.Enabled = False
                Me.btnSentakuClear.Enabled = False
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            lstSentaku.EndUpdate()
            shtShain.Redraw = True
        End Try
    End Sub

    ''' <summary>
    ''' 選択一覧の全クリアボタン押下イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnSentakuClear_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnSentakuClear.Click
        ' Empties the whole list and whitens columns 0 and 1 of every sheet row, not just the rows
        ' that matched, then disables Delete and Clear since nothing is left to remove.
        Try
            lstSentaku.BeginUpdate()
            shtShain.Redraw = False

            'lstSentakuを全てクリアします。
            lstSentaku.Items.Clear()

            '削除・全クリアボタンを非アクティブにします。
            Me.btnSentakuDelete.Enabled = False
            Me.btnSentakuClear.Enabled = False

            Dim highestIndex As Integer = shtShain.MaxRows - 1

            Dim returnPos As Position
            For index As Integer = 0 To highestIndex
                returnPos = New Position(0, index)
                shtShain.Controller.SetCellBackColor(returnPos, Color.White)
                returnPos = New Position(1, index)
                shtShain.Controller.SetCellBackColor(returnPos, Color.White)
            Next

            '全てのオブジェクトのフォーカスを退去させます。
            shtShain.Focus()

            '項目退避との兼ね合い アクティブコントロール化
            shtShain.ActivePosition = New Position(0, 0)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            shtShain.Redraw = True
            lstSentaku.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' 追加処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim displayNo, shainName, kanaShainName, shainCode, jigyoshoCode, hyojiName As String
        Dim rowsIndex As Integer
        Dim cellRange As Range
        Dim topRow As Integer
        Dim bottomRow As Integer

        ' Walks every selected cell block and every row inside it, so a row counts as picked when
        ' any of its cells is selected. A row is skipped if column 0 is empty or if its column-2
        ' value already appears as a list Value, so pressing Add twice never creates duplicates.
        Try
            lstSentaku.BeginUpdate()
            shtShain.Redraw = False

            For Each cellRange In shtShain.GetBlocks(BlocksType.Cells)
                topRow = cellRange.TopRow
                bottomRow = cellRange.BottomRow
                For rowsIndex = topRow To bottomRow
                    ' The five columns hold result items 1, 2, 0, 4 and 7, as written by
                    ' SetShainList and btnKensaku_Click. Column 2 is the key matched against list
                    ' Values throughout the form.
                    shainName = NStr(shtShain.Controller.GetDBValue(New Position(0, rowsIndex))).TrimEnd()
                    kanaShainName = NStr(shtShain.Controller.GetDBValue(New Position(1, rowsIndex))).TrimEnd()
                    jigyoshoCode = NStr(shtShain.Controller.GetDBValue(New Position(2, rowsIndex))).TrimEnd()
                    shainCode = NStr(shtShain.Controller.GetDBValue(New Position(3, rowsIndex))).TrimEnd()
                    displayNo = NStr(shtShain.Controller.GetDBValue(New Position(4, rowsIndex))).TrimEnd()

                    '追加対象となる対象となる行のセルは
                    If Not String.Empty.Equals(shainName) AndAlso 0 = (lstSentaku.FindStringExact(jigyoshoCode, TargetMember.Value)).Count Then

                        ' The description depends on basicInfoShainHyojiJunKbn. With "2",
                        ' displayNo "12", shainCode "000123" and shainName "Abc", it becomes "12
                        ' 000123 Abc"; with "1" it is just "Abc". An empty or unknown value falls
                        ' back to code plus name.
                        Select Case True
                            Case basicInfoShainHyojiJunKbn.Equals("0")
                                hyojiName = shainCode & " " & shainName
                            Case basicInfoShainHyojiJunKbn.Equals("1")
                                hyojiName = shainName
                            Case basicInfoShainHyojiJunKbn.Equals("2")
                                hyojiName = displayNo & " " & shainCode & " " & shainName
                            Case basicInfoShainHyojiJunKbn.Equals("3")
                                hyojiName = displayNo & " " & shainName
                            Case Else
                                hyojiName = shainCode & " " & shainName
                        End Select
                        ' The item text is the name padded right to six characters, then a colon,
                        ' then the kana name: "Abc" and "ABC" give "Abc   :ABC". The column-2
                        ' value is stored as the item's Value, which GetKanriID later returns.
                        lstSentaku.Items.Add(New ListItem(0, Nothing, String.Format("{0}{2}{1}", shainName.PadRight(6), kanaShainName, ":"), hyojiName, jigyoshoCode))

                        '追加した行の背景色を変更します。
                        shtShain.Controller.SetCellBackColor(New Position(0, rowsIndex), AssignColor)
                        shtShain.Controller.SetCellBackColor(New Position(1, rowsIndex), AssignColor)

                    End If
                Next
            Next

            '表示順によってlstSentakuの並べ方を変える
            If "1".Equals(basicInfoShainHyojiJunKbn) Then   '名前順の場合
                lstSentaku.SortBy = TargetMember.Item
            Else                                            '社員コード順 ナンバー順 ナンバー・社員コード順
                lstSentaku.SortBy = TargetMember.Description
            End If
            lstSentaku.SortOrder = System.Windows.Forms.SortOrder.Ascending

            '選択したデータがある場合は、削除・全クリアボタンを
            'アクティブにします。
            If 0 <> lstSentaku.Items.Count Then
                Me.btnSentakuDelete.Enabled = True
                Me.btnSentakuClear.Enabled = True
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            shtShain.Redraw = True
            lstSentaku.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' 検索処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnKensaku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKensaku.Click
        Dim row As Integer

        ' Opens the search dialog modally and passes an empty DataSet and the caller properties
        ' through parm. On OK, the DataSet is read back from parm and replaces the sheet contents.
        ' Any other result leaves the sheet and the list untouched.
        Try

            Dim parm As New NkyShainSearchDataHolder
            Dim frmNkyShainSearch As New frmNkyShainSearch()
            Dim ret As System.Windows.Forms.DialogResult

            Dim dsShainInfoList As New DataSet
            parm.ParmShainInfoList = dsShainInfoList

            parm.ParmyobiMotoGamenId = Me.YobidasuMotoFormID
            parm.ParmYobiMotoTyp = Me.YobidasuMotoType
            parm.ParmTsuki = Me.ShikyuTsuki
            parm.ParmKai = Me.ShikyuKai
            parm.ParmSanteiKaishiYm = Me.SanteiStartTsuki

            ' モーダルダイアログの場合
            ret = FormController.Instance.ShowDialog(frmNkyShainSearch, Me, parm)

            If ret = System.Windows.Forms.DialogResult.OK Then
                dsShainInfoList = parm.ParmShainInfoList

                shtShain.Redraw = False

                '手順(1)検索結果がある場合は、社員一覧（シートコントロール)の最大行数（８行）を再設定する
                shtShain.Clear(New Range(0, 0, shtShain.MaxColumns - 1, shtShain.MaxRows - 1), DataTransferMode.DataOnly)

                If dsShainInfoList.Tables.Count = 0 Then
                    '対象データがない場合は、社員一覧（シートコントロール)に情報を表示せず終了する
                    Exit Sub
                End If

                Dim rowCt As Integer = NInt(dsShainInfoList.Tables(0).Rows.Count)
                ' The sheet never has fewer than 8 rows. For example, 3 results still give 8 rows,
                ' while 20 results give 20 rows.
                If rowCt = 0 Then
                    '対象データがない場合は、社員一覧（シートコントロール)に情報を表示せず終了する
                    Exit Sub
                ElseIf rowCt < 8 Then
                    ' 件数が社員一覧の標準件数未満の場合
                    shtShain.MaxRows = 8
                Else
                    'データの件数が標準件数より多い場合
                    '取得したデータ件数に合わせて行を追加する
                    shtShain.MaxRows = rowCt

                    ' Rows from index 8 upward are new. Each one receives a copy made with
                    ' DataTransferMode.All, then every row height is set to row 0's height and the
                    ' sheet is re-initialized.
                    For row = 8 To shtShain.MaxRows - 1
                        shtShain.Copy(New Range(0, 0, 0, shtShain.MaxRows - 1), New Position(0, row), DataTransferMode.All)
                        shtShain.Copy(New Range(0, 0, 1, shtShain.MaxRows - 1), New Position(0, row), DataTransferMode.All)

                    Next

                    '（新規に追加した行の）行高設定
                    shtShain.Rows.SetAllRowsHeight(shtShain.Rows(0).Height)

                    shtShain.Controller.InitSheet()
                End If

                '手順(2)基本情報マスタに選択された表示順区分と社員コード選択区分に沿って
                '社員一覧（シートコントロール)に検索している社員のすべての情報（名前、カナ名、事業所コード、社員コード）を表示する
                If rowCt > 0 Then

                    ' Results are written in dialog order using the same column mapping as
                    ' SetShainList, with no DisplayMode filtering.
                    For row = 0 To rowCt - 1
                        Dim tmpRow As DataRow = dsShainInfoList.Tables(0).Rows(row)
                        shtShain.Controller.SetDBValue(New Position(0, row), tmpRow.Item(1))
                        shtShain.Controller.SetDBValue(New Position(1, row), tmpRow.Item(2))
                        shtShain.Controller.SetDBValue(New Position(2, row), tmpRow.Item(0))
                        shtShain.Controller.SetDBValue(New Position(3, row), tmpRow.Item(4))
                        shtShain.Controller.SetDBValue(New Position(4, row), tmpRow.Item(7))
                    Next
                End If
                shtShain.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.LastCell)

                '手順(3)選択一覧（リストコントロール）に選択された社員が存在している場合は、
                '社員一覧（シートコントロール)の該当する行の背景色を変更する
                Dim selectFlag As Boolean = False

                ' Searching does not clear lstSentaku, so earlier picks remain and are tinted
                ' again if they reappear. Each row gets AssignColor when its column-2 value
                ' matches any list Value and white otherwise; selectFlag is reset after each
                ' matched row.
                For row = 0 To shtShain.MaxRows - 1
                    For Each selectItem As ListItem In lstSentaku.Items

                        If NStr(shtShain.Controller.GetDBValue(New Position(2, row))).TrimEnd().Equals( _
                            NStr(selectItem.Value).TrimEnd()) Then

                            shtShain.Controller.SetCellBackColor(New Position(0, row), AssignColor)
                            shtShain.Controller.SetCellBackColor(New Position(1, row), AssignColor)
                            selectFlag = True
                            Exit For
                        End If
                    Next
                    If Not selectFlag Then
                        shtShain.Controller.SetCellBackColor(New Position(0, row), Color.White)
                        shtShain.Controller.SetCellBackColor(New Position(1, row), Color.White)
                    Else
                        selectFlag = False
                    End If
                Next

                shtShain.Controller.InitSheet()

                ' A search that returns rows always enables Add.
                btnAddFlag = True
                Me.btnAdd.Enabled = btnAddFlag
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            shtShain.Redraw = True
        End Try
    End Sub

    ''' <summary>
    ''' 出力指定コンボボックス変更（選択されたインデックスが変更された際に発生）イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cboOuputShiji_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboOuputShiji.SelectedIndexChanged
        ' Also raised when InitPage sets index 0, if that assignment changes the index.
        Try
            SetFormEnable()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' クラウド給与利用社員チェック変更イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub optCloudKyuyoNo_CheckedChanged(sender As Object, e As EventArgs) Handles optCloudKyuyoNo.CheckedChanged
        ' Ignored during Load. Afterwards, a change refetches the sheet because DisplayMode "2"
        ' filters on optCloudKyuyoYes. Refetching also empties lstSentaku.
        Try
            '初期処理終了を確認
            If Me.isLoading Then
                Exit Sub
            End If

            SetShainListGrid()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' フォームのF12キーが押された時に発生するイベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyOutputBase_F12KeyDown() Handles MyBase.F12KeyDown
        ' Does nothing when the function bar has F12 disabled; otherwise it closes this form
        ' alone. SF12 instead calls FormController.AllClose.
        Try
            'F12キーが押されたとき
            If Me.uclFunction.F12Enabled = False Then Exit Sub
            CloseMe()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub frmNkyOutputBase_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' Within this class, only ExclusionRegist sets JimushoID, so forms that never registered
        ' skip the release. Errors are reported and do not cancel the close.
        Try
            'F12ボタン、全終了ボタン押下時以外排他解除
            If exParam.JimushoID IsNot Nothing Then
                ExclusionRelease()
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 社員一覧クリック備考ヘルプ表示処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub shtShain_MouseDown(sender As Object, e As MouseEventArgs) Handles shtShain.MouseDown
        '項目ヘルプの場合
        If HelpController.Instance.IsItemHelp = True Then

            '項目・備考クリックヘルプ表示
            Dim clickedPos As Position = Me.shtShain.Controller.GetClickedCell(e)

            '編集項目以外のセルをクリックしても反応なし
            If clickedPos.Row <= -1 Then Exit Sub

            ' A negative row means the click did not land on a data cell, so the method returned
            ' above and no help is shown.
            NkyCommon.ShowSheetKomokuHelp(Me.shtShain, Me.shtShain.HelpKind, clickedPos)
        End If
    End Sub

#End Region

#Region "メソッド"

    ''' <summary>
    ''' SF12ボタンのクリックイベント
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Sub uclBaseFunction_SF12KeyDown() Handles uclFunction.SF12KeyDown
        ' Requires both the enabled flag and a non-empty key caption before calling
        ' FormController.AllClose. Subclasses can override this method.
        If uclFunction.SF12Enabled = False Then Exit Sub

        'SF12処理
        '入力データが空の場合は処理しない
        If String.Empty.Equals(uclFunction.SF12KeyText) Then Exit Sub

        '全閉じ
        FormController.Instance.AllClose()
        Return
    End Sub

#End Region

#Region "共通メソッド"

    Protected Sub ExclusionRegist()
        Dim exDaa As New ExclusionController
        Dim msgData As New MessageInfoData
        Dim msgLgc As New FwkMessageInfoLogicGW

        '排他制御パラメータ設定
        exParam.ExclusionGuid = Guid.NewGuid.ToString
        ' Each registration gets a fresh GUID. The other fields come from UserContext, so
        ' UserContext must resolve at this point, and the function ID is fixed to "NkyF".
        exParam.JimushoID = Me.UserContext.JimushoID
        exParam.UserID = Me.UserContext.User.UserID
        exParam.NaibuID = Me.UserContext.Komonsaki.NaibuID
        exParam.FromNendo = Me.UserContext.Komonsaki.FromBasicJigyoNendo
        exParam.ToNendo = Me.UserContext.Komonsaki.ToBasicJigyoNendo
        exParam.SystemFromNendo = Me.UserContext.Komonsaki.FromJigyoNendo
        exParam.SystemToNendo = Me.UserContext.Komonsaki.ToJigyoNendo
        exParam.SubSystemID = Me.UserContext.SubSystemID
        exParam.DetailesFuncID = "NkyF"

        Dim exResult As ExclusionResultData
        Try
            ' Exceptions thrown during registration are wrapped in Pap05Exception, with the
            ' original kept as the inner exception. A False CheckResult is not an exception and is
            ' handled below.
            exResult = exDaa.ExclusionRegister( _
                                    Me.UserContext _
                                    , exParam _
                                    , ExclusionResultData.ExclusionLevel.Level45 _
                                    , False)
        Catch ex As Exception
            Throw New Pap05Exception("排他制御でエラーが発生しました。", ex)
        End Try
        ' On refusal, a message is shown, IsExclusionError is set and the form closes. Load
        ' returns early on that flag, so calling this before Load prevents setup. JimushoID is
        ' already filled, so Closing still calls ExclusionRelease.
        If exResult.CheckResult = False Then
            UIUtil.ShowMessage(Me.UserContext _
                               , "Exclusion_Err_Komonsaki")

            '排他エラーフラグを設定する
            IsExclusionError = True
            CloseMe()
            Exit Sub
        End If
    End Sub

    Protected Sub ExclusionRelease()
        Dim exDaa As New ExclusionController
        Dim relCheck As Boolean

        ' Runs a Level0 check with the same exParam and releases only when the check returns
        ' False. Exceptions here are not caught, so Closing's handler reports them.
        Dim exResult As ExclusionResultData = exDaa.ExclusionCheck( _
                                Me.UserContext _
                                , exParam _
                                , ExclusionResultData.ExclusionLevel.Level0 _
                                , False)

        If exResult.CheckResult = False Then
            relCheck = exDaa.ExclusionRelease( _
                                Me.UserContext _
                                 , exParam, True)
        End If

    End Sub

#End Region

#Region "DB"
    ''' <summary>
    ''' 初期表示処理を行います。
    '''</summary>
    '''<remarks></remarks>
    Private Sub InitPage()
        '手順(1)初期状態設定
        '出力指定 ＝ 0：すべて
        cboOuputShiji.SelectedIndex = 0

        '手順(2)画面アイテム情報初期設定
        '(2)-①事業所コード
        Call SetComboItemsJigyosyo()

        '(2)-②部課コード
        Call SetComboItemsBuka()

        '(2)-③社員コード
        Call SetComboItemsShain()

    End Sub

    ''' <summary>
    ''' 出力指定によって、画面コントロールの使用可否を設定します。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetFormEnable()
        Dim row As Integer

        lstSentaku.BeginUpdate()
        shtShain.Redraw = False

        ' Indexes 0 and 1 both empty and disable the sheet, the list and all four buttons. Index 0
        ' also clears and locks the range combos, while index 1 unlocks them and keeps their
        ' values. Index 2 clears and locks the range combos and refetches the sheet. Any other
        ' index changes nothing.
        Select Case cboOuputShiji.SelectedIndex

            Case 0         'すべて
                '(1)事業所コード
                '使用不可に設定する
                cboJigyoshoCodeFrom.SelectedIndex = -1
                ' SelectedIndex and Value are both reset so no earlier code remains. For each
                ' combo, both UIUtil.SetEnable and Enabled are set.
                cboJigyoshoCodeTo.SelectedIndex = -1
                cboJigyoshoCodeFrom.Value = String.Empty
                cboJigyoshoCodeTo.Value = String.Empty
                UIUtil.SetEnable(cboJigyoshoCodeFrom, False, 0)
                UIUtil.SetEnable(cboJigyoshoCodeTo, False, 0)
                cboJigyoshoCodeFrom.Enabled = False
                cboJigyoshoCodeTo.Enabled = False

                '(2)部課コード
                '使用不可に設定する
                cboBukaCodeFrom.SelectedIndex = -1
                cboBukaCodeTo.SelectedIndex = -1
                cboBukaCodeFrom.Value = String.Empty
                cboBukaCodeTo.Value = String.Empty
                UIUtil.SetEnable(cboBukaCodeFrom, False, 0)
                UIUtil.SetEnable(cboBukaCodeTo, False, 0)
                cboBukaCodeFrom.Enabled = False
                cboBukaCodeTo.Enabled = False
                '(3)社員コード
                '使用不可に設定する
                cboShainCodeFrom.SelectedIndex = -1
                cboShainCodeTo.SelectedIndex = -1
                cboShainCodeFrom.Value = String.Empty
                cboShainCodeTo.Value = String.Empty
                UIUtil.SetEnable(cboShainCodeFrom, False, 0)
                UIUtil.SetEnable(cboShainCodeTo, False, 0)
                cboShainCodeFrom.Enabled = False
                cboShainCodeTo.Enabled = False

                'btnKensaku ＝ 非活性
                Me.btnKensaku.Enabled = False

                'btnAdd ＝ 非活性
                Me.btnAdd.Enabled = False

                'btnSentakuDelete ＝ 非活性
                Me.btnSentakuDelete.Enabled = False

                'btnSentakuClear ＝ 非活性
                Me.btnSentakuClear.Enabled = False

                '※再設定必須
                '社員一覧（シートコントロール):非活性
                '選択社員クリア処理
                For row = 0 To shtShain.MaxRows - 1
                    shtShain.Controller.SetCellBackColor(New Position(0, row), Color.White)
                    shtShain.Controller.SetCellBackColor(New Position(1, row), Color.White)
                Next
                ' Leaving individual mode discards every pick: backgrounds turn white, the list is
                ' emptied, and btnAddFlag is cleared until SetShainListGrid sets it again.
                shtShain.Enabled = False

                'lstSentaku:非活性
                '選択一覧クリア処理
                lstSentaku.Items.Clear()
                lstSentaku.Enabled = False

                'btnAdd ＝ 非活性
                btnAddFlag = False

                ' アクティブなセルを設定
                shtShain.ActivePosition = New Position(0, 0)

            Case 1       '範囲指定

                '(1)事業所コード
                '使用可に設定する
                UIUtil.SetEnable(cboJigyoshoCodeFrom, True, 0)
                UIUtil.SetEnable(cboJigyoshoCodeTo, True, 0)
                ' Range mode only enables the combos and leaves their current values as they are.
                cboJigyoshoCodeFrom.Enabled = True
                cboJigyoshoCodeTo.Enabled = True


                '(2)部課コード
                '使用可に設定する
                UIUtil.SetEnable(cboBukaCodeFrom, True, 0)
                UIUtil.SetEnable(cboBukaCodeTo, True, 0)
                cboBukaCodeFrom.Enabled = True
                cboBukaCodeTo.Enabled = True
                '(3)社員コード
                '使用可に設定する
                UIUtil.SetEnable(cboShainCodeFrom, True, 0)
                UIUtil.SetEnable(cboShainCodeTo, True, 0)
                cboShainCodeFrom.Enabled = True
                cboShainCodeTo.Enabled = True

                'btnKensaku ＝ 非活性
                Me.btnKensaku.Enabled = False

                'btnAdd ＝ 非活性
                Me.btnAdd.Enabled = False

                'btnSentakuDelete ＝ 非活性
                Me.btnSentakuDelete.Enabled = False

                'btnSentakuClear ＝ 非活性
                Me.btnSentakuClear.Enabled = False

                '※再設定必須
                '社員一覧（シートコントロール):非活性
                '選択社員クリア処理
                For row = 0 To shtShain.MaxRows - 1
                    shtShain.Controller.SetCellBackColor(New Position(0, row), Color.White)
                    shtShain.Controller.SetCellBackColor(New Position(1, row), Color.White)
                Next


                shtShain.Enabled = False

                'lstSentaku:非活性
                '選択一覧クリア処理
                lstSentaku.Items.Clear()
                lstSentaku.Enabled = False

                'btnAdd ＝ 非活性
                btnAddFlag = False

                ' アクティブなセルを設定
                shtShain.ActivePosition = New Position(0, 0)

            ' Individual mode resets the sheet to 8 rows, enables the sheet and the list, and then
            ' calls SetShainListGrid, which empties the list and sets btnAddFlag. btnAdd.Enabled
            ' is then copied from that flag.
            Case 2       '個別指定

                '(1)事業所コード
                '使用不可に設定する
                cboJigyoshoCodeFrom.SelectedIndex = -1
                cboJigyoshoCodeTo.SelectedIndex = -1
                cboJigyoshoCodeFrom.Value = String.Empty
                cboJigyoshoCodeTo.Value = String.Empty
                UIUtil.SetEnable(cboJigyoshoCodeFrom, False, 0)
                UIUtil.SetEnable(cboJigyoshoCodeTo, False, 0)
                cboJigyoshoCodeFrom.Enabled = False
                cboJigyoshoCodeTo.Enabled = False
                '(2)部課コード
                '使用不可に設定する
                cboBukaCodeFrom.SelectedIndex = -1
                cboBukaCodeTo.SelectedIndex = -1
                cboBukaCodeFrom.Value = String.Empty
                cboBukaCodeTo.Value = String.Empty
                UIUtil.SetEnable(cboBukaCodeFrom, False, 0)
                UIUtil.SetEnable(cboBukaCodeTo, False, 0)
                cboBukaCodeFrom.Enabled = False
                cboBukaCodeTo.Enabled = False
                '(3)社員コード
                '使用不可に設定する
                cboShainCodeFrom.SelectedIndex = -1
                cboShainCodeTo.SelectedIndex = -1
                cboShainCodeFrom.Value = String.Empty
                cboShainCodeTo.Value = String.Empty
                UIUtil.SetEnable(cboShainCodeFrom, False, 0)
                UIUtil.SetEnable(cboShainCodeTo, False, 0)
                cboShainCodeFrom.Enabled = False
                cboShainCodeTo.Enabled = False

                '社員一覧を標準の最大行数（８行）に再設定する
                shtShain.MaxRows = 8

                '※再設定必須
                '社員一覧（シートコントロール)　活性化
                shtShain.Enabled = True

                'lstSentaku:活性化
                '選択一覧を活性化
                lstSentaku.Enabled = True

                '抽出条件に該当する社員が存在する場合、追加ボタン＝活性、存在しない場合＝非活性
                SetShainListGrid()

                'btnKensaku ＝ 活性
                Me.btnKensaku.Enabled = True

                '活性制御は SetShainListGrid内で行っているためSetFormEnableを通った場合を考慮し処理を残す
                Me.btnAdd.Enabled = btnAddFlag

                '選択一覧にデータがある場合、削除・全クリアボタンを活性

                If 0 <> lstSentaku.Items.Count Then

                    'btnSentakuDelete ＝ 活性
                    Me.btnSentakuDelete.Enabled = True

                    'btnSentakuClear ＝ 活性
                    Me.btnSentakuClear.Enabled = True
                End If

        End Select
        ' In individual mode, SetShainListGrid's Finally has already turned redraw back on. This
        ' line covers the other indexes.
        shtShain.Redraw = True
        lstSentaku.EndUpdate()
    End Sub

#Region "事業所"
    ''' <summary>
    ''' 事業所コンボボックスにデータをセットします。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetComboItemsJigyosyo()

        ' The From and To combos get identical items: a leading empty entry, which
        ' ValidatedFormCode skips in its comparisons, then one entry per row with NJigyoshoCode as
        ' the value and NJigyoshoName as the description. SortBy Item orders the entries by item
        ' text.
        cboJigyoshoCodeFrom.Items.Clear()
        cboJigyoshoCodeTo.Items.Clear()

        ' 表示モードを設定する
        cboJigyoshoCodeFrom.ListBoxStyle = GrapeCity.Win.Input.ListBoxStyle.Simple
        cboJigyoshoCodeTo.ListBoxStyle = GrapeCity.Win.Input.ListBoxStyle.Simple
        ' ソート方法の設定
        cboJigyoshoCodeFrom.SortBy = TargetMember.Item
        cboJigyoshoCodeTo.SortBy = TargetMember.Item
        ' ドロップダウン幅を設定する
        cboJigyoshoCodeFrom.DropDownWidth = 380
        cboJigyoshoCodeTo.DropDownWidth = 380
        cboJigyoshoCodeFrom.DescriptionWidth = 335
        cboJigyoshoCodeTo.DescriptionWidth = 335

        'コンボボックスに架空事業所を追加
        cboJigyoshoCodeFrom.Items.Add(New ComboItem(Nothing, String.Empty, String.Empty))
        cboJigyoshoCodeTo.Items.Add(New ComboItem(Nothing, String.Empty, String.Empty))

        For Each workJigyosho As NkyJigyoshoData.M_NkyJigyoshoRow In JigyoshoInfo

            cboJigyoshoCodeFrom.Items.Add(New ComboItem(Nothing, workJigyosho.NJigyoshoCode, workJigyosho.NJigyoshoName))
            cboJigyoshoCodeTo.Items.Add(New ComboItem(Nothing, workJigyosho.NJigyoshoCode, workJigyosho.NJigyoshoName))

        Next

    End Sub

#End Region

#Region "部課"
    ''' <summary>
    ''' 部課コンボボックスにデータをセットします。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetComboItemsBuka()

        ' Same layout as the Jigyosho combos but with narrower widths. Rows supply NBukaCode and
        ' NBukaName.
        cboBukaCodeFrom.Items.Clear()
        cboBukaCodeTo.Items.Clear()

        ' 表示モードを設定する
        cboBukaCodeFrom.ListBoxStyle = GrapeCity.Win.Input.ListBoxStyle.Simple
        cboBukaCodeTo.ListBoxStyle = GrapeCity.Win.Input.ListBoxStyle.Simple

        ' ソート方法の設定
        cboBukaCodeFrom.SortBy = TargetMember.Item
        cboBukaCodeTo.SortBy = TargetMember.Item

        ' ドロップダウン幅を設定する
        cboBukaCodeFrom.DropDownWidth = 220
        cboBukaCodeTo.DropDownWidth = 220
        cboBukaCodeFrom.DescriptionWidth = 175
        cboBukaCodeTo.DescriptionWidth = 175

        'コンボボックスに架空部課を追加
        cboBukaCodeFrom.Items.Add(New ComboItem(Nothing, String.Empty, String.Empty))
        cboBukaCodeTo.Items.Add(New ComboItem(Nothing, String.Empty, String.Empty))

        For Each workBuka As NkyBukaData.M_NkyBukaRow In BukaInfo

            cboBukaCodeFrom.Items.Add(New ComboItem(Nothing, workBuka.NBukaCode, workBuka.NBukaName))
            cboBukaCodeTo.Items.Add(New ComboItem(Nothing, workBuka.NBukaCode, workBuka.NBukaName))

        Next

    End Sub

#End Region

#Region "社員"
    ''' <summary>
    ''' 社員コンボボックスにデータをセットします。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetComboItemsShain()

        ' Same layout again, filled from ShainInfo with NShainCode and NShainName.
        ' shainCodeZeroEdit pads typed text that matches none of these items.
        cboShainCodeFrom.Items.Clear()
        cboShainCodeTo.Items.Clear()

        ' 表示モードを設定する
        cboShainCodeFrom.ListBoxStyle = GrapeCity.Win.Input.ListBoxStyle.Simple
        cboShainCodeTo.ListBoxStyle = GrapeCity.Win.Input.ListBoxStyle.Simple

        ' ソート方法の設定
        cboShainCodeFrom.SortBy = TargetMember.Item
        cboShainCodeTo.SortBy = TargetMember.Item

        ' ドロップダウン幅を設定する
        cboShainCodeFrom.DropDownWidth = 330
        cboShainCodeTo.DropDownWidth = 330
        cboShainCodeFrom.DescriptionWidth = 261
        cboShainCodeTo.DescriptionWidth = 261

        'コンボボックスに架空社員を追加
        cboShainCodeFrom.Items.Add(New ComboItem(Nothing, String.Empty, String.Empty))
        cboShainCodeTo.Items.Add(New ComboItem(Nothing, String.Empty, String.Empty))

        For Each workShain As NkyShainInfoData.M_NkyShainInfoRow In ShainInfo

            cboShainCodeFrom.Items.Add(New ComboItem(Nothing, workShain.NShainCode, workShain.NShainName))
            cboShainCodeTo.Items.Add(New ComboItem(Nothing, workShain.NShainCode, workShain.NShainName))

        Next

    End Sub

    ''' <summary>
    ''' 社員一覧にデータをセットします。
    ''' （検索ボタン未押下で、個別指定選択時の処理）
    ''' </summary>
    ''' <remarks></remarks>
    Protected Sub SetShainListGrid()

        Dim row As Integer
        Dim rowCt As Integer
        Try
            '社員を取得する
            Dim shainData As DataSet = New DataSet

            ' Refetches candidates with the caller properties, passing Nothing for the three
            ' middle arguments, then rebuilds the sheet from scratch. Each call empties
            ' lstSentaku, so toggling the cloud option or re-entering individual mode drops
            ' earlier picks.
            shainData = NkyCommon.GetShainInfo(UserContext, _
                                               Me.YobidasuMotoType,
                                               Nothing,
                                               Nothing,
                                               Nothing,
                                               Me.ShikyuTsuki,
                                               Me.ShikyuKai,
                                               Me.SanteiStartTsuki,
                                               Me.TaisyokuYmd)

            shtShain.Redraw = False

            'すでに存在する検索結果を初期化
            shtShain.Clear(New Range(0, 0, shtShain.MaxColumns - 1, shtShain.MaxRows - 1), DataTransferMode.DataOnly)

            ' 検索結果リストの色を変更(一旦状態をクリア)
            For row = 0 To shtShain.MaxRows - 1
                shtShain.Controller.SetCellBackColor(New Position(0, row), Color.White)
                shtShain.Controller.SetCellBackColor(New Position(1, row), Color.White)
            Next

            lstSentaku.Items.Clear()
            '社員一覧の最大行数（８行）に再設定する
            shtShain.MaxRows = 8

            'ポジションをリセットする
            shtShain.ActivePosition = New Position(0, 0)

            ' Without a result table, the method exits with 8 empty rows and leaves every button
            ' state untouched.
            If shainData.Tables.Count = 0 Then
                '対象データがない場合は、社員一覧（シートコントロール)に情報を表示せず終了する
                Exit Sub
            End If
            rowCt = NInt(shainData.Tables(0).Rows.Count)
            ' With zero rows, Add is turned off. In index 2, the list buttons follow the list's
            ' item count.
            If rowCt = 0 Then
                '対象者がいない場合
                btnAddFlag = False

                If cboOuputShiji.SelectedIndex.Equals(2) Then        '個別指定
                    '追加ボタン＝非活性
                    Me.btnAdd.Enabled = btnAddFlag

                    '選択一覧にデータがある場合、削除・全クリアボタンを活性
                    If 0 <> lstSentaku.Items.Count Then
                        Me.btnSentakuDelete.Enabled = True
                        Me.btnSentakuClear.Enabled = True
                    Else
                        Me.btnSentakuDelete.Enabled = False
                        Me.btnSentakuClear.Enabled = False
                    End If
                End If
                Exit Sub
            ElseIf rowCt < 8 Then
                ' 件数が社員一覧の標準件数未満の場合
                shtShain.MaxRows = 8
            Else
                'データの件数が標準件数より多い場合
                '取得したデータ件数に合わせて行を追加する
                shtShain.MaxRows = rowCt
                ' Sizing uses the unfiltered count. For example, 20 results of which 5 are
                ' filtered out still give 20 rows, and the last 5 stay blank.
                shtShain.Rows.SetAllRowsHeight(shtShain.Rows(0).Height)
                shtShain.Controller.InitSheet()
            End If

            ' i counts only the rows actually written, so filtered-out results leave no gaps; row
            ' is the index of the source row.
            Dim i As Integer = 0
            If rowCt > 0 Then
                ' DisplayMode is read once per fetch. "0" writes every row. "1" writes only the
                ' rows UseCloudKyuyo accepts for item 1. "2" writes every row when
                ' optCloudKyuyoYes is checked, and otherwise only the rows UseCloudKyuyo rejects.
                Dim DisplayMd As String = DisplayMode()
                For row = 0 To rowCt - 1
                    Dim drwShainInfo As DataRow = shainData.Tables(0).Rows(row)

                    Select Case DisplayMd
                        Case "0"
                            SetShainList(shainData.Tables(0).Rows(row), i)
                            i = i + 1
                        Case "1"
                            If UseCloudKyuyo(NStr(drwShainInfo(1))) Then
                                SetShainList(shainData.Tables(0).Rows(row), i)
                                i = i + 1
                            End If
                        Case "2"
                            If optCloudKyuyoYes.Checked Then
                                SetShainList(shainData.Tables(0).Rows(row), i)
                                i = i + 1
                            ElseIf Not UseCloudKyuyo(NStr(drwShainInfo(1))) Then
                                SetShainList(shainData.Tables(0).Rows(row), i)
                                i = i + 1
                            End If
                    End Select
                Next

                ' Add is enabled whenever the fetch returned rows, even if the filter wrote none
                ' of them.
                btnAddFlag = True

            Else

                btnAddFlag = False

            End If

            '一覧を表示する場合
            If cboOuputShiji.SelectedIndex.Equals(2) Then        '個別指定
                '追加ボタンの適正化 活性制御はこの処理でのみ立てる
                Me.btnAdd.Enabled = btnAddFlag

                '選択一覧にデータがある場合、削除・全クリアボタンを活性
                If 0 <> lstSentaku.Items.Count Then
                    ' Button states are applied only in index 2; in the other modes, SetFormEnable
                    ' sets them.
                    Me.btnSentakuDelete.Enabled = True
                    Me.btnSentakuClear.Enabled = True
                Else
                    Me.btnSentakuDelete.Enabled = False
                    Me.btnSentakuClear.Enabled = False
                End If
            End If

            shtShain.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.LastCell)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            shtShain.Redraw = True
        End Try

    End Sub

    ''' <summary>
    ''' 入力チェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Function ValidatedFormCode() As Boolean

        'クリア
        cboJigyoshoCodeFrom.ClearError()         '事業所コード(From)
        ' Errors from an earlier run are cleared first, so only a pair that fails now ends up
        ' marked.
        cboJigyoshoCodeTo.ClearError()           '～事業所コード(To)
        cboBukaCodeFrom.ClearError()             '部課コード(From)
        cboBukaCodeTo.ClearError()               '～部課コード(To)
        cboShainCodeFrom.ClearError()            '社員コード(From)
        cboShainCodeTo.ClearError()              '～社員コード(To)


        '事業所の大小確認
        Dim jigyoshoFrom As String = NStr(cboJigyoshoCodeFrom.DBValue).TrimEnd()
        Dim jigyoshoTo As String = NStr(cboJigyoshoCodeTo.DBValue).TrimEnd()

        '部課大小確認
        Dim bukaFrom As String = NStr(cboBukaCodeFrom.DBValue).TrimEnd()
        Dim bukaTo As String = NStr(cboBukaCodeTo.DBValue).TrimEnd()

        '社員の大小確認 
        shainCodeZeroEdit(cboShainCodeFrom)
        ' Padding runs before the values are read, so a typed "12" is compared as "000012" when
        ' the basic info requires padding.
        shainCodeZeroEdit(cboShainCodeTo)

        Dim shainFrom As String = NStr(cboShainCodeFrom.DBValue).TrimEnd()
        Dim shainTo As String = NStr(cboShainCodeTo.DBValue).TrimEnd()

        ' A pair is checked only when both ends are filled, so an empty bound is never an error.
        ' Jigyosho codes are compared as numbers, so "9" to "10" passes. Buka and Shain codes are
        ' compared with String.CompareTo, where "9" to "10" fails. The first failing pair marks
        ' both combos, shows its message and returns False.
        If Not String.Empty.Equals(jigyoshoFrom) _
        AndAlso Not String.Empty.Equals(jigyoshoTo) Then
            If 0 < NInt(jigyoshoFrom).CompareTo(NInt(jigyoshoTo)) Then
                cboJigyoshoCodeFrom.Focus()
                cboJigyoshoCodeFrom.SetError()
                cboJigyoshoCodeTo.SetError()
                cboJigyoshoCodeFrom.Select()
                UIUtil.ShowMessage(UserContext, "Nky_Err_JigyoCompare")
                Return False
            End If
        End If

        If Not String.Empty.Equals(bukaFrom) _
        AndAlso Not String.Empty.Equals(bukaTo) Then
            If 0 < bukaFrom.CompareTo(bukaTo) Then
                cboBukaCodeFrom.Focus()
                cboBukaCodeFrom.SetError()
                cboBukaCodeTo.SetError()
                cboBukaCodeFrom.Select()
                UIUtil.ShowMessage(UserContext, "Nky_Err_BukaCompare")
                Return False
            End If
        End If

        If Not String.Empty.Equals(shainFrom) _
        AndAlso Not String.Empty.Equals(shainTo) Then
            If 0 < shainFrom.CompareTo(shainTo) Then
                cboShainCodeFrom.Focus()
                cboShainCodeFrom.SetError()
                cboShainCodeTo.SetError()
                cboShainCodeFrom.Select()
                UIUtil.ShowMessage(UserContext, "Nky_Err_ShainCompare")
                Return False
            End If
        End If

        '前入力チェックで問題なしの場合はTrueで返す
        Return True
    End Function

    ''' <summary>
    ''' 社員名簿の個別出力時に印刷したい社員IDの配列を返す
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Function GetKanriID() As String()
        ' Returns an array only in index 2 with a non-empty list; otherwise it returns Nothing.
        ' The array holds each item's trimmed Value, which is the sheet's column-2 value, in list
        ' index order.
        If cboOuputShiji.SelectedIndex <> 2 Then
            Return Nothing
        End If

        If lstSentaku.Items.Count = 0 Then
            Return Nothing
        End If

        Dim shainIDs(lstSentaku.Items.Count - 1) As String

        For index As Integer = 0 To lstSentaku.Items.Count - 1
            shainIDs(index) = NStr(lstSentaku.Items(index).Value).TrimEnd()
        Next
        Return shainIDs
    End Function

    ''' <summary>
    ''' 選択一覧にデータが入力されているかどうか
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Function ValidatedLstSentaku() As Boolean
        ' Shows the no-print-data message and returns False when the list is empty. It does not
        ' check the output mode, so the caller decides when it applies.
        If lstSentaku.Items.Count = 0 Then
            UIUtil.ShowMessage(UserContext _
                               , "ID_Err_NotPrintData")
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' 社員コードコンボボックスからフォーカスが離れた時のイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cboShainCode_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        cboShainCodeFrom.Leave _
        , cboShainCodeTo.Leave

        ' Pads the code as soon as focus leaves either Shain combo, so the user sees the same
        ' value that ValidatedFormCode will compare.
        Dim cboControl As JalnorexComboEditor = DirectCast(sender, JalnorexComboEditor)
        shainCodeZeroEdit(cboControl)

    End Sub

    ''' <summary>
    ''' 社員コード １文字から入力の場合、社員コードの基本情報の値により 先頭に「0」を補ってDBにセット.
    ''' </summary>
    ''' <param name="cboShainCode"></param>
    ''' <remarks></remarks>
    Private Sub shainCodeZeroEdit(ByVal cboShainCode As JalnorexComboEditor)
        'コンボボックスに一覧に無い値が入力されている場合、先頭に0を補う
        If cboShainCode.SelectedIndex = -1 Then
            ' Applies only to non-blank text that matches no item (SelectedIndex -1). With
            ' basicInfoShainKbn "1" or "2", "123" becomes "000123", and text of six or more
            ' characters is left unchanged. Otherwise only the trimmed text is written back.
            Dim cboString As String = NStr(cboShainCode.DBValue).TrimEnd()
            If Not String.Empty.Equals(cboString) Then
                If "1".Equals(basicInfoShainKbn) _
                OrElse "2".Equals(basicInfoShainKbn) Then
                    cboShainCode.DBValue = cboString.PadLeft(6, "0"c)
                Else
                    cboShainCode.DBValue = cboString
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' 支払い月を返す
    ''' </summary>
    ''' <param name="value"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Function GetShiharaiTsuki(ByVal value As Object) As String
        ' When KyuyoShiharaiKbn equals "0", the value is returned as text unchanged. Otherwise it
        ' moves back one month: 5 gives "4", and 1 gives "12" because 0 is not greater than 0.
        Dim Result As String

        If KyuyoShiharaiKbnToGetsu.Equals(Me.NkyBasicInfoRow(0).KyuyoShiharaiKbn) Then
            Result = NStr(value)
        Else
            Result = NStr(IIf(NInt(value) - 1 > 0, NInt(value) - 1, "12"))
        End If
        Return Result
    End Function

    ''' <summary>
    ''' 支払い月を返す
    ''' </summary>
    ''' <param name="value">XX月XX日</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Function GetShikyuTsuki(ByVal value As String, ByVal cutConditions As String) As String
        ' Empty input returns an empty string. Otherwise the number before the first cutConditions
        ' is parsed, so " 3月15日" with "月" gives 3. Unless KyuyoShiharaiKbn is "0", the month moves
        ' forward one, with 12 wrapping to 1. value must contain cutConditions, because its index
        ' is used as the Substring length.
        Dim Result As String = String.Empty
        If Not String.Empty.Equals(value) Then
            Dim shiharaiTsuki As Integer = NInt(value.Substring(0, value.IndexOf(cutConditions)).TrimStart())
            If KyuyoShiharaiKbnToGetsu.Equals(Me.NkyBasicInfoRow(0).KyuyoShiharaiKbn) Then
                Result = NStr(shiharaiTsuki)
            Else
                Result = NStr(IIf(shiharaiTsuki = 12, 1, shiharaiTsuki + 1))
            End If
        End If
        Return Result
    End Function

    ''' <summary>
    ''' 開始月かどうかかを返す
    ''' </summary>
    ''' <param name="initMonth">開始月</param>
    ''' <param name="value">文字列</param>
    ''' <param name="cutConditions">区切り記号</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Function IsInitMonth(ByVal initMonth As String, ByVal value As String, ByVal cutConditions As String) As Boolean
        ' initMonth gets the same backward shift as in GetShiharaiTsuki. The method then searches
        ' value for the month right-aligned in two spaces-padded characters, followed by
        ' cutConditions. For example, "4" with kbn "0" searches for " 4月"; with another kbn, "1"
        ' becomes 12 and the search is for "12月". A value containing "04月" would not match.
        Dim month As Integer
        If KyuyoShiharaiKbnToGetsu.Equals(Me.NkyBasicInfoRow(0).KyuyoShiharaiKbn) Then
            month = NInt(initMonth)
        Else
            month = NInt(IIf(NInt(initMonth) - 1 > 0, NInt(initMonth) - 1, "12"))
        End If
        If -1 <> value.IndexOf(month.ToString.PadLeft(2) & cutConditions) Then
            Return True
        Else
            Return False
        End If
    End Function
#End Region

#Region "クラウド給与利用社員チェック"
    ''' <summary>
    ''' クラウド給与利用社員チェック(社員情報による)
    ''' </summary>
    ''' <param name="shainCode"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function UseCloudKyuyo(shainCode As String) As Boolean
        ' Single quotes are doubled so the code forms a valid DataTable filter literal. The result
        ' is True only when a matching row exists and its CloudKyuyoKbn is set, so an unknown code
        ' counts as False.
        Dim rows As NkyShainInfoData.M_NkyShainInfoRow() = Me.shainInfoData.M_NkyShainInfo.Select("ShainCode = '" & NStr(shainCode).Replace("'", "''") & "'")
        Return 0 < rows.Length AndAlso rows(0).CloudKyuyoKbn
    End Function

    ''' <summary>
    ''' クラウド給与利用社員チェック(表示モードによる)
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function DisplayMode() As String
        ' The holder's ToString is compared with a full type name, which matches when ToString is
        ' not overridden. That holder gives "1" and takes priority; the three listed FormIDs give
        ' "2"; everything else gives "0".
        If Not IsNothing(Me.DataHolder()) _
            AndAlso Me.DataHolder().ToString.Equals("Jalnorex.Ixvorio.Nky.UI.NkyAmanoKintaiDataHolder") Then
            Return "1"
        ElseIf Me.FormID.Equals("frmNkyKyuyoMeisaiOutput") _
            OrElse Me.FormID.Equals("frmNkyShoyoMeisaiOutput") _
            OrElse Me.FormID.Equals("frmNkyGensenOutput") Then
            Return "2"
        Else
            Return "0"
        End If
    End Function

#End Region

#Region "個別出力時の検索用メソッド"

    ''' <summary>
    ''' Writes one result row into sheet row rowIndex: items 1 and 2 go to columns 0 and 1, item 0
    ''' to column 2 (the list key), item 4 to column 3 and item 7 to column 4.
    ''' </summary>
    Private Sub SetShainList(row As DataRow, rowIndex As Integer)
        shtShain.Controller.SetDBValue(New Position(0, rowIndex), row.Item(1))
        shtShain.Controller.SetDBValue(New Position(1, rowIndex), row.Item(2))
        shtShain.Controller.SetDBValue(New Position(2, rowIndex), row.Item(0))
        shtShain.Controller.SetDBValue(New Position(3, rowIndex), row.Item(4))
        shtShain.Controller.SetDBValue(New Position(4, rowIndex), row.Item(7))
    End Sub

#End Region

#Region "マイナンバー対応"

    Protected Function CreateShainMyNumberList(ByVal ds As DataSet) As Dictionary(Of Integer, String)

        ' When the setting is None, returns an empty map without calling the service. Otherwise it
        ' collects every non-null ShainMyNumberID from the first table, duplicates included, and
        ' fetches all the numbers in one call.
        Dim numberKbn As MyNumberKbn = MyBase.GetMyNumberKbnSelect()
        If (numberKbn = MyNumberKbn.None) Then
            Return New Dictionary(Of Integer, String)()
        End If
        Dim shainMyNumberIDList As New List(Of Integer)

        For Each dr As DataRow In ds.Tables(0).Rows
            If (dr("ShainMyNumberID") IsNot DBNull.Value) Then
                shainMyNumberIDList.Add(CInt(dr("ShainMyNumberID")))
            End If
        Next

        Dim shainMyNumberMap As Dictionary(Of Integer, String) = (New FwkMyNumberUtilLogicGW()).GetMyNumberList(UserContext, UserContext.Komonsaki.KomonsakiID, shainMyNumberIDList)
        ' Under the Visible setting, each non-empty number is replaced by twelve asterisks, and
        ' empty strings stay empty. The indexer throws KeyNotFoundException if the returned map
        ' lacks a requested ID.
        If (numberKbn = MyNumberKbn.Visible) Then
            For Each shainMyNumberID As Integer In shainMyNumberIDList
                If Not (shainMyNumberMap(shainMyNumberID).Equals(String.Empty)) Then
                    shainMyNumberMap(shainMyNumberID) = "************"
                End If
            Next
        End If
        Return shainMyNumberMap
    End Function

    Protected Function CreateShainMyNumberList2(ByVal ds As DataSet) As Dictionary(Of Integer, String)

        ' Differs from CreateShainMyNumberList in two ways: it calls the service even when the
        ' setting is None, and it adds each ID only once, so neither the request nor the masking
        ' loop sees duplicates. Masking under Visible works the same way.
        Dim numberKbn As MyNumberKbn = MyBase.GetMyNumberKbnSelect()
        Dim shainMyNumberIDList As New List(Of Integer)

        For Each dr As DataRow In ds.Tables(0).Rows
            If (dr("ShainMyNumberID") IsNot DBNull.Value) _
            AndAlso Not shainMyNumberIDList.Contains(CInt(dr("ShainMyNumberID"))) Then
                shainMyNumberIDList.Add(CInt(dr("ShainMyNumberID")))
            End If
        Next

        Dim shainMyNumberMap As Dictionary(Of Integer, String) = New FwkMyNumberUtilLogicGW().GetMyNumberList(UserContext, UserContext.Komonsaki.KomonsakiID, shainMyNumberIDList)
        If (numberKbn = MyNumberKbn.Visible) Then
            For Each shainMyNumberID As Integer In shainMyNumberIDList
                If Not (shainMyNumberMap(shainMyNumberID).Equals(String.Empty)) Then
                    shainMyNumberMap(shainMyNumberID) = "************"
                End If
            Next
        End If
        Return shainMyNumberMap
    End Function

#End Region

#End Region

End Class
