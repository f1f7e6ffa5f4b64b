' Bundles three data sets produced for one output run. Callers can reach them through typed
' properties or by a string id through FindDataset. Each set is created empty at construction, so
' the properties return Nothing only if a caller assigns Nothing. FindDataset and Dispose read the
' fields at call time, so an instance swapped in through a setter is the one they return and
' dispose.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 勤怠明細一覧結果クラス
''' </summary>
<ClassVersionAttribute("1.0.0")> _
Public Class NkyKinshuOutputResultData
    Inherits Framework.Data.ResultData

#Region " 変数宣言 "
    ''' <summary>給与規程支給日データ</summary>
    Private m_NkyKyuyoShikyubiData As New NkyKyuyoShikyubiData
    ''' <summary>給与明細(NKD_KYUYO以外の支給データ)データ</summary>
    Private m_NkyKyuyoMeisaiData As New NkyKyuyoMeisaiData
    ''' <summary>勤怠実績データ</summary>
    Private m_NkyKinshuData As New NkyKinshuData
#End Region

#Region " コンストラクタ "
#End Region

#Region " プロパティ "

    ''' ------------------------------------------------------------
    ''' <summary>
    ''' 給与規程支給日データプロパティ
    ''' </summary>
    ''' ------------------------------------------------------------
    Public Property NkyKyuyoShikyubiData() As NkyKyuyoShikyubiData
        Get
            Return m_NkyKyuyoShikyubiData
        End Get
        Set(ByVal value As NkyKyuyoShikyubiData)
            m_NkyKyuyoShikyubiData = value
        End Set
    End Property

    ''' ------------------------------------------------------------
    ''' <summary>
    ''' 給与明細(NKD_KYUYO以外の支給データ)データプロパティ
    ''' </summary>
    ''' ------------------------------------------------------------
    Public Property NkyKyuyoMeisaiData() As NkyKyuyoMeisaiData
        Get
            Return m_NkyKyuyoMeisaiData
        End Get
        Set(ByVal value As NkyKyuyoMeisaiData)
            m_NkyKyuyoMeisaiData = value
        End Set
    End Property

    ''' ------------------------------------------------------------
    ''' <summary>
    ''' 勤怠実績データプロパティ
    ''' </summary>
    ''' ------------------------------------------------------------
    Public Property NkyKinshuData() As NkyKinshuData
        Get
            Return m_NkyKinshuData
        End Get
        Set(ByVal value As NkyKinshuData)
            m_NkyKinshuData = value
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
        ' Matches the id exactly against the class-name literals below. For example,
        ' FindDataset("NkyKinshuData") returns the same instance as the NkyKinshuData property, so
        ' rows added through either path are visible through the other. Any other text, including
        ' Nothing, falls to Case Else and yields Nothing, so callers must check the result.
        Select Case TypeDataSetId
            Case "NkyKyuyoShikyubiData"
                Return m_NkyKyuyoShikyubiData
            Case "NkyKyuyoMeisaiData"
                Return m_NkyKyuyoMeisaiData
            Case "NkyKinshuData"
                Return m_NkyKinshuData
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
        ' Disposes the three held sets in field order. If a caller set a field to Nothing, its
        ' call throws NullReferenceException and the sets after it are not disposed.
        m_NkyKyuyoShikyubiData.Dispose()
        m_NkyKyuyoMeisaiData.Dispose()
        m_NkyKinshuData.Dispose()
    End Sub

#End Region

End Class
