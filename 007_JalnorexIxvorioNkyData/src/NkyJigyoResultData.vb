' Holds the office lookup result: client-office info, office, insurance and rate typed datasets, a
' general DataSet, and an employee count that starts at 0. The datasets are all created empty at
' construction. The properties expose them under names shorter than their types, while FindDataset
' looks them up by type name. Dispose releases all five objects in field order.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' --------------------------------------------------
''' <summary>
''' 事業所取得結果データ
''' </summary>
''' --------------------------------------------------
<ClassVersionAttribute("1.1.0")> _
Public Class NkyJigyoResultData : Inherits ResultData

    ''' <summary>
    ''' Each setter replaces its field without disposing the previous object, so this class does not
    ''' release the replaced object.
    ''' </summary>
    Private m_CmmKomonsakiJigyoshoInfoData As New CmmKomonsakiJigyoshoInfoData()
    Private m_NkyJigyoshoData As New NkyJigyoshoData()
    Private m_NkyHokenData As New NkyHokenData()
    Private m_NkyRyoritsuData As New NkyRyoritsuData()
    Private m_CommonData As New DataSet()
    ''' <summary>
    ''' Independent of the datasets: nothing here counts rows, so it holds only what a caller
    ''' assigns.
    ''' </summary>
    Private m_ShainCount As Integer

    ''' <summary>事業所情報データのデータコンテナ</summary>
    Public Property CmmjigyoshoInfoData() As CmmKomonsakiJigyoshoInfoData
        Get
            Return Me.m_CmmKomonsakiJigyoshoInfoData
        End Get
        Set(ByVal Value As CmmKomonsakiJigyoshoInfoData)
            Me.m_CmmKomonsakiJigyoshoInfoData = Value
        End Set
    End Property

    ''' <summary>事業所データのデータコンテナ</summary>
    Public Property JigyoshoInfoData() As NkyJigyoshoData
        Get
            Return Me.m_NkyJigyoshoData
        End Get
        Set(ByVal Value As NkyJigyoshoData)
            Me.m_NkyJigyoshoData = Value
        End Set
    End Property

    ''' <summary>保険データのデータコンテナ</summary>
    Public Property HokenData() As NkyHokenData
        Get
            Return Me.m_NkyHokenData
        End Get
        Set(ByVal Value As NkyHokenData)
            Me.m_NkyHokenData = Value
        End Set
    End Property

    ''' <summary>料率データのデータコンテナ</summary>
    Public Property RyoritsuData() As NkyRyoritsuData
        Get
            Return Me.m_NkyRyoritsuData
        End Get
        Set(ByVal Value As NkyRyoritsuData)
            Me.m_NkyRyoritsuData = Value
        End Set
    End Property

    ''' <summary>共通データセット</summary>
    Public Property CommonData() As System.Data.DataSet
        Get
            Return Me.m_CommonData
        End Get
        Set(ByVal Value As System.Data.DataSet)
            Me.m_CommonData = Value
        End Set
    End Property

    ''' <summary>取得した社員の数</summary>
    Public Property ShainCount() As Integer
        Get
            Return Me.m_ShainCount
        End Get
        Set(ByVal Value As Integer)
            Me.m_ShainCount = Value
        End Set
    End Property

    ''' --------------------------------------------------
    ''' <summary>
    ''' 指定のデータセットを返す
    ''' </summary>
    ''' <param name="TypeDataSetId">データセットのタイプ</param>
    ''' <returns>データセット</returns>
    ''' --------------------------------------------------
    Public Overloads Function FindDataset(ByVal TypeDataSetId As String) As System.Data.DataSet

        ' Keys are type names, so FindDataset("NkyHokenData") returns the same object as
        ' HokenData. FindDataset("HokenData") and the property name "CmmjigyoshoInfoData" match no
        ' case and return Nothing. CommonData cannot be reached through this method.
        Select Case TypeDataSetId
            Case "CmmKomonsakiJigyoshoInfoData"
                Return Me.m_CmmKomonsakiJigyoshoInfoData
            Case "NkyJigyoshoData"
                Return Me.m_NkyJigyoshoData
            Case "NkyHokenData"
                Return Me.m_NkyHokenData
            Case "NkyRyoritsuData"
                Return Me.m_NkyRyoritsuData
        End Select

        Return Nothing

    End Function

    ''' --------------------------------------------------
    ''' <summary>
    ''' オブジェクト廃棄メソッド
    ''' </summary>
    ''' --------------------------------------------------
    Public Overloads Sub Dispose()

        ' Disposes whatever objects the setters last assigned, including caller-supplied ones,
        ' without checking for Nothing, so a field set to Nothing throws NullReferenceException
        ' here and leaves the later fields undisposed.
        Me.m_CmmKomonsakiJigyoshoInfoData.Dispose()
        Me.m_NkyJigyoshoData.Dispose()
        Me.m_NkyHokenData.Dispose()
        Me.m_NkyRyoritsuData.Dispose()
        Me.m_CommonData.Dispose()

    End Sub

End Class
