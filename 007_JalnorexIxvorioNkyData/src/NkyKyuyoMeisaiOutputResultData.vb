' Holds the data gathered for pay-slip output: payment-date data, output style, money-denomination
' data, basic info, an employment-category DataSet, a DataSet for printing and a count DataSet.
' Callers fill and read these through plain properties. FindDataset returns four of them by a
' string ID, and Dispose releases all seven when the result is finished with.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

'*****************************************************************
'   機能：給与明細出力結果データ
'   備考：
'       
'*****************************************************************
<ClassVersionAttribute("1.0.47")> _
Public Class NkyKyuyoMeisaiOutputResultData
    Inherits Framework.Data.ResultData


#Region "プロパティ"
    ''' <summary>
    ''' All six backing fields start as fresh instances, as does the auto-property
    ''' NkyKyuyoMeisaiCnt, so a getter returns a usable empty object unless a setter has stored
    ''' Nothing.
    ''' </summary>
    Private m_NkyKyuyoShikyubiData As NkyKyuyoShikyubiData = New NkyKyuyoShikyubiData
    Private m_KoyoukbnInfo As DataSet = New DataSet
    Private m_NkyOutputStyleData As NkyOutputStyleData = New NkyOutputStyleData
    Private m_KyuyoInfoDataForPrint As DataSet = New DataSet
    Private m_NkyKinshuData As NkyKinshuData = New NkyKinshuData
    Private m_NkyBasicInfoData As NkyBasicInfoData = New NkyBasicInfoData

    ''' <summary>
    ''' 給与支払日データ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property NkyKyuyoShikyubiData() As NkyKyuyoShikyubiData
        Get
            Return m_NkyKyuyoShikyubiData
        End Get
        Set(ByVal value As NkyKyuyoShikyubiData)
            ' The setter keeps the given reference and does not dispose the instance it replaces,
            ' so the caller must dispose the old one.
            m_NkyKyuyoShikyubiData = value
        End Set
    End Property

    Public Property KoyoukbnInfo() As DataSet
        Get
            Return m_KoyoukbnInfo
        End Get
        Set(ByVal value As DataSet)
            m_KoyoukbnInfo = value
        End Set
    End Property
    Public Property NkyOutputStyleData() As NkyOutputStyleData
        Get
            Return m_NkyOutputStyleData
        End Get
        Set(ByVal value As NkyOutputStyleData)
            m_NkyOutputStyleData = value
        End Set
    End Property

    ''' <summary>
    ''' 給与情報データセットプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property KyuyoInfoDataForPrint() As DataSet
        Get
            Return m_KyuyoInfoDataForPrint
        End Get
        Set(ByVal value As DataSet)
            m_KyuyoInfoDataForPrint = value
        End Set
    End Property
    ''' <summary>
    ''' 控除集計集計・差引計集計結果データプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property NkyKinshuData() As NkyKinshuData
        Get
            Return m_NkyKinshuData
        End Get
        Set(ByVal value As NkyKinshuData)
            m_NkyKinshuData = value
        End Set
    End Property
    Public Property NkyBasicInfoData() As NkyBasicInfoData
        Get
            Return m_NkyBasicInfoData
        End Get
        Set(ByVal value As NkyBasicInfoData)
            m_NkyBasicInfoData = value
        End Set
    End Property
    ''' <summary>
    ''' 給与明細件数
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property NkyKyuyoMeisaiCnt As DataSet = New DataSet
#End Region

#Region "公開メソッド"

#Region "データ取得"

    ''' <summary>
    ''' データセットを取得する
    ''' </summary>
    ''' <param name="TypeDataSetId">データセットID</param>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function FindDataset(ByVal TypeDataSetId As String) As DataSet
        ' The IDs are the type names of the held objects. KoyoukbnInfo, KyuyoInfoDataForPrint and
        ' NkyKyuyoMeisaiCnt have no ID here, so FindDataset("KoyoukbnInfo") falls to Case Else and
        ' returns Nothing.
        Select Case TypeDataSetId
            Case "NkyKyuyoShikyubiData"
                Return m_NkyKyuyoShikyubiData
            Case "NkyOutputStyleData"
                Return m_NkyOutputStyleData
            Case "NkyKinshuData"
                Return m_NkyKinshuData
            Case "NkyBasicInfoData"
                Return m_NkyBasicInfoData
            ' An unrecognised ID gives Nothing rather than an error, so callers must check the
            ' result before using it.
            Case Else
                Return Nothing
        End Select

    End Function

#End Region

#Region "ディスポーザブル"

    ''' <summary>
    ''' Each held object is disposed in declaration order with no null check, so every property must
    ''' still refer to an object when this runs. None of the instances should be used afterwards.
    ''' </summary>
    Public Sub Dispose()
        m_NkyKyuyoShikyubiData.Dispose()
        m_KoyoukbnInfo.Dispose()
        m_NkyOutputStyleData.Dispose()
        m_KyuyoInfoDataForPrint.Dispose()
        m_NkyKinshuData.Dispose()
        m_NkyBasicInfoData.Dispose()
        ' The count DataSet has no named backing field, so it is reached through its
        ' auto-property.
        NkyKyuyoMeisaiCnt.Dispose()
    End Sub

#End Region

#End Region

End Class
