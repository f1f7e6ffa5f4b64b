''' <summary>
''' グラフイメージ情報クラス
''' </summary>
''' <remarks></remarks>
Public Class GraphImageData

#Region "メンバー"

    ''' <summary>
    ''' フォームID
    ''' </summary>
    ''' <remarks></remarks>
    Private m_FormID As String

    ''' <summary>
    ''' イメージコントロール名
    ''' </summary>
    ''' <remarks></remarks>
    Private m_ControlName As String

    ''' <summary>
    ''' グラフイメージパス
    ''' </summary>
    ''' <remarks></remarks>
    Private m_GraphImagePath As String

    ''' <summary>
    ''' グラフイメージパス(モノクロ)
    ''' </summary>
    ''' <remarks></remarks>
    Private m_GraphImagePath_Monochrome As String

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' Identifies the form this image entry belongs to. It starts as Nothing because the field has
    ''' no initializer, and the setter stores any value, empty or Nothing, without checks.
    ''' </summary>
    Public Property FormID() As String
        Get
            Return m_FormID
        End Get
        Set(ByVal Value As String)
            Me.m_FormID = Value
        End Set
    End Property

    Public Property ControlName() As String
        Get
            Return m_ControlName
        End Get
        Set(ByVal Value As String)
            Me.m_ControlName = Value
        End Set
    End Property

    ''' <summary>
    ''' The color path and the monochrome path below are stored independently; nothing here requires
    ''' both to be set or to point at different files.
    ''' </summary>
    Public Property GraphImagePath() As String
        Get
            Return m_GraphImagePath
        End Get
        Set(ByVal Value As String)
            Me.m_GraphImagePath = Value
        End Set
    End Property

    ''' <summary>
    ''' Read back exactly as it was set; a caller that wants to fall back to the color path must do
    ''' so itself.
    ''' </summary>
    Public Property GraphImagePath_Monochrome() As String
        Get
            Return m_GraphImagePath_Monochrome
        End Get
        Set(ByVal Value As String)
            Me.m_GraphImagePath_Monochrome = Value
        End Set
    End Property

#End Region

End Class
