''' <summary>
''' ツールチップカスタマイズデータ
''' </summary>
''' <remarks></remarks>
Public Class SheetToolTipCustomizeData
    ''' <summary>
    ''' GetToolTipWidth matches on ColNum and returns ColWidth. Both start at 0, so an unset entry
    ''' matches column 0.
    ''' </summary>
    Private m_ColNum As Integer
    Private m_ColWidth As Integer

    ''' <summary>
    ''' 列数を取得・設定する
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ColNum() As Integer
        Get
            Return m_ColNum
        End Get
        Set(ByVal Value As Integer)
            m_ColNum = Value
        End Set
    End Property

    ''' <summary>
    ''' 幅を取得・設定する
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ColWidth() As Integer
        Get
            Return m_ColWidth
        End Get
        Set(ByVal Value As Integer)
            m_ColWidth = Value
        End Set
    End Property
End Class
