Imports System.ComponentModel

''' <summary>
''' グループ別顧問先一覧情報クラス
''' </summary>
''' <remarks></remarks>
Public Class KomonsakiGroupListCollection

#Region "メンバー"

    ''' <summary>
    ''' グループ別顧問先一覧（入力画面用）リスト
    ''' </summary>
    ''' <remarks></remarks>
    Private m_KomonsakiGroupListData As New ArrayList

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' 顧問先情報の取得
    ''' </summary>
    ''' <param name="Index">顧問先インデックス</param>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Default Public ReadOnly Property GetKomonsakiGroupListData(ByVal Index As Integer) As KomonsakiGroupList
        Get
            ' Returns the stored object itself. Throws when Index is outside 0 to Count-1.
            Return m_KomonsakiGroupListData(index)
        End Get
    End Property

#End Region

#Region "メソッド"

    ''' <summary>
    ''' 顧問先情報の件数取得
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Count() As Integer
        Get
            Return m_KomonsakiGroupListData.Count
        End Get
    End Property

    ''' <summary>
    ''' 顧問先情報の設定
    ''' </summary>
    ''' <param name="KomonsakiGroupListData">顧問先情報</param>
    ''' <remarks></remarks>
    Public Sub Add(ByVal KomonsakiGroupListData As KomonsakiGroupList)
        ' Nothing and duplicates are accepted. Insertion order is the read order.
        Me.m_KomonsakiGroupListData.Add(KomonsakiGroupListData)
    End Sub

    ''' <summary>
    ''' 顧問先情報の削除
    ''' </summary>
    ''' <param name="Index">顧問先インデックス</param>
    ''' <remarks></remarks>
    Public Sub Remove(ByVal Index As Integer)

        ' Removing shifts later entries down by one index.
        Me.m_KomonsakiGroupListData.RemoveAt(Index)

    End Sub

#End Region

End Class
