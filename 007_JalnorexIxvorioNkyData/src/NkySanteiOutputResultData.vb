' Bundles nine DataSet-based holders used to build a report and exposes each through a property
' and through a string-keyed lookup. Every holder starts as a new, empty instance, so property
' reads never see Nothing unless a caller assigns it. FindDataset maps a type-name key to the
' matching holder, letting generic code fetch a set by name. Dispose releases all nine in turn.
Option Explicit On
Option Strict On

Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data

''' <summary>酸定帳票作成処理用結果データ</summary>
<ClassVersion("12.1.0")> _
Public Class NkySanteiOutputResultData
    Inherits Jalnorex.Ixvorio.Framework.Data.ResultData

    ''' <summary>給与項目出力スタイルデータ保持オブジェクト</summary>
    Private m_NkyOutputStyleData As New NkyOutputStyleData
    ''' <summary>照会先情報データ保持オブジェクト</summary>
    Private m_CmmKomonsakiInfoData As New CmmKomonsakiInfoData
    ''' <summary>社保算定ログデータ保持オブジェクト</summary>
    Private m_NkyShahoSanteiData As New NkyShahoSanteiData
    ''' <summary>保険データ保持オブジェクト</summary>
    Private m_NkyHokenData As New NkyHokenData
    ''' <summary>基本情報データ保持オブジェクト</summary>
    Private m_NkyBasicInfoData As New NkyBasicInfoData
    ''' <summary>事業所データ保持オブジェクト</summary>
    Private m_NkyJigyoshoData As New NkyJigyoshoData
    ''' <summary>給与支給日データ保持オブジェクト</summary>
    Private m_KyuyoShikyubiData As New NkyKyuyoShikyubiData

    ''' <summary>
    ''' Employee info and insurance holders, also reachable through FindDataset by their type names.
    ''' </summary>
    Private _ShainInfoData As New NkyShainInfoData
    Private _ShainHokenData As New NkyShainHokenData
    ''' <summary>
    ''' 給与項目出力スタイルデータ保持オブジェクト
    ''' </summary>
    Public Property OutputStyleData() As NkyOutputStyleData
        Get
            OutputStyleData = Me.m_NkyOutputStyleData
        End Get
        Set(ByVal value As NkyOutputStyleData)
            ' Replacing a holder does not dispose the old one. From then on, the new object is
            ' what FindDataset and Dispose see.
            Me.m_NkyOutputStyleData = value
        End Set
    End Property

    ''' <summary>
    ''' 照会先情報データ保持オブジェクト
    ''' </summary>
    Public Property KomonsakiInfoData() As CmmKomonsakiInfoData
        Get
            KomonsakiInfoData = Me.m_CmmKomonsakiInfoData
        End Get
        Set(ByVal value As CmmKomonsakiInfoData)
            Me.m_CmmKomonsakiInfoData = value
        End Set
    End Property

    ''' <summary>
    ''' 社保算定ログデータ保持オブジェクト
    ''' </summary>
    Public Property ShahoSanteiData() As NkyShahoSanteiData
        Get
            ShahoSanteiData = Me.m_NkyShahoSanteiData
        End Get
        Set(ByVal value As NkyShahoSanteiData)
            Me.m_NkyShahoSanteiData = value
        End Set
    End Property

    ''' <summary>
    ''' 保険データ保持オブジェクト
    ''' </summary>
    Public Property HokenData() As NkyHokenData
        Get
            HokenData = Me.m_NkyHokenData
        End Get
        Set(ByVal value As NkyHokenData)
            Me.m_NkyHokenData = value
        End Set
    End Property

    ''' <summary>
    ''' 基本情報データ保持オブジェクト
    ''' </summary>
    Public Property BasicInfoData() As NkyBasicInfoData
        Get
            BasicInfoData = Me.m_NkyBasicInfoData
        End Get
        Set(ByVal value As NkyBasicInfoData)
            Me.m_NkyBasicInfoData = value
        End Set
    End Property

    ''' <summary>
    ''' 事業所データ保持オブジェクト
    ''' </summary>
    Public Property JigyosyoData() As NkyJigyoshoData
        Get
            Return Me.m_NkyJigyoshoData
        End Get
        Set(ByVal value As NkyJigyoshoData)
            Me.m_NkyJigyoshoData = value
        End Set
    End Property

    ''' <summary>
    ''' 給与支給日データ保持オブジェクト
    ''' </summary>
    Public Property KyuyoShikyubiData() As NkyKyuyoShikyubiData
        Get
            Return Me.m_KyuyoShikyubiData
        End Get
        Set(ByVal value As NkyKyuyoShikyubiData)
            Me.m_KyuyoShikyubiData = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the same instance FindDataset gives for the key NkyShainInfoData.
    ''' </summary>
    Public Property ShainInfoData() As NkyShainInfoData
        Get
            Return Me._ShainInfoData
        End Get
        Set(ByVal value As NkyShainInfoData)
            Me._ShainInfoData = value
        End Set
    End Property

    Public Property ShainHokenData() As NkyShainHokenData
        Get
            Return Me._ShainHokenData
        End Get
        Set(ByVal value As NkyShainHokenData)
            Me._ShainHokenData = value
        End Set
    End Property

    ''' <summary>
    ''' Looks up a holder by its type name and returns it as DataSet. An unlisted key returns
    ''' Nothing, which callers must check.
    ''' </summary>
    Public Function FindDataset(ByVal TypeDataSetId As String) As DataSet

        ' Keys are type names, not property names: FindDataset("NkyHokenData") returns
        ' m_NkyHokenData, while FindDataset("HokenData") falls to Case Else and returns Nothing.
        Select Case TypeDataSetId
            Case "NkyOutputStyleData" : Return Me.m_NkyOutputStyleData
            Case "CmmKomonsakiInfoData" : Return Me.m_CmmKomonsakiInfoData
            Case "NkyShahoSanteiData" : Return Me.m_NkyShahoSanteiData
            Case "NkyHokenData" : Return Me.m_NkyHokenData
            Case "NkyBasicInfoData" : Return Me.m_NkyBasicInfoData
            Case "NkyJigyoshoData" : Return Me.m_NkyJigyoshoData
            ' The key NkyKyuyoShikyubiData maps to the field m_KyuyoShikyubiData, whose name lacks
            ' the Nky prefix.
            Case "NkyKyuyoShikyubiData" : Return Me.m_KyuyoShikyubiData
            ' These two go through the property getters, which return the same fields, so the
            ' result matches a direct field read.
            Case "NkyShainInfoData" : Return Me.ShainInfoData
            Case "NkyShainHokenData" : Return Me.ShainHokenData
            Case Else : Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' リソースの解放
    ''' </summary>
    Public Sub Dispose()
        ' Disposes in declaration order. A holder set to Nothing makes this throw
        ' NullReferenceException and leaves the later holders undisposed.
        Me.m_NkyOutputStyleData.Dispose()
        Me.m_CmmKomonsakiInfoData.Dispose()
        Me.m_NkyShahoSanteiData.Dispose()
        Me.m_NkyHokenData.Dispose()
        Me.m_NkyBasicInfoData.Dispose()
        Me.m_NkyJigyoshoData.Dispose()
        Me.m_KyuyoShikyubiData.Dispose()
        ' Reads through the properties, so whatever instance was last assigned is the one
        ' disposed.
        Me.ShainInfoData.Dispose()
        Me.ShainHokenData.Dispose()
    End Sub
End Class
