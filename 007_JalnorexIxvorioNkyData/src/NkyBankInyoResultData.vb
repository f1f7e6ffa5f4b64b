' Bundles a CmmBankData and a NkyShiyouBankData dataset as one result, reachable through
' properties or through FindDataset by type-name ID, and disposes both in Dispose. The fields are
' created when the object is, so a known ID yields Nothing only if a setter stored Nothing.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' NkyBankInyoResultData クラスの定義を行います
''' </summary>
<ClassVersion("1.0.0")> _
Public Class NkyBankInyoResultData
    Inherits ResultData

#Region "フィールド"
    ''' <summary>
    ''' データセット：CmmBankData
    ''' </summary>
    Private m_CmmBankData As New CmmBankData
    ''' <summary>
    ''' データセット：NkyShiyouBankData
    ''' </summary>
    Private m_NkyShiyouBankData As New NkyShiyouBankData
#End Region

#Region "プロパティ"
    ''' <summary>
    ''' データセットを設定または取得します
    ''' </summary>
    ''' <returns>CmmBankData 型の値</returns>
    Public Property CmmBank() As CmmBankData
        Get
            Return Me.m_CmmBankData
        End Get
        Set(ByVal value As CmmBankData)
            Me.m_CmmBankData = value
        End Set
    End Property
    ''' <summary>
    ''' データセットを設定または取得します
    ''' </summary>
    ''' <returns>NkyShiyouBankData 型の値</returns>
    Public Property NkyShiyouBank() As NkyShiyouBankData
        Get
            Return Me.m_NkyShiyouBankData
        End Get
        Set(ByVal value As NkyShiyouBankData)
            Me.m_NkyShiyouBankData = value
        End Set
    End Property
#End Region

#Region "メソッド"
    ''' <summary>
    ''' データセット情報を返します
    ''' </summary>
    ''' <param name="TypeDataSetId">データセット型ID</param>
    ''' <returns>DataSet 型の値を返します</returns>
    Public Function FindDataset(ByVal TypeDataSetId As String) As DataSet

        ' IDs are the dataset type names, e.g. "CmmBankData" returns m_CmmBankData, reflecting any
        ' replacement made through the CmmBank setter.
        Select Case TypeDataSetId
            Case "CmmBankData"
                Return m_CmmBankData
            Case "NkyShiyouBankData"
                Return m_NkyShiyouBankData
        End Select

        ' Unrecognised IDs return Nothing rather than raising an error.
        Return Nothing
    End Function

    ''' <summary>
    ''' 終了処理
    ''' </summary>
    Public Sub Dispose()
        ' The datasets are disposed in field order; a Nothing in m_CmmBankData throws here, so
        ' m_NkyShiyouBankData is never disposed.
        m_CmmBankData.Dispose()
        m_NkyShiyouBankData.Dispose()
    End Sub
#End Region

End Class
