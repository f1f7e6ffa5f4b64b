' Gets and stores reply content by handing the NkyUserContextData straight to a new
' NkyFurikomiInfoEntryResultDac on each call, with no state kept between GetData and SetData.
Option Explicit On
Option Strict On

Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

''' <summary>
''' 返信内容のビジネスロジッククラスです。
''' </summary>
<Framework.Library.Attribute.ClassVersionAttribute("1.0.0")> _
Public Class NkyFurikomiInfoEntryBusinessLogic
    Inherits Framework.BusinessLogic.BusinessLogicBase

    ''' <summary>
    ''' 返信内容を取得する
    ''' </summary>
    Public Function GetData(ByVal userContext As NkyUserContextData) As NkyFurikomiInfoEntryResultData
        Dim accessor As NkyFurikomiInfoEntryResultDac = New NkyFurikomiInfoEntryResultDac()
        ' The whole user context is passed, so the accessor alone decides which rows are read.
        Return accessor.SelectData(userContext)
    End Function

    ''' <summary>
    ''' 格納されている返信内容を洗い替えする
    ''' </summary>
    Public Sub SetData(ByVal userContext As NkyUserContextData, ByVal resultData As NkyFurikomiInfoEntryResultData)
        Dim accessor As NkyFurikomiInfoEntryResultDac = New NkyFurikomiInfoEntryResultDac()
        ' The replacement described in the summary is a single DeleteInsertData call, with no
        ' result returned to the caller.
        accessor.DeleteInsertData(userContext, resultData)
    End Sub


End Class
