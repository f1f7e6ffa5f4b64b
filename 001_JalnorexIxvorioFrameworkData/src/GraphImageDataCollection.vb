Imports System.ComponentModel

''' <summary>
''' グラフイメージ情報コレクションクラス
''' </summary>
''' <remarks></remarks>
Public Class GraphImageDataCollection

#Region "メンバー"

    ''' <summary>
    ''' グラフイメージ情報リスト
    ''' </summary>
    ''' <remarks></remarks>
    Private GraphImages As New ArrayList

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' 件数取得
    ''' </summary>
    ''' <value></value>
    ''' <returns>件数</returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Count() As Integer
        Get
            ' Only GraphImageData, or Nothing, can enter the list, because every add method is
            ' typed.
            Return GraphImages.Count
        End Get
    End Property

    ''' <summary>
    ''' グラフイメージ情報の取得
    ''' </summary>
    ''' <param name="Index">インデックス</param>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Default Public ReadOnly Property Item(ByVal Index As Integer) As GraphImageData
        Get
            ' Throws when Index is outside 0 to Count-1. Returns the stored object itself, so
            ' edits to it change the entry.
            Return CType(GraphImages(Index), GraphImageData)
        End Get
    End Property

    ''' <summary>
    ''' 全グラフイメージ情報の取得
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property AllItem() As GraphImageData()
        Get
            ' Builds a new array on every call. Changing the array leaves the list alone, but
            ' its elements are the same objects.
            Return CType(GraphImages.ToArray(GetType(GraphImageData)), GraphImageData())
        End Get
    End Property

#End Region

#Region "メソッド"

    ''' <summary>
    ''' グラフイメージ情報の追加
    ''' </summary>
    ''' <param name="Value">グラフイメージ情報</param>
    ''' <remarks></remarks>
    Public Sub Add(ByVal Value As GraphImageData)
        ' Nothing is accepted and stored. Insertion order is kept.
        GraphImages.Add(Value)
    End Sub

    ''' <summary>
    ''' グラフイメージ情報の追加
    ''' </summary>
    ''' <param name="FormID">フォームID</param>
    ''' <param name="ControlName">イメージコントロール名</param>
    ''' <param name="GraphImagePath">グラフイメージパス</param>
    ''' <param name="GraphImagePath_Monochrome">グラフイメージパス(モノクロ)</param>
    ''' <remarks></remarks>
    Public Sub Add(ByVal FormID As String, ByVal ControlName As String, ByVal GraphImagePath As String, ByVal GraphImagePath_Monochrome As String)
        ' A new GraphImageData is built on each call, so two calls with the same arguments add
        ' two entries. Duplicates are never merged.
        Dim imageData As New GraphImageData
        imageData.FormID = FormID
        imageData.ControlName = ControlName
        imageData.GraphImagePath = GraphImagePath
        imageData.GraphImagePath_Monochrome = GraphImagePath_Monochrome
        GraphImages.Add(imageData)
    End Sub

    ''' <summary>
    ''' グラフイメージ情報の一括追加
    ''' </summary>
    ''' <param name="Value">グラフイメージ情報の配列</param>
    ''' <remarks></remarks>
    Public Sub AddRange(ByVal Value As GraphImageData())
        ' Elements are appended in array order. Passing Nothing for the array throws
        ' ArgumentNullException.
        GraphImages.AddRange(Value)
    End Sub

    ''' <summary>
    ''' グラフイメージ情報のクリア
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Clear()
        GraphImages.Clear()
    End Sub

    ''' <summary>
    ''' グラフイメージ情報の削除
    ''' </summary>
    ''' <param name="Index">インデックス</param>
    ''' <remarks></remarks>
    Public Sub RemoveAt(ByVal Index As Integer)
        ' Later entries shift down by one, so callers removing in a loop should go from the
        ' end.
        GraphImages.RemoveAt(Index)
    End Sub

#End Region

End Class
