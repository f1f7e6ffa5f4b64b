Imports System.ComponentModel

''' <summary>
''' 顧問先選択情報クラス
''' </summary>
''' <remarks></remarks>
Public Class KomonsakiSelectCollection

#Region "メンバー"

    ''' <summary>
    ''' 顧問先選択情報リスト
    ''' </summary>
    ''' <remarks></remarks>
    Public m_KomonsakiSelectData As New ArrayList

#End Region

#Region "プロパティ"
    ''' <summary>
    ''' ダイヤログデータの取得
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Default Public ReadOnly Property GetKomonsakiSelectData(ByVal Index As Integer) As UserContextData
        Get
            ' Items are stored untyped and converted to UserContextData on read. The list
            ' field is Public, so an object of another type added directly fails here on read.
            ' An index outside 0 to Count-1 throws.
            Return m_KomonsakiSelectData(index)
        End Get
    End Property

#End Region

#Region "メソッド"
    ''' <summary>
    ''' 件数取得
    ''' </summary>
    ''' <value></value>
    ''' <returns>件数</returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Count() As Integer
        Get
            Return m_KomonsakiSelectData.Count
        End Get
    End Property

    ''' <summary>
    ''' 顧問先選択データを設定するメソッド
    ''' </summary>
    ''' <param name="KomonsakiSelectData">顧問先選択データ</param>
    ''' <remarks></remarks>
    Public Sub Add(ByVal KomonsakiSelectData As UserContextData)
        ' Nothing is accepted and comes back as Nothing on read. Duplicates are kept.
        Me.m_KomonsakiSelectData.Add(KomonsakiSelectData)
    End Sub

    ''' <summary>
    ''' 顧問先選択データを削除するメソッド
    ''' </summary>
    ''' <param name="Index">削除するデータのインデックス</param>
    ''' <remarks></remarks>
    Public Sub Remove(ByVal Index As Integer)

        ' Removing shifts every later item down by one index.
        Me.m_KomonsakiSelectData.RemoveAt(Index)

    End Sub

#End Region

End Class
