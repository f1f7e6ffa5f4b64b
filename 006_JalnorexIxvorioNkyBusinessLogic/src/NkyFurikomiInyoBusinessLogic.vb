' Gets and stores document information settings by passing the NkyUserContextData to a new
' NkyFurikomiInyoResultDac on each call; nothing is cached between GetData and SetData.
Option Explicit On
Option Strict On

Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

''' <summary>
''' 文書情報設定のビジネスロジッククラスです。
''' </summary>
<Framework.Library.Attribute.ClassVersionAttribute("1.0.0")> _
Public Class NkyFurikomiInyoBusinessLogic
    Inherits Framework.BusinessLogic.BusinessLogicBase

    ''' <summary>
    ''' 文書情報設定を取得する
    ''' </summary>
    Public Function GetData(ByVal userContext As NkyUserContextData) As NkyFurikomiInyoResultData
        Dim accessor As NkyFurikomiInyoResultDac = New NkyFurikomiInyoResultDac()
        ' The accessor alone picks the rows from the full user context it is given.
        Return accessor.SelectData(userContext)
    End Function

    ''' <summary>
    ''' 格納されている文書情報設定を洗い替えする
    ''' </summary>
    Public Sub SetData(ByVal userContext As NkyUserContextData, ByVal resultData As NkyFurikomiInyoResultData)
        Dim accessor As NkyFurikomiInyoResultDac = New NkyFurikomiInyoResultDac()
        ' The replacement described in the summary is one DeleteInsertData call, and nothing is
        ' returned to the caller.
        accessor.DeleteInsertData(userContext, resultData)
    End Sub


End Class
