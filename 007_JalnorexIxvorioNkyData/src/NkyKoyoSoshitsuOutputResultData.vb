' Bundles two typed data sets and one untyped DataSet for one output run. Each is created empty at
' construction and replaceable through a property whose setter stores the value as given.
' FindDataset resolves only the two typed sets, by class-name id. Dispose releases all three in
' field order.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 退職者雇用喪失届結果クラス
''' </summary>
<ClassVersionAttribute("1.0.0")> _
Public Class NkyKoyoSoshitsuOutputResultData
    Inherits Framework.Data.ResultData
#Region " 変数宣言 "

    ''' <summary>出力書式</summary>
    Private nkyOutputStyle As New NkyOutputStyleData
    ''' <summary>
    ''' Untyped DataSet with no tables at construction. It has no FindDataset id, so it is reached
    ''' only through NkyShainAndnkyShainHokenData.
    ''' </summary>
    Private nkyShainAndnkyShainHoken As New System.Data.DataSet
    ''' <summary>主務先情報</summary>
    Private cmmKomonsakiInfo As New CmmKomonsakiInfoData

#End Region

#Region " コンストラクタ "
#End Region

#Region " プロパティ "

    ''' <summary>
    ''' 出力書式データプロパティ
    ''' </summary>
    Public Property NkyOutputStyleData() As NkyOutputStyleData
        Get
            Return Me.nkyOutputStyle
        End Get
        Set(ByVal value As NkyOutputStyleData)
            Me.nkyOutputStyle = CType(value, NkyOutputStyleData)
        End Set
    End Property
    ''' <summary>
    ''' 喪失者（会社保険）情報
    ''' </summary>
    Public Property NkyShainAndnkyShainHokenData() As System.Data.DataSet
        Get
            Return Me.nkyShainAndnkyShainHoken
        End Get
        Set(ByVal value As System.Data.DataSet)
            Me.nkyShainAndnkyShainHoken = CType(value, System.Data.DataSet)
        End Set
    End Property

    ''' <summary>
    ''' 主務先情報データプロパティ
    ''' </summary>
    Public Property CmmKomonsakiInfoData() As CmmKomonsakiInfoData
        Get
            Return Me.cmmKomonsakiInfo
        End Get
        Set(ByVal value As CmmKomonsakiInfoData)
            Me.cmmKomonsakiInfo = CType(value, CmmKomonsakiInfoData)
        End Set
    End Property


#End Region
    ''' ------------------------------------------------------------
    ''' <summary>
    ''' 指定されたIDのデータセットを返す
    ''' </summary>
    ''' <param name="TypeDataSetId">検索したい型（データセットの）のClass名</param>
    ''' <returns>一致したデータセットIDの場合に返す</returns>
    ''' -------------------------------------------------------------
    Public Function FindDataset(ByVal TypeDataSetId As String) As System.Data.DataSet
        ' Ids match the class names, not the field names. For example, "CmmKomonsakiInfoData"
        ' returns cmmKomonsakiInfo, which is also what the CmmKomonsakiInfoData property returns.
        ' Unknown text or Nothing falls to Case Else and returns Nothing.
        Select Case TypeDataSetId
            Case "NkyOutputStyleData"
                Return nkyOutputStyle
            Case "CmmKomonsakiInfoData"
                Return cmmKomonsakiInfo
            Case Else
                Return Nothing
        End Select
    End Function

#Region " デストラクタ "

    ''' ------------------------------------------------------------
    ''' <summary>
    ''' デストラクタ
    ''' </summary>
    ''' ------------------------------------------------------------
    Public Sub Dispose()
        ' DisposeするメソッドはDataSetなので、プロパティから呼ぶ必要がある
        Me.nkyOutputStyle.Dispose()
        ' If a setter replaced a field with Nothing, its call throws NullReferenceException here
        ' and the fields after it are left undisposed.
        Me.nkyShainAndnkyShainHoken.Dispose()
        Me.cmmKomonsakiInfo.Dispose()
    End Sub

#End Region

End Class
