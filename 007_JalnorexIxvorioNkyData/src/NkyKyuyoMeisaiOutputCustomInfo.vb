Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 給与明細出力制御情報
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("10.0.0")> _
Public Class NkyKyuyoMeisaiOutputCustomInfo
    Inherits Framework.Data.ResultData
    ''' <summary>
    ''' Setters store values exactly as given, with no validation or trimming. An option that is
    ''' never set stays Nothing, not an empty string.
    ''' </summary>
    Private m_RuikeigakuInsatu As String
    Private m_InsatuSyurui As String
    Private m_KinsyuhyouInsatu As String
    Private m_TankaInsatu As String
    Private m_TypeBComment As String

    Private m_KyuyoShiharaiKbn As String
    ''' <summary>
    ''' Until a caller sets it, this holds the Date default (Date.MinValue) rather than a real
    ''' start month.
    ''' </summary>
    Private m_FromJigyoNendo As Date
    ''' <summary>
    ''' Cloud payroll is off unless a caller turns it on. The explicit False is the same as the
    ''' Boolean default.
    ''' </summary>
    Private m_CloudKyuyoKbn As Boolean = False

    ''' <summary>
    ''' Running-total printing option. Like the other string options, the value passes through
    ''' unchanged.
    ''' </summary>
    Public Property RuikeigakuInsatu() As String
        Get
            Return m_RuikeigakuInsatu
        End Get
        Set(ByVal value As String)
            m_RuikeigakuInsatu = value
        End Set
    End Property
    ''' <summary>
    ''' 印刷種類
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property InsatuSyurui() As String
        Get
            Return m_InsatuSyurui
        End Get
        Set(ByVal value As String)
            m_InsatuSyurui = value
        End Set
    End Property

    ''' <summary>
    ''' 金種票印刷
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property KinsyuhyouInsatu() As String
        Get
            Return m_KinsyuhyouInsatu
        End Get
        Set(ByVal value As String)
            m_KinsyuhyouInsatu = value
        End Set
    End Property

    ''' <summary>
    ''' 単価項目印刷
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property TankaInsatu() As String
        Get
            Return m_TankaInsatu
        End Get
        Set(ByVal value As String)
            m_TankaInsatu = value
        End Set
    End Property
    ''' <summary>
    ''' 部課
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property BukaNameInsatu As String

    ''' <summary>
    ''' 敬省
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property KeishoInsatu As String

    ''' <summary>
    ''' タイプB給与明細書コメント
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property TypeBComment() As String
        Get
            Return m_TypeBComment
        End Get
        Set(ByVal value As String)
            m_TypeBComment = value
        End Set
    End Property

    ''' <summary>
    ''' 開始年月
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property FromJigyoNendo() As Date
        Get
            Return m_FromJigyoNendo
        End Get
        Set(ByVal value As Date)
            m_FromJigyoNendo = value
        End Set
    End Property
    ''' <summary>
    ''' 給与支払区分(給与明細)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property KyuyoShiharaiKbn() As String
        Get
            Return m_KyuyoShiharaiKbn
        End Get
        Set(ByVal value As String)
            m_KyuyoShiharaiKbn = value
        End Set
    End Property
    ''' <summary>
    ''' クラウド給与区分
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property CloudKyuyoKbn() As Boolean
        Get
            Return m_CloudKyuyoKbn
        End Get
        Set(ByVal value As Boolean)
            ' This is a plain flag. Setting it does not change or clear any of the other print
            ' options.
            m_CloudKyuyoKbn = value
        End Set
    End Property
    ''' <summary>
    ''' 個人別コメント印刷
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property KojinComment As Boolean = False

    ''' <summary>
    ''' 一枚一人
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property IchimaiHitori As Boolean = False

    ''' <summary>
    ''' 簡易様式区分（帳票出力）
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property KaniYoshikiKbnChohyo As String = Nothing
End Class
