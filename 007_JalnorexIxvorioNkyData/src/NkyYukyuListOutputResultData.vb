' Wraps one employee-basic-info DataSet as a ResultData for the paid-leave list output. The
' DataSet is created empty with the object. BasicInfoData and FindDataset("NkyBasicInfoData")
' return the same instance, and Dispose releases it after the caller is done.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 有給一覧出力用データ結果
''' </summary>
<ClassVersionAttribute("1.0.0")> _
Public Class NkyYukyuListOutputResultData
    Inherits ResultData

    ''' <summary>
    ''' 従業員基本情報取得用DataSet
    ''' </summary>
    Private m_nkyBasicInfoData As NkyBasicInfoData = New NkyBasicInfoData()

    ''' <summary>
    ''' 従業員基本情報取得用DataSetのプロパティを行うプロパティ.
    ''' </summary>
    Public Property BasicInfoData() As NkyBasicInfoData
        Get
            Return Me.m_nkyBasicInfoData
        End Get
        Set(ByVal Value As NkyBasicInfoData)
            Me.m_nkyBasicInfoData = Value
        End Set
    End Property

    ''' <summary>
    ''' DataSetを選択して、返却を行うメソッド
    ''' </summary>
    ''' <param name="TypeDataSetId">DataSetのID</param>
    ''' <returns> 該当するDataSet </returns>
    Public Function FindDataset(ByVal TypeDataSetId As String) As DataSet

        ' The only recognised key is "NkyBasicInfoData". Every other id gets Nothing, so callers
        ' must check the result.
        Select Case TypeDataSetId

            Case "NkyBasicInfoData"
                Return Me.m_nkyBasicInfoData

        End Select

        Return Nothing
    End Function

    ''' <summary>
    ''' Datasetの開放を行うメソッド.
    ''' </summary>
    Public Sub Dispose()

        ' Throws if BasicInfoData was set to Nothing.
        m_nkyBasicInfoData.Dispose()

    End Sub

End Class
