' Runs one update of the e-PAP system. It guards against a running instance with a named mutex,
' checks the installed framework version in the registry, reads the update description from the
' update ini, and passes it to UpdateCheckLogic.UpdateCheck. The mode decides whether the mutex is
' taken and which messages are shown, and the check's result code is returned. Each early stop
' returns -3, exceptions propagate to the caller, and a mutex owned by this call is released in
' Finally.
Imports System.Threading
Imports Jalnorex.Ixvorio.Framework.Library

''' <summary>
''' e-PAPシステムのアップデートセットアップを行うクラス
''' </summary>
''' <remarks></remarks>
Public Class ePAPUpdateSetup
    ''' <summary>
    ''' e-PAPシステムのアップデートセットアップを行う機能
    ''' </summary>
    ''' <param name="installMode">処理区分</param>
    ''' <returns>完了コード</returns>
    ''' <remarks></remarks>
    Public Function UpdateSetup(ByVal installMode As UpdateUtil.InstallMode) As Integer

        Dim mut As Mutex = Nothing
        Dim updUtil As New UpdateUtil

        Try

            '2014_010.000.000以前の場合はミューテックスを取得する
            If installMode = UpdateUtil.InstallMode.Normal Or installMode = UpdateUtil.InstallMode.Silent Then
                mut = New Mutex(False, "Jalnorex.Ixvorio.{213EF2D3-2967-46aa-991B-4AC0CEBC3267}")
                ' A zero timeout makes WaitOne return at once; False means another process holds
                ' the mutex.
                If mut.WaitOne(0, False) = False Then
                    '複数起動されている場合は処理を終了する
                    mut = Nothing
                    UpdateUtil.ShowMessage("e-PAPシステムが起動中です。", MsgBoxStyle.OkOnly, "e-PAPシステム")
                    UpdateUtil.LogOut("e-PAPシステムが起動中です。セットアップを中断しました。")
                    Return -3

                End If
            End If

            '2014_026.100.000未満の場合はエラーを返して終了する
            Dim systemVer As String = RegUtil.GetSettingString("Fwk", "InstallInfo\InstallVersion")
            ' This is a plain string comparison, which orders versions only because they share the
            ' fixed-width yyyy_nnn.nnn.nnn layout; e.g. "2014_010.000.000" sorts below
            ' "2014_026.100.000" and stops the setup.
            If systemVer < "2014_026.100.000" Then
                UpdateUtil.ShowMessage("平成26年10月サービスパックのセットアップが未実施です。" & Chr(13) & Chr(10) & _
                                       "平成26年10月サービスパックのセットアップのセットアップをおこなってください。", _
                                       MsgBoxStyle.OkOnly, "e-PAPシステム")

                UpdateUtil.LogOut("平成26年10月サービスパックのセットアップが未実施です。" & Chr(13) & Chr(10) & _
                                  "平成26年10月サービスパックのセットアップをおこなってください。")
                Return -3
            End If

            ' Each key is read with an empty-string default, and the values go unchanged to the
            ' update check.
            Dim subSystemID As String = UpdateUtil.GetUpdateIni("Updateinfo", "SubSystemID", "")
            Dim dataVersion As String = UpdateUtil.GetUpdateIni("Updateinfo", "DataVersion", "")
            Dim installVersion As String = UpdateUtil.GetUpdateIni("Updateinfo", "InstallVersion", "")
            Dim moduleID As String = UpdateUtil.GetUpdateIni("Updateinfo", "ModuleID", "")
            Dim moduleName As String = UpdateUtil.GetUpdateIni("Updateinfo", "ModuleName", "")
            Dim documentPath As String = UpdateUtil.GetUpdateIni("Updateinfo", "DocumentPath", "")
            Dim sqlFlg As String = UpdateUtil.GetUpdateIni("Updateinfo", "SQLFlg", "")

            If installMode = UpdateUtil.InstallMode.Normal Or installMode = UpdateUtil.InstallMode.NormalWithNoMutexNoCheck Then
                If UpdateUtil.ShowMessage(moduleName & "の処理を開始します。", MsgBoxStyle.OkCancel, moduleName) <> MsgBoxResult.Ok Then
                    Return -3
                End If
            End If

            UpdateUtil.LogOut("処理を開始しました。")
            Dim updateCheck As New UpdateCheckLogic
            Dim result As UpdateResult = updateCheck.UpdateCheck(subSystemID, dataVersion, moduleID, moduleName, documentPath, installVersion, sqlFlg, installMode)

            '通常モードはリターンコードに関わらずメッセージを表示する
            If installMode = UpdateUtil.InstallMode.Normal Or installMode = UpdateUtil.InstallMode.NormalWithNoMutexNoCheck Then
                UpdateUtil.ShowMessage(result.msg, MsgBoxStyle.OkOnly, moduleName)
            Else
                ' Silent modes stay quiet on success and show the message only for a non-zero
                ' result code.
                If result.rCode <> 0 Then
                    UpdateUtil.ShowMessage(result.msg, MsgBoxStyle.OkOnly, moduleName)
                End If
            End If

            UpdateUtil.LogOut("処理を完了しました。")

            Return result.rCode

        Catch ex As Exception
            Throw ex
        Finally
            ' The variable is non-Nothing only when WaitOne succeeded in this call, so
            ' ReleaseMutex runs only on a mutex this thread owns.
            If mut IsNot Nothing Then
                mut.ReleaseMutex()
            End If
        End Try
    End Function

End Class
