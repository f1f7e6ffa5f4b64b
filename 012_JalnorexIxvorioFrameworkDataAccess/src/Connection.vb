Imports System.Configuration

''' <summary>
''' Makes the connections of the data access classes. The name ("Pap05DB") is the name of a
''' connection string in the program's settings (the connectionStrings section of the running
''' program's .config file), so that the setting decides which server is used.
''' </summary>
<ClassVersion("1.0.0")>
Public NotInheritable Class Connection

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Returns a new, closed connection for the connection string of the given name.
    ''' </summary>
    Public Shared Function Create(ByVal name As String) As SqlConnection
        Dim setting As ConnectionStringSettings = ConfigurationManager.ConnectionStrings(name)
        If setting Is Nothing Then
            Throw New ConfigurationErrorsException("The connection string """ & name & """ is not in the program's settings.")
        End If
        Return New SqlConnection(setting.ConnectionString)
    End Function

    ''' <summary>
    ''' Marks a row whose values were set in code as modified, so that the update paths that
    ''' look at RowState write it.
    ''' </summary>
    Public Shared Sub SetModifyProperty(ByVal row As DataRow)
        If row.RowState = DataRowState.Unchanged Then
            row.SetModified()
        End If
    End Sub

End Class
