Imports System.Data.SqlClient

''' <summary>What the business logic tests read and write on the fresh database.</summary>
Partial Public Class ServerFixture

    ''' <summary>Runs one statement with positional parameters @p0, @p1, ... on a new connection.</summary>
    Public Sub Exec(ByVal sql As String, ByVal ParamArray values As Object())
        Using con As SqlConnection = Jalnorex.Ixvorio.Framework.DataAccess.Connection.Create("Pap05DB"), cmd As New SqlCommand(sql, con)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Function Query(ByVal sql As String) As DataTable
        Using con As SqlConnection = Jalnorex.Ixvorio.Framework.DataAccess.Connection.Create("Pap05DB"), adapter As New SqlDataAdapter(sql, con)
            Dim table As New DataTable()
            adapter.Fill(table)
            Return table
        End Using
    End Function

End Class
