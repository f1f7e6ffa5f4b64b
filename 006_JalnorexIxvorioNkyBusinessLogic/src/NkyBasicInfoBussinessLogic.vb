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

    ''' <summary>
    ''' 社員の住民税市町村コードをリセットする: when the resident tax is paid by ordinary collection
    ''' (the basic info screen asks this when 納付区分 2 is chosen), the municipality code of every
    ''' employee's resident-tax row of the client is set to NULL in one transaction, and the
    ''' employee is marked for the year-end linkage (NkyShainJyuminzeiDac.UpdateShichosonCode).
    ''' targetShainKbn is how the codes are set again afterwards (0 automatically, 1 per employee
    ''' on the employee list); the reset is the same for both.
    ''' </summary>
    Public Sub ResetShainJyuminzeiShichosonCode(ByVal userContext As NkyUserContextData, ByVal targetShainKbn As Integer)
        Dim dac As New NkyShainJyuminzeiDac()
        Dim updateTime As Date = Date.Now
        Using con As SqlConnection = Connection.Create("Pap05DB")
            con.Open()
            Dim tran As SqlTransaction = con.BeginTransaction()
            Try
                Dim ds As DataSet = dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, con, tran, userContext.SubSystemVersion)
                Dim kanriIDs As IEnumerable(Of String) = ds.Tables(0).AsEnumerable().Select(Function(r) NStr(r("KanriID"))).Distinct()
                For Each kanriID As String In kanriIDs
                    dac.UpdateShichosonCode(userContext, kanriID, Nothing, updateTime, con, tran)
                Next
                tran.Commit()
            Catch ex As Exception
                tran.Rollback()
                Throw
            End Try
        End Using
    End Sub

End Class
