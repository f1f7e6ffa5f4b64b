' Holds the result of a section operation: a department info dataset, a section dataset, an
' employee count and a list of changed section codes. Both datasets are created with the object
' and set to case-sensitive comparison. FindDataset returns one of them by a fixed table name, and
' Dispose releases both. A dataset assigned through a property keeps whatever case setting it
' already has, and that is the one Dispose releases.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersion("1.1.0")> _
Public Class NkyBukaResultData
    Inherits ResultData

    Private m_CmmKomonsakiBumonInfoData As New CmmKomonsakiBumonInfoData
    Private m_NkyBukaData As New NkyBukaData
    Private m_ShainCount As Integer

    Public Sub New()
        ' Case-sensitive comparison makes sorts, filters and Select on these tables treat codes
        ' that differ only in letter case as distinct.
        m_CmmKomonsakiBumonInfoData.CaseSensitive = True
        m_NkyBukaData.CaseSensitive = True
    End Sub

#Region "プロパティ"
    ''' <summary>
    ''' 部門情報データに対して取得・設定を行います。
    ''' </summary>
    Public Property BumonInfoData() As CmmKomonsakiBumonInfoData
        Get
            Return m_CmmKomonsakiBumonInfoData
        End Get
        Set(ByVal Value As CmmKomonsakiBumonInfoData)
            m_CmmKomonsakiBumonInfoData = Value
        End Set
    End Property

    ''' <summary>
    ''' 部課データに対して取得・設定を行います。
    ''' </summary>
    Public Property BukaData() As NkyBukaData
        Get
            Return m_NkyBukaData
        End Get
        Set(ByVal Value As NkyBukaData)
            m_NkyBukaData = Value
        End Set
    End Property

    ''' <summary>
    ''' 部課に紐づく社員数を取得設定します。
    ''' </summary>
    Public Property ShainCount() As Integer
        Get
            Return m_ShainCount
        End Get
        Set(ByVal Value As Integer)
            m_ShainCount = Value
        End Set
    End Property

    ''' <summary>
    ''' 変更された部課コードリストを取得設定します。
    ''' (HACK: SQL Server の IF 文処理にて TABLE 変数にて更新データを格納するため)
    ''' </summary>
    Public Property ChangedBukaCodeList As String() = Nothing
#End Region

#Region "取得メソッド"
    ''' <summary>
    ''' 指定したテーブル ID をもつデータセットを取得します。
    ''' </summary>
    ''' <param name="TypeDataSetId">取得したいデータセットのテーブルID</param>
    Public Overloads Function FindDataset(ByVal TypeDataSetId As String) As DataSet
        ' Only these two exact names match; any other id returns Nothing.
        Select Case TypeDataSetId
            Case "CmmKomonsakiBumonInfoData"
                Return m_CmmKomonsakiBumonInfoData  '部門情報データ
            Case "NkyBukaData"
                Return m_NkyBukaData                '部課データ
            Case Else
                Return Nothing
        End Select
    End Function

#End Region


#Region " Dispose が必要な NkyBukaData の Dispose "
    ''' <summary>
    ''' Dispose が必要なクラスを Dispose する
    ''' </summary>
    Public Overloads Sub Dispose()
        ' Releases whichever datasets the properties hold now, so a dataset replaced earlier
        ' through a setter is not disposed here.
        m_CmmKomonsakiBumonInfoData.Dispose()
        m_NkyBukaData.Dispose()
    End Sub
#End Region

End Class
