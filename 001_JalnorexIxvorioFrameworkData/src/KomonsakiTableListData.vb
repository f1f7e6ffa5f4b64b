''' <summary>
''' 顧問先テーブル使用一覧データ(1件分)クラス
''' </summary>
''' <remarks></remarks>
Public Class KomonsakiTableListData

#Region "メンバー"

    ''' <summary>
    ''' サブシステムID
    ''' </summary>
    ''' <remarks></remarks>
    Private m_SubSystemID As String

    ''' <summary>
    ''' テーブル名
    ''' </summary>
    ''' <remarks></remarks>
    Private m_TableName As String

    ''' <summary>
    ''' 内部ID一覧
    ''' </summary>
    ''' <remarks></remarks>
    Private m_NaibuIDCollection As New ArrayList

#End Region


#Region "プロパティ"

    ''' <summary>
    ''' サブシステムID
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property SubSystemID() As String
        Get
            Return m_SubSystemID
        End Get
        Set(ByVal value As String)
            Me.m_SubSystemID = value
        End Set
    End Property

    ''' <summary>
    ''' テーブル名
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property TableName() As String
        Get
            Return m_TableName
        End Get
        Set(ByVal value As String)
            Me.m_TableName = value
        End Set
    End Property

    ''' <summary>
    ''' 内部ID一覧
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property NaibuIDCollection() As ArrayList
        Get
            ' The setter replaces the whole list by reference. After setting Nothing,
            ' SetNaibuID and CountNaibuID throw.
            Return Me.m_NaibuIDCollection
        End Get
        Set(ByVal Value As ArrayList)
            Me.m_NaibuIDCollection = Value
        End Set
    End Property

#End Region

#Region "メソッド"

    ''' <summary>
    ''' 内部IDのセット
    ''' </summary>
    ''' <param name="NaibuID">内部ID</param>
    ''' <remarks></remarks>
    Public Sub SetNaibuID(ByVal NaibuID As Integer)

        ' Duplicates are kept, and IDs are stored in insertion order.
        m_NaibuIDCollection.Add(NaibuID)

    End Sub

    ''' <summary>
    ''' 内部IDの取得
    ''' </summary>
    ''' <param name="Index">内部IDのインデックス</param>
    ''' <returns>内部ID</returns>
    ''' <remarks></remarks>
    Public Function GetNaibuID(ByVal Index As Integer) As Integer

        ' Out-of-range indexes return -1 instead of throwing. With three IDs, Index 3 or -1
        ' gives -1 and Index 2 gives the third ID. A stored ID of -1 cannot be told apart from
        ' this.
        If (m_NaibuIDCollection.Count <= Index) Or (Index < 0) Then
            Return -1
        End If

        ' The stored item is converted to Integer on return. A list replaced through the
        ' property holding other types may fail here.
        Return Me.m_NaibuIDCollection(Index)

    End Function

    ''' <summary>
    ''' 内部ID数
    ''' </summary>
    ''' <value></value>
    ''' <returns>内部IDの数</returns>
    ''' <remarks></remarks>
    Public Function CountNaibuID() As Integer
        Return m_NaibuIDCollection.Count
    End Function

#End Region

End Class
