''' <summary>
''' ツールチップサイズカスタマイズデータ取得アクセス用クラス
''' </summary>
''' <remarks></remarks>
Public Class SheetToolTipCustomizeCollection
    ''' <summary>
    ''' Created along with the instance and never reassigned, so the list is never Nothing. Only
    ''' ToolTipWidthAdd puts items in, so each element is a SheetToolTipCustomizeData.
    ''' </summary>
    Private m_ToolTipWidthData As ArrayList = New ArrayList

    ''' <summary>
    ''' カスタマイズデータ数を返す
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property ToolTipWidthCount() As Integer
        Get
            Return m_ToolTipWidthData.Count
        End Get
    End Property

    ''' <summary>
    ''' カスタマイズデータ追加
    ''' </summary>
    ''' <param name="ArgToolTipCustomizeData">ツールチップカスタマイズデータ</param>
    ''' <remarks></remarks>
    Public Sub ToolTipWidthAdd(ByVal ArgToolTipCustomizeData As SheetToolTipCustomizeData)
        m_ToolTipWidthData.Add(ArgToolTipCustomizeData)
    End Sub

    ''' <summary>
    ''' カスタマイズデータを削除
    ''' </summary>
    ''' <param name="ArgIndex">インデックス</param>
    ''' <remarks></remarks>
    Public Sub ToolTipWidthRemove(ByVal ArgIndex As Integer)
        ' There is no range check here. ArrayList.RemoveAt throws ArgumentOutOfRangeException for
        ' an index outside 0 to Count - 1, unlike the indexer below.
        m_ToolTipWidthData.RemoveAt(ArgIndex)
    End Sub

    ''' <summary>
    ''' インデックスによるカスタマイズデータ取得
    ''' </summary>
    ''' <param name="ArgIndex">インデックス</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Default Public ReadOnly Property ToolTipWidthItem(ByVal ArgIndex As Integer) As SheetToolTipCustomizeData
        Get
            ' Negative or too-large indexes return Nothing instead of throwing.
            If ArgIndex < 0 OrElse m_ToolTipWidthData.Count <= ArgIndex Then
                Return Nothing
            End If

            Return DirectCast(m_ToolTipWidthData(ArgIndex), SheetToolTipCustomizeData)
        End Get
    End Property

    ''' <summary>
    ''' Widthを取得する
    ''' </summary>
    ''' <param name="ArgColNum">列数</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GetToolTipWidth(ByVal ArgColNum As Integer) As Integer
        Get
            Dim dataWidth As Integer
            ' A linear scan returns the width of the first entry whose ColNum matches. With
            ' entries (2, 120) and (5, 80), column 5 gives 80 and column 3 gives -1.
            If m_ToolTipWidthData IsNot Nothing AndAlso m_ToolTipWidthData.Count >= 0 Then
                For Each data As SheetToolTipCustomizeData In m_ToolTipWidthData
                    If data.ColNum = ArgColNum Then
                        dataWidth = data.ColWidth
                        Return dataWidth
                    End If
                Next
            End If
            ' A return of -1 means no entry matched. A stored width of -1 would look the same to
            ' the caller.
            Return -1
        End Get
    End Property


End Class
