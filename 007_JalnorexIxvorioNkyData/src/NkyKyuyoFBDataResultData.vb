' Bundles the data sets for one salary transfer-data result (pay date, pay statement, transfer
' bank, output form style, a print set and a fund-transfer-provider set) into a single ResultData
' object. Callers read or replace each set through its property. FindDataset fetches four of them
' by an identifier string, and Dispose releases all of them together. Every field except the
' provider set starts as a new empty instance, so callers can fill it without creating it first.
Option Strict On

Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data

<ClassVersionAttribute("1.0.0")> _
Public Class NkyKyuyoFBDataResultData
  Inherits ResultData

#Region "フィールド"

  '給与支給日データ
  Private m_NkyKyuyoShikyubiData As New NkyKyuyoShikyubiData()

  '給与明細データ
  Private m_NkyKyuyoMeisaiData As New NkyKyuyoMeisaiData()

  '振込銀行データ
  Private m_NkyFurikomiBankData As New NkyFurikomiBankData()

  '出力帳票スタイルマスタデータ
  Private m_NkyOutputStyleData As New NkyOutputStyleData()

  Private m_KyuyoFBDataForPrint As New DataSet()

  '資金移動業者データ
  Private _ShikinIdogGyoshaData As DataSet

#End Region

#Region "プロパティ"

  Public Property KyuyoShikyubiData() As NkyKyuyoShikyubiData
    Get
      Return m_NkyKyuyoShikyubiData
    End Get
    Set(ByVal Value As NkyKyuyoShikyubiData)
      m_NkyKyuyoShikyubiData = Value
    End Set
  End Property

  Public Property KyuyoMeisaiData() As NkyKyuyoMeisaiData
    Get
      Return m_NkyKyuyoMeisaiData
    End Get
    Set(ByVal nkyKyuyoMeisaiData As NkyKyuyoMeisaiData)
      m_NkyKyuyoMeisaiData = nkyKyuyoMeisaiData
    End Set
  End Property

  Public Property FurikomiBankData() As NkyFurikomiBankData
    Get
      Return m_NkyFurikomiBankData
    End Get
    Set(ByVal nkyFurikomiBankData As NkyFurikomiBankData)
      m_NkyFurikomiBankData = nkyFurikomiBankData
    End Set
  End Property

  Public Property ShikinIdogGyoshaData() As DataSet
    Get
      Return Me._ShikinIdogGyoshaData
    End Get
    Set(ByVal Value As DataSet)
      Me._ShikinIdogGyoshaData = Value
    End Set
  End Property


  Public Property OutputStyleData() As NkyOutputStyleData
    Get
      Return m_NkyOutputStyleData
    End Get
    Set(ByVal autkyOutputStyleData As NkyOutputStyleData)
      m_NkyOutputStyleData = autkyOutputStyleData
    End Set
  End Property

  Public Property KyuyoFBDataForPrint() As DataSet
    Get
      Return m_KyuyoFBDataForPrint
    End Get
    Set(ByVal KyuyoFBDataForPrint As DataSet)
      m_KyuyoFBDataForPrint = KyuyoFBDataForPrint
    End Set
  End Property

#End Region

#Region "メソッド(パブリック)"

  ''' <summary>
  ''' Each identifier maps to its field. Returning these typed sets as DataSet works under Option
  ''' Strict, so each type derives from DataSet. Any other string gives Nothing: for example,
  ''' "NkyKyuyoFBDataForPrint" and the provider set have no case here.
  ''' </summary>
  Public Function FindDataset(ByVal TypeDataSetId As String) As DataSet
    Select Case TypeDataSetId
      Case "NkyKyuyoShikyubiData"
        Return Me.m_NkyKyuyoShikyubiData

      Case "NkyKyuyoMeisaiData"
        Return Me.m_NkyKyuyoMeisaiData

      Case "NkyFurikomiBankData"
        Return Me.m_NkyFurikomiBankData

      Case "NkyOutputStyleData"
        Return Me.m_NkyOutputStyleData

    End Select

    Return Nothing
  End Function

  ''' <summary>
  ''' Disposes every held set, including any set through the setters. Only the provider set is
  ''' checked for Nothing, because it alone has no initial instance.
  ''' </summary>
  Public Overloads Sub Dispose()

    Me.m_NkyKyuyoShikyubiData.Dispose()
    Me.m_NkyKyuyoMeisaiData.Dispose()
    Me.m_NkyFurikomiBankData.Dispose()
    If Not Me.ShikinIdogGyoshaData Is Nothing Then
      Me.ShikinIdogGyoshaData.Dispose()
    End If
    Me.m_NkyOutputStyleData.Dispose()
    Me.m_KyuyoFBDataForPrint.Dispose()

  End Sub

#End Region

End Class
