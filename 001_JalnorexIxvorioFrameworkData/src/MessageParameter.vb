''' <summary>
''' 共通情報の結果作成機能(データ系)
''' </summary>
''' <remarks></remarks>
Public Class MessageParameter

    ''' <summary>
    ''' Parameter names the placeholder and ChangeString holds the text put in its place. Both
    ''' stay Nothing until set, and nothing pairs or checks them here.
    ''' </summary>
    Dim m_Parameter As String
    Dim m_ChangeString As String

    ''' <summary>
    ''' パラメータ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Parameter() As String
        Get
            Return m_Parameter
        End Get
        Set(ByVal Value As String)
            m_Parameter = Value
        End Set
    End Property

    ''' <summary>
    ''' 置換文字列
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ChangeString() As String
        Get
            Return m_ChangeString
        End Get
        Set(ByVal Value As String)
            m_ChangeString = Value
        End Set
    End Property

End Class
