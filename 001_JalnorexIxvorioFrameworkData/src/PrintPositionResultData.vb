''' <summary>
''' 印字位置管理マスタの値を返すためのClass
''' </summary>
''' <remarks></remarks>
Public Class PrintPositionResultData
    Inherits ResultData
    ''' <summary>
    ''' The array is stored and returned by reference, not copied. It stays Nothing until set, so
    ''' check it before indexing. It is exposed through the property ReportListDatas.
    ''' </summary>
    Private m_PrintPositionDatas As PrintPositionData()       'プリントポジションデータ

    ''' <summary>
    ''' 帳票一覧データプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ReportListDatas() As PrintPositionData()
        Get
            Return Me.m_PrintPositionDatas
        End Get
        Set(ByVal Value As PrintPositionData())
            Me.m_PrintPositionDatas = value
        End Set
    End Property

End Class
