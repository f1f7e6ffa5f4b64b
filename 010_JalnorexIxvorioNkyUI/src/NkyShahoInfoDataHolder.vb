' Holds three settings as properties, and its constructor fills them so a fresh instance reads
' String.Empty for both strings and False for the flag instead of Nothing.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI

''' <summary>
''' 社保情報設定引数定義クラス
''' </summary>
<ClassVersion("1.1.0")>
Public Class NkyShahoInfoDataHolder
    Inherits DataHolder

    ''' <summary>
    ''' The base constructor runs first; the assignments after it let readers call string methods on
    ''' SanteiKaishiYm and TourokuKbn without a Nothing check, unless a caller later assigns
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        m_SanteiKaishiYm = String.Empty
        m_TourokuKbn = String.Empty
        m_TokureiYokugetsu = False
    End Sub

    Private m_SanteiKaishiYm As String
    Public Property SanteiKaishiYm() As String
        Get
            Return m_SanteiKaishiYm
        End Get
        Set(ByVal value As String)
            m_SanteiKaishiYm = value
        End Set
    End Property

    Private m_TourokuKbn As String
    Public Property TourokuKbn() As String
        Get
            Return m_TourokuKbn
        End Get
        Set(ByVal value As String)
            m_TourokuKbn = value
        End Set
    End Property

    Private m_TokureiYokugetsu As Boolean
    Public Property TokureiYokugetsu() As Boolean
        Get
            Return m_TokureiYokugetsu
        End Get
        Set(ByVal value As Boolean)
            m_TokureiYokugetsu = value
        End Set
    End Property

End Class
