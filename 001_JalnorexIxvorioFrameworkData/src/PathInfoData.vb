''' <summary>
''' フォームパス情報
''' </summary>
''' <remarks></remarks>
Public Class PathInfoData

#Region "メンバー"

    ''' <summary>
    ''' All four fields start as empty strings, so a fresh instance returns "" rather than Nothing
    ''' from every getter; a setter given Nothing will still store Nothing.
    ''' </summary>
    Private m_FormID As String = ""
    Private m_HelpID As String = ""
    Private m_Control As String = ""
    ''' <summary>
    ''' Path is kept as plain text; nothing here checks that it is well formed or that it exists.
    ''' </summary>
    Private m_Path As String = ""

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' FormID取得
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property FormID() As String
        Get
            Return Me.m_FormID
        End Get
        Set(ByVal value As String)
            Me.m_FormID = value
        End Set
    End Property

    ''' <summary>
    ''' HelpID取得
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property HelpID() As String
        Get
            ' HelpID, like the other properties, is returned unchanged from its field.
            Return Me.m_HelpID
        End Get
        Set(ByVal value As String)
            Me.m_HelpID = value
        End Set
    End Property

    ''' <summary>
    ''' Control取得
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Control() As String
        Get
            Return Me.m_Control
        End Get
        Set(ByVal value As String)
            ' Holds the control name as text only; no control is looked up.
            Me.m_Control = value
        End Set
    End Property

    ''' <summary>
    ''' Path取得
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Path() As String
        Get
            Return Me.m_Path
        End Get
        Set(ByVal value As String)
            Me.m_Path = value
        End Set
    End Property

#End Region

End Class
