' Bundles the result of the year-end adjustment office lookup: office, insurance and rate typed
' datasets plus a general DataSet. Each is created empty when the object is built, so the getters
' return a usable object before any setter runs. FindDataset returns one of the three typed
' datasets by name, and Dispose releases all four.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' --------------------------------------------------
''' <summary>
''' 年末調整処理の事業所情報取得結果データ
''' </summary>
''' --------------------------------------------------
<ClassVersionAttribute("1.0.0")> _
Public Class NkyJigyoHokenResultData : Inherits ResultData

    ''' <summary>
    ''' Setters replace these objects without disposing the ones they replace, and Dispose later
    ''' disposes whichever objects are assigned at that moment, including ones a caller supplied.
    ''' </summary>
    Private m_NkyJigyoshoData As NkyJigyoshoData = New NkyJigyoshoData
    Private m_NkyHokenData As NkyHokenData = New NkyHokenData
    Private m_NkyRyoritsuData As NkyRyoritsuData = New NkyRyoritsuData
    Private m_CommonData As System.Data.DataSet = New System.Data.DataSet

    ''' <summary>年末調整処理の事業所データ</summary>
    Public Property NkyJigyoshoData() As NkyJigyoshoData
        Get
            Return m_NkyJigyoshoData
        End Get
        Set(ByVal Value As NkyJigyoshoData)
            m_NkyJigyoshoData = Value
        End Set
    End Property

    ''' <summary>年末調整処理の保険データ</summary>
    Public Property NkyHokenData() As NkyHokenData
        Get
            Return m_NkyHokenData
        End Get
        Set(ByVal Value As NkyHokenData)
            m_NkyHokenData = Value
        End Set
    End Property

    ''' <summary>年末調整処理の料率データ</summary>
    Public Property NkyRyoritsuData() As NkyRyoritsuData
        Get
            Return m_NkyRyoritsuData
        End Get
        Set(ByVal Value As NkyRyoritsuData)
            m_NkyRyoritsuData = Value
        End Set
    End Property

    ''' <summary>共通データセット</summary>
    Public Property CommonData() As System.Data.DataSet
        Get
            Return m_CommonData
        End Get
        Set(ByVal value As System.Data.DataSet)
            m_CommonData = value
        End Set
    End Property

    ''' --------------------------------------------------
    ''' <summary>
    ''' 指定のデータセットを返す
    ''' </summary>
    ''' <param name="TypeDataSetId">データセットのタイプ</param>
    ''' <returns>データセット</returns>
    ''' --------------------------------------------------
    Public Function FindDataset(ByVal TypeDataSetId As String) As System.Data.DataSet
        ' Keys match the type names, not the property names; CommonData has no key, and any other
        ' string, such as "CommonData" or Nothing, falls through to return Nothing.
        Select Case TypeDataSetId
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
        ' If a setter stored Nothing in any of these fields, the call on it throws
        ' NullReferenceException and the fields after it are not disposed.
        m_NkyJigyoshoData.Dispose()
        m_NkyHokenData.Dispose()
        m_NkyRyoritsuData.Dispose()
        m_CommonData.Dispose()
    End Sub

End Class
