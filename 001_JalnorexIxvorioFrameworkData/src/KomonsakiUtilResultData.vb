''' <summary>
''' 顧問先情報クラス
''' </summary>
''' <remarks></remarks>
Public Class KomonsakiUtilResultData

#Region "メンバー"

    ''' <summary>
    ''' 事務所ID
    ''' </summary>
    ''' <remarks></remarks>
    Private m_JimushoID As String

    ''' <summary>
    ''' グループ
    ''' </summary>
    ''' <remarks></remarks>
    Private m_GroupID As Integer

    ''' <summary>
    ''' 顧問先ID
    ''' </summary>
    ''' <remarks></remarks>
    Private m_KomonsakiID As String

    ''' <summary>
    ''' 顧問先名
    ''' </summary>
    ''' <remarks></remarks>
    Private m_KomonsakiName As String

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' 事務所ID 取得
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property JimushoID() As String
        Get
            ' No field has an initializer, so JimushoID, KomonsakiID and KomonsakiName read as
            ' Nothing and GroupID reads as 0 until set.
            Return m_JimushoID
        End Get
        Set(ByVal Value As String)
            Me.m_JimushoID = Value
        End Set
    End Property

    ''' <summary>
    ''' グループID 取得
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property GroupID() As Integer
        Get
            ' Stored as an Integer here, while the IDs beside it are strings. Callers must
            ' convert when matching.
            Return m_GroupID
        End Get
        Set(ByVal Value As Integer)
            Me.m_GroupID = Value
        End Set
    End Property

    ''' <summary>
    ''' 顧問先ID 取得
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property KomonsakiID() As String
        Get
            ' Kept as a String, so any leading zeros in the ID survive.
            Return m_KomonsakiID
        End Get
        Set(ByVal Value As String)
            Me.m_KomonsakiID = Value
        End Set
    End Property

    ''' <summary>
    ''' 顧問先名 取得
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Property KomonsakiName() As String
        Get
            ' No length or content check is made on the name.
            Return m_KomonsakiName
        End Get
        Set(ByVal Value As String)
            Me.m_KomonsakiName = Value
        End Set
    End Property

#End Region

End Class
