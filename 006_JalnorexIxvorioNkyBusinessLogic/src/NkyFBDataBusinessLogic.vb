' Reads and updates output style information through a new NkyOutputStyleDac on each call. Records
' are keyed by the caller's JimushoID and Komonsaki.NaibuID plus the style type and code. The
' class keeps no state between calls.
Option Explicit On
Option Strict On

Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess
''' <summary>
''' 出力スタイルのビジネスロジッククラスです。
''' </summary>
<Framework.Library.Attribute.ClassVersionAttribute("1.2.0")> _
Public  Class NkyFBDataBusinessLogic
    Inherits Framework.BusinessLogic.BusinessLogicBase

    ''' <summary>
    ''' 指定されたキーの出力スタイル情報を取得します
    ''' </summary>
    Public Function SelectOutputStyleInfo(ByVal userContext As UserContextData, ByVal outputStyleType As Integer, ByVal outputStyleCode As String) As NkyOutputStyleData
        Dim accessor As NkyOutputStyleDac = New NkyOutputStyleDac()
        ' userContext and its Komonsaki must not be Nothing, or the property access throws before
        ' any data access; the trailing arguments are fixed at Nothing, Nothing and 0.
        Return accessor.SelectOutputStyleInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, outputStyleType, outputStyleCode, Nothing, Nothing, 0)
    End Function

    ''' <summary>
    ''' 指定されたキーの出力スタイル情報を更新します
    ''' </summary>
    Public Function UpdateOutputStyleInfo(ByVal userContext As UserContextData, ByVal outputStyleType As Integer, ByVal outputStyleCode As String, ByVal ds As NkyOutputStyleData) As Integer
        Dim accessor As NkyOutputStyleDac = New NkyOutputStyleDac()
        ' Uses the same key as the select and also passes User.UserID, returning the accessor's
        ' Integer result unchanged.
        Return accessor.UpdateOutputStyleValue(userContext.JimushoID, userContext.Komonsaki.NaibuID, outputStyleType, outputStyleCode, ds, Nothing, Nothing, 0, userContext.User.UserID)

    End Function
End Class
