''' <summary>
''' ツールチップに表示するデータ保持クラス
''' </summary>
''' <remarks></remarks>
Public Class SheetToolTipData
    ''' <summary>
    ''' Both strings start empty rather than Nothing. Because of this, the Equals call in
    ''' SheetToolTipDataCollection does not fail on an entry whose SearchData was never set.
    ''' </summary>
    Private m_SearchData As String = ""             'ツールチップの検索データ
    Private m_DisplayData As String = ""            'ツールチップの表示データ

    ''' <summary>
    ''' ツールチップの検索データの取得・設定をする
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property SearchData() As String
        Get
            Return m_SearchData
        End Get
        Set(ByVal Value As String)
            m_SearchData = Value
        End Set
    End Property

    ''' <summary>
    ''' ツールチップの表示データを取得・設定する
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property DisplayData() As String
        Get
            Return m_DisplayData
        End Get
        Set(ByVal Value As String)
            m_DisplayData = Value
        End Set
    End Property

End Class
