' Holds the extra settings that a payroll list output returns alongside the ResultData base. Each
' private field is exposed through a read-write property. Callers set the properties and later
' read the same values back. No property validates, converts or cross-checks its value, and no
' call order is required. Unassigned strings and the array stay Nothing, Integer settings stay 0,
' and preview mode stays False.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersionAttribute("1.2.1")>
Public Class NkyKyuyoListOutputCustomInfo
    Inherits Jalnorex.Ixvorio.Framework.Data.ResultData

    '戻り用追加データ.
    Private localGetu As String
    ''' <summary>
    ''' These Integer settings start at 0, so an unset one cannot be told apart from one explicitly
    ''' set to 0.
    ''' </summary>
    Private syukeiTani As Integer
    Private syukeiKomokuOutputFlg As Integer
    Private syukeiTaniPageFlg As Integer
    Private sumAmikakeiFlg As Integer
    ''' <summary>
    ''' Kept as a String, so Nothing and an empty string stay distinct values for whoever reads it.
    ''' </summary>
    Private layoutSiteiYosiki As String

    'プレビューの場合、指定された確認メッセージを無視する.
    Private previewMode As Boolean = False

    '個別【1:する　0(null):しない】
    Private m_Kobetsu As String

    '事業所（開始） 
    Private m_JigyoshoCodeFrom As String

    '事業所（終了）
    Private m_JigyoshoCodeTo As String

    '部課（開始）
    Private m_BukaCodeFrom As String

    '部課（終了）
    Private m_BukaCodeTo As String

    '社員（開始）
    Private m_ShainCodeFrom As String

    '社員（終了）
    Private m_ShainCodeTo As String

    '給与シートフィルター【全員(null),選択(1),未設定(2)】
    Private m_SelectList As String()
    '給与支払区分【全員(null),選択(1),未設定(2)】
    Private m_KyuyoShiharaiKbn As String
    '帳票出力(簡易様式)区分
    Private _KaniYoshikiKbnChohyo As String = Nothing

#Region "プロパティ------------------------------------------------------------------------"
    ''' <summary>
    ''' This property and every one after it reads or writes its backing field directly, with no
    ''' side effects.
    ''' </summary>
    Public Property LocalGetuValue() As String
        Get
            Return Me.localGetu
        End Get
        Set(value As String)
            Me.localGetu = value
        End Set
    End Property

    Public Property SyukeiTaniValue() As Integer
        Get
            Return Me.syukeiTani
        End Get
        Set(value As Integer)
            Me.syukeiTani = value
        End Set
    End Property

    Public Property SyukeiKomokuOutputFlgValue() As Integer
        Get
            Return Me.syukeiKomokuOutputFlg
        End Get
        Set(value As Integer)
            Me.syukeiKomokuOutputFlg = value
        End Set
    End Property

    Public Property SyukeiTaniPageFlgValue() As Integer
        Get
            Return Me.syukeiTaniPageFlg
        End Get
        Set(value As Integer)
            Me.syukeiTaniPageFlg = value
        End Set
    End Property

    Public Property SumAmikakeiFlgValue() As Integer
        Get
            Return Me.sumAmikakeiFlg
        End Get
        Set(value As Integer)
            Me.sumAmikakeiFlg = value
        End Set
    End Property

    Public Property LayoutSiteiYosikiValue() As String
        Get
            Return Me.layoutSiteiYosiki
        End Get
        Set(value As String)
            Me.layoutSiteiYosiki = value
        End Set
    End Property
    ''' <summary>
    ''' The flag is only stored here, and nothing in this class acts on it.
    ''' </summary>
    Public Property PreviewModeValue() As Boolean
        Get
            Return Me.previewMode
        End Get
        Set(value As Boolean)
            Me.previewMode = value
        End Set
    End Property
    '個別【1:する　0(null):しない】
    Public Property Kobetsu() As String
        Get
            ' The field is a String that holds whatever is assigned, so "0" and Nothing remain
            ' separate values in any comparison, even though both are described as meaning no.
            Return Me.m_Kobetsu
        End Get
        Set(value As String)
            Me.m_Kobetsu = value
        End Set
    End Property
    '事業所（開始） 
    Public Property JigyoshoFrom() As String
        Get
            ' Each start and end code of a range is stored independently, with no check here that
            ' either is present or that the start does not exceed the end.
            Return Me.m_JigyoshoCodeFrom
        End Get
        Set(value As String)
            Me.m_JigyoshoCodeFrom = value
        End Set
    End Property
    '事業所（終了）
    Public Property JigyoshoTo() As String
        Get
            Return Me.m_JigyoshoCodeTo
        End Get
        Set(value As String)
            Me.m_JigyoshoCodeTo = value
        End Set
    End Property
    '部課（開始）
    Public Property BukaCodeFrom() As String
        Get
            Return Me.m_BukaCodeFrom
        End Get
        Set(value As String)
            Me.m_BukaCodeFrom = value
        End Set
    End Property
    '部課（終了）
    Public Property BukaCodeTo() As String
        Get
            Return Me.m_BukaCodeTo
        End Get
        Set(value As String)
            Me.m_BukaCodeTo = value
        End Set
    End Property
    '社員（開始）
    Public Property ShainFrom() As String
        Get
            Return Me.m_ShainCodeFrom
        End Get
        Set(value As String)
            Me.m_ShainCodeFrom = value
        End Set
    End Property
    '社員（終了）
    Public Property ShainTo() As String
        Get
            Return Me.m_ShainCodeTo
        End Get
        Set(value As String)
            Me.m_ShainCodeTo = value
        End Set
    End Property
    '給与シートフィルター【全員(null),選択(1),未設定(2)】
    Public Property SelectList() As String()
        Get
            ' The getter returns the same array the setter stored, so element changes made through
            ' either reference after assignment show through this property.
            Return Me.m_SelectList
        End Get
        Set(value As String())
            Me.m_SelectList = value
        End Set
    End Property
    '給与支払区分【全員(null),選択(1),未設定(2)】
    Public Property KyuyoShiharaiKbn() As String
        Get
            Return Me.m_KyuyoShiharaiKbn
        End Get
        Set(value As String)
            Me.m_KyuyoShiharaiKbn = value
        End Set
    End Property
    ''' <summary>
    ''' The explicit Nothing initializer on the field matches the default for String fields, so this
    ''' property reads Nothing until it is set.
    ''' </summary>
    Public Property KaniYoshikiKbnChohyo() As String
        Get
            Return _KaniYoshikiKbnChohyo
        End Get
        Set(value As String)
            _KaniYoshikiKbnChohyo = value
        End Set
    End Property

#End Region

End Class
