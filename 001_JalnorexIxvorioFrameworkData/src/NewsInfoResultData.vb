Imports Jalnorex.Ixvorio.Framework.Library.Attribute
#Region "お知らせ情報の結果作成機能(データ系)"

''' <summary>
''' お知らせ結果情報クラス
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("3.25.0")> _
Public Class NewsInfoResultData

#Region "メンバー"

    ''' <summary>
    ''' 新着情報フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private m_NewInfo As Boolean = False

    ''' <summary>
    ''' 新着情報ダウンロード情報
    ''' </summary>
    ''' <remarks></remarks>
    Private m_DwldInfo As DataTable

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' 新着情報フラグ取得
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property NewInfo() As Boolean
        Get
            ' False until set, so a new result reads as no new news.
            Return Me.m_NewInfo
        End Get
        Set(ByVal value As Boolean)
            Me.m_NewInfo = value
        End Set
    End Property

    ''' <summary>
    ''' 新着情報ダウンロード情報取得
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property DwldInfo() As DataTable
        Get
            ' Nothing until set, not an empty table. Check for Nothing before reading rows.
            Return Me.m_DwldInfo
        End Get
        Set(ByVal value As DataTable)
            Me.m_DwldInfo = value
        End Set
    End Property

#End Region

End Class

#End Region
