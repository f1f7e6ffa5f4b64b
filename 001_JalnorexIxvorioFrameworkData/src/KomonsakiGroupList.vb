''' <summary>
''' グループ別顧問先一覧情報クラス
''' </summary>
''' <remarks></remarks>
Public Class KomonsakiGroupList

#Region "メンバー"

    ''' <summary>
    ''' 内部ID
    ''' </summary>
    ''' <remarks></remarks>
    Private m_NaibuID As Integer = 0

    ''' <summary>
    ''' 顧問先ID
    ''' </summary>
    ''' <remarks></remarks>
    Private m_KomonsakiID As String = ""

    ''' <summary>
    ''' 顧問先名
    ''' </summary>
    ''' <remarks></remarks>
    Private m_KomonsakiName As String = ""

    ''' <summary>
    ''' 有効期間開始年度
    ''' </summary>
    ''' <remarks></remarks>
    Private m_FromJigyoNendo As String = Nothing

    ''' <summary>
    ''' 有効期間終了年度
    ''' </summary>
    ''' <remarks></remarks>
    Private m_ToJigyoNendo As String = Nothing

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' 内部ID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property NaibuID() As Integer
        Get
            ' Defaults are 0 for NaibuID and an empty string for the two text fields. The year
            ' fields stay Nothing.
            Return m_NaibuID
        End Get
        Set(ByVal value As Integer)
            Me.m_NaibuID = value
        End Set
    End Property


    ''' <summary>
    ''' 顧問先ID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property KomonsakiID() As String
        Get
            ' The empty-string default means a new entry has no ID, rather than Nothing.
            Return m_KomonsakiID
        End Get
        Set(ByVal value As String)
            Me.m_KomonsakiID = value
        End Set
    End Property

    ''' <summary>
    ''' 顧問先名
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property KomonsakiName() As String
        Get
            Return m_KomonsakiName
        End Get
        Set(ByVal value As String)
            Me.m_KomonsakiName = value
        End Set
    End Property

    ''' <summary>
    ''' 有効期間開始年度
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property FromJigyoNendo() As String
        Get
            ' The years are held as strings, unlike the Date fields in KomonsakiSelectData.
            ' Nothing means no start was given.
            Return m_FromJigyoNendo
        End Get
        Set(ByVal Value As String)
            Me.m_FromJigyoNendo = Value
        End Set
    End Property

    ''' <summary>
    ''' 有効期間終了年度
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ToJigyoNendo() As String
        Get
            ' Nothing means no end was given. The order of From and To is never checked.
            Return m_ToJigyoNendo
        End Get
        Set(ByVal value As String)
            Me.m_ToJigyoNendo = Value
        End Set
    End Property

#End Region

End Class
