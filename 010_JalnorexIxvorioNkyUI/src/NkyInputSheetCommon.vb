' Loads the data behind the salary or bonus input sheet screen and fills its selection controls.
' InitData calls the salary or bonus gateway based on the function code, keeps the returned result
' and rate data, and takes references to the form's radio buttons, combo boxes, grid, group box
' and lines so that the rest of the class can work on them. It then builds the employment type,
' office and department lists and checks that a payday exists. When no payday exists, it shows an
' error, records the message ID and leaves the load flag True. Only a full pass calls SetStatus
' with STATUS_A, checks the default button and clears the load flag.
Imports Common.Iko.Data
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win
Imports GrapeCity.Win.ElTabelle
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports System.ComponentModel
Imports GrapeCity.Win.Input
Imports GrapeCity.Win.MultiRow
Imports Infragistics.Win.UltraWinEditors
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersion("11.3.0")> _
Partial Public Class NkyInputSheetCommon

    ''' <summary>
    ''' 機能区分：賞与
    ''' </summary>
    Public Const SHOYO As Integer = 1

    ''' <summary>
    ''' 機能区分：給与
    ''' </summary>
    Public Const KYUYO As Integer = 2

    ''' <summary>
    ''' 現在の状態：照会状態を表す定数
    ''' </summary>
    Public Const STATUS_A As String = "A"

    ''' <summary>
    ''' 現在の状態：編集途中を表す定数
    ''' </summary>
    Public Const STATUS_B As String = "B"

    ''' <summary>
    ''' 現在の状態：編集完了を表す定数
    ''' </summary>
    Public Const STATUS_C As String = "C"

    '勤怠入力区分
    Public Const CONST_KINTAIINPUTKBN_0 As String = "0"
    Public Const CONST_KINTAIINPUTKBN_1 As String = "1"
    Public Const CONST_KINTAIINPUTKBN_2 As String = "2"

    Private Const TAISYOKUNAME As String = "（退）"

    '住民税入力区分
    Private Const CONST_JYUMINZEIKBN_0 As String = "0"
    Private Const CONST_JYUMINZEIKBN_1 As String = "1"

    '保険料徴収入力区分
    Private Const CONST_HOKENCHOSHUKBN_0 As String = "0"
    Private Const CONST_HOKENCHOSHUKBN_1 As String = "1"

    ''' <summary>
    ''' Holds the gateway result from InitData. Its runtime type is the salary or bonus result class
    ''' depending on m_kinoKbn, so any cast back must use the class that matches the mode.
    ''' </summary>
    Private m_inputSheetResultData As ResultData
    Private m_curStatus As String
    ''' <summary>
    ''' Function code set at the start of InitData. Only KYUYO (2) selects the salary path; every
    ''' other value, SHOYO included, takes the bonus path.
    ''' </summary>
    Private m_kinoKbn As Integer
    ''' <summary>
    ''' Number of the radio button checked by default, either a month from 1 to 12 in salary mode or
    ''' a round from 1 to 5 in bonus mode. InitData leaves it unchanged when no row has the input
    ''' flag set.
    ''' </summary>
    Private m_InitOpt As Integer
    Public m_SelOpt As Integer
    ''' <summary>
    ''' Set to the error message ID when InitData stops because no payday is found.
    ''' </summary>
    Private m_messageId As String = String.Empty
    Private m_isLoadFailed As Boolean = False
    ''' <summary>
    ''' Starts True and is cleared only by the last statement of InitData, so it stays True whenever
    ''' InitData exits early or throws.
    ''' </summary>
    Private m_isLoadFlg As Boolean = True
    ''' <summary>
    ''' Value of the first employment type entry, read when that entry is selected in InitData.
    ''' </summary>
    Private m_SelKoyoKBN As Integer
    Private basicInfoShainKbn As String = String.Empty   '基本型社員区分
    Private basicInfoShainHyojiJunKbn As String = String.Empty   '基本型社員表示順区分

    ''' <summary>
    ''' Five round buttons, assigned only in bonus mode. The index is the round minus one.
    ''' </summary>
    Private optKai() As JalnorexRadioButton    '賞与用　回
    ''' <summary>
    ''' Twelve month buttons, assigned only in salary mode. The index is the month minus one, so
    ''' month 4 is optMonth(3).
    ''' </summary>
    Private optMonth() As JalnorexRadioButton  '給与用　月
    ''' <summary>
    ''' Extra button taken from the form: optMonth13 in salary mode, JalnorexRadioButton1 in bonus
    ''' mode.
    ''' </summary>
    Private optInvalidated As JalnorexRadioButton  　　　　　　　　　'無効ラジオボタン
    Private lblKoyouKbn As Framework.UI.JalnorexLabel   '雇用区分ラベル
    Private cboKoyouKbn As Framework.UI.JalnorexComboEditor             '雇用区分コンボボックス
    Private cboJigyoshoCodeFrom As Framework.UI.JalnorexComboEditor     　　　　　　　　 　　 '開始事業所コンボボックス
    Private cboJigyoshoCodeTo As Framework.UI.JalnorexComboEditor     　　　　　　　　　　　 '終了事業所コンボボックス
    Private cboBukaCodeFrom As Framework.UI.JalnorexComboEditor       　　　　　　　　　　　 '開始部課コンボボックス
    Private cboBukaCodeTo As Framework.UI.JalnorexComboEditor      　　　　　　　　　　　　 '終了部課コンボボックス
    Private cboShainCodeFrom As Framework.UI.JalnorexComboEditor    　　　　　　　　 　　　　 '開始社員コードコンボボックス
    Private cboShainCodeTo As Framework.UI.JalnorexComboEditor   　　　　　　　　　　　　　 '終了社員コードコンボボックス
    Private dgdInfo As GrapeCity.Win.ElTabelle.WorkBook        'インフォ用グリッド
    Private shtInfo As Framework.UI.JalnorexSheetEx               'インフォ用シート
    Private gpbSelectCondition As Framework.UI.JalnorexGroupBox   'インフォグルーブ
    Private linTop As Framework.UI.JalnorexLine                   'インフォ用ラインTOP
    Private linBottom As Framework.UI.JalnorexLine                'インフォ用ラインBOTTOM
    Private linLeft As Framework.UI.JalnorexLine                  'インフォ用ラインLEFT
    Private linRight As Framework.UI.JalnorexLine                 'インフォ用ラインRIGHT
    Private m_TaisyokuMsg As String                            '退職者選択を行った際、退職者を含まない場合のメッセージ

    ''' <summary>
    ''' アマノ給与処理取込モードであるか
    ''' </summary>
    ''' <remarks>True：アマノ給与処理取込モード / False：それ以外のモード</remarks>
    Private m_IsAmanoImportMode As Boolean = False

    Private m_ReturnMessageID As String

    Private m_KyuyoShiharaiKbn As String

    Private m_PreInputSheetData As DataSet

    ''' <summary>
    ''' Starts as an empty DataSet and is replaced by the gateway's rate data in InitData.
    ''' </summary>
    Private m_Ryoritsu As DataSet = New DataSet()

    Public Property TaisyokuMsg() As String
        Get
            Return m_TaisyokuMsg
        End Get
        Set(ByVal value As String)
            m_TaisyokuMsg = value
        End Set
    End Property

    ''' <summary>
    ''' アマノ給与処理取込モードであるか
    ''' </summary>
    ''' <returns>True：アマノ給与処理取込モード / False：それ以外のモード</returns>
    Public Property IsAmanoImportMode() As Boolean
        Get
            Return Me.m_IsAmanoImportMode
        End Get
        Set(ByVal value As Boolean)
            Me.m_IsAmanoImportMode = value
        End Set
    End Property

    ''' <summary>
    ''' 現在の状態
    ''' </summary>
    Public ReadOnly Property CurStatus() As String
        Get
            Return Me.m_curStatus
        End Get
    End Property

    Public ReadOnly Property ReturnMessageID() As String
        Get
            Return m_ReturnMessageID
        End Get
    End Property

    Public ReadOnly Property KyuyoShiharaiKbn() As String
        Get
            Return Me.m_KyuyoShiharaiKbn
        End Get
    End Property



    ''' <summary>
    ''' 画面の初期表示
    ''' </summary>
    ''' <param name="kbn">機能区分</param>
    Public Sub InitData(ByVal kbn As Integer, ByVal frm As frmNkyBase)

        '機能区分
        Me.m_kinoKbn = kbn

        ' Each branch below fills these from its own result type, so the code after the branch
        ' reads them the same way in both modes.
        Dim basicInfo As NkyBasicInfoData = Nothing   '基本情報
        Dim bukaData As NkyBukaData = Nothing   '部課

        Dim strFiltorFromEigyo As String
        Dim fromEigyoAry As DataRow()
        Dim jigyoshoData As NkyJigyoshoData
        Dim koyouKbnData As NkyKoyouKbnData  '雇用区分
        ' Only one of these is filled: shikyuData in salary mode, shoyoShikyuData in bonus mode.
        ' The other stays Nothing and is read only inside its own mode's branch further down.
        Dim shikyuData As NkyKyuyoShikyubiData = Nothing
        Dim shoyoShikyuData As NkyShoyoShikyubiData = Nothing

        '基本情報データの射影
        If Me.KYUYO.Equals(m_kinoKbn) Then

            ' Salary mode: a single gateway call returns all the tables the screen needs. The
            ' result is kept in m_inputSheetResultData and then cast so its tables can be read.
            Dim inputGW As New NkyKyuyoInputSheetBusinessLogicGW()

            m_inputSheetResultData = inputGW.GetData(frm.UserContext)

            Dim inputSheetResultData As NkyKyuyoInputSheetResultData = _
                DirectCast(m_inputSheetResultData, NkyKyuyoInputSheetResultData)

            basicInfo = inputSheetResultData.NkyBasicInfoData
            koyouKbnData = inputSheetResultData.NkyKoyouKbnData
            jigyoshoData = inputSheetResultData.NkyJigyoshoData
            bukaData = inputSheetResultData.NkyBukaData
            shikyuData = inputSheetResultData.NkyKyuyoShikyubiData

            '料率データの設定
            Me.m_Ryoritsu = inputSheetResultData.NkyRyoritsuData

            ' Clears only the local variable; m_inputSheetResultData still refers to the same
            ' result.
            inputSheetResultData = Nothing

            ' frm must be a frmNkyInputSheet here; DirectCast throws InvalidCastException for any
            ' other form type.
            With DirectCast(frm, frmNkyInputSheet)

                ' Order matters: position n-1 holds the button for month n, which the
                ' default-month step below relies on.
                optMonth = _
                    New JalnorexRadioButton(11) _
                    {.optMonth1, .optMonth2, .optMonth3, .optMonth4, .optMonth5, .optMonth6 _
                    , .optMonth7, .optMonth8, .optMonth9, .optMonth10, .optMonth11, .optMonth12}

                optInvalidated = .optMonth13

                lblKoyouKbn = .lblKoyouKbn
                cboKoyouKbn = .cboKoyouKbn

                cboJigyoshoCodeFrom = .cboJigyoshoCodeFrom
                cboJigyoshoCodeTo = .cboJigyoshoCodeTo
                cboBukaCodeFrom = .cboBukaCodeFrom
                cboBukaCodeTo = .cboBukaCodeTo
                cboShainCodeFrom = .cboShainCodeFrom
                cboShainCodeTo = .cboShainCodeTo
                dgdInfo = .dgdInfo
                shtInfo = .shtInfo
                gpbSelectCondition = .gpbSelectCondition

                linTop = .linTop
                linBottom = .linBottom
                linLeft = .linLeft
                linRight = .linRight
            End With

        Else

            ' Bonus mode: same sequence as the salary branch, using the bonus gateway and result
            ' type.
            Dim inputGW As New NkyShoyoInputSheetBusinessLogicGW()

            m_inputSheetResultData = inputGW.GetData(frm.UserContext)

            Dim inputSheetResultData As NkyShoyoInputSheetResultData = _
                DirectCast(m_inputSheetResultData, NkyShoyoInputSheetResultData)

            basicInfo = inputSheetResultData.NkyBasicInfoData
            koyouKbnData = inputSheetResultData.NkyKoyouKbnData
            jigyoshoData = inputSheetResultData.NkyJigyoshoData
            bukaData = inputSheetResultData.NkyBukaData
            shoyoShikyuData = inputSheetResultData.NkyShoyoShikyubiData

            '料率データの設定
            Me.m_Ryoritsu = inputSheetResultData.NkyRyoritsuData

            inputSheetResultData = Nothing

            ' frm must be a frmNkyShoyoInputSheet here, or DirectCast throws.
            With DirectCast(frm, frmNkyShoyoInputSheet)

                ' Position n-1 holds the button for round n, so every round read later must be 1
                ' to 5 or the indexing throws.
                optKai = _
                    New JalnorexRadioButton(4) _
                    {.optKai1, .optKai2, .optKai3, .optKai4, .optKai5}

                optInvalidated = .JalnorexRadioButton1

                lblKoyouKbn = .lblKoyouKbn
                cboKoyouKbn = .cboKoyouKbn

                cboJigyoshoCodeFrom = .cboJigyoshoCodeFrom
                cboJigyoshoCodeTo = .cboJigyoshoCodeTo
                cboBukaCodeFrom = .cboBukaCodeFrom
                cboBukaCodeTo = .cboBukaCodeTo
                cboShainCodeFrom = .cboShainCodeFrom
                cboShainCodeTo = .cboShainCodeTo
                dgdInfo = .dgdInfo
                shtInfo = .shtInfo
                gpbSelectCondition = .gpbSelectCondition

                linTop = .linTop
                linBottom = .linBottom
                linLeft = .linLeft
                linRight = .linRight
            End With

        End If

        '基本情報データから基本情報行を特定
        Dim basicInfoArr As NkyBasicInfoData.M_NkyBasicInfoRow() = _
            DirectCast( _
                basicInfo.M_NkyBasicInfo.Select(String.Empty) _
                , NkyBasicInfoData.M_NkyBasicInfoRow() _
            )

        ' Select with an empty filter returns every row, but only the first row is used. With no
        ' rows, both basic values keep their empty-string start.
        If 0 <> basicInfoArr.Length Then

            '基本型社員区分の射影
            basicInfoShainKbn = NullReplace.NStr(basicInfoArr(0).NShainKbn)

            '基本情報型社員表示順区分の射影
            basicInfoShainHyojiJunKbn = basicInfoArr(0).ShainHyojiJunKbn

        End If

        '件数が26を超えるため条件をなくす
        Dim filter2 As String = "1 = 1"


        '雇用区分リストの作成
        Dim koyouKbnRows As DataRow() = koyouKbnData.M_NkyKoyouKbn.Select(filter2, "KoyouKbnID")

        ' Rows with a blank name are skipped, so the list can hold fewer entries than the table.
        cboKoyouKbn.Items.Clear()
        For Each frow As DataRow In koyouKbnRows
            Dim koyoukbnrow As NkyKoyouKbnData.M_NkyKoyouKbnRow = frow
            If String.Empty.Equals(NullReplace.NStr(koyoukbnrow.NKoyouKbnName)) Then
                Continue For
            End If

            Dim item As New GrapeCity.Win.Input.ComboItem()
            item.Value = koyoukbnrow.NKoyouKbnID
            item.Content = koyoukbnrow.NKoyouKbnName
            cboKoyouKbn.Items.Add(item)
        Next

        ' Items(0) requires at least one named employment type; with an empty list this read
        ' throws before the selection is set.
        m_SelKoyoKBN = NullReplace.NInt(cboKoyouKbn.Items(0).Value)
        cboKoyouKbn.SelectedIndex = 0


        '事業所開始、事業所終了リストの作成
        strFiltorFromEigyo = "1 = 1"
        ' Rows are read in JigyoshoCode order, and the combo also sorts on Content, which holds
        ' the same code.
        fromEigyoAry = jigyoshoData.M_NkyJigyosho.Select(strFiltorFromEigyo, "JigyoshoCode")
        '事業所コンボリストのクリア
        cboJigyoshoCodeFrom.Items.Clear()
        cboJigyoshoCodeTo.Items.Clear()
        cboJigyoshoCodeFrom.ListBoxStyle = GrapeCity.Win.Input.ListBoxStyle.Table
        cboJigyoshoCodeTo.ListBoxStyle = GrapeCity.Win.Input.ListBoxStyle.Table
        cboJigyoshoCodeFrom.SortBy = GrapeCity.Win.Input.TargetMember.Content
        cboJigyoshoCodeTo.SortBy = GrapeCity.Win.Input.TargetMember.Content
        ' The table-style drop-down shows the code and the name: 380 wide overall, with 335 given
        ' to the description, which holds the office name.
        cboJigyoshoCodeFrom.DropDownWidth = 380
        cboJigyoshoCodeTo.DropDownWidth = 380
        cboJigyoshoCodeFrom.DescriptionWidth = 335
        cboJigyoshoCodeTo.DescriptionWidth = 335

        ' Each list starts with a blank entry whose value is DBNull, and SelectedIndex 0 below
        ' makes it the initial choice.
        cboJigyoshoCodeFrom.Items.Add(Nothing, String.Empty, DBNull.Value)
        cboJigyoshoCodeTo.Items.Add(Nothing, String.Empty, DBNull.Value)

        '事業所コンボボックス
        For Each fromEigyoRow As DataRow In fromEigyoAry
            Dim jigyoshoRow As NkyJigyoshoData.M_NkyJigyoshoRow = fromEigyoRow
            Dim item As New GrapeCity.Win.Input.ComboItem()
            item.Value = jigyoshoRow.NJigyoshoCode
            item.Content = jigyoshoRow.NJigyoshoCode
            item.Description = jigyoshoRow.NJigyoshoName
            cboJigyoshoCodeFrom.Items.Add(item)
            ' The To list receives a clone, so the two combos never share one ComboItem object.
            cboJigyoshoCodeTo.Items.Add(item.Clone())
        Next

        cboJigyoshoCodeFrom.SelectedIndex = 0
        cboJigyoshoCodeTo.SelectedIndex = 0


        Dim strFiltorFromBumon As String
        Dim FromBumonAry As DataRow()

        strFiltorFromBumon = "1 = 1"
        ' Rows are read in BukaID order, but the combo re-sorts them by Content, which is the
        ' department code.
        FromBumonAry = bukaData.M_NkyBuka.Select(strFiltorFromBumon, "BukaID")

        '所属コンボボックス
        cboBukaCodeFrom.Items.Clear()
        cboBukaCodeTo.Items.Clear()
        cboBukaCodeFrom.ListBoxStyle = GrapeCity.Win.Input.ListBoxStyle.Table
        cboBukaCodeTo.ListBoxStyle = GrapeCity.Win.Input.ListBoxStyle.Table
        cboBukaCodeFrom.SortBy = GrapeCity.Win.Input.TargetMember.Content
        cboBukaCodeTo.SortBy = GrapeCity.Win.Input.TargetMember.Content
        ' Same table layout as the office lists, narrower: 220 wide, with 175 for the department
        ' name.
        cboBukaCodeFrom.DropDownWidth = 220
        cboBukaCodeTo.DropDownWidth = 220
        cboBukaCodeFrom.DescriptionWidth = 175
        cboBukaCodeTo.DescriptionWidth = 175

        cboBukaCodeFrom.Items.Add(Nothing, String.Empty, DBNull.Value)
        cboBukaCodeTo.Items.Add(Nothing, String.Empty, DBNull.Value)

        ' Same pattern as the office loop: the code becomes both Value and Content, the name
        ' becomes Description, and the To list gets a clone.
        For Each fromBumonRow As DataRow In FromBumonAry
            Dim bukaRow As NkyBukaData.M_NkyBukaRow = fromBumonRow
            Dim item As New GrapeCity.Win.Input.ComboItem()
            item.Value = bukaRow.NBukaCode
            item.Content = bukaRow.NBukaCode
            item.Description = bukaRow.NBukaName
            cboBukaCodeFrom.Items.Add(item)
            cboBukaCodeTo.Items.Add(item.Clone())
        Next

        cboBukaCodeFrom.SelectedIndex = 0
        cboBukaCodeTo.SelectedIndex = 0

        If Me.KYUYO.Equals(m_kinoKbn) Then
            'データの挿入
            Dim index As Integer = 0
            ' Salary rows are limited to ShikyuKbnID 0 and Kai 1, and both loops below use this
            ' same filter.
            Dim ShikyuKbnFilter As String = "ShikyuKbnID = 0 AND Kai = 1"

            '5.3.7月ラジオボタンが必須だった場合、設定されている月に合わせる
            For Each frow As DataRow In shikyuData.M_NkyKyuyoShikyubi.Select(ShikyuKbnFilter, "Tsuki")
                Dim shikyuKbn As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow = frow
                If NullReplace.NBool(shikyuKbn.NInputFlg) Then
                    index = NullReplace.NInt(shikyuKbn.NTsuki)
                End If
            Next

            '給与支給日必須判定
            Dim kyuyoShikyubiRows As DataRow() = shikyuData.M_NkyKyuyoShikyubi.Select(ShikyuKbnFilter, "Shikyubi")
            Dim tmpKyuyoKyushikbi As Object = DBNull.Value
            For Each frow As DataRow In kyuyoShikyubiRows
                Dim shikyuKbn As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow = frow
                If shikyuKbn.NShikyubi IsNot DBNull.Value Then
                    tmpKyuyoKyushikbi = shikyuKbn.NShikyubi
                    Exit For
                End If
            Next

            ' When no row has a payday, the error is shown, its ID is stored in m_messageId and
            ' m_isLoadFlg stays True. SetStatus and the default month are then skipped.
            If tmpKyuyoKyushikbi Is DBNull.Value Then
                UIUtil.ShowMessage(DirectCast(frm.UserContext, UserContextData), "Nky_Err_KyuyoShikyubiRequired", "", "", "", "", "", "")
                m_isLoadFlg = True
                Me.m_messageId = "Nky_Err_KyuyoShikyubiRequired"
                Exit Sub
            End If

            ' Reached only when a payday exists, and it runs before the default month button is
            ' checked.
            Call SetStatus(Me.STATUS_A, frm)

            ' An index of 0 means no row was flagged and leaves the month buttons untouched. An
            ' index of 7 checks optMonth(6).
            If index <> 0 Then
                Me.m_InitOpt = index
                optMonth(index - 1).Checked = True
            End If


        Else
            'データの挿入
            Dim skyuShikyuKai As Integer = 0
            ' Bonus rows are limited to ShikyuKbnID 0 and Tsuki 0.
            Dim ShikyuKbnFilter As String = "ShikyuKbnID = 0 AND Tsuki = 0"

            '5.3.7必須項目　回必須判定
            '回表示名称設定
            For Each shoyoShikyubiRow As DataRow In shoyoShikyuData.M_NkyShoyoShikyubi.Select(ShikyuKbnFilter, "Kai")
                Dim shoyoShikyubi As NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow = shoyoShikyubiRow

                optKai(NullReplace.NInt(shoyoShikyubi.NKai) - 1).Text = String.Format("{0:D1}回", NullReplace.NInt(shoyoShikyubi.NKai))

                If NullReplace.NBool(shoyoShikyubi.NInputFlg) Then
                    '必須がセットされている回を正とする
                    skyuShikyuKai = NullReplace.NInt(shoyoShikyubi.NKai)
                End If
            Next

            '支給日必須判定
            Dim tmpShoyoKyushikbi As Object = DBNull.Value
            ' Stops at the first non-DBNull payday in Shikyubi order; only its existence matters
            ' below.
            For Each shoyoShikyubiRow As DataRow In shoyoShikyuData.M_NkyShoyoShikyubi.Select(ShikyuKbnFilter, "Shikyubi")
                Dim shoyoShikyubi As NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow = shoyoShikyubiRow
                If shoyoShikyubi.NShikyubi IsNot DBNull.Value Then
                    tmpShoyoKyushikbi = shoyoShikyubi.NShikyubi
                    Exit For
                End If
            Next

            ' Same early exit as salary mode: the message is shown, the ID is recorded, and the
            ' load flag is left True.
            If tmpShoyoKyushikbi Is DBNull.Value Then
                UIUtil.ShowMessage(DirectCast(frm.UserContext, UserContextData), "Nky_Err_ShoyoShikyubiRequired", "", "", "", "", "", "")
                m_isLoadFlg = True
                Me.m_messageId = "Nky_Err_ShoyoShikyubiRequired"
                Exit Sub
            End If

            ' Runs only after the bonus payday check passes.
            Call SetStatus(Me.STATUS_A, frm)

            ' A default round of 2 checks optKai(1); a value of 0 leaves every round button as the
            ' form had it.
            If skyuShikyuKai <> 0 Then
                Me.m_InitOpt = skyuShikyuKai
                optKai(skyuShikyuKai - 1).Checked = True
            End If

        End If

        '最後にロード失敗フラグを以下に切り替える
        m_isLoadFlg = False

    End Sub


End Class
