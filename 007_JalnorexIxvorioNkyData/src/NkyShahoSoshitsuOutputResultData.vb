' Bundles an output-style set, a DataSet of print rows, a client-info set, and establishment and
' insurance sets for one report run. Unlike NkyShahoShutokuOutputResultData it has no Inherits
' clause, so it derives only from Object. The constructor fills each field with an empty instance.
' FindDataset resolves only two of them by name, and Dispose releases all five.
Option Strict Off
Option Explicit On 

Imports System.Data
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 社会保険総失帳票出力の帳票データクラス
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("1.0.13")> _
Public Class NkyShahoSoshitsuOutputResultData

#Region "メンバー変数"

    Private nkyOutputStyleDataField As NkyOutputStyleData
    Private listDataForPrintField As DataSet
    Private cmmKomonsakiInfoDataField As CmmKomonsakiInfoData
    Private nkyJigyoshoData As NkyJigyoshoData
    Private nkyHokenData As NkyHokenData

#End Region

#Region "プロパティ"

    Public Property NkyOutputStyleData() As NkyOutputStyleData
        Get
            Return Me.nkyOutputStyleDataField
        End Get
        Set(ByVal value As NkyOutputStyleData)
            Me.nkyOutputStyleDataField = value
        End Set
    End Property

    Public Property ListDataForPrint() As DataSet
        Get
            Return Me.listDataForPrintField
        End Get
        Set(ByVal value As DataSet)
            Me.listDataForPrintField = value
        End Set
    End Property

    Public Property CmmKomonsakiInfoData() As CmmKomonsakiInfoData
        Get
            Return Me.cmmKomonsakiInfoDataField
        End Get
        Set(ByVal value As CmmKomonsakiInfoData)
            Me.cmmKomonsakiInfoDataField = value
        End Set
    End Property
    Public Property JigyosyoData As NkyJigyoshoData
        Get
            Return nkyJigyoshoData
        End Get
        Set(ByVal value As NkyJigyoshoData)
            nkyJigyoshoData = value
        End Set
    End Property
    Public Property hokenDdata As NkyHokenData
        Get
            Return nkyHokenData
        End Get
        Set(ByVal value As NkyHokenData)
            nkyHokenData = value
        End Set
    End Property
#End Region

#Region "デフォルトコンストラクタ"
    Public Sub New()
        Me.nkyOutputStyleDataField = New NkyOutputStyleData
        Me.listDataForPrintField = New DataSet
        Me.cmmKomonsakiInfoDataField = New CmmKomonsakiInfoData
        Me.nkyJigyoshoData = New NkyJigyoshoData
        Me.nkyHokenData = New NkyHokenData
    End Sub
#End Region


    Public Function FindDataset(ByVal TypeDataSetId As String) As DataSet
        ' Only "NkyJigyoshoData" and "NkyHokenData" resolve, matched exactly and case-sensitively.
        ' Any other string, including the names of the other three held sets, falls to Case Else
        ' and returns Nothing.
        Select Case TypeDataSetId
            Case "NkyJigyoshoData"
                Return nkyJigyoshoData
            Case "NkyHokenData"
                Return nkyHokenData
            Case Else
                Return Nothing
        End Select
    End Function

    Public Sub Dispose()
        ' Disposes in declaration order. If a setter stored Nothing in any field, the call throws
        ' at that field and the fields after it stay undisposed.
        Me.nkyOutputStyleDataField.Dispose()
        Me.listDataForPrintField.Dispose()
        Me.cmmKomonsakiInfoDataField.Dispose()
        Me.nkyJigyoshoData.Dispose()
        Me.nkyHokenData.Dispose()
    End Sub
End Class
