' Reads and saves the stored link between payroll periods and employee information through one
' data-access class. GetData returns the result data selected for a user context, and SetData
' hands data back to the same class to be written. Neither method keeps state, so they can be
' called in any order.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.DataAccess

''' <summary>
''' 給与期間ー社員情報紐付け(保管済)登録(ビジネスロジック)
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("1.2.1")> _
Public Class NkyKyuyoInfoEntryBussinessLogic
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
    ''' 給与期間ー社員情報紐付け(保管済)登録結果データを返す。
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetData(ByVal userContext As NkyUserContextData) As NkyKyuyoInfoEntryResultData

        ' Each call makes its own data-access object, so no connection or data is shared with
        ' SetData.
        Dim dac As New NkyKyuyoInfoEntryResultDac

        ' The user context is the only input, so what comes back depends on it alone.
        Return dac.SelectData(userContext)

    End Function

    ''' <summary>
    ''' 会社情報登録を行う。
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="kaisyaInfo">登録情報</param>
    ''' <remarks></remarks>
    Public Sub SetData(ByVal userContext As NkyUserContextData, _
                     ByVal kaisyaInfo As NkyKyuyoInfoEntryResultData)

        Dim dac As New NkyKyuyoInfoEntryResultDac

        ' The data is handed over whole through DeleteInsertData; this method does not check or
        ' change it first.
        dac.DeleteInsertData(userContext, kaisyaInfo)

    End Sub

#End Region

End Class
