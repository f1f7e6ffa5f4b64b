''' <summary>
''' 帳票一覧データを返すためのClass
''' </summary>
''' <remarks></remarks>
Public Class ReportListResultData
    Inherits ResultData
    ''' <summary>
    ''' This is Nothing until set, not an empty array, so callers must check it before looping.
    ''' </summary>
    Private m_ReportListDatas As ReportListData()       'レポートリストデータ

    ''' <summary>
    ''' 帳票一覧データプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ReportListDatas() As ReportListData()
        Get
            Return Me.m_ReportListDatas
        End Get
        Set(ByVal Value As ReportListData())
            Me.m_ReportListDatas = Value
        End Set
    End Property

End Class
