''' <summary>
''' 共通処理の返り値を表すClass
''' </summary>
''' <remarks></remarks>
Public Class ResultData
    ''' <summary>
    ''' This is the base for the result classes here. With the parameterless constructor, Code is 0
    ''' and Message is Nothing.
    ''' </summary>
    Private m_Code As Integer                           '終了コード
    Private m_Message As String                         'メッセージ

    ''' <summary>
    ''' デフォルトコンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="code">終了コード</param>
    ''' <param name="message">メッセージ</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal code As Integer, ByVal message As String)
        ' Both values are set at once here. Either can still be changed later through its
        ' property.
        Me.m_Code = code
        Me.m_Message = message

    End Sub

    ''' <summary>
    ''' 終了コードプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Code() As Integer
        Get
            Return Me.m_Code
        End Get
        Set(ByVal Value As Integer)
            Me.m_Code = Value
        End Set
    End Property

    ''' <summary>
    ''' メッセージプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Message() As String
        Get
            Return Me.m_Message
        End Get
        Set(ByVal Value As String)
            Me.m_Message = Value
        End Set
    End Property

End Class
