''' <summary>
''' Folders of the program by key (table M_FwkFolderSetting), e.g. "ExportFolderPath", the
''' folder that exported files are offered in.
''' </summary>
<ClassVersion("1.0.0")>
Public Class FwkFolderSettingLogic
    Inherits BusinessLogicBase

    ''' <summary>
    ''' The folder of a key; a relative path lies under %APPDATA%\JalnorexSoftware\ePAP. An
    ''' unknown key gives an empty string.
    ''' </summary>
    Public Function GetFolderPath(ByVal userContext As UserContextData, ByVal folderKey As String) As String
        Dim params As New DacBase.ParameterCollection
        params.Add("@FolderKey", folderKey)
        Dim value As Object = New FwkSettingDac().ExecScalar("SELECT FolderPath FROM M_FwkFolderSetting WHERE FolderKey = @FolderKey", params, userContext.SubSystemVersion)
        Dim folder As String = If(NStr(value), String.Empty)
        If folder.Length = 0 OrElse IO.Path.IsPathRooted(folder) Then
            Return folder
        End If
        Return IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "JalnorexSoftware", "ePAP", folder)
    End Function

End Class

''' <summary>
''' Runs the statements of the framework's small setting tables.
''' </summary>
<ClassVersion("1.0.0")>
Friend Class FwkSettingDac
    Inherits DacBase

    ''' <summary>Reads rows into an untyped table named <paramref name="tableName"/>.</summary>
    Public Function SelectTable(ByVal sql As String, ByVal params As ParameterCollection, ByVal tableName As String, ByVal dataVersion As Integer) As DataTable
        Return ExecSelect(sql, params, Function() CreateDataSet(tableName), dataVersion).Tables(0)
    End Function

    Private Shared Function CreateDataSet(ByVal tableName As String) As DataSet
        Dim ds As New DataSet
        ds.Tables.Add(tableName)
        Return ds
    End Function

End Class
