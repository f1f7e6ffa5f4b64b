Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

''' <summary>
''' 基本情報のビジネスロジッククラスです (called by NkyBasicInfoBussinessLogicGW).
''' </summary>
<ClassVersion("1.0.0")>
Public Class NkyBasicInfoBussinessLogic
    Inherits BusinessLogicBase

    ''' <summary>基本情報とその関連マスタを取得する</summary>
    Public Function GetData(ByVal userContext As NkyUserContextData) As NkyBasicInfoResultData
        Dim dac As New NkyBasicInfoResultDac()
        Return dac.SelectData(userContext)
    End Function

    ''' <summary>基本情報とその関連マスタを一つのトランザクションで洗い替えする</summary>
    Public Sub SetData(ByVal userContext As NkyUserContextData, ByVal kaisyaInfo As NkyBasicInfoResultData)
        Dim dac As New NkyBasicInfoResultDac()
        Using con As SqlConnection = Connection.Create("Pap05DB")
            con.Open()
            Dim tran As SqlTransaction = con.BeginTransaction()
            Try
                dac.DeleteInsertData(userContext, kaisyaInfo, con, tran)
                tran.Commit()
            Catch ex As Exception
                tran.Rollback()
                Throw
            End Try
        End Using
    End Sub

End Class
