Imports System.Configuration
Imports System.Data.SqlClient

''' <summary>The database of the Framework.UI tests (see StandInDatabase).</summary>
Public Class UIDatabase
    Inherits StandInDatabase

    ''' <summary>
    ''' Read from the "Pap05DB" entry of the application configuration on every access; each call
    ''' below opens its own connection with it.
    ''' </summary>
    Public Shared ReadOnly Property ConnectionString As String
        Get
            Return ConfigurationManager.ConnectionStrings("Pap05DB").ConnectionString
        End Get
    End Property

    ''' <summary>Runs a statement of a test on the database (values as parameters).</summary>
    Public Shared Sub Execute(ByVal sql As String, ByVal ParamArray nameValues() As Object)
        ' Arguments come as name/value pairs: even indexes are parameter names and the next
        ' element is the value, so Execute(sql, "@id", 5) adds @id = 5; with three arguments the
        ' loop runs only for index 0 and the last element is ignored.
        Using con As New SqlConnection(ConnectionString), cmd As New SqlCommand(sql, con)
            For i As Integer = 0 To nameValues.Length - 2 Step 2
                cmd.Parameters.AddWithValue(CStr(nameValues(i)), nameValues(i + 1))
            Next
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Shared Function NewUserContext() As UserContextData
        Dim context As New UserContextData
        context.JimushoID = "Jalnorex00"
        context.User.UserID = "user01"
        context.SubSystemID = "Nky"
        context.Komonsaki.NaibuID = 1
        Return context
    End Function

End Class

''' <summary>
''' xUnit creates one UIDatabase for every class marked with this collection name and runs those
''' classes' tests one after another.
''' </summary>
<CollectionDefinition("Pap05DB_UI")>
Public Class UIDatabaseCollection
    Implements ICollectionFixture(Of UIDatabase)
End Class
