' Builds FB payroll data by passing every caller argument to the result data-access class and
' returning what that class selects. The class keeps no fields, so calls share no state.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.DataAccess

''' <summary>
''' 給与ＦＢデータ作成(ビジネスロジック)
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("1.0.0")> _
Public Class NkyKyuyoFBDataBusinessLogic
    Inherits BusinessLogicBase

#Region "定数"

#End Region

#Region "列挙体"

#End Region

#Region "動的定数"

#End Region

#Region "変数"

#End Region

#Region "内部処理"

#End Region

#Region "外部処理"

    ''' <summary>
    ''' 給与FBデータ作成を行う。
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="actionKbn">処理区分</param>
    ''' <param name="nkyCommonSelectCustomInfo">条件</param>
    ''' <param name="Tsuki">処理_月</param>
    ''' <param name="Sikyuubi">処理_月</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetData(ByVal userContext As NkyUserContextData, ByVal actionKbn As Integer, ByVal nkyCommonSelectCustomInfo As NkyCommonSelectCustomInfo, ByVal Tsuki As String, ByVal Sikyuubi As String, ByVal FurikomiBankID As String) As NkyKyuyoFBDataResultData

        ' A fresh data-access object is made on each call, so nothing is kept on this class
        ' between calls.
        Dim dac As New NkyKyuyoFBDataResultDac

        ' All six arguments go through in the same order and unchanged; nothing here checks or
        ' converts them, so empty or null values reach the selection as given.
        Return dac.SelectData(userContext, actionKbn, nkyCommonSelectCustomInfo, Tsuki, Sikyuubi, FurikomiBankID)

    End Function

#End Region

End Class
