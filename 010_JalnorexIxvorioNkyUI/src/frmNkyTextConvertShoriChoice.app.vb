Imports System.Runtime.InteropServices
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library

''' <summary>
''' Helpers of the text conversion screen: the CSV error as the program's exception, Excel cell
''' names, the release of the Excel objects and the text of the collected import errors.
''' </summary>
Partial Public Class frmNkyTextConvertShoriChoice

    ''' <summary>Stops the conversion with the error of the CSV file read or written.</summary>
    Private Sub ThrowCSVException(ByVal err As Exception)
        Dim message As String = If(err Is Nothing, "CSV", err.Message)
        Throw New Pap05Exception(message, err)
    End Sub

    ''' <summary>The A1 name of the cell in column <paramref name="column"/> and row <paramref name="row"/> (1-based): (28, 3) gives "AB3".</summary>
    Private Shared Function ConvR1C1toA1(ByVal column As Integer, ByVal row As Integer) As String
        Dim name As String = String.Empty
        Dim n As Integer = column
        While n > 0
            Dim m As Integer = (n - 1) Mod 26
            name = ChrW(AscW("A"c) + m) & name
            n = (n - 1) \ 26
        End While
        Return name & row.ToString()
    End Function

    ''' <summary>Releases an Excel object when it is a COM object; other objects need no release.</summary>
    Private Shared Sub ReleaseComObject(ByVal target As Object)
        If target IsNot Nothing AndAlso Marshal.IsComObject(target) Then
            Marshal.ReleaseComObject(target)
        End If
    End Sub

    ''' <summary>The import errors collected (their messages), one a line, after a line break.</summary>
    Private Shared Function GetErrorMessage(ByVal errors As ArrayList) As String
        Dim text As New System.Text.StringBuilder
        For Each item As Object In errors
            Dim info As MessageInfoData = TryCast(item, MessageInfoData)
            text.Append(vbCrLf).Append(If(info IsNot Nothing, info.MessageContents, NullReplace.NStr(item)))
        Next
        Return text.ToString()
    End Function

End Class
