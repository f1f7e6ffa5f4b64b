Partial Public Class frmSanteiGeppenOutput

    ''' <summary>The era year right-aligned in its width (the library's Strings.RSetFormat).</summary>
    Private Shared Function RSetFormat(ByVal value As Decimal, ByVal format As String, ByVal length As Integer) As String
        Return Jalnorex.Ixvorio.Framework.Library.Strings.RSetFormat(value, format, length)
    End Function

End Class
