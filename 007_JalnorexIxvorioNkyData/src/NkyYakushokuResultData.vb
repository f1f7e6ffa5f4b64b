' Holds the results of a job-title lookup as a ResultData. It carries two typed DataSets, an
' employee count and an array of changed IDs. Both DataSets are created empty with the object.
' FindDataset and the properties hand back the same field instances, so rows filled through one
' path are visible through the other. Dispose releases both DataSets and belongs after all reads.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 職種検索データクラス.
''' </summary>
<ClassVersionAttribute("1.1.0")> _
Public Class NkyYakushokuResultData
    Inherits ResultData

    '****<summary>従業員情報取得用DataSet</summary>
    Private m_nkyYakushokuData As NkyYakushokuData = New NkyYakushokuData()

    '****<summary>汎用コードガイド取得用DataSet</summary>
    Private m_cmmKomokuGuideData As CmmKomokuGuideData = New CmmKomokuGuideData()

    '****<summary>職員数</summary>
    Private m_ShainCount As Integer

    '****<summary>変更のあった職種IDリスト</summary>
    Private _ChangeYakusyokuIDList As Integer()

    '****<summary>従業員情報取得用DataSetのプロパティを行うプロパティ.</summary>
    Public Property YakusyokuInfoData() As NkyYakushokuData
        Get
            Return Me.m_nkyYakushokuData
        End Get
        Set(ByVal Value As NkyYakushokuData)
            ' Replaces the reference without disposing the previous DataSet. If this is set to
            ' Nothing, FindDataset returns Nothing for this name and Dispose throws at this field.
            Me.m_nkyYakushokuData = Value
        End Set
    End Property

    '****<summary>汎用コードガイド取得用DataSetのプロパティを行うプロパティ.</summary>
    Public Property KomokuGuideData() As CmmKomokuGuideData
        Get
            Return Me.m_cmmKomokuGuideData
        End Get
        Set(ByVal Value As CmmKomokuGuideData)
            Me.m_cmmKomokuGuideData = Value
        End Set
    End Property

    ''' <summary>
    ''' Plain holder that stays 0 until a caller sets it. Nothing in this class derives it from the
    ''' DataSets.
    ''' </summary>
    Public Property ShainCount() As Integer
        Get
            Return Me.m_ShainCount
        End Get
        Set(ByVal Value As Integer)
            Me.m_ShainCount = Value
        End Set
    End Property

    ''' <summary>
    ''' Stays Nothing until set. The array reference is stored and returned as is, so changing its
    ''' elements changes what every holder reads.
    ''' </summary>
    Public Property ChangeYakusyokuIDList() As Integer()
        Get
            Return Me._ChangeYakusyokuIDList
        End Get
        Set(value As Integer())
            Me._ChangeYakusyokuIDList = value
        End Set
    End Property


    ''' <summary>
    ''' DataSetを選択して、返却を行うメソッド
    ''' </summary>
    ''' <param name="TypeDataSetId">DataSetのID</param>
    ''' <returns> 該当するDataSet </returns>
    Public Function FindDataset(ByVal TypeDataSetId As String) As DataSet

        ' Matches the id against the exact type names, for example "NkyYakushokuData" yields the
        ' job-title DataSet. Any other id falls through to Nothing.
        Select Case TypeDataSetId

            Case "NkyYakushokuData"
                Return Me.m_nkyYakushokuData

            Case "CmmKomokuGuideData"
                Return Me.m_cmmKomokuGuideData

        End Select

        Return Nothing
    End Function


    ''' <summary>
    ''' Datasetの開放を行うメソッド.
    ''' </summary>
    Public Sub Dispose()

        ' The job-title DataSet is released first. If it is Nothing, the call throws and the guide
        ' DataSet is never released.
        m_nkyYakushokuData.Dispose()
        m_cmmKomokuGuideData.Dispose()

    End Sub

End Class
