' Bundles two typed data sets and one untyped DataSet for one output run, each created empty at
' construction and replaceable through its property. FindDataset resolves only the two typed sets,
' by class-name id, so the untyped set is reachable only through KoyoShutokuOutputDataForPrint.
' Dispose releases all three.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 雇用取得結果クラス
''' </summary>
<ClassVersionAttribute("1.0.0")> _
Public Class NkyKoyoShutokuOutputResultData
    Inherits Framework.Data.ResultData
#Region " 変数宣言 "

    ''' <summary>出力書式データ</summary>
    Private m_NkyOutputStyleData As New NkyOutputStyleData
    ''' <summary>主務先情報データ</summary>
    Private m_CmmKomonsakiInfoData As New CmmKomonsakiInfoData
    ''' <summary>雇用取得：給与分析票一覧</summary>
    Private m_KoyoShutokuOutputDataForPrint As New System.Data.DataSet
#End Region

#Region " プロパティ "
    ''' <summary>
    ''' 出力書式データプロパティ
    ''' </summary>
    Public Property OutputStyleData() As NkyOutputStyleData
        Get
            Return m_NkyOutputStyleData
        End Get
        Set(ByVal Value As NkyOutputStyleData)
            m_NkyOutputStyleData = Value
        End Set
    End Property

    ''' <summary>
    ''' 主務先情報データプロパティ
    ''' </summary>
    Public Property KomonsakiInfoData() As CmmKomonsakiInfoData
        Get
            ' KomonsakiInfoData exposes m_CmmKomonsakiInfoData. Its FindDataset id is
            ' "CmmKomonsakiInfoData", which carries the Cmm prefix that the property name lacks.
            Return m_CmmKomonsakiInfoData
        End Get
        Set(ByVal Value As CmmKomonsakiInfoData)
            m_CmmKomonsakiInfoData = Value
        End Set
    End Property

    ''' <summary>
    ''' 雇用取得：給与分析票一覧Proパティ
    ''' </summary>
    Public Property KoyoShutokuOutputDataForPrint() As System.Data.DataSet
        Get
            Return m_KoyoShutokuOutputDataForPrint
        End Get
        Set(ByVal Value As System.Data.DataSet)
            m_KoyoShutokuOutputDataForPrint = Value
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
        ' Uses an exact literal match. For example, "NkyOutputStyleData" returns the object behind
        ' OutputStyleData even though the property name differs. "KoyoShutokuOutputDataForPrint",
        ' any other text and Nothing all fall to Case Else and return Nothing.
        Select Case TypeDataSetId
            Case "NkyOutputStyleData"
                Return m_NkyOutputStyleData
            Case "CmmKomonsakiInfoData"
                Return m_CmmKomonsakiInfoData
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
        Me.m_NkyOutputStyleData.Dispose()
        ' Disposal follows field order. A field replaced with Nothing throws
        ' NullReferenceException at its call and leaves the following field undisposed.
        Me.m_CmmKomonsakiInfoData.Dispose()
        Me.m_KoyoShutokuOutputDataForPrint.Dispose()
    End Sub
#End Region
End Class
