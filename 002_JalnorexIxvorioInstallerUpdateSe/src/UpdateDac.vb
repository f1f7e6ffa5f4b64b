' Builds parameterized SQL for UpdateCheckLogic and runs it through the DacBase helpers. It covers
' the history delete and insert, the backup ExecutionChk read, the setup flag update, a
' history-table existence check and the framework revision read. Methods with optional con and
' trans join the caller's transaction when a connection is passed and use the connectionless
' helper overload otherwise. ePAPSetupFlgUpdate and GetFwkRevision always use the connectionless
' helpers.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports System.Data.SqlClient

''' <summary>
''' Data access for update history, backup state, the setup flag and the framework revision.
''' Every statement targets JimushoID "Jalnorex00".
''' </summary>
Public Class UpdateDac
    Inherits DacBase

#Region " 更新履歴登録 INSERT "

    ''' <summary>
    ''' T_FwkUpdateHistoryにINSERTを実行する
    ''' </summary>
    Public Function Insert_UpdateHistory(ByVal SubSystemID As String, ByVal ModuleID As String, ByVal ModuleName As String, ByVal PDFDocumentPath As String, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer
        ' UpdateDate and LastUpdateTime each take their own DateTime.Now; UpdateCheck calls this
        ' only after Delete_UpdateHistory in the same transaction.
        Dim strSQL As String = String.Empty

        Dim Param As New ParameterCollection

        strSQL &= "INSERT INTO M_FwkUpdateHistory "
        strSQL &= "(JimushoID, SubSystemID, ModuleID, ModuleName, UpdateDate, DocumentPath, LastUpdateTime) "
        strSQL &= "VALUES "
        strSQL &= "(@JimushoID, @SubSystemID, @ModuleID, @ModuleName, @UpdateDate, @DocumentPath, @LastUpdateTime)"

        Param.Add("@JimushoID", "Jalnorex00")
        Param.Add("@SubSystemID", SubSystemID)
        Param.Add("@ModuleID", ModuleID)
        Param.Add("@ModuleName", ModuleName)
        Param.Add("@UpdateDate", DateTime.Now)
        Param.Add("@DocumentPath", PDFDocumentPath)
        Param.Add("@LastUpdateTime", DateTime.Now)

        ' With a connection, the insert joins the caller's transaction so it commits or rolls back
        ' together with the delete.
        If con Is Nothing Then
            Return ExecInsert(strSQL, Param, DataVersion)
        Else
            Return ExecInsert(con, trans, strSQL, Param, DataVersion)
        End If

    End Function

#End Region

#Region " 更新履歴削除 Delete "

    ''' <summary>
    '''  M_FwkUpdateHistoryに該当データをDELETEする
    ''' </summary>
    Public Function Delete_UpdateHistory(ByVal SubSystemID As String, ByVal ModuleID As String, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer
        ' Removes the history row for one subsystem and module so the following insert leaves a
        ' single row.
        Dim strSQL As String = String.Empty

        Dim Param As New ParameterCollection

        strSQL &= "Delete From " & " M_FwkUpdateHistory Where JimushoID = @JimushoID And SubSystemID = @SubSystemID And ModuleID = @ModuleID"

        Param.Add("@JimushoID", "Jalnorex00")
        Param.Add("@SubSystemID", SubSystemID)
        Param.Add("@ModuleID", ModuleID)

        If con Is Nothing Then
            ExecDelete(strSQL, Param, 0)
        Else
            ExecDelete(con, trans, strSQL, Param, 0)
        End If

    End Function

#End Region

#Region " 自動バックアップチェック "

    '実行中フラグ
    Public Function GetExecutionChk(ByVal JimushoID As String, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing) As Boolean
        ' Returns the backup-running flag for the given JimushoID as a Boolean converted from the
        ' helper's scalar result.
        Dim Param As New ParameterCollection()
        Dim ret As Boolean
        Dim sql As String = "select ExecutionChk from M_CmmBackupInfo "
        sql &= "where "
        sql &= "JimushoID = @JimushoID "

        Param.Add("@JimushoID", JimushoID)
        If con Is Nothing Then
            ret = NullReplace.NBool(ExecScalar(sql, Param, 0))
        Else
            ret = NullReplace.NBool(ExecScalar(con, trans, sql, Param, 0))
        End If
        Return ret
    End Function
#End Region

#Region " サーバー切り替え時のe-PAPセットアップチェック用 "

    ''' <summary>
    ''' Sets the setup-in-progress flag. It takes no connection, so it runs outside any caller
    ''' transaction, and UpdateCheck ignores its failures.
    ''' </summary>
    Public Sub ePAPSetupFlgUpdate(ByVal ePAPSetupFlg As Boolean)

        Dim Param As New ParameterCollection

        Dim strSql As String = "UPDATE M_FwkSystemInfo set "
        strSql &= "ePAPSetupFlg = @ePAPSetupFlg "
        strSql &= "where "
        strSql &= "JimushoID = @JimushoID "

        Param.Add("@JimushoID", "Jalnorex00")
        Param.Add("@ePAPSetupFlg", ePAPSetupFlg)

        ExecUpdate(strSql, Param, 0)

    End Sub
#End Region

#Region " テーブルがあるかどうかのチェック "
    Public Function TableCheck(Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing) As Integer
        Dim Param As New ParameterCollection()
        Dim ret As Integer
        ' The count is 1 when M_FwkUpdateHistory exists and 0 otherwise; UpdateCheck writes
        ' history only on 1.
        Dim sql As String = "SELECT count(*) FROM dbo.sysobjects WHERE id = OBJECT_ID(N'M_FwkUpdateHistory')"
        ret = NullReplace.NInt(ExecScalar(con, trans, sql, Param, 0))
        Return ret
    End Function
#End Region

#Region " フレームワークのリビジョンを取得 "

    Public Function GetFwkRevision() As DataSet
        Dim sql As String = "SELECT Revision FROM T_FwkVersionControl WHERE JimushoID = 'Jalnorex00' AND SubSystemID = 'Fwk'"
        Dim Param As New ParameterCollection

        ' GetVersionControl supplies the empty DataSet to fill; FwkRevCheck reads its
        ' "VersionControl" table, so both names must stay in step.
        GetFwkRevision = ExecSelect(sql, Param, AddressOf GetVersionControl, 0)
    End Function

    Private Function GetVersionControl() As DataSet
        Dim ds As New DataSet
        ds.Tables.Add("VersionControl")
        Return ds
    End Function

#End Region

End Class
