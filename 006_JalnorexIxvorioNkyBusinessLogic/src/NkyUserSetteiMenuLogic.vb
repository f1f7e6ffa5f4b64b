' Reads and replaces menu settings at two levels. One level is per office and client, keyed by
' JimushoID and the client NaibuID. The other is per user, keyed by JimushoID and UserID. Each
' save deletes the existing rows for its key and inserts the new set in one transaction on the
' Pap05DB connection. The per-user pair converts between the user row shape and the shared
' NkyUserSetteiMenuData shape, so callers handle one dataset type at both levels.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess
Public Class NkyUserSetteiMenuLogic
    Inherits BusinessLogicBase

    Public Sub New()

    End Sub

    ''' <summary>
    ''' 事業所家計簿ユーザー設定仕訳マスタから、設定している情報を取得する
    ''' </summary>
    ''' <param name="UserContext"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetUserSetteiMenuData(ByVal UserContext As UserContextData) As NkyUserSetteiMenuData
        Dim Dac As New NkyUserSetteiMenuDac
        ' The date argument is the start of the client's business year, FromJigyoNendo, formatted
        ' as yyyyMMdd: eight digits with no separators.
        Return Dac.SelectInfo(UserContext.JimushoID, UserContext.Komonsaki.NaibuID, UserContext.Komonsaki.FromJigyoNendo.ToString("yyyyMMdd"), Nothing, Nothing, 0)
    End Function

    ''' <summary>
    ''' 事業所家計簿ユーザー設定仕訳マスタの情報を削除、新しい情報を挿入する
    ''' </summary>
    ''' <param name="UserContext"></param>
    ''' <param name="Value"></param>
    ''' <remarks></remarks>
    Public Sub DeleteInsertUserSetteiMenuData(ByVal UserContext As UserContextData, ByVal Value As NkyUserSetteiMenuData)
        Using Cnn As SqlClient.SqlConnection = Connection.Create("Pap05DB")

            Cnn.Open()
            Using Trn As SqlClient.SqlTransaction = Cnn.BeginTransaction
                Dim Dac As New NkyUserSetteiMenuDac
                ' Delete and insert run in the same transaction. If InsertInfo throws, Commit is
                ' skipped, and disposing the uncommitted transaction rolls the delete back. The
                ' delete is keyed by the context's ids, not by anything held in Value.
                Dac.DeleteInfo(UserContext.JimushoID, UserContext.Komonsaki.NaibuID, Cnn, Trn, 0)
                Dac.InsertInfo(Value, Cnn, Trn, 0, "")
                Trn.Commit()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' 事業所家計簿ユーザー設定仕訳マスタから、設定している情報を取得する
    ''' </summary>
    ''' <param name="UserContext"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetUserSetteiMenuDataUser(ByVal UserContext As UserContextData) As NkyUserSetteiMenuData
        Dim ReturnValue As New NkyUserSetteiMenuData

        Dim DacUser As New NkyUserSetteiMenuUserDac
        ' Taking .Date before formatting gives the same yyyyMMdd string as the office-level read,
        ' because the format carries no time part.
        Dim DsUserTable As NkyUserSetteiMenuUserData = DacUser.SelectInfoUser(UserContext.JimushoID, UserContext.User.UserID, UserContext.Komonsaki.FromJigyoNendo.Date.ToString("yyyyMMdd"), Nothing, Nothing, 0)

        ' Only the fields the two shapes share are copied, and the returned rows have no UserID
        ' column. An empty user table yields an empty dataset.
        For Each RowUser As NkyUserSetteiMenuUserData.M_NkyUserSetteiMenuUserRow In DsUserTable.M_NkyUserSetteiMenuUser
            Dim Row As NkyUserSetteiMenuData.M_NkyUserSetteiMenuRow = ReturnValue.M_NkyUserSetteiMenu.NewM_NkyUserSetteiMenuRow

            Row.JimushoID = RowUser.JimushoID
            Row.MenuNumber = RowUser.MenuNumber
            Row.StartYmd = RowUser.StartYmd
            Row.EndYmd = RowUser.EndYmd
            Row.SelectMenuNumber = RowUser.SelectMenuNumber
            Row.MenuID = RowUser.MenuID

            ReturnValue.M_NkyUserSetteiMenu.AddM_NkyUserSetteiMenuRow(Row)
        Next
        Return ReturnValue
    End Function

    ''' <summary>
    ''' 事業所家計簿ユーザー設定仕訳マスタの情報を削除、新しい情報を挿入する
    ''' </summary>
    ''' <param name="UserContext"></param>
    ''' <param name="Ds"></param>
    ''' <remarks></remarks>
    Public Sub DeleteInsertUserSetteiMenuDataUser(ByVal UserContext As UserContextData, ByVal Ds As NkyUserSetteiMenuData)
        Dim ReturnValue As New NkyUserSetteiMenuUserData

        For Each Row As NkyUserSetteiMenuData.M_NkyUserSetteiMenuRow In Ds.M_NkyUserSetteiMenu
            Dim RowNew As NkyUserSetteiMenuUserData.M_NkyUserSetteiMenuUserRow = ReturnValue.M_NkyUserSetteiMenuUser.NewM_NkyUserSetteiMenuUserRow

            RowNew.JimushoID = Row.JimushoID
            RowNew.UserID = UserContext.User.UserID
            ' Incoming StartYmd and EndYmd are discarded. Every saved user row spans 00000000 to
            ' 99999999, whatever range the caller's row held.
            RowNew.StartYmd = "00000000"
            RowNew.EndYmd = "99999999"
            RowNew.MenuNumber = Row.MenuNumber
            RowNew.SelectMenuNumber = Row.SelectMenuNumber
            RowNew.MenuID = Row.MenuID

            ReturnValue.M_NkyUserSetteiMenuUser.AddM_NkyUserSetteiMenuUserRow(RowNew)
        Next

        ' Rows are converted before the connection opens, so a failure while copying leaves the
        ' stored settings untouched.
        Using CnnUser As SqlClient.SqlConnection = Connection.Create("Pap05DB")

            CnnUser.Open()
            Using TrnUser As SqlClient.SqlTransaction = CnnUser.BeginTransaction
                Dim DacUser As New NkyUserSetteiMenuUserDac

                ' The delete removes every row for this office and user, so Ds replaces the whole
                ' set. Once committed, an empty Ds clears the user's settings.
                DacUser.DeleteInfoUser(UserContext.JimushoID, UserContext.User.UserID, CnnUser, TrnUser, 0)
                DacUser.InsertInfo(ReturnValue, CnnUser, TrnUser, 0, "")
                TrnUser.Commit()
            End Using
        End Using

    End Sub

End Class
