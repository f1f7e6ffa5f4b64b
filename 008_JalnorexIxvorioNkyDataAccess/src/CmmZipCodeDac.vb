' Reads the M_CmmZipCode rows for one ZipCode into a CmmZipCodeData DataSet. The class inherits
' DacBase but does not implement INkyDac, and it has no insert or delete. SelectInfo builds a
' parameterized query and hands GetCmmZipCode to ExecSelect as the factory for the typed result.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Data.SqlClient
''' <summary>
''' 郵便番号マスタDacクラス
''' </summary>
''' <remarks></remarks>
Public Class CmmZipCodeDac
    Inherits DacBase

    ''' <summary>
    ''' TypeDataSetId Property
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property TypeDataSetId() As String
        Get
            ' Not bound to INkyDac here, but it still names the typed DataSet that GetCmmZipCode
            ' returns.
            Return "CmmZipCodeData"
        End Get
    End Property


    ''' <summary>
    ''' 選択処理
    ''' </summary>
    ''' <param name="zipCode">郵便番号</param>
    ''' <returns>選択したデータが格納されている「郵便番号マスタデータセット」</returns>
    ''' <remarks></remarks>
    Public Function SelectInfo(ByVal zipCode As String, _
        Optional ByVal con As SqlConnection = Nothing, _
        Optional ByVal trans As SqlTransaction = Nothing, _
        Optional ByVal DataVersion As Integer = 0) As DataSet
        Dim paramList As New DacBase.ParameterCollection

        Dim sql As New StringBuilder()
        sql.Append("SELECT Renban ")
        sql.Append("      ,ZipCode ")
        sql.Append("      ,Todofuken ")
        sql.Append("      ,AddressCode ")
        sql.Append("      ,Address ")
        sql.Append("      ,FuriganaAddress ")
        sql.Append("      ,Tel ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM M_CmmZipCode ")
        ' Exact match on @ZipCode. Nothing limits the result to one row, and with no ORDER BY the
        ' rows come back in whatever order the server returns.
        sql.Append(" WHERE ZipCode = @ZipCode")

        Dim sqlSelect As String
        sqlSelect = sql.ToString

        paramList.Add("@ZipCode", zipCode)

        If con Is Nothing Then
            Return ExecSelect(sqlSelect, paramList, _
                              AddressOf GetCmmZipCode, DataVersion)
        Else
            Return ExecSelect(con, trans, sqlSelect, paramList, _
                              AddressOf GetCmmZipCode, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 空のデータセットを取得する
    ''' </summary>
    ''' <returns>空のデータセット</returns>
    ''' <remarks></remarks>
    Private Function GetCmmZipCode() As DataSet

        Dim result As New CmmZipCodeData
        ' Makes string comparisons in every table of CmmZipCodeData case-sensitive.
        result.CaseSensitive = True

        Return result

    End Function
End Class
