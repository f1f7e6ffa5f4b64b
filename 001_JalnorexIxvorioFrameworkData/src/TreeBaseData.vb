''' <summary>
''' ツリーコントロール表示用の基底クラス
''' </summary>
''' <remarks></remarks>
Public Class TreeBaseData
    Inherits ResultData
    ''' <summary>
    ''' Code and Message are inherited from ResultData. NodeKey starts Nothing and NodeChecked
    ''' starts False until set.
    ''' </summary>
    Private m_NodeKey As String                 'ノードKey
    Private m_NodeChecked As Boolean            'チェック状態

    ''' <summary>
    ''' ノードキープロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property NodeKey() As String
        Get
            Return Me.m_NodeKey
        End Get
        Set(ByVal Value As String)
            Me.m_NodeKey = Value
        End Set
    End Property

    ''' <summary>
    ''' ノードチェック状態プロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property NodeChecked() As Boolean
        Get
            Return Me.m_NodeChecked
        End Get
        Set(ByVal Value As Boolean)
            Me.m_NodeChecked = Value
        End Set
    End Property

End Class
