' Holds the datasets returned to the pension-record entry menu screens and disposes them. Most of
' the datasets are created along with the object. The municipality set and the postal-code ward
' lookup result start as Nothing and are filled only through their property setters. Callers read
' the datasets through typed properties, or by type name through FindDataset. Dispose releases
' whatever instances the fields hold when it runs.
Option Explicit On
Imports System
Imports Jalnorex.Ixvorio.Framework.Data
Imports System.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

#Region "NkyMenuResultDataクラス定義"
''' <summary>年金記録入力系のメニューの画面結果データ</summary>
<ClassVersionAttribute("11.3.0")> _
Public Class NkyMenuResultData
    Inherits ResultData
    Implements IDisposable

#Region "メンバ変数"
    ''' <summary>コモンの項目作成者データ</summary>
    Private komonsakiInfoData As New CmmKomonsakiInfoData
    ''' <summary>コモンの前項目作成者データ</summary>
    Private zenKomonsakiInfoData As New CmmKomonsakiInfoData
    ''' <summary>コモンの前前項目作成者データ</summary>
    Private zenzenKomonsakiInfoData As New CmmKomonsakiInfoData
    ''' <summary>NKYの給与支給日テーブルデータ</summary>
    Private kyuyoShikyubiData As New NkyKyuyoShikyubiData
    ''' <summary>NKYの基礎情報画面用データ</summary>
    Private basicInfoData As New NkyBasicInfoData
    ''' <summary>NKYの市町村</summary>
    Private _NkyShichosonData As NkyShichosonData
    ''' <summary>NKYの郵便番号から行政区を検索した結果</summary>
    Private _CheckGyoseikuResultData As DataSet
    ''' <summary>NKYの共通都道府県テーブルデータ</summary>
    Private commonTodofukenData As New NkyCommonTodofukenData
    ''' <summary>NKYの保険テーブルデータ</summary>
    Private hokenData As New NkyHokenData
    ''' <summary>NKYの料率テーブルデータ</summary>
    Private ryoritsuData As New NkyRyoritsuData
#End Region

#Region "Publicプロシージャ"
    ''' <summary>パラメータのtypeDataSetIDに応じたデータセットを返します</summary>
    ''' <remarks>パラメータのtypeDataSetIDに一致する値がメソッド内にない場合、Nothingを返します</remarks>
    Public Function FindDataset(ByVal TypeDataSetId As String) As System.Data.DataSet
        ' Ids are matched as whole strings against dataset type names, and only six of the held
        ' datasets can be reached here. The previous creator sets, the municipality set and the
        ' ward lookup result can be read only through their properties. For example,
        ' "NkyHokenData" returns the insurance table set, while "NkyShichosonData" falls to Case
        ' Else.
        Select Case TypeDataSetId
            ' This id always gives the current creator set, never the previous one or the one
            ' before it, even though all three have the same type.
            Case "CmmKomonsakiInfoData"
                'コモンの項目作成者データ
                Return Me.komonsakiInfoData
            Case "NkyKyuyoShikyubiData"
                'NKYの給与支給日データ
                Return Me.kyuyoShikyubiData
            Case "NkyBasicInfoData"
                'NKYの基礎画面情報データ
                Return Me.basicInfoData
            Case "NkyCommonTodofukenData"
                'NKYの共通都道府県テーブルデータ
                Return Me.commonTodofukenData
            Case "NkyHokenData"
                'NKYの保険テーブルデータ
                Return Me.hokenData
            Case "NkyRyoritsuData"
                'NKYの料率テーブルデータ
                Return Me.ryoritsuData
            ' No Return runs on this path, so the caller gets the function's default value.
            Case Else
                '上記のどれでもない
                'Nothing を返します
        End Select
    End Function
#End Region

#Region "IDisposable Support"
    ''' <summary>
    ''' Disposes every held dataset in field order. The eagerly created fields are called without a
    ''' Nothing check, so this relies on their field initializers, or a later setter, having left an
    ''' instance in each.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Me.komonsakiInfoData.Dispose()
        Me.zenKomonsakiInfoData.Dispose()
        Me.zenzenKomonsakiInfoData.Dispose()
        Me.kyuyoShikyubiData.Dispose()
        Me.basicInfoData.Dispose()
        ' This set and the municipality set below start as Nothing and are assigned only from
        ' outside, so each is checked before it is disposed.
        If Me.CheckGyoseikuResultData IsNot Nothing Then
            Me.CheckGyoseikuResultData.Dispose()
        End If

        If Me.NkyShichosonData IsNot Nothing Then
            Me.NkyShichosonData.Dispose()
        End If
        Me.commonTodofukenData.Dispose()
        Me.hokenData.Dispose()
        Me.ryoritsuData.Dispose()
    End Sub
#End Region

#Region "プロパティ"
    ''' <summary>コモンの項目作成者データセットを取得・設定します</summary>
    Public Property CmmKomonsakiInfoData() As CmmKomonsakiInfoData
        Get
            ' Returns the held instance itself, so changes the caller makes to it show up in this
            ' result and are disposed with it.
            Return Me.komonsakiInfoData
        End Get
        Set(ByVal value As CmmKomonsakiInfoData)
            ' Replacing the set does not dispose the instance it held before. Only the instance
            ' held when Dispose runs is released.
            Me.komonsakiInfoData = value
        End Set
    End Property
    ''' <summary>コモンの前項目作成者データセットを取得・設定します</summary>
    Public Property CmmZenKomonsakiInfoData() As CmmKomonsakiInfoData
        Get
            Return Me.zenKomonsakiInfoData
        End Get
        Set(ByVal value As CmmKomonsakiInfoData)
            Me.zenKomonsakiInfoData = value
        End Set
    End Property
    ''' <summary>コモンの前前項目作成者データセットを取得・設定します</summary>
    Public Property CmmZenZenKomonsakiInfoData() As CmmKomonsakiInfoData
        Get
            Return Me.zenzenKomonsakiInfoData
        End Get
        Set(ByVal value As CmmKomonsakiInfoData)
            Me.zenzenKomonsakiInfoData = value
        End Set
    End Property
    ''' <summary>NKYの給与支給日テーブルデータセットを取得,設定する</summary>
    Public Property NkyKyuyoShikyubiData() As NkyKyuyoShikyubiData
        Get
            Return Me.kyuyoShikyubiData
        End Get
        Set(ByVal value As NkyKyuyoShikyubiData)
            Me.kyuyoShikyubiData = value
        End Set
    End Property
    ''' <summary>NKYの基礎画面情報データセットを取得,設定する</summary>
    Public Property NkyBasicInfoData() As NkyBasicInfoData
        Get
            Return Me.basicInfoData
        End Get
        Set(ByVal value As NkyBasicInfoData)
            Me.basicInfoData = value
        End Set
    End Property
    ''' <summary>NKYの市町村データセットを取得,設定します</summary>
    Public Property NkyShichosonData() As NkyShichosonData
        Get
            Return Me._NkyShichosonData
        End Get
        Set(ByVal value As NkyShichosonData)
            ' This can stay Nothing, and Dispose skips it in that case.
            Me._NkyShichosonData = value
        End Set
    End Property
    ''' <summary>NKYの郵便番号から行政区を検索した結果データセット</summary>
    Public Property CheckGyoseikuResultData() As DataSet
        Get
            Return Me._CheckGyoseikuResultData
        End Get
        Set(ByVal value As DataSet)
            ' Any DataSet can be stored here, not only a typed one, and FindDataset has no id that
            ' returns it.
            Me._CheckGyoseikuResultData = value
        End Set
    End Property
    ''' <summary>NKYの共通都道府県データセットを取得,設定する</summary>
    Public Property NkyCommonTodofukenData() As NkyCommonTodofukenData
        Get
            Return Me.commonTodofukenData
        End Get
        Set(ByVal value As NkyCommonTodofukenData)
            Me.commonTodofukenData = value
        End Set
    End Property
    ''' <summary>NKYの保険データセットを取得,設定する</summary>
    Public Property NkyHokenData() As NkyHokenData
        Get
            Return Me.hokenData
        End Get
        Set(ByVal value As NkyHokenData)
            Me.hokenData = value
        End Set
    End Property
    ''' <summary>NKYの料率データセットを取得,設定する</summary>
    Public Property NkyRyoritsuData() As NkyRyoritsuData
        Get
            Return Me.ryoritsuData
        End Get
        Set(ByVal value As NkyRyoritsuData)
            Me.ryoritsuData = value
        End Set
    End Property
#End Region
End Class
#End Region
