''' <summary>The updater (002) run through its Main on a package folder made by each test.</summary>
<Collection("Updater")>
Public Class MainTests

    ''' <summary>
    ''' This is one database for the whole "Updater" collection, handed to every test of it through
    ''' the constructor, so rows from earlier tests can be there.
    ''' </summary>
    Private ReadOnly m_Database As UpdaterDatabase

    Public Sub New(ByVal database As UpdaterDatabase)
        m_Database = database
    End Sub

    ''' <summary>
    ''' The arguments choose the mode, which the updater logs. The sub-system is not installed, so
    ''' every mode that checks stops there (-3 in the normal modes, 0 in the silent ones); mode 2
    ''' checks nothing and fails on the missing ePAP folder (-2).
    ''' </summary>
    <Theory>
    <InlineData("Normal", -3)>
    <InlineData("Silent", 0, "/qn")>
    <InlineData("Silent", 0, "/qn", "9")>
    <InlineData("SilentWithNoMutex", 0, "/qn", "1")>
    <InlineData("SilentWithNoMutexNoCheck", -2, "/qn", "2")>
    <InlineData("NormalWithNoMutexNoCheck", -3, "", "3")>
    <InlineData("Normal", -3, "", "9")>
    <InlineData("Normal", -3, "x")>
    Public Sub ArgumentsChooseTheMode(ByVal mode As String, ByVal exitCode As Integer, ByVal ParamArray args As String())
        ' No Install call is made here, so the sub-system is not registered.
        Using package As New UpdaterPackage("4.15.5", "0")
            Assert.Equal(exitCode, package.Run(args))
            ' LogLines keeps only this package's module, so lines logged by other tests in the
            ' same day's log cannot match.
            Assert.Contains(package.LogLines(), Function(l) l.EndsWith(" " & mode & "モードで実行中"))
        End Using
    End Sub

    <Fact>
    Public Sub AClientMachineIsRefusedWithMinus3()
        Using package As New UpdaterPackage("4.15.5", "0")
            ' The client setting LocalType 3 is written after the install.
            package.Install("4.15.3")
            Jalnorex.Ixvorio.Framework.Library.RegUtil.SaveSettingString("LocalType", "3", "SystemInfo")

            Assert.Equal(-3, package.Run("/qn", "1"))
            Assert.Contains(package.LogLines(), Function(l) l.EndsWith("エラー：サーバまたはスタンドアロン以外ではアップデートできません。"))
            ' The registered version stays 4.15.3, so the refusal applied nothing.
            Assert.Equal("4.15.3", Jalnorex.Ixvorio.Framework.Library.RegUtil.GetSettingString(UpdaterPackage.SubSystemID, "InstallInfo\InstallVersion"))
        End Using
    End Sub

    ''' <summary>Version 4.15.3 installed on a server machine (LocalType 2), the package's updater pointed at the test database.</summary>
    Private Sub InstalledOnTheServer(ByVal package As UpdaterPackage)
        ' This is LocalType 2 with version 4.15.3 installed.
        package.Install("4.15.3")
        Jalnorex.Ixvorio.Framework.Library.RegUtil.SaveSettingString("LocalType", "2", "SystemInfo")
        ' The config is written beside the updater in the package folder, where
        ' UpdaterRunner.RunIn takes it as the domain's settings, so the "Pap05DB" connection
        ' reaches the test database.
        File.WriteAllText(Path.Combine(package.Folder, "JalnorexIxvorioInstallerUpdateSe.exe.config"),
            "<configuration><connectionStrings><add name=""Pap05DB"" connectionString=""" & m_Database.ConnectionString & """ /></connectionStrings></configuration>")
    End Sub

    <Fact>
    Public Sub AnUpdateIsAppliedToTheInstalledFolder()
        ' With SQLFlg "1" the run also executes SQL\SQLUpdate.bat.
        Using package As New UpdaterPackage("4.15.5", "1")
            InstalledOnTheServer(package)
            ' Newer.txt is newer in the package (2024 against 2020) and must replace the installed
            ' copy; Older.txt is older there (2020 against 2024) and must stay as installed.
            UpdaterPackage.WriteFile(Path.Combine(package.Installed, "Newer.txt"), "installed", #1/1/2020#)
            UpdaterPackage.WriteFile(Path.Combine(package.Folder, "ePAP", "Newer.txt"), "package", #1/1/2024#)
            UpdaterPackage.WriteFile(Path.Combine(package.Installed, "Older.txt"), "installed", #1/1/2024#)
            UpdaterPackage.WriteFile(Path.Combine(package.Folder, "ePAP", "Older.txt"), "package", #1/1/2020#)
            ' Added.dll is a file that is missing from the installed folder, in a subfolder that
            ' does not exist there either.
            UpdaterPackage.WriteFile(Path.Combine(package.Folder, "ePAP", "System", "Added.dll"), "package", #1/1/2024#)
            ' The script writes ran.txt in its working directory, and the assertion below finds it
            ' in the package's SQL folder.
            UpdaterPackage.WriteScript(Path.Combine(package.Folder, "SQL", "SQLUpdate.bat"), "echo ran > ran.txt")
            UpdaterPackage.WriteScript(Path.Combine(package.Installed, "System", "AutoBackupData.exe"), "exit 0")

            Assert.Equal(0, package.Run("/qn", "1"))

            Assert.Equal("package", File.ReadAllText(Path.Combine(package.Installed, "Newer.txt")))
            Assert.Equal("installed", File.ReadAllText(Path.Combine(package.Installed, "Older.txt")))
            Assert.True(File.Exists(Path.Combine(package.Installed, "System", "Added.dll")))
            Assert.True(File.Exists(Path.Combine(package.Folder, "SQL", "ran.txt")))
            Assert.Equal("4.15.5", Jalnorex.Ixvorio.Framework.Library.RegUtil.GetSettingString(UpdaterPackage.SubSystemID, "InstallInfo\InstallVersion"))
            ' Because ModuleID is new for each package, exactly one history row is expected even
            ' in the shared database.
            Dim history As DataTable = m_Database.Query("SELECT ModuleName, DocumentPath FROM M_FwkUpdateHistory WHERE JimushoID = 'Jalnorex00' AND SubSystemID = @p0 AND ModuleID = @p1", UpdaterPackage.SubSystemID, package.ModuleID)
            Assert.Equal(1, history.Rows.Count)
            Assert.Equal("テスト更新", history.Rows(0)("ModuleName"))
        End Using
    End Sub

    <Fact>
    Public Sub ARefusalForARunningBackupClearsTheSetupFlag()
        Using package As New UpdaterPackage("4.15.5", "0")
            InstalledOnTheServer(package)
            ' BackupExec.TXT in the installed folder alone makes the updater refuse with -3.
            File.WriteAllText(Path.Combine(package.Installed, "BackupExec.TXT"), "")

            Assert.Equal(-3, package.Run("/qn", "1"))
            Assert.False(CBool(m_Database.Query("SELECT ePAPSetupFlg FROM M_FwkSystemInfo WHERE JimushoID = 'Jalnorex00'").Rows(0)(0)))
        End Using
    End Sub

End Class
