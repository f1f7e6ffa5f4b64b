''' <summary>
''' ガイダンス結果情報クラス
''' </summary>
''' <remarks></remarks>
Public Class GuideResultData
    Inherits ResultData

#Region "メンバー"

    ''' <summary>
    ''' ガイダンスビュー
    ''' </summary>
    ''' <remarks></remarks>
    Private m_GuideView As New DataSet

    ''' <summary>
    ''' ガイダンスビューの上位一覧
    ''' </summary>
    ''' <remarks></remarks>
    Private m_NarrowList As New DataSet

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' ガイダンスビュー
    ''' </summary>
    ''' <remarks></remarks>
    Public Property GuideView() As DataSet
        Get
            ' Both DataSets start empty rather than Nothing. A reader gets no tables until a
            ' setter replaces them, and a setter may pass Nothing.
            Return m_GuideView
        End Get
        Set(ByVal Value As DataSet)
            Me.m_GuideView = Value
        End Set
    End Property

    ''' <summary>
    ''' ガイダンスビューの上位一覧の取得
    ''' </summary>
    ''' <remarks></remarks>
    Public Property NarrowList() As DataSet
        Get
            Return m_NarrowList
        End Get
        Set(ByVal Value As DataSet)
            ' NarrowList holds the upper-level list for the guidance view. It is swapped by
            ' reference, not copied.
            Me.m_NarrowList = Value
        End Set
    End Property
#End Region

End Class
