' Groups the values for an employee search as properties, with each ParmXxx property wrapping one
' private field and adding no logic. The values include the calling screen ID, a section code
' range, month, count and start value, selection codes, a reading filter, the selected rows in a
' DataSet, a DialogResult, an interface reference and a form. Every field has an explicit or
' language default, so a caller that sets nothing still reads 0, "0", a fresh empty DataSet or
' DialogResult.None rather than an error.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI

''' <summary>
''' 社員検索機能ランチャのParmQuery定義するクラス
''' </summary>
<ClassVersion("1.0.0")>
Public Class NkyShainSearchDataHolder
    Inherits DataHolder
    '受け渡しパラメータ

    ''' <summary>元画面ID</summary>
    Private yobiMotoGamenId As String = String.Empty
    ''' <summary>呼元機能のパラメータタイプ・空文字（デフォルト）：モード指定なし</summary>
    Private yobiMotoTyp As String = String.Empty
    ''' <summary>部課コード範囲指定From</summary>
    Private bukaCodeFrom As String = String.Empty
    ''' <summary>部課コード範囲指定To</summary>
    Private bukaCodeTo As String = String.Empty
    ''' <summary>算定確定処理_月</summary>
    Private tsuki As Integer = 0
    ''' <summary>算定確定処理_回</summary>
    Private kai As Integer = 0
    ''' <summary>算定開始年月</summary>
    Private santeiKaishiYm As Integer = 0
    ''' <summary>処理対象社員選択 0:給与計算対象社員 ,1:請求計算対象社員, 2:賞与計算対象社員</summary>
    Private taisyoSyainKbn As String = "0"
    ''' <summary>初期選択区分 0 or null: なし ,1:全社員(部課単位で区分する),2:全社員(事業所ごと),3:全社員(同一部課,同一事業所見なし)</summary>
    Private sentakuKahi As String = "0"
    ''' <summary>顧客データのふりがな項目から検索をおこなう 19:ふりがな,21:ふりがな(上記以外))</summary>
    Private furiGana As String = "すべて"
    ''' <summary>管理ID:ランチャーを起動したい管理システムのエンティティID</summary>
    Private kanriId As Integer = 0
    ''' <summary>選択された社員リスト(1レコード)</summary>
    Private shainInfoList As DataSet = New DataSet
    ''' <summary>インスタンスを呼び出し元でインスタンスを受け取る</summary>
    Private parInterface As NkyShainInfoInterface
    ''' <summary>戻り値判定の初期値はNone</summary>
    Private result As System.Windows.Forms.DialogResult = Windows.Forms.DialogResult.None
    ''' <summary>表示処理をしない社員マスタ検索でのテキストボックス</summary>
    Private txtShainCode As JalnorexTextEditor
    ''' <summary>呼出し元画面</summary>
    Private frmParent As FormBase
    ''' <summary>読み取り専用</summary>
    Private isReadOnly As Boolean

    ''' <summary>元画面ID</summary>
    Public Property ParmyobiMotoGamenId() As String
        Get
            ' All string fields start with a value rather than Nothing, so readers may call string
            ' methods on them without a Nothing check unless a caller assigns Nothing.
            Return Me.yobiMotoGamenId
        End Get
        Set(ByVal value As String)
            Me.yobiMotoGamenId = value
        End Set
    End Property

    ''' <summary>呼元機能のパラメータタイプ・空文字（デフォルト）：モード指定なし</summary>
    Public Property ParmYobiMotoTyp() As String
        Get
            Return Me.yobiMotoTyp
        End Get
        Set(ByVal value As String)
            Me.yobiMotoTyp = value
        End Set
    End Property

    ''' <summary>部課コード範囲指定From</summary>
    Public Property ParmBukaCodeFrom() As String
        Get
            ' From and To are stored independently; nothing here checks that both are set together
            ' or that the From code sorts before the To code.
            Return Me.bukaCodeFrom
        End Get
        Set(ByVal value As String)
            Me.bukaCodeFrom = value
        End Set
    End Property

    ''' <summary>部課コード範囲指定To</summary>
    Public Property ParmBukaCodeTo() As String
        Get
            Return Me.bukaCodeTo
        End Get
        Set(ByVal value As String)
            Me.bukaCodeTo = value
        End Set
    End Property

    ''' <summary>算定確定処理_月</summary>
    Public Property ParmTsuki() As Integer
        Get
            ' Holds 0 until set, so a reader cannot tell a month that was never passed from an
            ' explicit 0.
            Return Me.tsuki
        End Get
        Set(ByVal value As Integer)
            Me.tsuki = value
        End Set
    End Property

    ''' <summary>算定確定処理_回</summary>
    Public Property ParmKai() As Integer
        Get
            Return Me.kai
        End Get
        Set(ByVal value As Integer)
            Me.kai = value
        End Set
    End Property

    ''' <summary>算定開始年月</summary>
    Public Property ParmSanteiKaishiYm() As Integer
        Get
            ' This is an Integer here, while NkyShahoInfoDataHolder and NkySanteiOutputDataHolder
            ' keep SanteiKaishiYm as a String, so code moving the value between them must convert
            ' with CInt or ToString.
            Return Me.santeiKaishiYm
        End Get
        Set(ByVal value As Integer)
            Me.santeiKaishiYm = value
        End Set
    End Property

    ''' <summary>処理対象社員選択 0:給与計算対象社員 ,1:請求計算対象社員, 2:賞与計算対象社員</summary>
    Public Property ParmTaisyoSyainKbn() As String
        Get
            ' Defaults to the string "0", not an Integer, so comparisons must use string codes
            ' such as "1" rather than the number 1.
            Return Me.taisyoSyainKbn
        End Get
        Set(ByVal value As String)
            Me.taisyoSyainKbn = value
        End Set
    End Property

    ''' <summary>初期選択区分 0 or null: なし ,1:全社員(部課単位で区分する),2:全社員(事業所ごと),3:全社員(同一部課,同一事業所見なし)</summary>
    Public Property ParmSentakuKahi() As String
        Get
            ' Also defaults to "0"; the setter accepts Nothing as well, and no code here maps
            ' Nothing to "0", so readers must handle both.
            Return Me.sentakuKahi
        End Get
        Set(ByVal value As String)
            Me.sentakuKahi = value
        End Set
    End Property

    ''' <summary>顧客データのふりがな項目から検索をおこなう 19:ふりがな,21:ふりがな(上記以外))</summary>
    Public Property ParmFuriGana() As String
        Get
            ' Starts as the literal text すべて rather than a numeric code, so a reader that expects
            ' a code must handle this default.
            Return Me.furiGana
        End Get
        Set(ByVal value As String)
            Me.furiGana = value
        End Set
    End Property

    ''' <summary>管理ID:ランチャーを起動したい管理システムのエンティティID 1:給与交通費,4:勤怠管理</summary>
    Public Property ParmKanriId() As Integer
        Get
            ' Starts at 0, so a reader sees 0 until a caller sets a code.
            Return Me.kanriId
        End Get
        Set(ByVal value As Integer)
            Me.kanriId = value
        End Set
    End Property

    ''' <summary>選択された社員リスト(1レコード)</summary>
    Public Property ParmShainInfoList() As DataSet
        Get
            ' Each instance starts with its own empty DataSet, so the getter does not return
            ' Nothing unless a caller assigns Nothing through the setter.
            Return shainInfoList
        End Get
        Set(ByVal value As DataSet)
            shainInfoList = value
        End Set
    End Property

    ''' <summary>インスタンスを呼び出し元でインスタンスを受け取る</summary>
    Public Property ParmInterface As NkyShainInfoInterface
        Get
            ' parInterface, txtShainCode and frmParent have no initializer, so each getter returns
            ' Nothing until the matching setter runs.
            Return parInterface
        End Get
        Set(ByVal value As NkyShainInfoInterface)
            parInterface = value
        End Set
    End Property

    ''' <summary>戻り値判定</summary>
    Public Property ParmResult() As System.Windows.Forms.DialogResult
        Get
            ' Starts as DialogResult.None, which differs from OK and Cancel, so a reader can tell
            ' whether any result has been set.
            Return result
        End Get
        Set(ByVal value As System.Windows.Forms.DialogResult)
            result = value
        End Set
    End Property

    ''' <summary>表示処理をしない社員マスタ検索でのテキストボックス</summary>
    Public Property ParmTxtShainCode() As JalnorexTextEditor
        Get
            Return txtShainCode
        End Get
        Set(ByVal value As JalnorexTextEditor)
            txtShainCode = value
        End Set
    End Property

    ''' <summary>呼出し元画面</summary>
    Public Property ParmFrmParent() As FormBase
        Get
            Return frmParent
        End Get
        Set(ByVal value As FormBase)
            frmParent = value
        End Set
    End Property

    ''' <summary>読み取り専用</summary>
    Public Property ParmIsReadOnly() As Boolean
        Get
            ' isReadOnly has no initializer, so it reads False until set.
            Return isReadOnly
        End Get
        Set(ByVal value As Boolean)
            isReadOnly = value
        End Set
    End Property

End Class
