' Holds the two typed datasets of a bank info entry result and exposes each through a settable
' property or, by a string ID, through FindDataset. Each field starts as a new empty dataset, so
' getters and lookups return a usable object until a setter replaces it.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' NkyBankInfoEntryResultData クラスの定義を行います
''' </summary>
<ClassVersion("1.0.0")> _
Public Class NkyBankInfoEntryResultData
    Inherits ResultData

#Region "フィールド"
    ''' <summary>
    ''' データセット：NkyShiyouBankData
    ''' </summary>
    Private m_NkyShiyouBankData As New NkyShiyouBankData
    ''' <summary>
    ''' データセット：NkyBankShitenData
    ''' </summary>
    Private m_NkyBankShitenData As New NkyBankShitenData
#End Region

#Region "プロパティ"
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
    ''' <summary>
    ''' データセットを設定または取得します
    ''' </summary>
    ''' <returns>NkyBankShitenData 型の値</returns>
    Public Property NkyBankShiten() As NkyBankShitenData
        Get
            Return Me.m_NkyBankShitenData
        End Get
        Set(ByVal value As NkyBankShitenData)
            Me.m_NkyBankShitenData = value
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

        ' The ID is matched against the dataset type name, e.g. "NkyBankShitenData" returns
        ' whatever m_NkyBankShitenData currently holds, including a dataset assigned through the
        ' NkyBankShiten setter.
        Select Case TypeDataSetId
            Case "NkyBankShitenData"
                Return m_NkyBankShitenData
            Case "NkyShiyouBankData"
                Return m_NkyShiyouBankData
        End Select

        ' Any other ID, including Nothing, falls through to here, so callers must check the result
        ' for Nothing.
        Return Nothing
    End Function

    ''' <summary>
    ''' 終了処理
    ''' </summary>
    Public Sub Dispose()
        ' Both fields must be non-Nothing when this runs; if the first is Nothing, the call throws
        ' NullReferenceException before the second dataset is disposed.
        m_NkyShiyouBankData.Dispose()
        m_NkyBankShitenData.Dispose()
    End Sub
#End Region

End Class
