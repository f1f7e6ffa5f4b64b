''' <summary>
''' Builds folder paths for loading assemblies, help files and per-subsystem files. Each path is
''' either the running application's base directory or a folder under the ePAPFolder setting, read
''' through RegUtil.GetSettingString. The UI, BL and edit assembly paths share one rule, which also
''' checks the LocalType setting; the help and Crf paths depend on IsSystem alone. ePAPFolder is
''' concatenated without a separator, so the setting must already end with one for the built paths
''' to be valid.
''' </summary>
Public Class PathInfo

    ''' <summary>
    ''' アセンブリパスを取得
    ''' </summary>
    Public Shared Function GetUIAssemblyPath(ByVal IsSystem As Boolean) As String
        Dim strPath As String

        ' Or does not short-circuit, so LocalType is read even when IsSystem is True. A LocalType
        ' of "9" selects the base directory just as IsSystem does.
        If IsSystem Or RegUtil.GetSettingString("LocalType", "SystemInfo") = "9" Then
            strPath = AppDomain.CurrentDomain.BaseDirectory

        Else
            strPath = RegUtil.GetSettingString("ePAPFolder", "SystemInfo") & "Application\"

        End If

        Return strPath
    End Function

    ''' <summary>
    ''' アセンブリパスを取得
    ''' </summary>
    Public Shared Function GetBLAssemblyPath(ByVal IsSystem As Boolean) As String
        Dim strPath As String
        ' Same rule as GetUIAssemblyPath, giving the same folder.
        If IsSystem Or RegUtil.GetSettingString("LocalType", "SystemInfo") = "9" Then
            strPath = AppDomain.CurrentDomain.BaseDirectory

        Else
            strPath = RegUtil.GetSettingString("ePAPFolder", "SystemInfo") & "Application\"

        End If

        Return strPath
    End Function

    Public Shared Function GetHelpChmPath(ByVal IsSystem As Boolean) As String
        Dim strPath As String
        ' Unlike the assembly paths, this one does not consult LocalType.
        If IsSystem = True Then
            strPath = AppDomain.CurrentDomain.BaseDirectory
        Else
            strPath = RegUtil.GetSettingString("ePAPFolder", "SystemInfo") & "Help\"
        End If

        Return strPath
    End Function


    Public Shared Function GetEditAssemblyPath(ByVal IsSystem As Boolean) As String
        Dim strPath As String

        ' Same rule as GetUIAssemblyPath, giving the same folder.
        If IsSystem Or RegUtil.GetSettingString("LocalType", "SystemInfo") = "9" Then
            strPath = AppDomain.CurrentDomain.BaseDirectory

        Else
            strPath = RegUtil.GetSettingString("ePAPFolder", "SystemInfo") & "Application\"

        End If

        Return strPath
    End Function

    Public Shared Function GetCrfFilePath(ByVal IsSystem As Boolean, _
                                          ByVal SubSystemID As String, _
                                          ByVal SubSystemVersion As Integer, _
                                          ByVal IsFixedVersion As Boolean _
                                          ) As String
        Dim strPath As String

        If IsSystem = True Then
            strPath = AppDomain.CurrentDomain.BaseDirectory
        ElseIf IsFixedVersion Then
            strPath = RegUtil.GetSettingString("ePAPFolder", "SystemInfo") & "Application2\" & SubSystemID & "\"
        Else
            ' With SubSystemID "AB" and version 3, the result is ePAPFolder &
            ' "Application2\AB\3\"; the Integer is converted to text by &.
            strPath = RegUtil.GetSettingString("ePAPFolder", "SystemInfo") & "Application2\" & SubSystemID & "\" & _
                                                     SubSystemVersion & "\"
        End If

        Return strPath
    End Function

End Class
