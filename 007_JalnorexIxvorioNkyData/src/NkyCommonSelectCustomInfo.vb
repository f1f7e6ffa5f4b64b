' Carries the common selection criteria as one result object: an individual-versus-all flag,
' From/To code ranges for office, department and employee, a list of child control IDs, and a
' cloud processing flag. Every property is a plain get/set over its field, so no validation or
' derived state lives here.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data

<ClassVersion("10.0.0")> _
Public Class NkyCommonSelectCustomInfo
    Inherits ResultData

#Region " 変数 "
    '共通選択抽出条件情報
    Private m_Kobetsu As String                          '個別抽出なら"1"＝有効支給項目情報.保存区分、全員なら"0"
    ''' <summary>
    ''' Each From/To pair bounds one code range. No setter checks order, emptiness or Nothing, so
    ''' callers must make sure From is not greater than To.
    ''' </summary>
    Private m_JigyoshoCodeFrom As String
    Private m_JigyoshoCodeTo As String
    Private m_BukaCodeFrom As String
    Private m_BukaCodeTo As String
    Private m_ShainCodeFrom As String
    Private m_ShainCodeTo As String
    Private m_SelectList As String()
    '日給者単票印字等で追加したプロパティです。
    '日給者でパラメータエラーを起こしてはいけないので、
    'クラウド対応クラスにしておきます。※月給も流用
    Private m_CloudKyuyoKbn As Boolean = False
#End Region

#Region " プロパティ "
    ''' <summary>
    ''' 個別条件抽出 <br/>
    ''' 警告：'1'か否かで使います
    ''' </summary>
    Public Property Kobetsu() As String
        Get
            Return m_Kobetsu
        End Get

        Set(ByVal Value As String)
            ' Any string is stored unchecked. Per the summary warning, callers should test for "1"
            ' exactly rather than testing for "0", since Nothing or other values also mean not
            ' individual.
            m_Kobetsu = Value
        End Set
    End Property

    ''' <summary>
    ''' 事業所コード始まり
    ''' </summary>
    Public Property JigyoshoFrom() As String
        Get
            Return m_JigyoshoCodeFrom
        End Get

        Set(ByVal Value As String)
            m_JigyoshoCodeFrom = Value
        End Set
    End Property

    ''' <summary>
    ''' 事業所コード終わり
    ''' </summary>
    Public Property JigyoshoTo() As String
        Get
            Return m_JigyoshoCodeTo
        End Get

        Set(ByVal Value As String)
            m_JigyoshoCodeTo = Value
        End Set
    End Property

    ''' <summary>
    ''' 部課コード始まり
    ''' </summary>
    Public Property BukaCodeFrom() As String
        Get
            Return m_BukaCodeFrom
        End Get

        Set(ByVal Value As String)
            m_BukaCodeFrom = Value
        End Set
    End Property

    ''' <summary>
    ''' 部課コード終わり
    ''' </summary>
    Public Property BukaCodeTo() As String
        Get
            Return m_BukaCodeTo
        End Get

        Set(ByVal Value As String)
            m_BukaCodeTo = Value
        End Set
    End Property

    ''' <summary>
    ''' 社員コード始まり
    ''' </summary>
    Public Property ShainFrom() As String
        Get
            Return m_ShainCodeFrom
        End Get

        Set(ByVal Value As String)
            m_ShainCodeFrom = Value
        End Set
    End Property

    ''' <summary>
    ''' 社員コード終わり
    ''' </summary>
    Public Property ShainTo() As String
        Get
            Return m_ShainCodeTo
        End Get

        Set(ByVal Value As String)
            m_ShainCodeTo = Value
        End Set
    End Property

    ''' <summary>
    ''' 選択リスト (子コントロールのIDを示す配列)
    ''' </summary>
    Public Property SelectList() As String()
        Get
            ' Returns the stored array reference itself, not a copy, so edits made through the
            ' result change this object's list.
            Return m_SelectList
        End Get

        Set(ByVal Value As String())
            ' Keeps the caller's array reference, so later changes the caller makes to that array
            ' show up here.
            m_SelectList = Value
        End Set
    End Property
    ''' <summary>
    ''' クラウド処理フラグ (日給者履歴印字, 月給)
    ''' </summary>
    Public Property CloudKyuyoKbn() As Boolean
        Get
            Return m_CloudKyuyoKbn
        End Get

        Set(ByVal Value As Boolean)
            m_CloudKyuyoKbn = Value
        End Set
    End Property

    ''' <summary>
    ''' Auto-implemented with no initializer, so it stays Nothing until a caller assigns it, unlike
    ''' CloudKyuyoKbn, which starts False.
    ''' </summary>
    Public Property YuukyuOutputTaishoKbn As String

    ''' <summary>
    ''' Also auto-implemented and starts as Nothing, with no format or length check applied.
    ''' </summary>
    Public Property GWBankCd As String

#End Region

End Class
