' Its constructor sets three private string fields to String.Empty, and the class exposes no
' property or method that reads or changes them.
Imports Jalnorex.Ixvorio.Framework.UI

Public Class NkyShahoRevisionDataHolder
    Inherits DataHolder

    Private m_SanteiKaishiYm As String
    Private m_OutputSortJigyosyo As String
    Private m_OutputSelect As String

    Public Sub New()
        m_SanteiKaishiYm = String.Empty
        m_OutputSortJigyosyo = String.Empty
        m_OutputSelect = String.Empty
    End Sub

End Class
