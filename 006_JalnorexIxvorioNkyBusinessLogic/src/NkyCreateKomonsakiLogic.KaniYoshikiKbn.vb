Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

Partial Public Class NkyCreateKomonsakiLogic
    Inherits BusinessLogicBase

    ''' <summary>
    ''' 事務所情報マスタより簡易様式区分を取得
    ''' </summary>
    ''' <param name="usercontext"></param>
    ''' <returns>簡易様式区分</returns>
    ''' <remarks></remarks>
    Private Function GetKaniYoshikiKbn(ByVal usercontext As UserContextData) As String

        Dim jimushodac As New NkyJimushoInfoDac
        Dim jimushodata As NkyJimushoInfoData

        Try
            ' The lookup date is today's local date as a yyyyMMdd string, so only the record in
            ' effect today is read.
            jimushodata = CType(jimushodac.SelectInfo(usercontext.JimushoID, Format(DateTime.Now, "yyyyMMdd"), Nothing, Nothing, 0), NkyJimushoInfoData)

            ' Zero rows and several rows both fall to the default; only a single match supplies
            ' the office's own setting.
            If jimushodata.M_NkyJimushoInfo.Count = 1 Then
                Return jimushodata.M_NkyJimushoInfo(0).KaniYoshikiKbn
            Else
                Return "1"
            End If

        Catch ex As SqlException
            Throw ex
        Finally
            jimushodac = Nothing
            jimushodata = Nothing
        End Try

    End Function

End Class
