' Turns a caller-supplied master-data DataSet into a pick list that the inherited guide shows,
' covering banks, transfer banks, departments, positions, offices, employment and pay categories,
' free items, standard remuneration, relationships and resident-tax payees. The constructor runs
' three steps, each switching on the same Shurui value: it builds a string-column guide table,
' then header and width formats, then a title and code/name column indexes. Before ShowGuide is
' called, the inherited TargetControl, TargetWorkSheet or TargetMRowSheet must be set. ShowGuide
' clears the key and cell flags and then displays the list. Notify sets those flags and closes the
' guide; the base GuideClose event also closes it. Both routes reach CloseMyGuide, which uses the
' flags and the selection to decide focus movement, raises ClosedNenGuide, copies the choice into
' MyDataHolder and calls back through its interface.
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data


''' <summary>
''' ガイド情報を表す基本クラス
''' </summary>
''' <remarks>
''' Staticの字句解析テーブル定数を定義する場合、必ずこのクラスから継承される。
''' →現在は継承させていない。
''' </remarks>
<ClassVersionAttribute("12.1.0")> _
Friend Class NkyJalnorexGuide2

    Inherits JalnorexGuide2

#Region "プライベート列挙型"

    ''' <summary>
    ''' TargetModeの内部状態を表す列挙型
    ''' </summary>
    Private Enum TargetShurui
        ''' <summary>コントロールがガイド対象場合</summary>
        TargetControl
        ''' <summary>シートがガイド対象場合</summary>
        TargetWorkSheet
        ''' <summary>マルチローシートがガイド対象場合</summary>
        TargetMRowSheet
    End Enum

#End Region

#Region "定数"

    ''' <summary>口座種別「普通」</summary>
    Private Const STR_FUCHUU As String = "普通"
    ''' <summary>口座種別「当座」</summary>
    Private Const STR_TOUZA As String = "当座"
    ''' <summary>口座種別「貯蓄」</summary>
    Private Const STR_TYOTIKU As String = "貯蓄"

#End Region

#Region "変数"

    ''' <summary>ガイドに渡す情報</summary>
    Private mGuideData As DataSet
    ''' <summary>このガイドモジュールのタイプ</summary>
    Private mGuideType As Shurui
    ''' <summary>呼び出し元に渡す区分</summary>
    Private mReturnKubun As ReturnKubun

    ''' <summary>次のコントロールへ移動したかどうか</summary>
    Private mIsKeyNextControl As Boolean = False
    ''' <summary>前のコントロールへ移動したかどうか</summary>
    Private mIsKeyPrevControl As Boolean = False
    ''' <summary>マウスを使ってセルを移動した</summary>
    Private mIsMouseClick As Boolean = False
    ''' <summary>セルを前に移動した</summary>
    Private mIsPrevCell As Boolean = False
    ''' <summary>セルを後ろに移動した</summary>
    Private mIsNextCell As Boolean = False
    ''' <summary>ガイドは表示中かどうか</summary>
    Private mIsShow As Boolean = False
    ''' <summary>コード入力中</summary>
    Private mIsCodeInput As Boolean = False
    ''' <summary>デフォルトのクローズ処理を行うかどうか</summary>
    Private mIsDefaultCloseAction As Boolean = True
    ''' <summary>false:ブレ補正中</summary>
    Private mIsWorkSheetFocusOut As Boolean = True

    ''' <summary>プロパティ「PreEditValue」の値</summary>
    Private mPreEditValue As String

    ''' <summary>親コンテナ</summary>
    Private mParentContainer As ContainerControl

    ''' <summary>ガイドを呼び出したテキストボックス</summary>
    Private WithEvents mTargetControl As Control
    ''' <summary>ガイドを呼び出したワークシート</summary>
    Private WithEvents mTargetWorkSheet As JalnorexSheet
    ''' <summary>ガイドを呼び出したマルチローワークシート</summary>
    Private WithEvents mTargetMRowSheet As JalnorexMultiRowSheet

    ''' <summary>呼び出し元のインターフェース</summary>
    Private myInterface As NkyJalnorexGuide2Interface
    ''' <summary>呼び出し元とやり取りするデータ</summary>
    Private DataHolder2 As DataHolder

#End Region

#Region "イベント定義"

    ''' <summary>
    ''' Raised by CloseMyGuide once the close details are worked out and before anything is copied
    ''' into MyDataHolder, so a handler sees the focus movement even when no name was selected.
    ''' </summary>
    Friend Event ClosedNenGuide(ByVal sender As Object, ByVal e As ClosedNenGuideEventArgs)
    Friend Event AddNenGuide(ByVal sender As Object, ByVal e As AddNenGuideEventArgs)

    ''' <summary>
    ''' [ClosedNenGuideイベント]のイベント引数
    ''' </summary>
    Friend Structure ClosedNenGuideEventArgs
        ''' <summary>フォーカス移動方法</summary>
        Friend FocusInfo As FocusMethod
        ''' <summary>選択されたか</summary>
        Friend NameSelected As Boolean
        ''' <summary>選択されたコード</summary>
        Friend Code As String
        ''' <summary>選択された内容</summary>
        Friend Name As String
        ''' <summary>選択されたコードや名称を表すデータロー</summary>
        Friend SelectDataRow As DataRow
    End Structure

    ''' <summary>
    ''' [AddNenGuideイベント]のイベント引数
    ''' </summary>
    Friend Structure AddNenGuideEventArgs
        Friend DataSetSchema As DataSet
    End Structure


    ''' <summary>
    ''' ガイドの移動種類
    ''' </summary>
    Friend Enum FocusMethod
        ''' <summary>マウスでのフォーカス</summary>
        MouseClick = 0
        ''' <summary>前へのフォーカス移動</summary>
        PrevControl = 1
        ''' <summary>名称への移動</summary>
        NameControl = 2
        ''' <summary>次へのフォーカス移動</summary>
        NextControl = 3
    End Enum

    ''' <summary>
    ''' 通知種類
    ''' </summary>
    Friend Enum NotifyShurui
        ''' <summary>EnterキーかTabキーの押下</summary>
        EnterOrTabKeyDown = 0
        ''' <summary>Shit+EnterキーかShift+Tabキーの押下</summary>
        ShiftEnterOrTabKeyDown = 1
        ''' <summary>マウス移動によるフォーカスイン</summary>
        MoveStatusMouseClick = 2
        ''' <summary>セル移動による前へのフォーカス移動</summary>
        PrevCell = 3
        ''' <summary>セル移動による次へのフォーカス移動</summary>
        NextCell = 4
    End Enum

    ''' <summary>
    ''' ガイド区分列挙型
    ''' </summary>
    Friend Enum Shurui
        ''' <summary>ガイド区分「部課ガイド」</summary>
        Buka = 0
        ''' <summary>ガイド区分「社員ガイド」</summary>
        Shain = 1
        ''' <summary>ガイド区分「社員家族」</summary>
        ShainKazoku = 2
        ''' <summary>ガイド区分「社員家族（続柄=13）を除く」</summary>
        ShainKazokuNonTsudukigara = 3
        ''' <summary>ガイド区分「市町村」</summary>
        Shichoson = 4
        ''' <summary>ガイド区分「続柄」</summary>
        Tsudukigara = 5
        ''' <summary>ガイド区分「請保会社」</summary>
        SeihoKaisha = 6
        ''' <summary>ガイド区分「請保種類」</summary>
        SeihoShurui = 7
        ''' <summary>ガイド区分「損保会社」</summary>
        SonpoKaisha = 8
        ''' <summary>ガイド区分「損保種類」</summary>
        SonpoShurui = 9
        ''' <summary>ガイド区分「役職区分」</summary>
        Yakushoku = 10
        ''' <summary>ガイド区分「社保種類」</summary>
        ShahoShurui = 11
        ''' <summary>ガイド区分「社保支払先」</summary>
        ShahoShiharaisaki = 12
        ''' <summary>CSV取込ガイド　部課種類</summary>
        CsvBuka = 13
        ''' <summary>CSV取込ガイド　社員種類</summary>
        CsvShain = 14
        ''' <summary>CSV取込ガイド　前年部課種類</summary>
        BukaZennen = 15
        ''' <summary>CSV取込ガイド　前年社員種類</summary>
        ShainZennen = 16
        ''' <summary>ガイド区分「銀行」</summary>
        Ginnkou = 17
        ''' <summary>ガイド区分「振込銀行」</summary>
        FurikomiBank = 18
        ''' <summary>ガイド区分「事業所」</summary>
        Jigyosho = 19
        ''' <summary>ガイド区分「雇用区分」</summary>
        KoyouKbn = 20
        ''' <summary>ガイド区分「支給区分」</summary>
        ShikyuKbn = 21
        ''' <summary>ガイド区分「フリー項目」</summary>
        FreeKoumoku = 22
        ''' <summary>ガイド区分「標準報酬」</summary>
        HyojunHoushu = 23
        ''' <summary>ガイド区分「住民税納付先」</summary>
        Jyuminzei = 24
    End Enum

    ''' <summary>
    ''' ガイド区分呼び出し元に返す区分
    ''' </summary>
    Friend Enum ReturnKubun
        ''' <summary>年連機能　給与扶養</summary>
        NenKyuyoInyo = 0
        ''' <summary>その他</summary>
        Others = 1
    End Enum

#End Region

#Region "プロパティファンクション"

    ''' <summary>
    ''' デフォルトのクローズ処理を行うかどうか
    ''' </summary>
    Friend Property IsDefaultCloseAction() As Boolean
        Get
            Return mIsDefaultCloseAction
        End Get
        Set(ByVal Value As Boolean)
            mIsDefaultCloseAction = Value
        End Set
    End Property

    ''' <summary>
    ''' 親コンテナ
    ''' </summary>
    Private ReadOnly Property ParentContainer() As ContainerControl
        Get
            Return mParentContainer
        End Get
    End Property

    ''' <summary>
    ''' ガイドに渡す情報
    ''' </summary>
    Private ReadOnly Property GuideData() As DataSet
        Get
            Return mGuideData
        End Get
    End Property

    ''' <summary>
    ''' このガイドモジュールのタイプ
    ''' </summary>
    Friend ReadOnly Property GuideType() As Shurui
        Get
            Return mGuideType
        End Get
    End Property

    ''' <summary>
    ''' 現在のガイド対象状況を返す
    ''' </summary>
    Private ReadOnly Property TargetMode() As TargetShurui
        Get
            ' The first non-Nothing target wins, in this order: control, then worksheet, then
            ' multi-row sheet. InitalizeTarget, ShowGuide's pre-edit capture and GetGuideCloseInfo
            ' all dispatch on the result.
            If Not Nothing Is Me.TargetControl Then
                Return TargetShurui.TargetControl
            ElseIf Not Nothing Is Me.TargetWorkSheet Then
                Return TargetShurui.TargetWorkSheet
            ElseIf Not Nothing Is Me.TargetMRowSheet Then
                Return TargetShurui.TargetMRowSheet
            End If
        End Get
    End Property

    ''' <summary>
    ''' ガイド実行中かどうか
    ''' </summary>
    Public ReadOnly Property IsGuideShow() As Boolean
        <DebuggerStepThrough()> _
        Get
            ' Set True by either ShowGuide overload and set back to False in CloseMyGuide's
            ' Finally block, so it drops to False even when the close path throws.
            Return mIsShow
        End Get
    End Property

    Friend Property IsCodeInput() As Boolean
        Get
            Return mIsCodeInput
        End Get
        Set(ByVal Value As Boolean)
            mIsCodeInput = Value
        End Set
    End Property

    ''' <summary>
    ''' メソッドChangeTargetで設定された値を返す
    ''' </summary>
    Friend ReadOnly Property PreEditValue() As String
        Get
            ' Holds the target's text as captured by the parameterless ShowGuide just before the
            ' list opens. The overload that takes a DataSet leaves the previous value in place.
            Return mPreEditValue
        End Get
    End Property

    ''' <summary>
    ''' ShowGuide compares this to the trimmed first-column text of each bank row. It must therefore
    ''' be in the BankShitenCode form, with the bank code directly followed by the branch code.
    ''' </summary>
    Public Property BankCodeFull() As String

    ''' <summary>
    ''' 呼び出し元とやり取りするデータ
    ''' </summary>
    Public Property MyDataHolder() As NkyJalnorexGuide2DataHolder
        Get
            ' The setter accepts only NkyJalnorexGuide2DataHolder, so this cast succeeds whenever
            ' the value was stored through this property.
            Return DirectCast(DataHolder2, NkyJalnorexGuide2DataHolder)
        End Get
        Set(ByVal Value As NkyJalnorexGuide2DataHolder)
            DataHolder2 = Value
        End Set
    End Property

#End Region

#Region "コンストラクタ"

    Friend Sub New(ByVal container As ContainerControl, _
                   ByVal guidetype As Shurui, ByVal ds As DataSet)

        ' Must be stored first, because the owner-form lookup below and the close-info methods
        ' read ActiveControl through ParentContainer.
        mParentContainer = container

        Dim ownerForm As Form
        ' A FormBase container is itself the owner form. A TreePageBase2 page hands over its
        ' ParentForm instead.
        If TypeOf (ParentContainer) Is FormBase Then
            ownerForm = DirectCast(ParentContainer, Form)
        ElseIf TypeOf (ParentContainer) Is TreePageBase2 Then
            ownerForm = DirectCast(ParentContainer, TreePageBase2).ParentForm
        End If
        Me.ParentForm = DirectCast(ownerForm, FormBase)

        ' Builds the guide table, column formats and properties for the given type, so a missing
        ' required table throws Pap05ArgumentException from here at construction time.
        InitalazeGuide(guidetype, ds)

    End Sub

    ''' <summary>
    ''' Leaves mGuideType at its default 0 (Buka) and mGuideData as Nothing. This instance therefore
    ''' has list data only through the ShowGuide overload that takes a DataSet.
    ''' </summary>
    Friend Sub New(ByVal container As ContainerControl)

        mParentContainer = container

        Dim ownerForm As Form
        If TypeOf (ParentContainer) Is FormBase Then
            ownerForm = DirectCast(ParentContainer, Form)
        ElseIf TypeOf (ParentContainer) Is TreePageBase2 Then
            ownerForm = DirectCast(ParentContainer, TreePageBase2).ParentForm
        End If
        Me.ParentForm = DirectCast(ownerForm, FormBase)

    End Sub

#End Region

#Region "イベントのハンドラ"

    ''' <summary>
    ''' Sends the base guide's own close through the same path as a Notify close, so focus handling
    ''' and the data-holder write stay in one place.
    ''' </summary>
    Private Sub mMyGuide_GuideClose(ByVal SelectData As System.Data.DataSet, ByVal IsOKClose As Boolean) Handles MyBase.GuideClose

        CloseMyGuide(SelectData, IsOKClose)

    End Sub

#End Region

#Region "初期化"

    ''' <summary>
    ''' ガイドの初期化 
    ''' </summary>
    ''' <param name="guidetype"></param>
    ''' <param name="ds"></param>
    Private Sub InitalazeGuide(ByVal guidetype As Shurui, ByVal ds As DataSet)

        ' Assigned before the three steps below because each of them selects its branch from
        ' GuideType. The formats describe the columns the data step creates, so the order must
        ' stay data, formats, properties.
        mGuideType = guidetype

        '保持するガイド用データの作成
        InitalizeGuideData(ds)

        '表示列の初期化
        InitalizeGuideColumnFormat()

        '一般的なプロパティ設定
        InitalizeGuideProperty()

    End Sub

    ''' <summary>
    ''' For Shurui values with no case here, such as Shain or Shichoson, no table is built and
    ''' mGuideData keeps its previous value, which is Nothing after construction.
    ''' </summary>
    Private Sub InitalizeGuideData(ByVal ds As DataSet)

        Select Case GuideType
            Case Shurui.Ginnkou
                InitalizeGuideDataGinnkou(ds)
            Case Shurui.FurikomiBank
                InitalizeGuideDataFurikomiBank(ds)
            Case Shurui.Buka
                InitalizeGuideDataBuka(ds)
            Case Shurui.Yakushoku
                InitalizeGuideDataYakushoku(ds)
            Case Shurui.Jigyosho
                InitalizeGuideDataJigyosho(ds)
            Case Shurui.KoyouKbn
                InitalizeGuideDataKoyouKbn(ds)
            Case Shurui.ShikyuKbn
                InitalizeGuideDataShikyuKbn(ds)
            Case Shurui.FreeKoumoku
                InitalizeGuideDataFreeKoumoku(ds)
            Case Shurui.HyojunHoushu
                InitalizeGuideDataHyojunHoushu(ds)
            Case Shurui.Tsudukigara
                InitalizeGuideDataTsudukigara(ds)
            Case Shurui.Jyuminzei
                InitalizeGuideDataJyuminzei(ds)
        End Select
    End Sub

    Private Sub InitalizeGuideDataGinnkou(ByVal ds As DataSet)

        ' The guard looks for the table by name, but the loop below reads Tables(0). The rows come
        ' from the first table whatever its name.
        If ds Is Nothing OrElse ds.Tables("M_NkyBankShiten") Is Nothing Then
            Throw New Pap05ArgumentException("M_NkyBankShitenデータが必要です")
        End If

        ' Replaces any previous guide data. Columns added by name alone are String columns, so
        ' every copied value is stored as text.
        mGuideData = New DataSet()
        mGuideData.Tables.Add()
        mGuideData.Tables(0).Columns.Add("BankShitenCode")
        mGuideData.Tables(0).Columns.Add("BankName")
        mGuideData.Tables(0).Columns.Add("BankNameFurigana")
        mGuideData.Tables(0).Columns.Add("ShitenName")
        mGuideData.Tables(0).Columns.Add("ShitenNameFurigana")

        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            Dim dr As DataRow
            dr = mGuideData.Tables(0).NewRow()

            ' TrimEnd with an empty character array strips trailing white space before the two
            ' codes are joined. For example, BankCode "12  " and ShitenCode "345" give "12345",
            ' which is the form BankCodeFull is matched against.
            dr("BankShitenCode") = NStr(ds.Tables(0).Rows(i).Item("BankCode")).TrimEnd(New Char() {}) & NStr(ds.Tables(0).Rows(i).Item("ShitenCode")).TrimEnd(New Char() {})
            dr("BankName") = ds.Tables(0).Rows(i).Item("BankName")
            dr("BankNameFurigana") = ds.Tables(0).Rows(i).Item("BankNameFurigana")
            dr("ShitenName") = ds.Tables(0).Rows(i).Item("ShitenName")
            dr("ShitenNameFurigana") = ds.Tables(0).Rows(i).Item("ShitenNameFurigana")

            mGuideData.Tables(0).Rows.Add(dr)
        Next

    End Sub

    Private Sub InitalizeGuideDataFurikomiBank(ByVal ds As DataSet)

        If ds Is Nothing OrElse ds.Tables("M_NkyFurikomiBank") Is Nothing Then
            Throw New Pap05ArgumentException("M_NkyFurikomiBankデータが必要です")
        End If

        mGuideData = New DataSet()
        mGuideData.Tables.Add()
        mGuideData.Tables(0).Columns.Add("BankShitenCode")
        mGuideData.Tables(0).Columns.Add("BankName")
        mGuideData.Tables(0).Columns.Add("ShitenName")
        mGuideData.Tables(0).Columns.Add("KozaShubetsu")
        mGuideData.Tables(0).Columns.Add("KozaCode")
        mGuideData.Tables(0).Columns.Add("FurikomiBankID")

        Dim 口座種別 As String

        For Row As Integer = 0 To ds.Tables(0).Rows.Count - 1
            Dim ResultRow As DataRow
            ResultRow = mGuideData.Tables(0).NewRow()

            ResultRow("BankShitenCode") = NStr(ds.Tables(0).Rows(Row).Item("BankCode")).TrimEnd(New Char() {}) & NStr(ds.Tables(0).Rows(Row).Item("ShitenCode")).TrimEnd(New Char() {})
            ResultRow("BankName") = ds.Tables(0).Rows(Row).Item("BankName")
            ResultRow("ShitenName") = ds.Tables(0).Rows(Row).Item("ShitenName")

            '口座種別を区別に応じて設定
            口座種別 = String.Empty
            ' Only "1", "2" and "4" get a label; any other value, including an empty or null one,
            ' leaves 口座種別 as String.Empty.
            Select Case NStr(ds.Tables(0).Rows(Row).Item("KozaShubetsu"))
                Case "1"
                    口座種別 = STR_FUCHUU
                Case "2"
                    口座種別 = STR_TOUZA
                Case "4"
                    口座種別 = STR_TYOTIKU
            End Select
            ResultRow("KozaShubetsu") = 口座種別

            ' Copied as is; FurikomiBankID is the sixth column, which the format step shows with
            ' width 0 and hides.
            ResultRow("KozaCode") = ds.Tables(0).Rows(Row).Item("KozaCode")
            ResultRow("FurikomiBankID") = ds.Tables(0).Rows(Row).Item("FurikomiBankID")

            mGuideData.Tables(0).Rows.Add(ResultRow)
        Next

    End Sub

    Private Sub InitalizeGuideDataBuka(ByVal ds As DataSet)

        If ds Is Nothing OrElse ds.Tables("M_NkyBuka") Is Nothing Then
            Throw New Pap05ArgumentException("M_NkyBukaデータが必要です")
        End If

        mGuideData = New DataSet()
        mGuideData.Tables.Add()
        mGuideData.Tables(0).Columns.Add("BukaCode")
        mGuideData.Tables(0).Columns.Add("BukaName")

        For Row As Integer = 0 To ds.Tables(0).Rows.Count - 1
            Dim dr As DataRow
            dr = mGuideData.Tables(0).NewRow()

            dr("BukaCode") = ds.Tables(0).Rows(Row).Item("BukaCode")
            dr("BukaName") = ds.Tables(0).Rows(Row).Item("BukaName")

            mGuideData.Tables(0).Rows.Add(dr)
        Next

    End Sub

    Private Sub InitalizeGuideDataYakushoku(ByVal ds As DataSet)

        If ds Is Nothing OrElse ds.Tables("M_NkyYakushoku") Is Nothing Then
            Throw New Pap05ArgumentException("M_NkyYakushokuデータが必要です")
        End If

        mGuideData = New DataSet()
        mGuideData.Tables.Add()
        mGuideData.Tables(0).Columns.Add("YakushokuCode")
        mGuideData.Tables(0).Columns.Add("YakushokuName")
        Dim dr As DataRow
        ' An empty filter selects every row, sorted by YakushokuCode. Each row is cast to the
        ' typed M_NkyYakushokuRow, so the first table must be that typed table, or the cast
        ' throws.
        For Each M_NkyYakushokuRow As NkyYakushokuData.M_NkyYakushokuRow In _
            ds.Tables(0).Select(String.Empty, "YakushokuCode")
            dr = mGuideData.Tables(0).NewRow()
            dr("YakushokuCode") = M_NkyYakushokuRow.YakushokuCode
            dr("YakushokuName") = M_NkyYakushokuRow.YakushokuName
            mGuideData.Tables(0).Rows.Add(dr)
        Next

    End Sub

    Private Sub InitalizeGuideDataJigyosho(ByVal ds As DataSet)

        If ds Is Nothing OrElse ds.Tables("M_NkyJigyosho") Is Nothing Then
            Throw New Pap05ArgumentException("M_NkyJigyoshoデータが必要です")
        End If

        mGuideData = New DataSet()
        mGuideData.Tables.Add()
        mGuideData.Tables(0).Columns.Add("JigyoshoCode")
        mGuideData.Tables(0).Columns.Add("JigyoshoName")

        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            Dim dr As DataRow
            dr = mGuideData.Tables(0).NewRow()

            dr("JigyoshoCode") = ds.Tables(0).Rows(i).Item("JigyoshoCode")
            dr("JigyoshoName") = ds.Tables(0).Rows(i).Item("JigyoshoName")

            mGuideData.Tables(0).Rows.Add(dr)
        Next

    End Sub

    Private Sub InitalizeGuideDataKoyouKbn(ByVal ds As DataSet)

        If ds Is Nothing OrElse ds.Tables("M_NkyKoyouKbn") Is Nothing Then
            Throw New Pap05ArgumentException("M_NkyKoyouKbnデータが必要です")
        End If

        mGuideData = New DataSet()
        mGuideData.Tables.Add()
        mGuideData.Tables(0).Columns.Add("KoyouKbnID")
        mGuideData.Tables(0).Columns.Add("KoyouKbnName")

        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            ' Rows with an empty name (null where the category is unused) are left out of the list.
            If NStr(ds.Tables(0).Rows(i).Item("KoyouKbnName")) <> "" Then
                Dim dr As DataRow
                dr = mGuideData.Tables(0).NewRow()

                dr("KoyouKbnID") = ds.Tables(0).Rows(i).Item("KoyouKbnID")
                dr("KoyouKbnName") = ds.Tables(0).Rows(i).Item("KoyouKbnName")

                mGuideData.Tables(0).Rows.Add(dr)
            End If
        Next

    End Sub

    Private Sub InitalizeGuideDataShikyuKbn(ByVal ds As DataSet)

        If ds Is Nothing OrElse ds.Tables("M_NkyShikyuKbn") Is Nothing Then
            Throw New Pap05ArgumentException("M_NkyShikyuKbnデータが必要です")
        End If

        mGuideData = New DataSet()
        mGuideData.Tables.Add()
        mGuideData.Tables(0).Columns.Add("ShikyuKbnID")
        mGuideData.Tables(0).Columns.Add("ShikyuKbnName")

        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            ' As for employment category, pay categories with an empty name are not offered.
            If NStr(ds.Tables(0).Rows(i).Item("ShikyuKbnName")) <> "" Then
                Dim dr As DataRow
                dr = mGuideData.Tables(0).NewRow()

                dr("ShikyuKbnID") = ds.Tables(0).Rows(i).Item("ShikyuKbnID")
                dr("ShikyuKbnName") = ds.Tables(0).Rows(i).Item("ShikyuKbnName")

                mGuideData.Tables(0).Rows.Add(dr)
            End If
        Next

    End Sub

    Private Sub InitalizeGuideDataFreeKoumoku(ByVal ds As DataSet)

        If ds Is Nothing OrElse ds.Tables("M_NkyFreeKoumoku") Is Nothing Then
            Throw New Pap05ArgumentException("M_NkyFreeKoumokuデータが必要です")
        End If

        mGuideData = New DataSet()
        mGuideData.Tables.Add()
        mGuideData.Tables(0).Columns.Add("FreeKoumokuCode")
        mGuideData.Tables(0).Columns.Add("FreeKoumokuName")

        For Row As Integer = 0 To ds.Tables(0).Rows.Count - 1
            Dim dr As DataRow
            dr = mGuideData.Tables(0).NewRow()

            dr("FreeKoumokuCode") = ds.Tables(0).Rows(Row).Item("FreeKoumokuCode")
            dr("FreeKoumokuName") = ds.Tables(0).Rows(Row).Item("FreeKoumokuName")

            mGuideData.Tables(0).Rows.Add(dr)
        Next

    End Sub

    Private Sub InitalizeGuideDataHyojunHoushu(ByVal ds As DataSet)

        If ds Is Nothing OrElse ds.Tables("M_NkyHyojunHoushuKenpo") Is Nothing Then
            Throw New Pap05ArgumentException("M_NkyHyojunHoushuKenpoデータが必要です")
        End If

        mGuideData = New DataSet()
        mGuideData.Tables.Add()

        mGuideData.Tables(0).Columns.Add("HyojunHoushu")
        mGuideData.Tables(0).Columns.Add("KenpoToukyu")
        mGuideData.Tables(0).Columns.Add("KounenToukyu")

        For Row As Integer = 0 To ds.Tables(0).Rows.Count - 1
            Dim dr As DataRow

            dr = mGuideData.Tables(0).NewRow()

            ' NDec reads the amount and the pattern adds group separators. For example, 98000
            ' becomes "98,000" and 0 becomes "0", so the code column holds formatted text, not the
            ' raw number.
            dr("HyojunHoushu") = NDec(ds.Tables(0).Rows(Row).Item("HyojunHoushu")).ToString("###,###,##0")
            dr("KenpoToukyu") = ds.Tables(0).Rows(Row).Item("KenpoToukyu")

            Dim hyojunHoushu As Decimal = NDec(ds.Tables(0).Rows(Row).Item("HyojunHoushu"))

            ' Looks up the same amount in the second table. For example, 98000 builds the filter
            ' HyojunHoushu='98000'. The guard above checks only the named table, but this line
            ' needs a table at index 1.
            Dim drs As DataRow() _
                = ds.Tables(1).Select("HyojunHoushu='" & hyojunHoushu & "'")

            ' When several rows match, only the first one's KounenToukyu is used. With no match
            ' the cell is left empty and the row is still added.
            If 0 <> drs.Length Then
                dr("KounenToukyu") = drs(0).Item("KounenToukyu")
            Else
                dr("KounenToukyu") = String.Empty
            End If

            mGuideData.Tables(0).Rows.Add(dr)
        Next

    End Sub

    Private Sub InitalizeGuideDataTsudukigara(ByVal ds As DataSet)

        If ds Is Nothing OrElse ds.Tables("M_CmmKomokuGuide") Is Nothing Then
            Throw New Pap05ArgumentException("M_CmmKomokuGuideデータが必要です")
        End If

        mGuideData = New DataSet()

        mGuideData.Tables.Add()

        mGuideData.Tables(0).Columns.Add("GuideNumber")
        mGuideData.Tables(0).Columns.Add("GuideItem")

        For Row As Integer = 0 To ds.Tables(0).Rows.Count - 1
            Dim dr As DataRow

            dr = mGuideData.Tables(0).NewRow()

            dr("GuideNumber") = ds.Tables(0).Rows(Row).Item("GuideNumber")
            dr("GuideItem") = ds.Tables(0).Rows(Row).Item("GuideItem")

            mGuideData.Tables(0).Rows.Add(dr)
        Next

    End Sub

    Private Sub InitalizeGuideDataJyuminzei(ByVal ds As DataSet)

        If ds Is Nothing OrElse ds.Tables("M_NkyShichoson") Is Nothing Then
            Throw New Pap05ArgumentException("M_NkyShichosonデータが必要です")
        End If

        mGuideData = New DataSet()
        mGuideData.Tables.Add()

        mGuideData.Tables(0).Columns.Add("ShichosonCode")
        mGuideData.Tables(0).Columns.Add("ShichosonName")

        For Row As Integer = 0 To ds.Tables(0).Rows.Count - 1
            Dim dr As DataRow

            dr = mGuideData.Tables(0).NewRow()

            dr("ShichosonCode") = ds.Tables(0).Rows(Row).Item("ShichosonCode")
            dr("ShichosonName") = ds.Tables(0).Rows(Row).Item("ShichosonName")

            mGuideData.Tables(0).Rows.Add(dr)
        Next

    End Sub

    Private Sub InitalizeGuideColumnFormat()

        ' Runs only after the data step, and the formats are set per guide type in the same column
        ' order, so format index n describes guide column n.
        Select Case GuideType
            Case Shurui.Ginnkou
                InitalizeGuideColumnFormatGinnkou()
            Case Shurui.FurikomiBank
                InitalizeGuideColumnFormatFurikomiBank()
            Case Shurui.Buka
                InitalizeGuideColumnFormatBuka()
            Case Shurui.Yakushoku
                InitalizeGuideColumnFormatYakushoku()
            Case Shurui.Jigyosho
                InitalizeGuideColumnFormatJigyosho()
            Case Shurui.KoyouKbn
                InitalizeGuideColumnFormatKoyouKbn()
            Case Shurui.ShikyuKbn
                InitalizeGuideColumnFormatShikyuKbn()
            Case Shurui.FreeKoumoku
                InitalizeGuideColumnFormatFreeKoumoku()
            Case Shurui.HyojunHoushu
                InitalizeGuideColumnFormatHyojunHoushu()
            Case Shurui.Tsudukigara
                InitalizeGuideColumnFormatTsudukigara()
            Case Shurui.Jyuminzei
                InitalizeGuideColumnFormatJyuminzei()
        End Select

    End Sub

    Private Sub InitalizeGuideColumnFormatGinnkou()

        ' A VB array declared with upper bound 4 has five entries, one for each of the five
        ' columns built for banks, in the same order.
        Dim ColumnFormats(4) As JalnorexGuide2.GuideColumnFormat
        ColumnFormats(0).ColumnWidth = 120
        ColumnFormats(0).Name = "銀行・支店コード"
        ColumnFormats(0).Visible = True
        ColumnFormats(1).ColumnWidth = 172
        ColumnFormats(1).Name = "銀行名"
        ColumnFormats(1).Visible = True
        ColumnFormats(2).ColumnWidth = 172
        ColumnFormats(2).Name = "銀行名称フリガナ"
        ColumnFormats(2).Visible = True
        ColumnFormats(3).ColumnWidth = 172
        ColumnFormats(3).Name = "支店名"
        ColumnFormats(3).Visible = True
        ColumnFormats(4).ColumnWidth = 172
        ColumnFormats(4).Name = "支店名称フリガナ"
        ColumnFormats(4).Visible = True

        Me.ColumnFormats = ColumnFormats

    End Sub

    Private Sub InitalizeGuideColumnFormatFurikomiBank()

        ' Six entries for the six transfer-bank columns. The last one has width 0 and Visible
        ' False, so FurikomiBankID stays in the row without being shown.
        Dim ColumnFormats(5) As JalnorexGuide2.GuideColumnFormat
        ColumnFormats(0).ColumnWidth = 120
        ColumnFormats(0).Name = "銀行・支店コード"
        ColumnFormats(0).Visible = True
        ColumnFormats(1).ColumnWidth = 172
        ColumnFormats(1).Name = "銀行名"
        ColumnFormats(1).Visible = True
        ColumnFormats(2).ColumnWidth = 172
        ColumnFormats(2).Name = "支店名"
        ColumnFormats(2).Visible = True
        ColumnFormats(3).ColumnWidth = 120
        ColumnFormats(3).Name = "口座種別"
        ColumnFormats(3).Visible = True
        ColumnFormats(4).ColumnWidth = 120
        ColumnFormats(4).Name = "口座番号"
        ColumnFormats(4).Visible = True
        ColumnFormats(5).ColumnWidth = 0
        ColumnFormats(5).Name = "銀行ID"
        ColumnFormats(5).Visible = False

        Me.ColumnFormats = ColumnFormats

    End Sub

    Private Sub InitalizeGuideColumnFormatBuka()

        ' Two entries, matching BukaCode and BukaName.
        Dim ColumnFormats(1) As JalnorexGuide2.GuideColumnFormat
        ColumnFormats(0).ColumnWidth = 70
        ColumnFormats(0).Name = "コード"
        ColumnFormats(0).Visible = True
        ColumnFormats(1).ColumnWidth = 172
        ColumnFormats(1).Name = "部課名"
        ColumnFormats(1).Visible = True

        Me.ColumnFormats = ColumnFormats

    End Sub

    Private Sub InitalizeGuideColumnFormatYakushoku()

        Dim ColumnFormats(1) As JalnorexGuide2.GuideColumnFormat
        ColumnFormats(0).ColumnWidth = 50
        ColumnFormats(0).Name = "コード"
        ColumnFormats(0).Visible = True
        ColumnFormats(1).ColumnWidth = 192
        ColumnFormats(1).Name = "名称"
        ColumnFormats(1).Visible = True

        Me.ColumnFormats = ColumnFormats

    End Sub

    Private Sub InitalizeGuideColumnFormatJigyosho()

        Dim ColumnFormats(1) As JalnorexGuide2.GuideColumnFormat
        ColumnFormats(0).ColumnWidth = 50
        ColumnFormats(0).Name = "コード"
        ColumnFormats(0).Visible = True
        ColumnFormats(1).ColumnWidth = 192
        ColumnFormats(1).Name = "名称"
        ColumnFormats(1).Visible = True

        Me.ColumnFormats = ColumnFormats

    End Sub

    Private Sub InitalizeGuideColumnFormatKoyouKbn()

        Dim ColumnFormats(1) As JalnorexGuide2.GuideColumnFormat
        ColumnFormats(0).ColumnWidth = 50
        ColumnFormats(0).Name = "ID"
        ColumnFormats(0).Visible = True
        ColumnFormats(1).ColumnWidth = 192
        ColumnFormats(1).Name = "名称"
        ColumnFormats(1).Visible = True

        Me.ColumnFormats = ColumnFormats

    End Sub

    Private Sub InitalizeGuideColumnFormatShikyuKbn()

        Dim ColumnFormats(1) As JalnorexGuide2.GuideColumnFormat
        ColumnFormats(0).ColumnWidth = 50
        ColumnFormats(0).Name = "ID"
        ColumnFormats(0).Visible = True
        ColumnFormats(1).ColumnWidth = 192
        ColumnFormats(1).Name = "名称"
        ColumnFormats(1).Visible = True

        Me.ColumnFormats = ColumnFormats

    End Sub

    Private Sub InitalizeGuideColumnFormatFreeKoumoku()

        Dim ColumnFormats(1) As JalnorexGuide2.GuideColumnFormat
        ColumnFormats(0).ColumnWidth = 50
        ColumnFormats(0).Name = "コード"
        ColumnFormats(0).Visible = True
        ColumnFormats(1).ColumnWidth = 192
        ColumnFormats(1).Name = "名称"
        ColumnFormats(1).Visible = True

        Me.ColumnFormats = ColumnFormats

    End Sub

    Private Sub InitalizeGuideColumnFormatHyojunHoushu()

        ' Three entries, matching the formatted amount, KenpoToukyu and KounenToukyu, each 100
        ' wide.
        Dim ColumnFormats(2) As JalnorexGuide2.GuideColumnFormat

        ColumnFormats(0).ColumnWidth = 100
        ColumnFormats(0).Name = "標準報酬"
        ColumnFormats(0).Visible = True

        ColumnFormats(1).ColumnWidth = 100
        ColumnFormats(1).Name = "健康保険等級"
        ColumnFormats(1).Visible = True

        ColumnFormats(2).ColumnWidth = 100
        ColumnFormats(2).Name = "厚生年金等級"
        ColumnFormats(2).Visible = True

        Me.ColumnFormats = ColumnFormats

    End Sub

    Private Sub InitalizeGuideColumnFormatTsudukigara()

        Dim ColumnFormats(1) As JalnorexGuide2.GuideColumnFormat
        ColumnFormats(0).ColumnWidth = 50
        ColumnFormats(0).Name = "コード"
        ColumnFormats(0).Visible = True
        ColumnFormats(1).ColumnWidth = 192
        ColumnFormats(1).Name = "続柄"
        ColumnFormats(1).Visible = True

        Me.ColumnFormats = ColumnFormats

    End Sub

    Private Sub InitalizeGuideColumnFormatJyuminzei()

        Dim ColumnFormats(1) As JalnorexGuide2.GuideColumnFormat
        ColumnFormats(0).ColumnWidth = 50
        ColumnFormats(0).Name = "コード"
        ColumnFormats(0).Visible = True
        ColumnFormats(1).ColumnWidth = 192
        ColumnFormats(1).Name = "名称"
        ColumnFormats(1).Visible = True

        Me.ColumnFormats = ColumnFormats

    End Sub

    ''' <summary>
    ''' The shared settings are applied first and the per-type title and indexes after them, so a
    ''' per-type method could override a shared value.
    ''' </summary>
    Private Sub InitalizeGuideProperty()

        'Connect
        Me.IsViewConnect = False

        'View_Name
        Me.GuideViewName = ""

        'Position
        Me.GuidePosition = JalnorexGuide2.GuidePos.ArKn

        Select Case GuideType
            Case Shurui.Ginnkou
                InitalizeGuidePropertyGinnkou()
            Case Shurui.FurikomiBank
                InitalizeGuidePropertyFurikomiBank()
            Case Shurui.Buka
                InitalizeGuidePropertyBuka()
            Case Shurui.Yakushoku
                InitalizeGuidePropertyYakushoku()
            Case Shurui.Jigyosho
                InitalizeGuidePropertyJigyosho()
            Case Shurui.KoyouKbn
                InitalizeGuidePropertyKoyouKbn()
            Case Shurui.ShikyuKbn
                InitalizeGuidePropertyShikyuKbn()
            Case Shurui.FreeKoumoku
                InitalizeGuidePropertyFreeKoumoku()
            Case Shurui.HyojunHoushu
                InitalizeGuidePropertyHyojunHoushu()
            Case Shurui.Tsudukigara
                InitalizeGuidePropertyTsudukigara()
            Case Shurui.Jyuminzei
                InitalizeGuidePropertyJyuminzei()
        End Select

    End Sub

    ''' <summary>
    ''' DataIndexTargetCode and DataIndexTargetName are the column positions that the close-info
    ''' methods read from the selected row. For banks they are BankShitenCode and BankName.
    ''' </summary>
    Private Sub InitalizeGuidePropertyGinnkou()

        'タイトル
        Me.GuideTitle = "銀行"

        '表示行数
        Me.IsNarrow = False


        ' 追加取得ガイド
        Me.IsAddGuide = False

        ' コードの項目数 
        Me.DataIndexTargetCode = 0

        ' 名称 
        Me.DataIndexTargetName = 1

    End Sub

    ''' <summary>
    ''' Index 1 here is BankName as well, so the branch name and account columns reach the caller
    ''' only through RetDataArrayList in CloseMyGuide.
    ''' </summary>
    Private Sub InitalizeGuidePropertyFurikomiBank()

        'タイトル
        Me.GuideTitle = "振込銀行"

        '表示行数
        Me.IsNarrow = False


        ' 追加取得ガイド
        Me.IsAddGuide = False

        ' コードの項目数 
        Me.DataIndexTargetCode = 0

        ' 名称 
        Me.DataIndexTargetName = 1

    End Sub

    Private Sub InitalizeGuidePropertyBuka()

        'タイトル
        Me.GuideTitle = "部課"

        '表示行数
        Me.IsNarrow = False


        ' 追加取得ガイド
        Me.IsAddGuide = False

        ' コードの項目数 
        Me.DataIndexTargetCode = 0

        ' 名称 
        Me.DataIndexTargetName = 1

    End Sub

    Private Sub InitalizeGuidePropertyYakushoku()

        'タイトル
        Me.GuideTitle = "役職"

        '表示行数
        Me.IsNarrow = False


        ' 追加取得ガイド
        Me.IsAddGuide = False

        ' コードの項目数 
        Me.DataIndexTargetCode = 0

        ' 名称 
        Me.DataIndexTargetName = 1

    End Sub

    Private Sub InitalizeGuidePropertyJigyosho()

        'タイトル
        Me.GuideTitle = "事業所"

        '表示行数
        Me.IsNarrow = False


        ' 追加取得ガイド
        Me.IsAddGuide = False

        ' コードの項目数 
        Me.DataIndexTargetCode = 0

        ' 名称 
        Me.DataIndexTargetName = 1

    End Sub

    Private Sub InitalizeGuidePropertyKoyouKbn()

        'タイトル
        Me.GuideTitle = "雇用区分"

        '表示行数
        Me.IsNarrow = False


        ' 追加取得ガイド
        Me.IsAddGuide = False

        ' コードの項目数 
        Me.DataIndexTargetCode = 0

        ' 名称 
        Me.DataIndexTargetName = 1

    End Sub

    Private Sub InitalizeGuidePropertyShikyuKbn()

        'タイトル
        Me.GuideTitle = "支給区分"

        '表示行数
        Me.IsNarrow = False


        ' 追加取得ガイド
        Me.IsAddGuide = False

        ' コードの項目数 
        Me.DataIndexTargetCode = 0

        ' 名称 
        Me.DataIndexTargetName = 1

    End Sub

    Private Sub InitalizeGuidePropertyFreeKoumoku()

        'タイトル
        Me.GuideTitle = "フリー項目"

        '表示行数
        Me.IsNarrow = False


        ' 追加取得ガイド
        Me.IsAddGuide = False

        ' コードの項目数 
        Me.DataIndexTargetCode = 0

        ' 名称 
        Me.DataIndexTargetName = 1

    End Sub

    ''' <summary>
    ''' In this table index 0 is the formatted amount and index 1 is KenpoToukyu. A selection
    ''' therefore reports something like "98,000" as the code and the health-insurance grade as the
    ''' name.
    ''' </summary>
    Private Sub InitalizeGuidePropertyHyojunHoushu()

        'タイトル
        Me.GuideTitle = "標準報酬月額表"

        '表示行数
        Me.IsNarrow = False


        ' 追加取得ガイド
        Me.IsAddGuide = False

        ' コードの項目数 
        Me.DataIndexTargetCode = 0

        ' 名称 
        Me.DataIndexTargetName = 1

    End Sub

    ''' <summary>
    ''' For relationships the code is GuideNumber and the name is GuideItem, the two columns built
    ''' for M_CmmKomokuGuide.
    ''' </summary>
    Private Sub InitalizeGuidePropertyTsudukigara()

        'タイトル
        Me.GuideTitle = "続柄"

        '表示行数
        Me.IsNarrow = False


        ' 追加取得ガイド
        Me.IsAddGuide = False

        ' コードの項目数 
        Me.DataIndexTargetCode = 0

        ' 名称 
        Me.DataIndexTargetName = 1

    End Sub

    Private Sub InitalizeGuidePropertyJyuminzei()

        'タイトル
        Me.GuideTitle = "住民税納付先"

        '表示行数
        Me.IsNarrow = False


        ' 追加取得ガイド
        Me.IsAddGuide = False

        ' コードの項目数 
        Me.DataIndexTargetCode = 0

        ' 名称 
        Me.DataIndexTargetName = 1

    End Sub

#End Region

#Region "メソッド"

    ''' <summary>
    ''' ガイドの表示
    ''' </summary>
    Friend Overloads Sub ShowGuide(Optional ByVal returnKubun As ReturnKubun = ReturnKubun.Others)

        '表示する前に前回に掛けられたガイドを消す
        DeleteGuide()

        '初期化処理
        InitalizeTarget()

        ' Notify sets these flags and the close-info methods read them, so leftovers from the
        ' previous showing would send this close down the wrong branch, for example as
        ' NextControl.
        mIsKeyNextControl = False
        mIsKeyPrevControl = False
        mIsMouseClick = False
        mIsPrevCell = False
        mIsNextCell = False

        mIsShow = True

        ' The value is kept in a field and is not read anywhere else in this class.
        mReturnKubun = returnKubun

        'ガイドを開いた後のフォーカス設定を、できるだけ閉じた場所に戻す為
        '→SheetのmousleClickで行っていたフォーカス処理を、MouseMoveでも檫動作するように変更の為フラグを初期化する。
        mIsWorkSheetFocusOut = True

        'ガイドを呼び出す前に編集中の値を保持しておく
        If (Not TargetControl Is Nothing) Then
            ' Captured before DisplayGuide so that PreEditValue reflects what the user had typed,
            ' not what the guide may write later. The same target precedence as TargetMode
            ' applies.
            mPreEditValue = TargetControl.Text
        ElseIf (Not TargetWorkSheet Is Nothing) Then
            mPreEditValue = TargetWorkSheet.Item(TargetWorkSheetPosition.Column, TargetWorkSheetPosition.Row).Text
        ElseIf (Not TargetMRowSheet Is Nothing) Then
            mPreEditValue = (TargetMRowSheet.Item(TargetMRowSheetPosition).Text)
        End If

        ' Shows the table built at construction time; it is Nothing for guide types the data step
        ' does not handle.
        DisplayGuide(GuideData)

        ' Only bank guides preselect a row. The first row whose trimmed code equals BankCodeFull
        ' becomes active and the search stops; if nothing matches, the active position is left
        ' unchanged.
        If (mGuideType = Shurui.Ginnkou) Then
            Try
                ' Drawing is paused during the row scan, and the Finally block turns it back on
                ' even if the scan throws.
                Me.DgdGuide.Redraw = False
                For rowIndex As Integer = 0 To Me.DgdGuide.MaxRows - 1 Step 1
                    If (Me.DgdGuide(0, rowIndex).Text.Trim() = Me.BankCodeFull) Then
                        Me.DgdGuide.ActivePosition = New GrapeCity.Win.ElTabelle.Position(0, rowIndex)
                        Exit For
                    End If
                Next rowIndex
            Finally
                Me.DgdGuide.Redraw = True
            End Try
        End If

    End Sub

    Private Sub InitalizeTarget()

        Select Case TargetMode
            Case TargetShurui.TargetControl
                InitTargetControl()
            Case TargetShurui.TargetWorkSheet
                InitTargetWorkSheet()
            Case TargetShurui.TargetMRowSheet
                InitTargetMRowSheet()
        End Select

    End Sub

    ''' <summary>
    ''' ガイドの表示
    ''' </summary>
    Public Overloads Sub ShowGuide(ByVal result As DataSet)

        '初期化処理
        InitalizeTarget()

        ' Unlike the parameterless overload, this one does not call DeleteGuide and does not
        ' capture PreEditValue; it displays the caller's DataSet in place of GuideData.
        mIsKeyNextControl = False
        mIsKeyPrevControl = False
        mIsMouseClick = False
        mIsPrevCell = False
        mIsNextCell = False

        mIsShow = True

        DisplayGuide(result)

    End Sub

    Private Sub InitTargetControl()

        ' Copies the inherited target into the WithEvents field.
        mTargetControl = TargetControl

        If TypeOf TargetControl Is JalnorexNumericEditor Then

            Dim numericEditor As JalnorexNumericEditor = DirectCast(TargetControl, JalnorexNumericEditor)

        ElseIf TypeOf TargetControl Is JalnorexTextEditor Then

            Dim textEditor As JalnorexTextEditor = DirectCast(TargetControl, JalnorexTextEditor)

        End If

    End Sub

    Private Sub InitTargetWorkSheet()

        If TypeOf TargetWorkSheet Is JalnorexSheet Then
            ' Keeps the inherited sheet in the WithEvents field.
            mTargetWorkSheet = DirectCast(TargetWorkSheet, JalnorexSheet)

            ' Unbinds Enter, Shift+Enter, Tab and Shift+Tab from the sheet's shortcut table; these
            ' are the key combinations that Notify receives as EnterOrTabKeyDown and
            ' ShiftEnterOrTabKeyDown.
            Me.mTargetWorkSheet.ShortCuts.Remove(Keys.Enter)
            Me.mTargetWorkSheet.ShortCuts.Remove(Keys.Enter Or Keys.Shift)
            Me.mTargetWorkSheet.ShortCuts.Remove(Keys.Tab)
            Me.mTargetWorkSheet.ShortCuts.Remove(Keys.Tab Or Keys.Shift)

        End If

    End Sub

    Private Sub InitTargetMRowSheet()

        If TypeOf TargetMRowSheet Is JalnorexMultiRowSheet Then
            ' Same as the worksheet case. Note that the multi-row sheet's collection is named
            ' Shortcuts, not ShortCuts.
            mTargetMRowSheet = DirectCast(TargetMRowSheet, JalnorexMultiRowSheet)

            Me.mTargetMRowSheet.Shortcuts.Remove(Keys.Enter)
            Me.mTargetMRowSheet.Shortcuts.Remove(Keys.Enter Or Keys.Shift)
            Me.mTargetMRowSheet.Shortcuts.Remove(Keys.Tab)
            Me.mTargetMRowSheet.Shortcuts.Remove(Keys.Tab Or Keys.Shift)

        End If

    End Sub

    Private Function GetGuideCloseInfo(ByVal SelectData As DataSet, ByVal IsOKClose As Boolean) As ClosedNenGuideEventArgs

        ' When TargetMode matches none of the cases, the function's return value keeps its
        ' default: FocusInfo 0 (MouseClick), NameSelected False, and Code and Name Nothing.
        Select Case TargetMode
            Case TargetShurui.TargetControl
                GetGuideCloseInfo = GetGuideCloseInfoTargetControl(SelectData, IsOKClose)
            Case TargetShurui.TargetWorkSheet
                GetGuideCloseInfo = GetGuideCloseInfoTargetWorkSheet(SelectData, IsOKClose)
            Case TargetShurui.TargetMRowSheet
                GetGuideCloseInfo = GetGuideCloseInfoTargetMRowSheet(SelectData, IsOKClose)
        End Select

        '共通処理ここから************************************************************
        ' イベント引数に選択データ行を設定
        '--------------------------------------------------------------------
        ' 選択データがあればデータ行（０行目）を渡し
        ' 選択データが無ければnullを渡す
        '--------------------------------------------------------------------
        If SelectData IsNot Nothing _
         AndAlso 0 < SelectData.Tables.Count _
         AndAlso SelectData.Tables(0) IsNot Nothing _
         AndAlso 0 < SelectData.Tables(0).Rows.Count Then

            ' Set after the per-target method has returned, so every target mode reports the same
            ' first row. CloseMyGuide copies this row's values for the bank and remuneration
            ' guides.
            GetGuideCloseInfo.SelectDataRow = SelectData.Tables(0).Rows(0)

        Else
            GetGuideCloseInfo.SelectDataRow = Nothing

        End If

        '************************************************************共通処理ここまで

        Return GetGuideCloseInfo

    End Function

    Private Function GetGuideCloseInfoTargetControl(ByVal SelectData As DataSet, ByVal IsOKClose As Boolean) As ClosedNenGuideEventArgs

        GetGuideCloseInfoTargetControl = New ClosedNenGuideEventArgs

        Dim CodeField As String
        Dim NameField As String
        Dim ActiveControlStr As String

        Dim ActiveControl As Control

        ' The active control's name is used later to tell whether focus was still on the target
        ' when the guide closed.
        ActiveControl = ParentContainer.ActiveControl

        If ActiveControl IsNot Nothing Then
            ActiveControlStr = ActiveControl.Name
        Else
            ActiveControlStr = ""
        End If

        If SelectData Is Nothing Then
            CodeField = ""
            NameField = ""
        Else
            ' Row 0 is read without a row-count check, so a non-Nothing SelectData must hold at
            ' least one row in its first table.
            CodeField = NStr(SelectData.Tables(0).Rows(0).Item(DataIndexTargetCode))
            NameField = NStr(SelectData.Tables(0).Rows(0).Item(DataIndexTargetName))
        End If

        ' Branches are tested top to bottom and the first match wins. Key flags take precedence
        ' over the code and focus checks, so Enter with an OK close gives NextControl together
        ' with the code and name even if the target has lost focus.
        If IsOKClose AndAlso mIsKeyNextControl = True Then
            'Enter or Tab down
            GetGuideCloseInfoTargetControl.FocusInfo = FocusMethod.NextControl
            GetGuideCloseInfoTargetControl.NameSelected = True
            GetGuideCloseInfoTargetControl.Code = CodeField
            GetGuideCloseInfoTargetControl.Name = NameField
        ElseIf IsOKClose AndAlso mIsKeyPrevControl = True Then
            'Shift Enter or Tab down
            GetGuideCloseInfoTargetControl.FocusInfo = FocusMethod.PrevControl
            ' A Shift close never carries a selection: the code and name are cleared even on an OK
            ' close, and CloseMyGuide then stops before writing to MyDataHolder.
            GetGuideCloseInfoTargetControl.NameSelected = False
            GetGuideCloseInfoTargetControl.Code = ""
            GetGuideCloseInfoTargetControl.Name = ""
        ElseIf IsOKClose = False AndAlso mIsKeyNextControl = True Then
            'Enter or Tab down
            GetGuideCloseInfoTargetControl.FocusInfo = FocusMethod.NameControl
            GetGuideCloseInfoTargetControl.NameSelected = False
            GetGuideCloseInfoTargetControl.Code = ""
            GetGuideCloseInfoTargetControl.Name = ""
        ElseIf IsOKClose = False AndAlso mIsKeyPrevControl = True Then
            'Shift Enter or Tab down
            GetGuideCloseInfoTargetControl.FocusInfo = FocusMethod.PrevControl
            GetGuideCloseInfoTargetControl.NameSelected = False
            GetGuideCloseInfoTargetControl.Code = ""
            GetGuideCloseInfoTargetControl.Name = ""
        ElseIf IsOKClose AndAlso CodeField <> "" AndAlso TargetControl.Focused Then
            'Enter or Tab down
            GetGuideCloseInfoTargetControl.FocusInfo = FocusMethod.NextControl
            ' This is one of two branches that set NameSelected True, and NameSelected is the only
            ' thing that lets CloseMyGuide go on to copy values and call back.
            GetGuideCloseInfoTargetControl.NameSelected = True
            GetGuideCloseInfoTargetControl.Code = CodeField
            GetGuideCloseInfoTargetControl.Name = NameField
        ElseIf IsOKClose = False AndAlso CodeField <> "" AndAlso TargetControl.Focused Then
            '外部他テキストボックス入力中にマウスカーソルが画面内
            GetGuideCloseInfoTargetControl.FocusInfo = FocusMethod.NameControl
            GetGuideCloseInfoTargetControl.NameSelected = False
            GetGuideCloseInfoTargetControl.Code = ""
            GetGuideCloseInfoTargetControl.Name = ""
        ElseIf IsOKClose = False AndAlso CodeField = "" AndAlso TargetControl Is Nothing Then
            'Active control 検索 ＆マウスカーソルが画面内
            '他フォームのテキストボックス入力中
            GetGuideCloseInfoTargetControl.FocusInfo = FocusMethod.NameControl
            GetGuideCloseInfoTargetControl.NameSelected = False
            GetGuideCloseInfoTargetControl.Code = ""
            GetGuideCloseInfoTargetControl.Name = ""

        ElseIf IsOKClose = False AndAlso CodeField = "" AndAlso TargetControl.Focused Then

            ' Cancelling with an empty code while the target still has focus keeps focus on the
            ' name side and reports no selection.
            GetGuideCloseInfoTargetControl.FocusInfo = FocusMethod.NameControl
            GetGuideCloseInfoTargetControl.NameSelected = False
            GetGuideCloseInfoTargetControl.Code = ""
            GetGuideCloseInfoTargetControl.Name = ""

        ElseIf IsOKClose = False AndAlso ActiveControlStr = TargetControl.Name Then
            '選択前の設定
            GetGuideCloseInfoTargetControl.FocusInfo = FocusMethod.NameControl
            GetGuideCloseInfoTargetControl.NameSelected = False
            GetGuideCloseInfoTargetControl.Code = ""
            GetGuideCloseInfoTargetControl.Name = ""
        Else
            'Mouse Click
            GetGuideCloseInfoTargetControl.FocusInfo = FocusMethod.MouseClick
            GetGuideCloseInfoTargetControl.NameSelected = False
            GetGuideCloseInfoTargetControl.Code = ""
            GetGuideCloseInfoTargetControl.Name = ""
        End If

        Return GetGuideCloseInfoTargetControl

    End Function

    Private Function GetGuideCloseInfoTargetWorkSheet(ByVal SelectData As DataSet, ByVal IsOKClose As Boolean) As ClosedNenGuideEventArgs

        GetGuideCloseInfoTargetWorkSheet = New ClosedNenGuideEventArgs

        Dim CodeField As String
        Dim NameField As String
        Dim ActiveControlStr As String

        ' ガイド表示中でないならば、プライマリの処理に任せる 
        If mIsShow = False Then
            ' Code and Name are not assigned on this early return, so they stay Nothing, not "".
            GetGuideCloseInfoTargetWorkSheet.FocusInfo = FocusMethod.MouseClick
            GetGuideCloseInfoTargetWorkSheet.NameSelected = False
            Return GetGuideCloseInfoTargetWorkSheet
        End If

        If ParentContainer.ActiveControl Is Nothing Then
            ActiveControlStr = ""
        Else
            ActiveControlStr = ParentContainer.ActiveControl.Name
        End If

        If SelectData Is Nothing Then
            CodeField = ""
            NameField = ""
        Else
            CodeField = NStr(SelectData.Tables(0).Rows(0).Item(DataIndexTargetCode))
            NameField = NStr(SelectData.Tables(0).Rows(0).Item(DataIndexTargetName))
        End If

        ' A recorded mouse move, or focus sitting on any control other than the sheet, overrides
        ' every key and cell flag and discards the selection.
        If mIsMouseClick OrElse ActiveControlStr <> TargetWorkSheet.Name Then

            GetGuideCloseInfoTargetWorkSheet.FocusInfo = FocusMethod.MouseClick
            GetGuideCloseInfoTargetWorkSheet.NameSelected = False
            GetGuideCloseInfoTargetWorkSheet.Code = ""
            GetGuideCloseInfoTargetWorkSheet.Name = ""

        ElseIf IsOKClose AndAlso mIsKeyNextControl = True OrElse mIsNextCell = True Then
            'セル移動代表以外の入力チェックエラーで対象セルへ自動レイアウト＋ガイドオープンや
            'Enter or Tab downの場合対応、セル移動までしかアクティベートされない

            GetGuideCloseInfoTargetWorkSheet.FocusInfo = FocusMethod.NextControl
            GetGuideCloseInfoTargetWorkSheet.NameSelected = True
            GetGuideCloseInfoTargetWorkSheet.Code = CodeField
            GetGuideCloseInfoTargetWorkSheet.Name = NameField


        ElseIf IsOKClose AndAlso mIsKeyPrevControl = True OrElse mIsPrevCell = True Then
            'Shift Enter or Tab down
            GetGuideCloseInfoTargetWorkSheet.FocusInfo = FocusMethod.PrevControl
            GetGuideCloseInfoTargetWorkSheet.NameSelected = False
            GetGuideCloseInfoTargetWorkSheet.Code = ""
            GetGuideCloseInfoTargetWorkSheet.Name = ""

        ElseIf IsOKClose = False AndAlso mIsKeyNextControl = True Then
            'Enter or Tab down
            GetGuideCloseInfoTargetWorkSheet.FocusInfo = FocusMethod.NameControl
            GetGuideCloseInfoTargetWorkSheet.NameSelected = False
            GetGuideCloseInfoTargetWorkSheet.Code = ""
            GetGuideCloseInfoTargetWorkSheet.Name = ""

        ElseIf IsOKClose = False AndAlso mIsKeyPrevControl = True Then
            'Shift Enter or Tab down
            GetGuideCloseInfoTargetWorkSheet.FocusInfo = FocusMethod.PrevControl
            GetGuideCloseInfoTargetWorkSheet.NameSelected = False
            GetGuideCloseInfoTargetWorkSheet.Code = ""
            GetGuideCloseInfoTargetWorkSheet.Name = ""

        ElseIf IsOKClose AndAlso CodeField <> "" Then
            'Enter or Tab down
            GetGuideCloseInfoTargetWorkSheet.FocusInfo = FocusMethod.NextControl
            GetGuideCloseInfoTargetWorkSheet.NameSelected = True
            GetGuideCloseInfoTargetWorkSheet.Code = CodeField
            GetGuideCloseInfoTargetWorkSheet.Name = NameField

        ElseIf IsOKClose = False AndAlso CodeField <> "" Then
            'コード入力中のマウス移動
            GetGuideCloseInfoTargetWorkSheet.FocusInfo = FocusMethod.NameControl
            GetGuideCloseInfoTargetWorkSheet.NameSelected = False
            GetGuideCloseInfoTargetWorkSheet.Code = ""
            GetGuideCloseInfoTargetWorkSheet.Name = ""

        ElseIf IsOKClose = False AndAlso CodeField = "" AndAlso TargetWorkSheet.Focused AndAlso mIsMouseClick = False Then

            GetGuideCloseInfoTargetWorkSheet.FocusInfo = FocusMethod.NameControl
            GetGuideCloseInfoTargetWorkSheet.NameSelected = False
            GetGuideCloseInfoTargetWorkSheet.Code = ""
            GetGuideCloseInfoTargetWorkSheet.Name = ""

        ElseIf IsOKClose = False AndAlso TargetWorkSheet.Focused = False Then

            '他フォームのテキストボックス入力中
            GetGuideCloseInfoTargetWorkSheet.FocusInfo = FocusMethod.NameControl
            GetGuideCloseInfoTargetWorkSheet.NameSelected = False
            GetGuideCloseInfoTargetWorkSheet.Code = ""
            GetGuideCloseInfoTargetWorkSheet.Name = ""

        End If

        Return GetGuideCloseInfoTargetWorkSheet

    End Function

    Private Function GetGuideCloseInfoTargetMRowSheet(ByVal SelectData As DataSet, ByVal IsOKClose As Boolean) As ClosedNenGuideEventArgs

        GetGuideCloseInfoTargetMRowSheet = New ClosedNenGuideEventArgs

        Dim CodeField As String
        Dim NameField As String
        Dim ActiveControlStr As String

        If mIsShow = False Then
            GetGuideCloseInfoTargetMRowSheet.FocusInfo = FocusMethod.MouseClick
            GetGuideCloseInfoTargetMRowSheet.NameSelected = False
            Return GetGuideCloseInfoTargetMRowSheet
        End If

        If ParentContainer.ActiveControl Is Nothing Then
            ActiveControlStr = ""
        Else
            ActiveControlStr = ParentContainer.ActiveControl.Name
        End If

        If SelectData Is Nothing Then
            CodeField = ""
            NameField = ""
        Else
            CodeField = NStr(SelectData.Tables(0).Rows(0).Item(DataIndexTargetCode))
            NameField = NStr(SelectData.Tables(0).Rows(0).Item(DataIndexTargetName))
        End If

        ' Unlike the worksheet method, a cell move here is treated like a mouse move, so a
        ' multi-row sheet never reports a selection on PrevCell or NextCell.
        If mIsMouseClick = True OrElse _
           mIsPrevCell = True OrElse _
           mIsNextCell = True OrElse _
           ActiveControlStr <> TargetMRowSheet.Name Then

            GetGuideCloseInfoTargetMRowSheet.FocusInfo = FocusMethod.MouseClick
            GetGuideCloseInfoTargetMRowSheet.NameSelected = False
            GetGuideCloseInfoTargetMRowSheet.Code = ""
            GetGuideCloseInfoTargetMRowSheet.Name = ""

        Else
            ' Inside this branch the order matches the control method: key flags first, then
            ' whether a code came back, then focus.
            If IsOKClose AndAlso mIsKeyNextControl = True Then
                'Enter or Tab down
                GetGuideCloseInfoTargetMRowSheet.FocusInfo = FocusMethod.NextControl
                GetGuideCloseInfoTargetMRowSheet.NameSelected = True
                GetGuideCloseInfoTargetMRowSheet.Code = CodeField
                GetGuideCloseInfoTargetMRowSheet.Name = NameField
            ElseIf IsOKClose AndAlso mIsKeyPrevControl = True Then
                'Shift Enter or Tab down
                GetGuideCloseInfoTargetMRowSheet.FocusInfo = FocusMethod.PrevControl
                GetGuideCloseInfoTargetMRowSheet.NameSelected = False
                GetGuideCloseInfoTargetMRowSheet.Code = ""
                GetGuideCloseInfoTargetMRowSheet.Name = ""
            ElseIf IsOKClose = False AndAlso mIsKeyNextControl = True Then
                'Enter or Tab down
                GetGuideCloseInfoTargetMRowSheet.FocusInfo = FocusMethod.NameControl
                GetGuideCloseInfoTargetMRowSheet.NameSelected = False
                GetGuideCloseInfoTargetMRowSheet.Code = ""
                GetGuideCloseInfoTargetMRowSheet.Name = ""
            ElseIf IsOKClose = False AndAlso mIsKeyPrevControl = True Then
                'Shift Enter or Tab down
                GetGuideCloseInfoTargetMRowSheet.FocusInfo = FocusMethod.PrevControl
                GetGuideCloseInfoTargetMRowSheet.NameSelected = False
                GetGuideCloseInfoTargetMRowSheet.Code = ""
                GetGuideCloseInfoTargetMRowSheet.Name = ""
            ElseIf IsOKClose AndAlso CodeField <> "" Then
                'Enter or Tab down
                GetGuideCloseInfoTargetMRowSheet.FocusInfo = FocusMethod.NextControl
                GetGuideCloseInfoTargetMRowSheet.NameSelected = True
                GetGuideCloseInfoTargetMRowSheet.Code = CodeField
                GetGuideCloseInfoTargetMRowSheet.Name = NameField
            ElseIf IsOKClose = False AndAlso CodeField <> "" Then
                '外部他テキストボックス入力中にマウスカーソルが画面内
                GetGuideCloseInfoTargetMRowSheet.FocusInfo = FocusMethod.NameControl
                GetGuideCloseInfoTargetMRowSheet.NameSelected = False
                GetGuideCloseInfoTargetMRowSheet.Code = ""
                GetGuideCloseInfoTargetMRowSheet.Name = ""
            ElseIf IsOKClose = False AndAlso _
                   CodeField = "" AndAlso _
                   TargetMRowSheet.Focused AndAlso _
                   mIsMouseClick = False Then

                GetGuideCloseInfoTargetMRowSheet.FocusInfo = FocusMethod.NameControl
                GetGuideCloseInfoTargetMRowSheet.NameSelected = False
                GetGuideCloseInfoTargetMRowSheet.Code = ""
                GetGuideCloseInfoTargetMRowSheet.Name = ""
            ElseIf IsOKClose = False AndAlso _
                   TargetMRowSheet.Focused = False Then

                '他フォームのテキストボックス入力中
                GetGuideCloseInfoTargetMRowSheet.FocusInfo = FocusMethod.NameControl
                GetGuideCloseInfoTargetMRowSheet.NameSelected = False
                GetGuideCloseInfoTargetMRowSheet.Code = ""
                GetGuideCloseInfoTargetMRowSheet.Name = ""
            End If
        End If

        ' If no inner branch matched, the defaults from New are returned, which means no
        ' selection.
        Return GetGuideCloseInfoTargetMRowSheet
    End Function

    ''' <summary>
    ''' ガイドを閉じる時の、イベント発行
    ''' </summary>
    ''' <param name="info"></param>
    Public Sub Notify(ByVal info As NotifyShurui)

        ' Every case except MoveStatusMouseClick also closes the guide right away. The flag is set
        ' first because GetGuideCloseInfo reads it inside that call.
        Select Case info
            Case NotifyShurui.EnterOrTabKeyDown
                'Enter or Tab down
                mIsKeyNextControl = True

                ' DeleteGuide's return value becomes the selection. With mIsKeyNextControl set, an
                ' OK close that has a row yields NextControl with the code and name.
                CloseMyGuide(Me.DeleteGuide, True)

            Case NotifyShurui.ShiftEnterOrTabKeyDown
                'Shift Enter or Tab down
                mIsKeyPrevControl = True

                ' Passed as a cancel. The mIsKeyPrevControl flag still routes the close to
                ' PrevControl, so no value is taken.
                CloseMyGuide(Me.DeleteGuide, False)

            Case NotifyShurui.MoveStatusMouseClick
                ' Only records the flag. A later close from any route is then reported as
                ' MouseClick, and the flag lasts until the next parameterless or DataSet ShowGuide
                ' resets it.
                mIsMouseClick = True

            Case NotifyShurui.PrevCell
                mIsPrevCell = True

                ' For a worksheet target this reaches the PrevControl branch; for a multi-row
                ' sheet it is treated as a mouse move.
                CloseMyGuide(Me.DeleteGuide, False)

            Case NotifyShurui.NextCell
                mIsNextCell = True

                ' Passed as an OK close. On a worksheet this selects the row through the
                ' mIsNextCell branch; a multi-row sheet discards it.
                CloseMyGuide(Me.DeleteGuide, True)

        End Select

    End Sub

    Public Sub CloseMyGuide(ByVal SelectData As DataSet, ByVal IsOKClose As Boolean)

        Try
            Dim ClosedNenGuideEventArg As ClosedNenGuideEventArgs

            ' Routes to the target-specific branch and then attaches the first selected row, or
            ' Nothing when there is none.
            ClosedNenGuideEventArg = GetGuideCloseInfo(SelectData, IsOKClose)

            RaiseEvent ClosedNenGuide(Me, ClosedNenGuideEventArg)

            ' Leaving via Exit Try skips the data-holder writes and the callback, but the Finally
            ' block below still clears mIsShow.
            If (ClosedNenGuideEventArg.NameSelected = False) Then
                Exit Try
            End If

            '個別項目処理
            Select Case GuideType
                Case Shurui.Ginnkou
                    ' The bank, transfer-bank and remuneration guides pass back the whole row.
                    ' Without a row there is nothing to copy and no callback is made.
                    If ClosedNenGuideEventArg.SelectDataRow Is Nothing Then Exit Try
                    ' Every value of the selected row is appended to RetDataArrayList in column
                    ' order. A row shaped like the bank table built above adds five values,
                    ' starting with BankShitenCode.
                    For i As Integer = 0 To ClosedNenGuideEventArg.SelectDataRow.ItemArray.Length - 1
                        MyDataHolder.RetDataArrayList.Add(ClosedNenGuideEventArg.SelectDataRow.ItemArray(i))
                    Next
                Case Shurui.FurikomiBank
                    If ClosedNenGuideEventArg.SelectDataRow Is Nothing Then Exit Try
                    For i As Integer = 0 To ClosedNenGuideEventArg.SelectDataRow.ItemArray.Length - 1
                        MyDataHolder.RetDataArrayList.Add(ClosedNenGuideEventArg.SelectDataRow.ItemArray(i))
                    Next

                Case Shurui.Buka _
                   , Shurui.Yakushoku _
                   , Shurui.Tsudukigara _
                   , Shurui.Jigyosho _
                   , Shurui.KoyouKbn _
                   , Shurui.ShikyuKbn _
                   , Shurui.FreeKoumoku _
                   , Shurui.Jyuminzei

                    ' The code and name come from the row's DataIndexTargetCode and
                    ' DataIndexTargetName columns as worked out by GetGuideCloseInfo, and
                    ' SelectDataRow is not needed.
                    MyDataHolder.RetSelectCode = ClosedNenGuideEventArg.Code
                    MyDataHolder.RetSelectName = ClosedNenGuideEventArg.Name

                Case Shurui.HyojunHoushu
                    If ClosedNenGuideEventArg.SelectDataRow Is Nothing Then Exit Try
                    For i As Integer = 0 To ClosedNenGuideEventArg.SelectDataRow.ItemArray.Length - 1
                        MyDataHolder.RetDataArrayList.Add(ClosedNenGuideEventArg.SelectDataRow.ItemArray(i))
                    Next

                Case Shurui.Shain _
                    , Shurui.ShainKazoku _
                    , Shurui.ShainKazokuNonTsudukigara _
                    , Shurui.Shichoson _
                    , Shurui.SeihoKaisha _
                    , Shurui.SeihoShurui _
                    , Shurui.SonpoKaisha _
                    , Shurui.SonpoShurui _
                    , Shurui.ShahoShurui _
                    , Shurui.ShahoShiharaisaki _
                    , Shurui.CsvBuka _
                    , Shurui.CsvShain _
                    , Shurui.BukaZennen _
                    , Shurui.ShainZennen

                    ' These guide types raise ClosedNenGuide but make no write and no callback.
                    Exit Try

                Case Else
                    Exit Try

            End Select

            ' The callback runs only after the data holder has been filled, so
            ' JalnorexGuideCallBack sees this close's values.
            myInterface = MyDataHolder.ParmInterface
            myInterface.JalnorexGuideCallBack(MyDataHolder)

        Catch ex As Exception
            ' Any exception thrown while working out the close info, writing to the holder or
            ' running the callback is shown to the user through NkyCommon and not rethrown.
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            ' The guide counts as closed whether the close succeeded, exited early or failed;
            ' later worksheet and multi-row close-info calls then return the default mouse-click
            ' result.
            mIsShow = False
        End Try

    End Sub

#End Region

End Class
