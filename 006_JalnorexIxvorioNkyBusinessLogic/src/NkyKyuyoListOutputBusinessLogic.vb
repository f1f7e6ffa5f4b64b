' Fetches the main data for a list output by passing the caller's context, search-condition
' hashtable and optional custom info straight to a data access object, with no checks or changes
' of its own.
Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 給与リスト出力2１B－ビジネスロジッククラス
''' </summary>
<ClassVersion("1.0.0")> _
Public Class NkyKyuyoListOutputBusinessLogic : Inherits BusinessLogicBase


    ''' <summary>
    ''' データ取得
    ''' </summary>
    ''' <param name="userContext">コンテキストデータ</param>
    ''' <param name="paramList">検索条件リスト</param>
    ''' <returns>メインデータ</returns>
    Public Function GetData(ByVal userContext As NkyUserContextData, _
                            ByVal paramList As Hashtable, _
                            Optional ByVal nkyCommonSelectCustomInfo As NkyKyuyoListOutputCustomInfo = Nothing) As NkyKyuyoListOutputResultData

        ' A new data access object is made on each call, so nothing is kept between calls.
        Dim dac As NkyKyuyoListOutputResultDac = New NkyKyuyoListOutputResultDac
        Dim dataResult As NkyKyuyoListOutputResultData

        ' The custom info is passed even when it is Nothing, and SelectData decides what that
        ' means.
        dataResult = dac.SelectData(userContext, paramList, nkyCommonSelectCustomInfo)

        ' The result comes back exactly as SelectData returned it.
        Return dataResult

    End Function

End Class
