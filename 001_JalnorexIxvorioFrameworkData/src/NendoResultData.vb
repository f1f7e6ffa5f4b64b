''' <summary>
''' 事業年度 結果情報クラス
''' </summary>
''' <remarks></remarks>
Public Class NendoResultData
    Inherits ResultData

#Region "メンバ"

    ''' <summary>
    ''' 事業年度
    ''' </summary>
    ''' <remarks></remarks>
    Private m_NendoData As New NendoData()

#End Region

#Region "プロパティ"

    ''' <summary>
    ''' 事業年度取得
    ''' </summary>
    ''' <value></value>
    ''' <returns>NendoData</returns>
    ''' <remarks></remarks>
    Public Property JigyoNendoData() As NendoData
        Get
            ' Starts as a new NendoData, so a reader gets every date at DateTime.MinValue and
            ' every flag False until the setter replaces it.
            Return Me.m_NendoData
        End Get
        Set(ByVal Value As NendoData)
            ' The reference is stored as given, so Nothing is accepted and later reads then
            ' return Nothing.
            Me.m_NendoData = Value
        End Set
    End Property

#End Region

End Class
