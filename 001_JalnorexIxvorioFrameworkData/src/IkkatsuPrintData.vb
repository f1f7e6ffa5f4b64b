''' <summary>
''' 一括印刷機能 パラメータークラス
''' </summary>
''' <remarks></remarks>
Public Class IkkatsuPrintData

#Region "メンバー"

    ''' <summary>
    ''' グループコード 配列を取得
    ''' </summary>
    ''' <remarks></remarks>
    Private m_GroupCode() As String

    ''' <summary>
    ''' ユーザーコンテキスト
    ''' </summary>
    ''' <remarks></remarks>
    Private m_UserContext As UserContextData

    ''' <summary>
    ''' 無効になったダイアログを印刷するかのフラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private m_IsBusuRead As Boolean = False

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' グループコード 配列を取得
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property GroupCode() As String()
        Get
            ' Nothing until set. The array is stored and returned by reference, so a caller's
            ' later edits show here.
            Return Me.m_GroupCode
        End Get
        Set(ByVal value As String())
            Me.m_GroupCode = value
        End Set
    End Property

    ''' <summary>
    ''' ユーザーコンテキスト
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property UserContext() As UserContextData
        Get
            ' Nothing until set. The object is shared with the caller, not copied.
            Return Me.m_UserContext
        End Get
        Set(ByVal value As UserContextData)
            Me.m_UserContext = value
        End Set
    End Property

    ''' <summary>
    ''' 無効になったダイアログを印刷するかのフラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property IsBusuRead() As Boolean
        Get
            ' False until set, so by default dialogs that are no longer valid are left out.
            Return Me.m_IsBusuRead
        End Get
        Set(ByVal Value As Boolean)
            Me.m_IsBusuRead = Value
        End Set
    End Property

#End Region

End Class
