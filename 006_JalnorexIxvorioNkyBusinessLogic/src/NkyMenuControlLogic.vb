' Loads the administrator menu data for the user's JimushoID and Komonsaki NaibuID through
' NkyMenuControlDac and casts the returned DataSet to NkyMenuControlData. If the DAC returns
' another DataSet type, CType throws InvalidCastException.
Option Explicit On
Option Strict On

Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

''' <summary>
''' 管理者メニュー用
''' </summary>
''' <remarks></remarks>
Public Class NkyMenuControlLogic
    Inherits BusinessLogicBase

    ''' <summary>
    ''' 管理者メニューのデータを取得します。
    ''' </summary>
    ''' <param name="UserContext"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetMenuControlData(ByVal UserContext As UserContextData) As NkyMenuControlData

        Dim menuCnrolDac As New NkyMenuControlDac
        Return CType(menuCnrolDac.SelectInfo(UserContext.JimushoID, UserContext.Komonsaki.NaibuID, Nothing, Nothing, 0), NkyMenuControlData)

    End Function


End Class
