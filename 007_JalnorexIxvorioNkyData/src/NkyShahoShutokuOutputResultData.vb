' Bundles five datasets that a caller fills and then reads back: an output-style set, a
' client-info set exposed as bank data, a plain DataSet for printing, and establishment and
' insurance sets. The constructor gives each field an empty instance, so lookups and disposal work
' before anything has been assigned. FindDataset maps a type-name string to four of the held sets.
' Dispose releases all five, so it belongs after the caller has finished reading them.
Option Strict Off
Option Explicit On 

Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' Inherits ResultData, so an instance can be passed anywhere that base type is expected, with the
''' members below adding the report-specific sets.
''' </summary>
<ClassVersionAttribute("1.0.13")> _
Public Class NkyShahoShutokuOutputResultData
    Inherits ResultData

#Region "メンバー変数"
    Private dataNkyOutputStyleData As NkyOutputStyleData
    Private infoCmmKomonsakiInfoData As CmmKomonsakiInfoData
    ''' <summary>
    ''' Untyped DataSet for print output. FindDataset has no id for it, so it is reached only
    ''' through NkyShahoShutokuOutputDataForPrint.
    ''' </summary>
    Private printNkyShahoShutokuOutputDataForPrint As Global.System.Data.DataSet
    Private nkyJigyoshoData As NkyJigyoshoData
    Private nkyHokenData As NkyHokenData
#End Region

#Region "プロパティ"
    ''' <summary>
    ''' 出力方法データ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property OutputStyleData() As NkyOutputStyleData
        Get
            Return dataNkyOutputStyleData
        End Get
        Set(ByVal value As NkyOutputStyleData)
            dataNkyOutputStyleData = value
        End Set
    End Property

    ''' <summary>
    ''' 複合帳票の振込銀行情報
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property FurikomiBankData() As CmmKomonsakiInfoData
        Get
            Return infoCmmKomonsakiInfoData
        End Get
        Set(ByVal value As CmmKomonsakiInfoData)
            infoCmmKomonsakiInfoData = value
        End Set
    End Property

    ''' <summary>
    ''' 社会保険資格取得届出用印刷データ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property NkyShahoShutokuOutputDataForPrint() As Global.System.Data.DataSet
        Get
            Return printNkyShahoShutokuOutputDataForPrint
        End Get
        Set(ByVal value As Global.System.Data.DataSet)
            printNkyShahoShutokuOutputDataForPrint = value
        End Set
    End Property
    ''' <summary>
    ''' Setters store whatever they are given, including Nothing. That would make the matching
    ''' FindDataset branch return Nothing and make Dispose throw.
    ''' </summary>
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
        Me.dataNkyOutputStyleData = New NkyOutputStyleData
        Me.infoCmmKomonsakiInfoData = New CmmKomonsakiInfoData
        Me.printNkyShahoShutokuOutputDataForPrint = New Global.System.Data.DataSet
        Me.nkyJigyoshoData = New NkyJigyoshoData
        Me.nkyHokenData = New NkyHokenData
    End Sub
#End Region

#Region "メソッド"
    Public Function FindDataset(ByVal TypeDataSetId As String) As Global.System.Data.DataSet
        ' Matching is exact and case-sensitive under the default binary comparison. "NkyHokenData"
        ' returns the insurance set, while "nkyhokendata" or an unknown id falls to Case Else and
        ' yields Nothing, so callers must check the result.
        Select Case TypeDataSetId
            Case "NkyOutputStyleData"
                Return Me.dataNkyOutputStyleData
            Case "CmmKomonsakiInfoData"
                Return Me.infoCmmKomonsakiInfoData
            Case "NkyJigyoshoData"
                Return nkyJigyoshoData
            Case "NkyHokenData"
                Return nkyHokenData
            Case Else
                Return Nothing
        End Select
    End Function

    Public Sub Dispose()
        Me.dataNkyOutputStyleData.Dispose()
        Me.infoCmmKomonsakiInfoData.Dispose()
        Me.printNkyShahoShutokuOutputDataForPrint.Dispose()
        Me.nkyJigyoshoData.Dispose()
        Me.nkyHokenData.Dispose()
    End Sub
#End Region


End Class
