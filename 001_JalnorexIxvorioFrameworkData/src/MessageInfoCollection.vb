Imports System.ComponentModel

''' <summary>
''' メッセージ情報コレクションクラス
''' </summary>
''' <remarks></remarks>
Public Class MessageInfoCollection

#Region "メンバー"

    ''' <summary>
    ''' メッセージ情報リスト
    ''' </summary>
    ''' <remarks></remarks>
    Private m_MessageInfoData As New ArrayList

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' メッセージ情報の取得
    ''' </summary>
    ''' <param name="Index">メッセージ情報のインデックス</param>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Default Public ReadOnly Property GetMessageInfoData(ByVal Index As Integer) As MessageInfoData
        Get
            ' Returns the stored object, so edits change the entry. An index outside 0 to
            ' Count-1 throws.
            Return m_MessageInfoData(Index)
        End Get
    End Property

#End Region

#Region "メソッド"

    ''' <summary>
    ''' メッセージ情報の件数取得
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Count() As Integer
        Get
            Return m_MessageInfoData.Count
        End Get
    End Property

    ''' <summary>
    ''' メッセージ情報の設定
    ''' </summary>
    ''' <param name="MessageInfoData">メッセージ情報</param>
    ''' <remarks></remarks>
    Public Sub Add(ByVal MessageInfoData As MessageInfoData)
        ' Nothing and duplicates are accepted. Insertion order is the read order.
        Me.m_MessageInfoData.Add(MessageInfoData)
    End Sub

    ''' <summary>
    ''' メッセージ情報の削除
    ''' </summary>
    ''' <param name="Index">メッセージ情報のインデックス</param>
    ''' <remarks></remarks>
    Public Sub Remove(ByVal Index As Integer)

        ' Removing shifts later entries down by one index.
        Me.m_MessageInfoData.RemoveAt(Index)

    End Sub

#End Region

End Class
