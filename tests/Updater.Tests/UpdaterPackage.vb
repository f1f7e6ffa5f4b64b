Imports System.IO
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Library
Imports Microsoft.Win32

''' <summary>
''' A package folder (Update.ini, ePAP\, SQL\) and an installed ePAP folder made for one test, and
''' the updater's registry settings for the test sub-system "Tst", put back as they were by Dispose.
''' </summary>
Public Class UpdaterPackage
    Implements IDisposable

    ''' <summary>
    ''' The same ID goes into Update.ini, the registry keys and the history query of the tests.
    ''' </summary>
    Public Const SubSystemID As String = "Tst"
    ''' <summary>
    ''' Each pair is a value name and its key path for RegUtil; the constructor reads them in this
    ''' order and Dispose restores them by the same index.
    ''' </summary>
    Private Shared ReadOnly SavedNames As String()() = {
        New String() {"Fwk", "InstallInfo\InstallVersion"},
        New String() {SubSystemID, "InstallInfo\InstallVersion"},
        New String() {"LocalType", "SystemInfo"},
        New String() {"ePAPFolder", "SystemInfo"}}

    ''' <summary>
    ''' Entry i belongs to SavedNames(i); Nothing means the value did not exist before the test.
    ''' </summary>
    Private ReadOnly m_Saved As New List(Of String)
    ''' <summary>
    ''' A GUID makes the folder new for each instance, and Dispose deletes it whole.
    ''' </summary>
    Public ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "updater-" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' The ID is "TST-" and 8 hex digits; it tells apart this package's log lines and history rows.
    ''' </summary>
    Public ReadOnly ModuleID As String = "TST-" & Guid.NewGuid().ToString("N").Substring(0, 8)

    Public ReadOnly Property Folder As String
        Get
            Return Path.Combine(Root, "package")
        End Get
    End Property

    Public ReadOnly Property Installed As String
        Get
            Return Path.Combine(Root, "installed")
        End Get
    End Property

    Public Sub New(ByVal installVersion As String, ByVal sqlFlg As String)
        ' The values are saved before the writes below overwrite them, so Dispose can put them
        ' back.
        For Each entry As String() In SavedNames
            m_Saved.Add(RegUtil.GetSettingString(entry(0), entry(1)))
        Next
        Directory.CreateDirectory(Folder)
        Directory.CreateDirectory(Installed)
        ' Update.ini is written in Shift_JIS, and LogLines reads the log in the same encoding.
        File.WriteAllText(Path.Combine(Folder, "Update.ini"),
            "[Updateinfo]" & vbCrLf & "SubSystemID=" & SubSystemID & vbCrLf & "DataVersion=0" & vbCrLf &
            "InstallVersion=" & installVersion & vbCrLf & "ModuleID=" & ModuleID & vbCrLf &
            "ModuleName=テスト更新" & vbCrLf & "DocumentPath=Tst.pdf" & vbCrLf & "SQLFlg=" & sqlFlg & vbCrLf,
            Encoding.GetEncoding("Shift_JIS"))
        RegUtil.SaveSettingString("Fwk", "2014_026.100.000", "InstallInfo\InstallVersion")
        ' The installed folder is stored with a trailing "/".
        RegUtil.SaveSettingString("ePAPFolder", Installed & "/", "SystemInfo")
    End Sub

    ''' <summary>Registers the sub-system as installed in the given version.</summary>
    Public Sub Install(ByVal version As String)
        ' This ProductID key is not among SavedNames; Dispose removes it as a whole subkey.
        RegUtil.SaveSettingString("0", "1", "InstallInfo\ProductID\" & SubSystemID)
        RegUtil.SaveSettingString(SubSystemID, version, "InstallInfo\InstallVersion")
    End Sub

    ''' <summary>Writes a file of the package or of the installed folder with the given time.</summary>
    Public Shared Sub WriteFile(ByVal filePath As String, ByVal text As String, ByVal time As Date)
        Directory.CreateDirectory(Path.GetDirectoryName(filePath))
        File.WriteAllText(filePath, text)
        ' The time is set after writing, since the write itself would stamp the file with the
        ' current time.
        File.SetLastWriteTime(filePath, time)
    End Sub

    ''' <summary>Writes a shell script (this machine runs the package's .bat and .exe files as programs).</summary>
    Public Shared Sub WriteScript(ByVal filePath As String, ByVal command As String)
        Directory.CreateDirectory(Path.GetDirectoryName(filePath))
        ' Only line feeds are used, so sh does not see a carriage return at the end of each line.
        File.WriteAllText(filePath, "#!/bin/sh" & vbLf & command & vbLf)
        ' The call waits for chmod so the script is executable before the updater runs.
        Using chmod As Process = Process.Start(New ProcessStartInfo("chmod", "+x """ & filePath & """") With {.UseShellExecute = False})
            chmod.WaitForExit()
        End Using
    End Sub

    ''' <summary>The lines of today's updater log that belong to this package's module.</summary>
    Public Function LogLines() As String()
        ' The log is named by today's date, so only a run made on the same day is found.
        Dim logPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) &
            "\JalnorexSoftware\ePAP\Temp\" & Format(Now, "yyyyMMdd") & "UpdateSetup.Log"
        If Not File.Exists(logPath) Then
            ' If there is no log, an empty array is returned, so Assert.Contains fails instead of
            ' the read throwing.
            Return New String() {}
        End If
        Return File.ReadAllLines(logPath, Encoding.GetEncoding("Shift_JIS")).Where(Function(l) l.Contains("[" & ModuleID & "]")).ToArray()
    End Function

    Public Function Run(ByVal ParamArray args As String()) As Integer
        ' The updater runs in its own application domain, and its exit code is returned.
        Return UpdaterRunner.RunIn(Folder, args)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For i As Integer = 0 To SavedNames.Length - 1
            ' A value that was absent before is deleted; False keeps DeleteValue from throwing
            ' when it is already gone, and a missing key is skipped.
            If m_Saved(i) Is Nothing Then
                Using key As RegistryKey = Registry.LocalMachine.OpenSubKey(RegUtil.RootKey & "\" & SavedNames(i)(1), True)
                    If key IsNot Nothing Then key.DeleteValue(SavedNames(i)(0), False)
                End Using
            Else
                RegUtil.SaveSettingString(SavedNames(i)(0), m_Saved(i), SavedNames(i)(1))
            End If
        Next
        ' False keeps the call from throwing when the subkey was never made, as for packages on
        ' which Install was not called.
        Registry.LocalMachine.DeleteSubKeyTree(RegUtil.RootKey & "\InstallInfo\ProductID\" & SubSystemID, False)
        ' The delete is recursive, so the package and installed folders go with Root.
        Directory.Delete(Root, True)
    End Sub

End Class
