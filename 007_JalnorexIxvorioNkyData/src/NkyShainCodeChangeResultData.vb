' Carries the state of an employee-code change. It holds five datasets for employee, position,
' department, establishment and basic information, the codes before and after the change, and a
' flag and a user context for linked year-end processing. The constructor creates the five
' datasets empty but leaves the user context Nothing, so a caller must set it before anything
' reads it. FindDataset resolves each of the five datasets by its type name, and Dispose releases
' those five but not the user context.
Option Strict Off
Option Explicit On 

Imports System.Data
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 社員情報の社員コード変更時の処理に関するデータ
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("1.0.0")> _
Public Class NkyShainCodeChangeResultData
    Inherits ResultData

#Region "メンバー変数"

    ''' <summary>
    ''' Each of these five fields is created by the constructor and can be reached both through its
    ''' property and through FindDataset.
    ''' </summary>
    Private nkyShainInfo As NkyShainInfoData
    Private nkyYakushoku As NkyYakushokuData
    Private nkyBuka As NkyBukaData
    Private nkyJigyosho As NkyJigyoshoData
    Private nkyBasicInfo As NkyBasicInfoData
 
#End Region

#Region "プロパティ"
    ''' <summary>
    ''' 社員情報データセット
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    Public Property NkyShainInfoData() As NkyShainInfoData
        Get
            Return nkyShainInfo
        End Get
        Set(ByVal value As NkyShainInfoData)
            Me.nkyShainInfo = value
        End Set
    End Property
    ''' <summary>
    ''' 役職データセット
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    Public Property NkyYakushokuData() As NkyYakushokuData
        Get
            Return nkyYakushoku
        End Get
        Set(ByVal value As NkyYakushokuData)
            Me.nkyYakushoku = value
        End Set
    End Property

    ''' <summary>
    ''' 部課データセット
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    Public Property NkyBukaData() As NkyBukaData
        Get
            Return nkyBuka
        End Get
        Set(ByVal value As NkyBukaData)
            Me.nkyBuka = value
        End Set
    End Property

    ''' <summary>
    ''' 事業所データセット
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    Public Property NkyJigyoshoData() As NkyJigyoshoData
        Get
            Return nkyJigyosho
        End Get
        Set(ByVal value As NkyJigyoshoData)
            Me.nkyJigyosho = value
        End Set
    End Property
    ''' <summary>
    ''' 基本情報データセット
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property NkyBasicInfoData() As NkyBasicInfoData
        Get
            Return Me.nkyBasicInfo
        End Get
        Set(ByVal value As NkyBasicInfoData)
            Me.nkyBasicInfo = value
        End Set
    End Property

    ''' <summary>
    ''' 年調連携有処理をしたか判定フラグ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    Public Property NenchoRenkeiYukoFlg() As Boolean
        Get
            Return Me._NenchoRenkeiYukoFlg
        End Get
        Set(ByVal value As Boolean)
            Me._NenchoRenkeiYukoFlg = value
        End Set
    End Property
    ''' <summary>
    ''' Starts False and changes only when a caller sets it, so an untouched instance reports that
    ''' the linked processing did not happen.
    ''' </summary>
    Private _NenchoRenkeiYukoFlg As Boolean = False

    ''' <summary>
    ''' 社員コード（変更前）
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ShainCodeBefore() As String
        Get
            Return Me._ShainCodeBefore
        End Get
        Set(ByVal value As String)
            Me._ShainCodeBefore = value
        End Set
    End Property
    ''' <summary>
    ''' Defaults to an empty string rather than Nothing, so member calls such as Length or Trim on
    ''' an untouched instance do not throw.
    ''' </summary>
    Private _ShainCodeBefore As String = ""

    ''' <summary>
    ''' 社員コード（変更後）
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ShainCodeAfter() As String
        Get
            Return Me._ShainCodeAfter
        End Get
        Set(ByVal value As String)
            Me._ShainCodeAfter = value
        End Set
    End Property
    ''' <summary>
    ''' Same empty-string default as the before code. The class does not check that the two codes
    ''' differ.
    ''' </summary>
    Private _ShainCodeAfter As String = ""

    ''' <summary>
    ''' 年調年税システムへ連携する際に必要なユーザコンテキスト情報
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property NenchoUserContext() As UserContextData
        Get
            Return Me._NenchoUserContext
        End Get
        Set(ByVal value As UserContextData)
            Me._NenchoUserContext = value
        End Set
    End Property
    ''' <summary>
    ''' Left Nothing by the constructor and not touched by Dispose, so disposing this object does
    ''' not release it.
    ''' </summary>
    Private _NenchoUserContext As UserContextData

#End Region

#Region "デフォルトコンストラクタ"

    ''' <summary>
    ''' デフォルトコンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        Me.nkyShainInfo = New NkyShainInfoData
        Me.nkyYakushoku = New NkyYakushokuData
        Me.nkyBuka = New NkyBukaData
        Me.nkyJigyosho = New NkyJigyoshoData
        Me.nkyBasicInfo = New NkyBasicInfoData
    End Sub

#End Region

#Region "メソッド"

    ''' <summary>
    ''' 各DataSetの情報を取得する
    ''' </summary>
    ''' <param name="TypeDataSetId"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function FindDataset(ByVal TypeDataSetId As String) As DataSet
        ' Each case string equals the type name of the field it returns, and matching is exact and
        ' case-sensitive. For example, "NkyBukaData" returns the department set, while "NkyBuka"
        ' or "nkybukadata" falls to Case Else and returns Nothing.
        Select Case TypeDataSetId
            Case "NkyShainInfoData"
                Return Me.nkyShainInfo
            Case "NkyYakushokuData"
                Return Me.nkyYakushoku
            Case "NkyBukaData"
                Return Me.nkyBuka
            Case "NkyJigyoshoData"
                Return Me.nkyJigyosho
            Case "NkyBasicInfoData"
                Return Me.nkyBasicInfo
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' 破棄処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Dispose()
        ' Fields are disposed in declaration order. A field set to Nothing through its property
        ' throws here and leaves the later fields undisposed.
        Me.nkyShainInfo.Dispose()
        Me.nkyYakushoku.Dispose()
        Me.nkyBuka.Dispose()
        Me.nkyJigyosho.Dispose()
        Me.nkyBasicInfo.Dispose()
    End Sub

#End Region

End Class
