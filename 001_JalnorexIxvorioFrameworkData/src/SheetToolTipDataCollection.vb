''' <summary>
''' ツールチップ表示データ管理クラス
''' </summary>
''' <remarks></remarks>
Public Class SheetToolTipDataCollection
    Private m_ToolTipData As ArrayList = New ArrayList

    ''' <summary>
    ''' ツールチップデータの数を取得する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Count() As Integer
        Get
            Return m_ToolTipData.Count
        End Get
    End Property

    ''' <summary>
    ''' ツールチップデータを追加する
    ''' </summary>
    ''' <param name="ToolTipData">追加するツールチップデータ</param>
    ''' <remarks></remarks>
    Public Sub Add(ByVal ToolTipData As SheetToolTipData)
        ' There is no duplicate check. A second entry with the same SearchData can never be
        ' reached through the indexer.
        m_ToolTipData.Add(ToolTipData)
    End Sub

    ''' <summary>
    ''' ツールチップデータをインデックスで指定し削除する
    ''' </summary>
    ''' <param name="Index">ツールチップデータのインデックス</param>
    ''' <remarks></remarks>
    Public Sub Remove(ByVal Index As Integer)
        m_ToolTipData.RemoveAt(Index)
    End Sub

    ''' <summary>
    ''' 検索データに該当するツールチップデータを取得する
    ''' </summary>
    ''' <param name="str">検索データ</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Default Public ReadOnly Property GetToolTipData(ByVal str As String) As SheetToolTipData
        Get
            Dim dtd As SheetToolTipData
            ' This returns the first entry whose SearchData equals the key exactly, with case
            ' significant. Later duplicates are never reached.
            For Each dtd In m_ToolTipData
                If dtd.SearchData.Equals(str) Then
                    Return dtd
                End If
            Next
            ' Nothing is returned when no entry matches, so callers must check before reading
            ' DisplayData.
            Return Nothing
        End Get
    End Property

End Class
