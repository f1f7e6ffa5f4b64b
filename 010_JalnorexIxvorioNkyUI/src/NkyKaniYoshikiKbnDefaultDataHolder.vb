' Holds a single NkyJimushoInfoData value for a DataHolder subclass; the property is a plain
' get/set over a field that stays Nothing until assigned.
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' KeyFormClosingイベントでIGK_YOSHIKI_KBNが"0"の場合に設定値配列に"0"を設定する処理で利用するデータホルダー(Ver1.0.16)
''' </summary>
Public Class NkyKaniYoshikiKbnDefaultDataHolder
    Inherits DataHolder

    Private m_NkyJimushoInfo As NkyJimushoInfoData = Nothing
    Public Property NkyJimushoInfo() As NkyJimushoInfoData
        Get
            Return m_NkyJimushoInfo
        End Get
        Set(ByVal value As NkyJimushoInfoData)
            m_NkyJimushoInfo = value
        End Set
    End Property
End Class
