' Checks whether a subsystem update may run, stops the background services, copies the packaged
' files into the install folder, optionally runs an SQL batch, then records the new version and
' the update history. UpdateCheck drives the whole sequence and reports through an UpdateResult.
' It first stores the install folder in the ePAPpath field. CopyFiles reads that field, so
' GetAllFiles and CopyFiles only work after UpdateCheck has set it. UpdateDac supplies the
' database checks and writes, and FwkRevCheck decides whether history is written at all.
Imports System.io
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports System.Management

Public Class UpdateCheckLogic
    ''' <summary>
    ''' Install folder read from the registry at the start of UpdateCheck. CopyFiles appends
    ''' relative paths to it directly, so the value must end with a path separator.
    ''' </summary>
    Dim ePAPpath As String
    ''' <summary>
    ''' A refusing check returns rCode -3 with a message. In the silent modes, the not-installed,
    ''' version-mismatch and already-updated cases return 0 with no message. All these returns
    ''' happen before the outer Try, so its Finally (restarting services) runs only once file
    ''' copying has been reached.
    ''' </summary>
    Public Function UpdateCheck(ByVal IniSubSystemID As String, _
                                ByVal IniDataVersion As String, _
                                ByVal iniModuleID As String, _
                                ByVal iniModuleName As String, _
                                ByVal iniDocumentPath As String, _
                                ByVal IniInstallVersion As String, _
                                ByVal iniSQLFlg As String, _
                                ByVal installMode As UpdateUtil.InstallMode) As UpdateResult
        Dim uResult As New UpdateResult
        ePAPpath = RegUtil.GetSettingString("ePAPFolder", "Systeminfo")
        Dim uDac As New UpdateDac
        Dim svcUtil As New ServiceUtil
        Dim tmpUpdateInfo() As String
        Dim tmpInstallInfo() As String
        Dim tmpUpdateVersion As String
        Dim tmpInstallVersion As String
        ' Data version "0" uses the subsystem ID alone as the registry value name for
        ' InstallVersion; any other value is appended, e.g. "AB" with "2" gives "AB2".
        Dim SubSysID As String
        '過去バージョン形式と現行バージョン形式の判定
        If IniDataVersion = "0" Then
            SubSysID = IniSubSystemID
        Else
            SubSysID = IniSubSystemID + IniDataVersion
        End If

        ' In SilentWithNoMutexNoCheck the block below is skipped entirely: no checks, no setup
        ' flag and no service stop, so the update goes straight to copying files.
        UpdateUtil.LogOut(installMode.ToString() + "モードで実行中")

        '手動のセットアップの場合のチェック
        If installMode <> UpdateUtil.InstallMode.SilentWithNoMutexNoCheck Then
            Dim clientType As String
            clientType = Jalnorex.Ixvorio.Framework.Library.RegUtil.GetSettingString("LocalType", "SystemInfo")
            ' A subsystem counts as installed when a value named after the data version exists
            ' under its ProductID key; the check treats Nothing as not installed.
            UpdateUtil.LogOut("サブシステムのインストールチェック中")
            '対象となるサブシステムがインストールされているか
            If RegUtil.GetSettingString(IniDataVersion, "InstallInfo\ProductID\" + IniSubSystemID) Is Nothing Then
                UpdateUtil.LogOut("エラー：アップデート対象のサブシステムがセットアップされておりません。")
                If installMode = UpdateUtil.InstallMode.Normal Or installMode = UpdateUtil.InstallMode.NormalWithNoMutexNoCheck Then
                    uResult.rCode = -3
                    uResult.msg = "アップデート対象のサブシステムがセットアップされておりません。"
                Else
                    uResult.rCode = 0
                End If
                Return uResult
            Else
                ' The client-type refusal below returns -3 in every mode, unlike the not-installed
                ' case above.
                UpdateUtil.LogOut("クライアントのチェック中")
                '対象となるクライアントのチェック
                If clientType = "1" Or clientType = "2" Then
                    'サーバまたはスタンドアロンの場合セットアップ可
                Else
                    'それ以外の場合セットアップ不可
                    UpdateUtil.LogOut("エラー：サーバまたはスタンドアロン以外ではアップデートできません。")
                    uResult.rCode = -3
                    uResult.msg = "サーバまたはスタンドアロン以外ではアップデートできません。"
                    Return uResult
                End If
            End If
            Dim msg As String
            Try
                UpdateUtil.LogOut("ePAP起動中のプロセスチェック中")
                ' The WMI query finds running instances of the two application executables.
                ' GetOwner fills argList(0) with the owning user, which adds one line per process.
                Dim wmiQuery As New ManagementObjectSearcher()
                msg = ""
                Dim argList(0) As Object
                wmiQuery.Query.QueryString = "SELECT * FROM Win32_Process WHERE Name='Ixvorio.exe' or Name='ePAPR.exe'"
                Dim tProcesses As ManagementObjectCollection = wmiQuery.Get()
                For Each tProcess As ManagementObject In tProcesses
                    tProcess.InvokeMethod("GetOwner", argList)
                    msg = msg + "　･ " + CStr(argList(0)) + Chr(13) + Chr(10)
                Next
                ' Any running instance blocks the update and reports the collected owners.
                If msg <> "" Then
                    msg = "e-PAPは次のWindowsユーザで使用しています。" + Chr(13) + Chr(10) + msg
                    UpdateUtil.LogOut(msg)
                    uResult.rCode = -3
                    uResult.msg = msg
                    Return uResult
                End If
            Catch ex As Exception
                ' A WMI failure is only logged, so the update continues as if no instance were
                ' running.
                UpdateUtil.LogOut("他Windowsアカウントからのアクセスチェックでエラーが発生しました。")
            End Try
            'ログインユーザチェック
            Dim loginUserDac As New LoginUserDac
            Dim loginUserDs As New DataSet
            loginUserDs = loginUserDac.SelectLoginALL("Jalnorex00")
            ' Any row means someone is logged in under the fixed JimushoID; this refusal applies
            ' in every mode, as does the mobile check below.
            If loginUserDs.Tables(0).Rows.Count <> 0 Then
                UpdateUtil.LogOut("エラー：ログイン中のユーザがいます。")
                uResult.rCode = -3
                uResult.msg = "ログイン中のユーザがいます。e-PAPログイン中は処理できません。"
                Return uResult
            End If
            'モバイル状況チェック
            Dim mobileControlDac As New MobileControlDac
            Dim mobileControlDs As New DataSet
            mobileControlDs = mobileControlDac.SelectMobileControl("Jalnorex00", Nothing, Nothing, 0)
            If mobileControlDs.Tables(0).Rows.Count <> 0 Then
                UpdateUtil.LogOut("エラー：モバイル中のユーザがいます。")
                uResult.rCode = -3
                uResult.msg = "モバイル中のユーザがいます。モバイル中は処理できません。"
                Return uResult
            End If
            UpdateUtil.LogOut("インストールバージョンのチェック中")

            ' Major and minor are joined as strings, e.g. "4.15.3" gives "415". The version needs
            ' at least three dot-separated parts because part 2 is read further down.
            tmpInstallInfo = IniInstallVersion.Split(".")
            tmpInstallVersion = tmpInstallInfo(0) + tmpInstallInfo(1)

            ' If the registry read or the Split throws, the empty Catch leaves tmpUpdateInfo as
            ' Nothing, which the next block reports as not installed.
            Try
                '対象となるサブシステムのチェック
                tmpUpdateInfo = RegUtil.GetSettingString(SubSysID, "InstallInfo\InstallVersion").Split(".")
            Catch ex As Exception
            End Try

            If tmpUpdateInfo Is Nothing Then
                UpdateUtil.LogOut("エラー：アップデート対象のサブシステムがセットアップされておりません。")
                If installMode = UpdateUtil.InstallMode.Normal Or installMode = UpdateUtil.InstallMode.NormalWithNoMutexNoCheck Then
                    uResult.rCode = -3
                    uResult.msg = "アップデート対象のサブシステムがセットアップされておりません。"
                Else
                    uResult.rCode = 0
                End If
                Return uResult
            End If

            ' Major.minor must match exactly, e.g. package "4.15.3" over installed "4.16.1"
            ' compares "415" with "416" and stops.
            tmpUpdateVersion = tmpUpdateInfo(0) + tmpUpdateInfo(1)
            'バージョンチェック
            If tmpInstallVersion <> tmpUpdateVersion Then
                UpdateUtil.LogOut("エラー：対象となるサブシステムのバージョンと異なります。もう一度お確かめください。")
                If installMode = UpdateUtil.InstallMode.Normal Or installMode = UpdateUtil.InstallMode.NormalWithNoMutexNoCheck Then
                    uResult.rCode = -3
                    uResult.msg = "アップデートの必要はありません。"
                Else
                    uResult.rCode = 0
                End If
                Return uResult
            End If
            ' Only a larger third part proceeds. Against a package of "4.15.3", installed "4.15.3"
            ' or "4.15.4" counts as already updated, while installed "4.15.2" continues.
            If NullReplace.NInt(tmpUpdateInfo(2)) >= NullReplace.NInt(tmpInstallInfo(2)) Then
                UpdateUtil.LogOut("情報：既にアップデート済みです。アップデートの必要はありません。")
                If installMode = UpdateUtil.InstallMode.Normal Or installMode = UpdateUtil.InstallMode.NormalWithNoMutexNoCheck Then
                    uResult.rCode = -3
                    uResult.msg = "アップデートの必要はありません。"
                Else
                    uResult.rCode = 0
                End If
                Return uResult
            End If

            ' Raises the setup flag before the backup check; any failure to write it is ignored.
            Try
                uDac.ePAPSetupFlgUpdate(True)
            Catch ex As Exception
            End Try

            '自動バックアップ中かのチェック
            Dim JimushoID As String
            Dim executionchk As Boolean
            JimushoID = "Jalnorex00"
            executionchk = uDac.GetExecutionChk(JimushoID)

            ' A backup counts as running if either marker file exists under the install folder or
            ' ExecutionChk is set in the backup info.
            If File.Exists(ePAPpath + "Backup\BackupExec.TXT") _
                    OrElse File.Exists(ePAPpath + "BackupExec.TXT") _
                    OrElse executionchk = True _
                    Then
                ' This return lies outside the outer Try, whose Finally normally clears the flag,
                ' so it is cleared here instead.
                Try
                    uDac.ePAPSetupFlgUpdate(False)
                Catch ex As Exception
                End Try
                UpdateUtil.LogOut("自動バックアップ中です。バックアップが終了してからセットアップをおこなってください。")
                uResult.rCode = -3
                uResult.msg = "自動バックアップ中です。バックアップが終了してからセットアップをおこなってください。"
                Return uResult
            End If

            '自動バックアップの停止
            Try
                UpdateUtil.LogOut("e-PAP自動バックアップサービスの停止中...")
                ' Kills AutoBackupData.exe by name; the Finally below starts it again from the
                ' System folder.
                Call KillProcess("AutoBackupData.exe")
                UpdateUtil.LogOut("e-PAP自動バックアップサービスを停止しました。...")
            Catch ex As Exception
                UpdateUtil.LogOut("GetProcessesByNameでエラーが発生しました。")
            End Try
            ' These services are started again in the Finally of the outer Try.
            svcUtil.BackupServiceProcessStop()
            svcUtil.UpdateServiceProcessStop()
            svcUtil.YurikagoServiceProcessStop()
        End If
        Dim FolderPath As String
        ' Packaged files sit in an ePAP folder beside the running assembly; CopyFiles maps each
        ' one to the same relative path under ePAPpath.
        FolderPath = AppDomain.CurrentDomain.BaseDirectory + "ePAP"
        Try
            UpdateUtil.LogOut("タイムスタンプで比較しながらアップデート中")
            ' A copy failure propagates to the Catch below, which logs and rethrows, so the SQL
            ' batch, the version and the history are not written.
            GetAllFiles(FolderPath)

            'SQLアップデートバット実行
            If iniSQLFlg = "1" Then
                ' The window is hidden in silent modes. The loop polls every 100 ms until the
                ' batch exits, so the version is only saved afterwards.
                Dim pr As New Process
                pr.StartInfo.WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory + "SQL"
                pr.StartInfo.FileName = AppDomain.CurrentDomain.BaseDirectory + "SQL\SQLUpdate.bat"
                If Not (installMode = UpdateUtil.InstallMode.Normal Or installMode = UpdateUtil.InstallMode.NormalWithNoMutexNoCheck) Then
                    pr.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
                Else
                    pr.StartInfo.WindowStyle = ProcessWindowStyle.Normal
                End If
                pr.Start()
                '終了まで待機
                While Not pr.HasExited
                    System.Threading.Thread.Sleep(100)
                End While
                pr.Dispose()
            End If

            ' The version is recorded only after the files and SQL succeed, so a failed run keeps
            ' the old version and a retry is not seen as already updated.
            RegUtil.SaveSettingString(SubSysID, IniInstallVersion, "InstallInfo\InstallVersion")

            ' History is written only when the framework revision is 4.15 or later and the history
            ' table exists.
            If FwkRevCheck() Then
                Dim con As SqlConnection = Connection.Create("Pap05DB")
                Dim trans As SqlTransaction = Nothing
                Dim tabCount As Integer
                Try
                    con.Open()
                    trans = con.BeginTransaction()
                    'テーブルチェック
                    tabCount = uDac.TableCheck(con, trans)
                    ' Deleting then inserting in one transaction keeps one row per subsystem and
                    ' module; any error rolls back and is wrapped in a Pap05Exception.
                    If tabCount = 1 Then
                        uDac.Delete_UpdateHistory(IniSubSystemID, iniModuleID, con, trans)
                        uDac.Insert_UpdateHistory(IniSubSystemID, iniModuleID, iniModuleName, iniDocumentPath, con, trans)
                        trans.Commit()
                    End If
                Catch ex As Exception
                    '登録にエラーが発生したら更新は行わない
                    If Not trans Is Nothing Then trans.Rollback()
                    Throw New Pap05Exception("履歴の更新でエラーが発生しました。", ex)
                Finally
                    If Not trans Is Nothing Then trans.Dispose()
                    If Not con Is Nothing Then con.Dispose()
                End Try
            End If

            UpdateUtil.LogOut("アップデートが完了しました。")
            uResult.rCode = 0
            uResult.msg = "アップデートが完了しました。"
            Return uResult
        Catch ex As Exception
            UpdateUtil.LogOut("エラー：アップデートを失敗しました。" + ex.ToString())
            Throw ex
        Finally
            '手動のセットアップの場合のチェック
            If Not installMode = UpdateUtil.InstallMode.SilentWithNoMutexNoCheck Or installMode = UpdateUtil.InstallMode.NormalWithNoMutexNoCheck Then
                '自動バックアップの開始
                svcUtil.BackupServiceProcessStart()
                '自動アップデートの開始
                svcUtil.UpdateServiceProcessStart()
                'ゆりかごサービスの開始
                svcUtil.YurikagoServiceProcessStart()

                ' Reached in every mode except SilentWithNoMutexNoCheck, whether the Try succeeded
                ' or threw. It restarts the services and the backup executable, then clears the
                ' setup flag.
                Dim ePAPRootPath As String = RegUtil.GetSettingString("ePAPFolder", "SystemInfo")
                Dim ps As New ProcessStartInfo
                ps.FileName = ePAPRootPath + "System\" + "AutoBackupData.exe"
                ps.WorkingDirectory = ePAPRootPath + "System"
                Process.Start(ps)

                Try
                    uDac.ePAPSetupFlgUpdate(False)
                Catch ex As Exception
                End Try
            End If
        End Try
    End Function

    ''' <summary>
    ''' Compares major.minor of the first Revision row with 4.15: "3.99" and "4.9" give False, while
    ''' "4.15", "4.20" and "5.0" give True. It needs at least one row and, for major 4, a second
    ''' dot-separated part.
    ''' </summary>
    Private Function FwkRevCheck() As Boolean
        Dim uDac As New UpdateDac
        Dim uDs As DataSet = uDac.GetFwkRevision()
        Dim rev As String = NullReplace.NStr(uDs.Tables("VersionControl").Rows(0)("Revision"))
        Dim revArr As String() = rev.Split(".")
        'Rev4.15以降かどうかの判定
        If NullReplace.NInt(revArr(0)) < 4 Then
            Return False
        Else
            If NullReplace.NInt(revArr(0)) > 4 Then
                Return True
            Else
                If NullReplace.NInt(revArr(1)) < 15 Then
                    Return False
                Else
                    Return True
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Walks the tree depth first, copying each folder's own files before recursing into its
    ''' subfolders.
    ''' </summary>
    Private Sub GetAllFiles(ByVal folderPath As String)
        Try
            Dim fileList() As String
            fileList = Directory.GetFiles(folderPath)
            CopyFiles(fileList)
            Dim DirectoryPathList() As String = Directory.GetDirectories(folderPath)
            For Each DirPath As String In DirectoryPathList
                GetAllFiles(DirPath)
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub CopyFiles(ByVal copyFileListPath() As String)
        Try
            If copyFileListPath.Length > 0 Then
                Dim index As Integer
                For index = 0 To copyFileListPath.Length - 1
                    Dim tmpFilePath As String
                    Dim tmpPath As String = AppDomain.CurrentDomain.BaseDirectory
                    ' Strips the base directory and the "ePAP\" prefix, e.g. base "C:\Inst\" and
                    ' "C:\Inst\ePAP\Bin\a.dll" leave "Bin\a.dll" appended to ePAPpath.
                    tmpFilePath = ePAPpath + copyFileListPath(index).Remove(0, tmpPath.Length + "ePAP\".Length)
                    If Directory.Exists(Path.GetDirectoryName(tmpFilePath)) = False Then
                        Directory.CreateDirectory(Path.GetDirectoryName(tmpFilePath))
                    End If
                    ' Missing targets are copied. Existing ones are replaced only when the source
                    ' was written later, so an equal or newer target is left alone.
                    If File.Exists(tmpFilePath) = False Then
                        File.Copy(copyFileListPath(index), tmpFilePath)
                    Else
                        Dim lastUpdateTime As DateTime
                        lastUpdateTime = File.GetLastWriteTime(tmpFilePath)
                        If DateTime.Compare(File.GetLastWriteTime(copyFileListPath(index)), lastUpdateTime) > 0 Then
                            ' Clearing attributes lets a read-only target be deleted; clearing
                            ' again after the copy drops a read-only flag the copy carried over
                            ' from the source.
                            File.SetAttributes(tmpFilePath, FileAttributes.Normal)
                            File.Delete(tmpFilePath)
                            File.Copy(copyFileListPath(index), tmpFilePath)
                            File.SetAttributes(tmpFilePath, FileAttributes.Normal)
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            UpdateUtil.LogOut("エラー：アップデートを失敗しました。" + ex.ToString())
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Kills every process whose WMI Description, trimmed and upper-cased, equals the trimmed,
    ''' upper-cased name. Any failure is rethrown, and the caller only logs it.
    ''' </summary>
    Public Sub KillProcess(ByVal ArgPrcName As String)

        Dim oProcess As New Process()
        Dim oMoSearcher As New ManagementObjectSearcher()
        Dim oMo As ManagementObject
        Dim oMoc As ManagementObjectCollection
        Dim sProcCmdLine As String

        Try
            oMoSearcher.Query.QueryString = "SELECT * FROM Win32_Process"

            oMoc = oMoSearcher.Get()
            For Each oMo In oMoc
                'コマンドラインを取得
                sProcCmdLine = UCase(oMo("Description").ToString()).Trim()
                '対象プロセスを検出
                If sProcCmdLine.Equals(UCase(Trim(ArgPrcName))) = True Then
                    '対象プロセスのプロセスIDを退避
                    oProcess = Process.GetProcessById(CInt(oMo("ProcessId").ToString()))
                    ' プロセス終了
                    oProcess.Kill()
                End If
            Next

        Catch ex As Exception
            Throw ex
        Finally
            oProcess = Nothing
            oMoSearcher = Nothing
            oMoc = Nothing
            oMo = Nothing
        End Try

    End Sub
End Class
