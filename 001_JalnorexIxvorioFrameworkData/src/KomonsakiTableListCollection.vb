Imports System.ComponentModel

''' <summary>
''' 顧問先テーブル使用一覧コレクションクラス
''' </summary>
''' <remarks></remarks>
Public Class KomonsakiTableListCollection

#Region "メンバー"

    ''' <summary>
    ''' テーブル使用一覧リスト
    ''' </summary>
    ''' <remarks></remarks>
    Private m_KomonsakiTableListData As New ArrayList

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' テーブル使用一覧リストの取得
    ''' </summary>
    ''' <param name="Index">テーブル使用一覧のインデックス</param>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Default Public ReadOnly Property GetKomonsakiTableListData(ByVal Index As Integer) As KomonsakiTableListData
        Get
            ' Returns the stored object itself. Throws when Index is outside 0 to Count-1.
            Return m_KomonsakiTableListData(index)
        End Get
    End Property

#End Region

#Region "メソッド"

    ''' <summary>
    ''' テーブル使用一覧の件数取得
    ''' </summary>
    ''' <remarks></remarks>
    Public ReadOnly Property Count() As Integer
        Get
            Return m_KomonsakiTableListData.Count
        End Get
    End Property

    ''' <summary>
    ''' テーブル使用一覧リストのセット
    ''' </summary>
    ''' <param name="KomonsakiTableListData">テーブル使用一覧リスト情報</param>
    ''' <remarks></remarks>
    Public Sub add(ByVal KomonsakiTableListData As KomonsakiTableListData)
        ' VB names are case-insensitive, so callers may write this as Add. Nothing is
        ' accepted, and duplicates are kept.
        Me.m_KomonsakiTableListData.Add(KomonsakiTableListData)
    End Sub

    ''' <summary>
    ''' テーブル使用一覧リストの削除
    ''' </summary>
    ''' <param name="Index">テーブル使用一覧のインデックス</param>
    ''' <remarks></remarks>
    Public Sub Remove(ByVal Index As Integer)

        ' Removing shifts later entries down by one index.
        Me.m_KomonsakiTableListData.RemoveAt(Index)

    End Sub

#End Region

End Class
