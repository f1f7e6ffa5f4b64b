Imports Jalnorex.Ixvorio.Framework.DataAccess

''' <summary>
''' ログイン中のユーザ(T_FwkLoginUser)を読む。UpdateCheckLogic はログイン中のユーザがいればアップデートしない。
''' </summary>
Public Class LoginUserDac
    Inherits DacBase

    ''' <summary>事務所のログイン中のユーザをすべて返す(結果は Tables(0))。</summary>
    Public Function SelectLoginALL(ByVal JimushoID As String) As DataSet
        Dim Param As New ParameterCollection
        Param.Add("@JimushoID", JimushoID)
        ' The last argument 0 is passed where MobileControlDac passes its DataVersion argument.
        Return ExecSelect("SELECT * FROM T_FwkLoginUser WHERE JimushoID = @JimushoID", Param, AddressOf GetLoginUser, 0)
    End Function

    ''' <summary>
    ''' Gives ExecSelect a DataSet with one table, T_FwkLoginUser, to fill, so the rows land in
    ''' Tables(0).
    ''' </summary>
    Private Function GetLoginUser() As DataSet
        Dim ds As New DataSet
        ds.Tables.Add("T_FwkLoginUser")
        Return ds
    End Function

End Class
