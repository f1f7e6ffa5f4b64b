''' <summary>
''' The fixed guide texts of screens, by form ID.
''' </summary>
<ClassVersionAttribute("1.0.0")> _
Public Class FixGuideResultData
    Inherits ResultData

    Private m_GuideInfo As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

    ''' <summary>
    ''' Sets the guide text of a form.
    ''' </summary>
    Public Sub SetGuideinfo(ByVal formID As String, ByVal guide As String)
        m_GuideInfo(formID) = guide
    End Sub

    ''' <summary>
    ''' The guide text of a form; an empty string when the form has none.
    ''' </summary>
    Public Function GetGuideinfo(ByVal formID As String) As String
        Dim guide As String = Nothing
        If formID IsNot Nothing AndAlso m_GuideInfo.TryGetValue(formID, guide) Then
            Return guide
        End If
        Return String.Empty
    End Function

End Class
